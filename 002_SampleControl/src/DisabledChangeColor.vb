''' <summary>
''' Demo form for the DisabledChangeColor setting.
''' </summary>
Public Class DisabledChangeColor
    Inherits SampleBaseForm

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Initialize()

    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        Dim title As String = ""
        Dim desc As String = ""
        ' The title label shows the property name this demo form covers.
        title = "DisabledChangeColorプロパティ"
        lblTitle.Text = title

        ' Each sentence ends with vbNewLine, so the description label text ends with a line break.
        desc = "" & _
            "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。" & vbNewLine & _
            "True:変更する False:変更しない 規定値：False" & vbNewLine & _
            "変更する場合、無効状態の前景色はDisabledForeColor、背景色はDisabledBackColorで描画します。" & vbNewLine
        lblDescription.Text = desc

        ' コンボボックスにアイテムを追加
        With Me.CustomComboBox1
            .Items.Add("AAAAA")
            .Items.Add("BBBBB")
            .Items.Add("CCCCC")
            ' Selecting index 0 makes the combo box show "AAAAA", so there is visible text when it
            ' is drawn disabled.
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' チェックボックス変更時に子コントロールを無効、または有効にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CustomCheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomCheckBox3.CheckedChanged
        Dim child As Control
        ' Only direct children of GroupBox2 are visited; controls nested deeper inside it are not
        ' toggled.
        For Each child In Me.GroupBox2.Controls
            If TypeOf child Is BrireTro.CustomInterface.IDisabledChangeColor Then
                ' The child is enabled when the check box is unchecked and disabled when it is
                ' checked.
                child.Enabled = Not CustomCheckBox3.Checked
            End If
        Next
    End Sub

    ''' <summary>
    ''' サンプルプログラムの表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        Dim p As Process
        ' SampleProgramDir already ends with a separator, so the file path is that folder plus the
        ' form's Text plus ".txt".
        p = Process.Start("notepad.exe", Common.Constant.SampleProgramDir & Me.Text & ".txt")
        ' Process.Start can return Nothing; disposing frees only the Process object, and Notepad
        ' keeps running.
        If p IsNot Nothing Then p.Dispose()
    End Sub

End Class
