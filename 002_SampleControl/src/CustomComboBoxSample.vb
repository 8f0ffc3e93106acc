' Imports BrireTro and fills the form's labels with descriptions of features a custom combo box
' adds to ComboBox, then lets each link label open a modal demo dialog for one feature. Each
' handler creates its dialog, shows it with ShowDialog, and disposes it whether the call returns
' or throws. The SetOriginalValue, IsOriginalValueChanged and OriginalValue links all open the
' same IsOriginalValueChanged dialog.
Imports BrireTro
Public Class CustomComboBoxSample

    ''' <summary>
    ''' Initialize must run after InitializeComponent because it writes to the designer-created
    ''' labels, which are Nothing until then.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Initialize()

    End Sub

    ''' <summary>
    ''' Only label texts are set here; strText is reused as scratch for the title and description,
    ''' while the other labels are assigned directly.
    ''' </summary>
    Private Sub Initialize()
        Dim strText As String = ""

        'コンボボックスの説明の設定
        strText = "CustomComboBox"
        Me.lblTitle.Text = strText

        '説明文
        strText = "System.Windows.Forms.ComboBoxクラスに下記の機能を付加したコントロールです。"
        Me.lblDescription.Text = strText

        'DisabledChangeColor属性
        Me.lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"

        'IsEnterToNextControl属性
        Me.lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"

        'IsOriginalValueChanged属性
        Me.lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"

        'OriginalValue属性
        Me.lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"

        'MaxByteLength属性
        Me.lblMaxByteLength.Text = "ユーザーがコントロールに入力または貼り付けできる最大バイト数を取得または設定します。"

        'RegexText属性
        Me.lblRegexText.Text = "ユーザーがコントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。"

        'SetOriginalValue()
        Me.lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

    End Sub

    ''' <summary>
    ''' The dialog is created before Try so the Catch block can still reach and dispose it; a form
    ''' shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked

        Dim dialog As DisabledChangeColor = New DisabledChangeColor()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            ' When ShowDialog throws, the exception is swallowed, so a failure closes nothing
            ' else and shows no error.
            dialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same create, show and dispose pattern as the DisabledChangeColor handler.
    ''' </summary>
    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked

        Dim dialog As IsEnterToNextControl = New IsEnterToNextControl()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            dialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' This handler serves two links, so clicking SetOriginalValue opens the same demo as
    ''' IsOriginalValueChanged.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked

        Dim dialog As IsOriginalValueChanged = New IsOriginalValueChanged()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            dialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, opening the MaxByteLength dialog.
    ''' </summary>
    Private Sub linkMaxByteLength_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMaxByteLength.LinkClicked

        Dim dialog As MaxByteLength = New MaxByteLength()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            dialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, opening the RegexText dialog.
    ''' </summary>
    Private Sub linkRegexText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkRegexText.LinkClicked

        Dim dialog As RegexText = New RegexText()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            dialog.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' A separate handler that opens the IsOriginalValueChanged dialog again, the same demo as the
    ''' two links above.
    ''' </summary>
    Private Sub linkOriginalValue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked

        Dim dialog As IsOriginalValueChanged = New IsOriginalValueChanged()

        Try
            dialog.ShowDialog()
            dialog.Dispose()
        Catch ex As Exception
            dialog.Dispose()
        End Try

    End Sub

End Class
