''' <summary>
''' Sets up a description page for a masked text box control and opens one modal sample form per
''' feature from link labels. The constructor runs InitializeComponent before Initialize, because
''' Initialize writes text into labels the designer creates. Each link handler creates a new form,
''' shows it modally and disposes it whether or not showing throws.
''' </summary>
Public Class CustomMaskedTextBoxSample

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub

    ''' <summary>
    ''' Fills the title, description and per-feature labels with fixed text; no other state is read
    ''' or kept.
    ''' </summary>
    Private Sub Initialize()
        Dim cStrTitle As String = String.Empty
        Dim cStrDescription As String = String.Empty

        cStrTitle = "CustomMaskedTextBox"
        lblTitle.Text = cStrTitle

        cStrDescription = ""
        cStrDescription += "System.Windows.Forms.MaskedTextBoxクラスに下記の機能を付加したコントロールです。"

        lblDescription.Text = cStrDescription

        lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        lblIsValueChanged.Text = "Enterイベントで記憶した入力値と比較し、コントロールの値が変化したかどうかを示す値を取得します。"
        lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"
    End Sub

    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim frmIsEnterToNextControl As New IsEnterToNextControl
        Try
            ' ShowDialog blocks until the sample form closes, and a modally shown form is hidden
            ' rather than disposed on close, so it is disposed explicitly here.
            frmIsEnterToNextControl.ShowDialog()
            frmIsEnterToNextControl.Dispose()
        Catch ex As Exception
            frmIsEnterToNextControl.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Both links open the same sample form, since SetOriginalValue stores the value that
    ''' IsOriginalValueChanged compares against.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        Dim frmIsOriginalValueChanged As New IsOriginalValueChanged
        Try
            frmIsOriginalValueChanged.ShowDialog()
            frmIsOriginalValueChanged.Dispose()
        Catch ex As Exception
            frmIsOriginalValueChanged.Dispose()
        End Try
    End Sub

    Private Sub linkIsValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsValueChanged.LinkClicked
        Dim frmIsValueChanged As New IsValueChanged
        Try
            frmIsValueChanged.ShowDialog()
            frmIsValueChanged.Dispose()
        Catch ex As Exception
            frmIsValueChanged.Dispose()
        End Try
    End Sub
End Class
