''' <summary>
''' Shows the title and Japanese descriptions of the CustomNumericUpDown features, and opens a modal
''' demo form for each link clicked. The constructor fills the labels once the designer has built
''' them. Each link handler creates a fresh form, shows it modally and disposes it.
''' </summary>
Public Class CustomNumericUpDownSample : Inherits SampleBaseForm
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Initialize must run after InitializeComponent, because it writes to labels that the
        ' designer code creates.
        Initialize()
    End Sub

    Private Sub Initialize()
        Dim viewTitle As String = ""
        viewTitle = "CustomNumericUpDown"
        lblTitle.Text = viewTitle

        Dim description As String = "System.Windows.Forms.NumericUpDownクラスに下記の機能を付加したコントロールです。"
        lblDescription.Text = description

        lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"
        lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"
        lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

    End Sub

    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        Dim form As New DisabledChangeColor
        ' The form is disposed whether ShowDialog returns normally or throws. Any exception is
        ' caught and dropped, so nothing reaches this form.
        Try : form.ShowDialog() : form.Dispose()
        Catch ex As Exception : form.Dispose()
        End Try
    End Sub

    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim form As New IsEnterToNextControl
        Try : form.ShowDialog() : form.Dispose()
        Catch ex As Exception : form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This handler also handles linkSetOriginalValue, so both links open the same demo form.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        Dim form As New IsOriginalValueChanged
        Try : form.ShowDialog() : form.Dispose()
        Catch ex As Exception : form.Dispose()
        End Try
    End Sub

    Private Sub linkOriginalValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        ' This opens the same demo form as the IsOriginalValueChanged handler above.
        Dim form As New IsOriginalValueChanged
        Try : form.ShowDialog() : form.Dispose()
        Catch ex As Exception : form.Dispose()
        End Try
    End Sub

End Class
