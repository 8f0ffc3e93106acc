''' <summary>
''' Presents an explanatory page for a RadioButton with added features. After the designer builds
''' the controls, Initialize fills the title, the description and one label per feature. Each link
''' label opens a matching demo form modally. Every link handler creates its demo form, blocks in
''' ShowDialog until it closes, then disposes it.
''' </summary>
Public Class CustomRadioButtonSample
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Must come after InitializeComponent, since the labels it writes are created there.
        Initialize()
    End Sub

    Private Sub Initialize()
        Dim str As String = ""

        str = "CustomRadioButton"
        lblTitle.Text = str

        str = "System.Windows.Forms.RadioButtonクラスに下記の機能を付加したコントロールです。"
        lblDescription.Text = str

        lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"
        lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"
        lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

    End Sub

    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        Dim frm As New DisabledChangeColor
        Try
            ' ShowDialog blocks until the demo closes. Dispose then runs on both the normal and
            ' the exception path, and the exception itself is not rethrown.
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            frm.Dispose()
        End Try
    End Sub

    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim frm As New IsEnterToNextControl
        Try
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the IsOriginalValueChanged and the SetOriginalValue links, so either one opens
    ''' the same demo.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        Dim frm As New IsOriginalValueChanged
        Try
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            frm.Dispose()
        End Try
    End Sub

    Private Sub linkOriginalValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        ' Opens the same demo form as the IsOriginalValueChanged link.
        Dim frm As New IsOriginalValueChanged
        Try
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            frm.Dispose()
        End Try
    End Sub
End Class
