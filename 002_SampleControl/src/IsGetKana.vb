''' <summary>
''' Describes a kana property and its commit event on a custom text box, then demonstrates them by
''' appending each kana committed in the first box to the second. The constructor runs
''' InitializeComponent before Initialize so the labels exist when their text is set.
''' </summary>
Public Class IsGetKana

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub

    Private Sub Initialize()
        Dim cStrTitle As String = String.Empty
        Dim cStrDescription As String = String.Empty

        cStrTitle = "IsGetKanaプロパティ/KanaCommittedイベント"
        lblTitle.Text = cStrTitle

        cStrDescription = ""
        cStrDescription += "IsGetKanaプロパティ" + vbCrLf
        cStrDescription += "カナを取得するかどうかを取得または設定します。" + vbCrLf
        cStrDescription += "True：取得する False：取得しない　既定値：False" + vbCrLf
        cStrDescription += "注意：このプロパティをTrueに設定するとカナ確定イベントが発生します。" + vbCrLf
        cStrDescription += vbCrLf
        cStrDescription += "KanaCommittedイベント" + vbCrLf
        cStrDescription += "カナが確定した場合に発生します。" + vbCrLf
        cStrDescription += "IsGetKanaプロパティがTrueの場合のみ発生します。" + vbCrLf

        lblDescription.Text = cStrDescription
    End Sub

    Private Sub CustomTextBox1_KanaCommitted(ByVal e As Nicevision.BrireTro.KanaEventArgs) Handles CustomTextBox1.KanaCommitted
        ' A cancelled commit clears the collected kana instead of appending, so two commits
        ' followed by a cancel leave the second box empty.
        If e.Cancel Then
            CustomTextBox2.Text = String.Empty
        Else
            CustomTextBox2.Text += e.Kana
        End If
    End Sub

    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        Dim cProcess As System.Diagnostics.Process
        ' The path joins the sample directory with the form caption and ".txt", so the caption
        ' must match the file name.
        cProcess = System.Diagnostics.Process.Start("notepad.exe", Common.Constant.SampleProgramDir + Me.Text + ".txt")
    End Sub
End Class
