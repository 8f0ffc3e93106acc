''' <summary>
''' Explains a TabControl that can show or hide pages. Initialize runs after designer setup and
''' fills the title and description labels, and the single link opens the VisibleTabPage demo
''' modally.
''' </summary>
Public Class CustomTabControlSample

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Initialize()
    End Sub

    Public Sub Initialize()
        Dim str As String = ""
        str = "CustomTabControl"
        lblTitle.Text = str

        str = "System.Windows.Forms.TabControlクラスに下記の機能を付加したコントロールです。"
        lblDescription.Text = str

        lblVisiblePage.Text = "指定したページの表示/非表示を設定します。"
    End Sub

    Private Sub linkVisiblePage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkVisiblePage.LinkClicked
        Dim frm As New VisibleTabPage
        ' Dispose runs whether or not ShowDialog throws.
        Try
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            frm.Dispose()
        End Try
    End Sub
End Class
