''' <summary>
''' Builds a sample page for a TextBox-derived control. The constructor creates the designer
''' controls and then fills the title, description and per-member labels with fixed Japanese text.
''' Each link label opens a modal demo form for one member, and that form is disposed once
''' ShowDialog returns or throws. A new form instance is created on every click. The
''' IsOriginalValueChanged, SetOriginalValue and OriginalValue links all open the same
''' IsOriginalValueChanged form.
''' </summary>
Public Class CustomTextBoxSample
    ''' <summary>
    ''' InitializeComponent has to run first because it creates the labels that Initialize writes
    ''' to. Reversing the two calls would dereference Nothing.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.Initialize()
    End Sub

    ''' <summary>
    ''' Assigns display text only and reads nothing back, so calling it again just resets the same
    ''' strings.
    ''' </summary>
    Private Sub Initialize()

        Dim title As String = ""
        Dim description As String

        title = "CustomTextBox"
        Me.lblTitle.Text = title
        description = "System.Windows.Forms.TextBoxクラスに下記の機能を付加したコントロールです。"
        Me.lblDescription.Text = description

        ' Each label describes one member of the control, covering input limits by byte count and
        ' regular expression, and change tracking against a stored value.
        Me.lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"
        Me.lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        Me.lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        Me.lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"
        Me.lblIsValueChanged.Text = "Enterイベントで記憶した入力値と比較し、コントロールの値が変化したかどうかを示す値を取得します。"
        Me.lblMaxByteLength.Text = "ユーザーがコントロールに入力または貼り付けできる最大バイト数を取得または設定します。"
        Me.lblRegexText.Text = "ユーザーがコントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。"
        Me.lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the demo form closes. Dispose appears in both the Try and the Catch,
    ''' so the form is released either way, and any exception stops inside this handler.
    ''' </summary>
    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        Dim form As DisabledChangeColor = New DisabledChangeColor
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim form As IsEnterToNextControl = New IsEnterToNextControl
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Handles two links, so the IsOriginalValueChanged and SetOriginalValue entries share one demo
    ''' form.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        Dim form As IsOriginalValueChanged = New IsOriginalValueChanged
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    Private Sub linkIsValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsValueChanged.LinkClicked
        Dim form As IsValueChanged = New IsValueChanged
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    Private Sub linkMaxByteLength_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMaxByteLength.LinkClicked
        Dim form As MaxByteLength = New MaxByteLength
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    Private Sub linkRegexText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkRegexText.LinkClicked
        Dim form As RegexText = New RegexText
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same form type as the handler for IsOriginalValueChanged.
    ''' </summary>
    Private Sub linkOriginalValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        Dim form As IsOriginalValueChanged = New IsOriginalValueChanged
        Try
            form.ShowDialog()
            form.Dispose()
        Catch ex As Exception
            form.Dispose()
        End Try
    End Sub

End Class
