' Demonstrates how a custom text box and combo box restrict typed or pasted input. The constructor
' fills the labels and binds a fixed list of input modes to cboInputType. Button1 then applies the
' chosen mode and the pattern typed in CustomTextBox2 to both controls. The link opens a matching
' text file in Notepad.
Option Explicit On
Option Strict On
Imports Common
Imports BrireTro

Public Class RegexText

    Public Sub New()
        InitializeComponent()
        ' Initialize must run after InitializeComponent, because it writes to labels and the combo
        ' box that InitializeComponent creates.
        Call Initialize()
    End Sub

    Private Sub Initialize()
        Dim title As String = ""
        Dim Description As String
        Dim aDescription As String

        'タイトル設定 
        title = "RegexTextプロパティ/InputModeプロパティ"
        Me.lblTitle.Text = title

        'Description設定()
        Description = "InputModeプロパティ" & vbCrLf
        Description += "ユーザーがコントロールに入力または貼り付けできる文字を制御します。" & vbCrLf
        Description += "規定値はCustomです。" & vbCrLf
        Description += vbCrLf & vbCrLf
        Description += "RegexTextプロパティ" & vbCrLf
        Description += "ユーザーがコントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。" & vbCrLf
        Description += "InputModeプロパティがCustomの場合のみ有効です。"

        Me.lblDescription.Text = Description

        'Description2設定()
        aDescription = "【例】半角数字：[0-9]、半角カナ:[ｦ-ﾟ]、半角和文記号＋半角カナ:[｡-ﾟ]、全角カナ:[ァ-ヴー]、ひらがな:[ぁ-ん]、ひらがな+全角カナ:[ぁ-ヴー]"
        Me.lblDescription2.Text = aDescription

        ' Each key is cast to InputModeType in Button1_Click, so it must equal that enum's value
        ' for the name shown beside it.
        Dim inputTypeList As New List(Of KeyValuePair(Of Integer, String))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(0, "InputModeType.Custom"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(1, "InputModeType.HanNum"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(2, "InputModeType.ZenNum"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(3, "InputModeType.Hiragana"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(4, "InputModeType.HanKana"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(5, "InputModeType.ZenKana"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(6, "InputModeType.HanAlpha"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(7, "InputModeType.ZenAlpha"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(8, "InputModeType.HanAlphaNum"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(9, "InputModeType.ZenAlphaNum"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(10, "InputModeType.Han"))
        inputTypeList.Add(New KeyValuePair(Of Integer, String)(11, "InputModeType.Zen"))

        ' DropDownList blocks free text, so only listed entries can be chosen. ValueMember "Key"
        ' makes SelectedValue the Integer key; for example, picking "InputModeType.Hiragana"
        ' yields 3.
        With Me.cboInputType
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ValueMember = "Key"
            .DisplayMember = "Value"
            .DataSource = inputTypeList
        End With
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The boxed Integer key converts straight to the enum member with the same underlying
        ' value.
        Me.CustomTextBox1.InputMode = CType(Me.cboInputType.SelectedValue, InputModeType)
        Me.CustomTextBox1.RegexText = Me.CustomTextBox2.Text
        ' Text is emptied after the new mode and pattern are set, so no input typed under the old
        ' settings stays in the control.
        Me.CustomTextBox1.Text = ""

        Me.CustomComboBox1.InputMode = CType(Me.cboInputType.SelectedValue, InputModeType)
        Me.CustomComboBox1.RegexText = Me.CustomTextBox2.Text
        Me.CustomComboBox1.Text = ""
    End Sub


    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        ' The path is the sample directory plus this form's caption and ".txt", so the caption
        ' must match the file name. Process.Start may return Nothing, so the handle is disposed
        ' only when one is returned.
        Dim ps As System.Diagnostics.Process = System.Diagnostics.Process.Start("notepad.exe", Constant.SampleProgramDir & Me.Text & ".txt")
        If ps IsNot Nothing Then ps.Dispose()
    End Sub
End Class
