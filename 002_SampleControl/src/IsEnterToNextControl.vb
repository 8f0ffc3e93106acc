''' <summary>
''' Shows a sample form that explains the Enter-to-next-control setting, fills a combo box with
''' eight items and lets a check box switch that setting on. The constructor builds the designer
''' controls before Initialize sets label text and items, since those controls must exist first.
''' Toggling CustomCheckBox3 copies its state to itself and to each IEnterToNextControl in
''' GroupBox2, and the link label opens a matching text file in Notepad.
''' </summary>
Public Class IsEnterToNextControl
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
        title = "IsEnterToMoveプロパティ"
        lblTitle.Text = title

        desc = "" & _
            "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。" & vbNewLine & _
            "True:移動する False:移動しない 規定値：False" & vbNewLine
        lblDescription.Text = desc

        ' コンボボックスにアイテムを追加
        With Me.CustomComboBox1
            .Items.Add("AAAAA")
            .Items.Add("BBBBB")
            .Items.Add("CCCCC")
            .Items.Add("DDDDD")
            .Items.Add("EEEEE")
            .Items.Add("FFFFF")
            .Items.Add("GGGGG")
            .Items.Add("HHHHH")
        End With
    End Sub

    ''' <summary>
    ''' チェックボックス変更時に子コントロールのプロパティを変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CustomCheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomCheckBox3.CheckedChanged
        ' The check box applies its own state to itself, so it moves focus on Enter exactly when
        ' checked.
        CustomCheckBox3.IsEnterToNextControl = CustomCheckBox3.Checked

        Dim child As Control
        ' Only direct children of GroupBox2 are visited, so controls nested in inner containers
        ' keep their setting.
        For Each child In Me.GroupBox2.Controls
            If TypeOf child Is BrireTro.CustomInterface.IEnterToNextControl Then
                DirectCast(child, _
                           BrireTro.CustomInterface.IEnterToNextControl).IsEnterToNextControl = CustomCheckBox3.Checked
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
        ' The path joins the sample directory, the form caption and ".txt"; a caption "Foo" opens
        ' "Foo.txt" in that directory.
        p = Process.Start("notepad.exe", Common.Constant.SampleProgramDir & Me.Text & ".txt")
        ' Process.Start can return Nothing, hence the check before releasing the handle.
        If p IsNot Nothing Then p.Dispose()
    End Sub

End Class
