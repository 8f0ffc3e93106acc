' A sample screen that shows how the custom controls track changes against a remembered value. The
' constructor fills the description labels, gives each control a starting value and lists one grid
' row per control. The SetOriginalValue button makes every control in GroupBox1 that implements
' IOriginalValueChanged remember its current value. The check button then copies
' IsOriginalValueChanged, OriginalValue and OriginalCheck into grid columns 2, 3 and 4. The grid
' rows are tied to specific controls by hard-coded indexes, so rows and controls must stay in the
' same order.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Common.Constant
Imports BrireTro
Imports BrireTro.CustomInterface

Public Class IsOriginalValueChanged

    Public Sub New()
        InitializeComponent()
        ' Initialize must run after InitializeComponent, because it sets the text and values of
        ' controls that InitializeComponent creates.
        Call Initialize()
    End Sub
    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        '説明文を設定する。
        Dim strTitle As String = ""
        strTitle = "IsOriginalValueChangedプロパティ/OriginalValueプロパティ/OriginalCheckedプロパティ"
        lblTitle.Text = strTitle

        Dim strDescription As String
        strDescription = "IsOriginalValueChangedプロパティ" + vbCrLf
        strDescription = strDescription + "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。" + vbCrLf
        strDescription = strDescription + "True：変化した False:変化していない 既定値：False" + vbCrLf
        strDescription = strDescription + "SetOriginalValueメソッドを呼び出さなかった場合はFalseを返します。" + vbCrLf
        strDescription = strDescription + "" + vbCrLf
        strDescription = strDescription + "OriginalValueプロパティ" + vbCrLf
        strDescription = strDescription + "SetOriginalValueメソッドで記憶されている変更前の値を取得します。" + vbCrLf
        strDescription = strDescription + "" + vbCrLf
        strDescription = strDescription + "OriginalCheckプロパティ（DateTimePickerコントロールのみ）" + vbCrLf
        strDescription = strDescription + "SetOriginalValueメソッドで記憶されている変更前のチェックの状態を取得します。" + vbCrLf
        lblDescription.Text = strDescription

        'コントロールに値を設定する。
        Me.CustomTextBox1.Text = "1234567890"
        'Comboboxにデータを設定する。
        Dim items As New List(Of KeyValuePair(Of Integer, String))
        ' The loop runs from 0 to 10 inclusive, which gives 11 items with keys 0 to 10; for
        ' example, key 3 is shown as "DataSource3".
        For i As Integer = 0 To 10
            items.Add(New KeyValuePair(Of Integer, String)(i, "DataSource" & i.ToString()))
        Next
        ' Each combo gets its own array from ToArray. Because each has a separate list object,
        ' changing the selection in one combo does not move the others.
        Me.CustomComboBox1.DataSource = items.ToArray()
        ' "Key" and "Value" are the KeyValuePair property names, so SelectedValue is the Integer
        ' key and the list shows the text.
        Me.CustomComboBox1.ValueMember = "Key"
        Me.CustomComboBox1.DisplayMember = "Value"
        ' The three combos start on indexes 1, 2 and 3, so each one remembers a different original
        ' value.
        Me.CustomComboBox1.SelectedIndex = 1

        Me.CustomComboBox2.DataSource = items.ToArray()
        Me.CustomComboBox2.ValueMember = "Key"
        Me.CustomComboBox2.DisplayMember = "Value"
        Me.CustomComboBox2.SelectedIndex = 2

        Me.CustomComboBox3.DataSource = items.ToArray()
        Me.CustomComboBox3.ValueMember = "Key"
        Me.CustomComboBox3.DisplayMember = "Value"
        Me.CustomComboBox3.SelectedIndex = 3

        'DataGridにオブジェクトの状態を表示する。
        With Me.DataGridView1
            ' There are 12 rows, indexes 0 to 11, one for each control read in the check handler.
            ' Column 0 holds the control type and column 1 holds its number within that type.
            .RowCount = 12
            .Item(0, 0).Value = "CustomTextBox"
            .Item(0, 1).Value = "CustomComboBox"
            .Item(1, 1).Value = "1"
            .Item(1, 2).Value = "2"
            .Item(1, 3).Value = "3"
            .Item(0, 4).Value = "CustomDateTimePicker"
            .Item(1, 4).Value = "1"
            .Item(1, 5).Value = "2"
            .Item(1, 6).Value = "3"
            .Item(0, 7).Value = "CustomNumericUpDown"
            .Item(0, 8).Value = "CustomCheckBox"
            .Item(0, 9).Value = "CustomRadioButton"
            .Item(1, 9).Value = "1"
            .Item(1, 10).Value = "2"
            .Item(0, 11).Value = "CustomNumericTextBox"

            ' Column 2 starts as the text "False", which matches the default before any check. A
            ' click on the check button later replaces it with Boolean values.
            For index As Integer = 0 To DataGridView1.RowCount - 1
                .Item(2, index).Value = "False"
            Next

        End With
    End Sub

    ''' <summary>
    ''' SetOriginalValueボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSetOriginalValue_Click(sender As System.Object, e As System.EventArgs) Handles SetOriginalValue.Click
        ' Only direct children of GroupBox1 are visited, and controls that do not implement the
        ' interface are skipped. A control placed inside a nested container would never get a
        ' snapshot.
        For Each ctl As Control In Me.GroupBox1.Controls
            If TypeOf ctl Is IOriginalValueChanged Then
                CType(ctl, IOriginalValueChanged).SetOriginalValue()
            End If
        Next
    End Sub

    ''' <summary>
    ''' IsOriginalValueChangedボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IsOriginalValueChanged_Click(sender As System.Object, e As System.EventArgs) Handles btnIsOriginalValueChanged.Click
        With Me.DataGridView1
            ' The row index on each line must match the control named in the same row in
            ' Initialize, or the results land next to the wrong label.
            .Item(2, 0).Value = CustomTextBox1.IsOriginalValueChanged
            .Item(2, 1).Value = CustomComboBox1.IsOriginalValueChanged
            .Item(2, 2).Value = CustomComboBox2.IsOriginalValueChanged
            .Item(2, 3).Value = CustomComboBox3.IsOriginalValueChanged
            .Item(2, 4).Value = CustomDateTimePicker1.IsOriginalValueChanged
            .Item(2, 5).Value = CustomDateTimePicker2.IsOriginalValueChanged
            .Item(2, 6).Value = CustomDateTimePicker3.IsOriginalValueChanged
            .Item(2, 7).Value = CustomNumericUpDown1.IsOriginalValueChanged
            .Item(2, 8).Value = CustomCheckBox1.IsOriginalValueChanged
            .Item(2, 9).Value = CustomRadioButton1.IsOriginalValueChanged
            .Item(2, 10).Value = CustomRadioButton2.IsOriginalValueChanged
            .Item(2, 11).Value = CustomNumericTextBox1.IsOriginalValueChanged
            .Item(3, 0).Value = CustomTextBox1.OriginalValue
            .Item(3, 1).Value = CustomComboBox1.OriginalValue
            .Item(3, 2).Value = CustomComboBox2.OriginalValue
            .Item(3, 3).Value = CustomComboBox3.OriginalValue
            .Item(3, 4).Value = CustomDateTimePicker1.OriginalValue
            .Item(3, 5).Value = CustomDateTimePicker2.OriginalValue
            .Item(3, 6).Value = CustomDateTimePicker3.OriginalValue
            .Item(3, 7).Value = CustomNumericUpDown1.OriginalValue
            .Item(3, 8).Value = CustomCheckBox1.OriginalValue
            .Item(3, 9).Value = CustomRadioButton1.OriginalValue
            .Item(3, 10).Value = CustomRadioButton2.OriginalValue
            .Item(3, 11).Value = CustomNumericTextBox1.OriginalValue
            ' Column 4 is filled only for the DateTimePicker rows 4 to 6, because only those
            ' controls expose OriginalCheck; the other rows stay empty.
            .Item(4, 4).Value = CustomDateTimePicker1.OriginalCheck
            .Item(4, 5).Value = CustomDateTimePicker2.OriginalCheck
            .Item(4, 6).Value = CustomDateTimePicker3.OriginalCheck
        End With
    End Sub

    ''' <summary>
    ''' サンプルプログラム表示ボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub linklblSampleProgram_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        ' The file path is SampleProgramDir followed by this form's Text and ".txt". Process.Start
        ' can return Nothing, hence the check; Dispose frees only the process handle and leaves
        ' Notepad open.
        Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start("notepad.exe", SampleProgramDir & Me.Text & ".txt")
        If proc IsNot Nothing Then proc.Dispose()
    End Sub
End Class
