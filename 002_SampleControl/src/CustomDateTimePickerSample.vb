''' <summary>
''' Sample screen for a DateTimePicker-derived control. On construction it fills its title, summary
''' and member labels with fixed Japanese text. Each link opens a modal demo form created for that
''' click and disposed once its dialog closes or throws. The IsOriginalValueChanged,
''' SetOriginalValue, OriginalValue and OriginalCheck links all open the same IsOriginalValueChanged
''' form.
''' </summary>
Public Class CustomDateTimePickerSample

#Region "Constructor"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Must follow InitializeComponent, which creates the labels that Initialize writes to;
        ' before it, those label fields would still be Nothing.
        Me.Initialize()
    End Sub

#End Region

#Region "Initialize"

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub Initialize()
        Dim title As String = ""
        Dim description As String

        title = "CustomDateTimePicker"
        Me.lblTitle.Text = title

        ' The summary refers to the features listed below it, and each following label describes
        ' one of those members beside its link.
        description = "System.Windows.Forms.DateTimePickerクラスに下記の機能を付加したコントロールです。"
        Me.lblDescription.Text = description

        Me.lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"

        Me.lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"

        ' These two labels describe a pair: the text says IsOriginalValueChanged compares against
        ' the value SetOriginalValue stores.
        Me.lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        Me.lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

        Me.lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"

        Me.lblOriginalCheck.Text = "SetOriginalValueメソッドで記憶されている変更前のチェックの状態を取得します。"

    End Sub

#End Region

#Region "Control Event"

    ''' <summary>
    ''' DisabledChangeColorプロパティのリンククリック時処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        ' ShowDialog does not dispose a form when it closes, so Dispose is called explicitly after
        ' it returns.
        Dim form As New DisabledChangeColor

        Try
            form.ShowDialog()
            form.Dispose()
        Catch exp As Exception
            ' An exception from showing the dialog is caught and not rethrown, and the form is
            ' still disposed on that path.
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' IsEnterToNextControlプロパティのリンククリック時処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim form As New IsEnterToNextControl

        Try
            form.ShowDialog()
            form.Dispose()
        Catch exp As Exception
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' IsOriginalValueChangedプロパティ、SetOriginalValueメソッドのリンククリック時処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        ' Handles both the IsOriginalValueChanged and SetOriginalValue links, so one demo form
        ' covers the pair.
        Dim form As New IsOriginalValueChanged

        Try
            form.ShowDialog()
            form.Dispose()
        Catch exp As Exception
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' OriginalValueプロパティのリンククリック時処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub linkOriginalValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        ' Opens the same IsOriginalValueChanged demo form as the handler above, with the same
        ' disposal pattern.
        Dim form As New IsOriginalValueChanged

        Try
            form.ShowDialog()
            form.Dispose()
        Catch exp As Exception
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' OriginalCheckプロパティのリンククリック時処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの内容</param>
    Private Sub linkOriginalCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalCheck.LinkClicked
        ' Also reuses the IsOriginalValueChanged demo form rather than a form of its own.
        Dim form As New IsOriginalValueChanged

        Try
            form.ShowDialog()
            form.Dispose()
        Catch exp As Exception
            form.Dispose()
        End Try
    End Sub


#End Region

End Class
