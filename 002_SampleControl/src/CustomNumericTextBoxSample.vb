''' <summary>
''' Sample form that lists the properties and methods of CustomNumericTextBox, each with a link that
''' opens a modal demonstration dialog.
''' </summary>
Public Class CustomNumericTextBoxSample
    Inherits SampleBaseForm

#Region " メンバー変数 "


#End Region

#Region " コンストラクタ "

    Public Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent, because the description labels are created there and
        ' would still be Nothing before it.
        Initialize()
    End Sub

#End Region

#Region " メソッド "

    ''' <summary>フォーム、コントロールの初期設定を行います。</summary>
    Private Sub Initialize()
        ' The empty initial value is overwritten on the next line, so lblTitle always shows the
        ' control's type name and never an empty string.
        Dim title As String = ""
        title = "CustomNumericTextBox"
        lblTitle.Text = title

        Dim description As String
        ' The description ends with a colon-style lead-in ("the following features"), and the
        ' per-member labels set below act as that list.
        description = "System.Windows.Forms.TextBoxクラスに下記の機能を付加したコントロールです。"
        lblDescription.Text = description

        ' Replaces the designer's placeholder texts ("Label1" and so on) with the Japanese
        ' description of each member.
        lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"
        lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        ' The descriptions of IsOriginalValueChanged, OriginalValue and SetOriginalValue all
        ' depend on SetOriginalValue, which is why their three links all open the same
        ' IsOriginalValueChanged dialog.
        lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"
        lblDecimalPlaces.Text = "表示する小数点以下の桁数を取得または設定します。"
        lblMaximumValue.Text = "入力できる最大値を示す値を取得または設定します。"
        lblMinimumValue.Text = "入力できる最小値を示す値を取得または設定します。"
        lblIsThousandsSeparator.Text = "3桁ごとに区切りを挿入するかどうかを示す値を取得または設定します。"
        lblMinusForeColor.Text = "マイナス値の前景色を示す値を取得または設定します。"
        lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"
        lblValue.Text = "コントロールの値を取得または設定します。"
    End Sub

#End Region

#Region " イベント "

    ''' <summary>
    ''' Each link handler follows the same steps: create a new dialog, show it modally, then dispose
    ''' it whether it closed normally or threw.
    ''' </summary>
    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        Dim pop As New DisabledChangeColor
        Try
            ' ShowDialog blocks until the demonstration dialog is closed, so only one dialog is
            ' open at a time from this form.
            pop.ShowDialog()
            ' Dispose is called here because a form shown with ShowDialog is only hidden when
            ' closed, not disposed, so its handle and controls would otherwise stay alive until
            ' garbage collection.
            pop.Dispose()
        Catch ex As Exception
            ' Any exception from the dialog is discarded after disposing it, so the sample form
            ' stays open and nothing is reported to the user.
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        ' A fresh instance is created on every click, so values changed in a previous
        ' demonstration do not carry over to the next one.
        Dim pop As New IsEnterToNextControl
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Handles both linkIsOriginalValueChanged and linkSetOriginalValue, so both links open the
    ''' same IsOriginalValueChanged dialog.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        ' Whichever of the two links was clicked, sender is not examined, so the dialog opens in
        ' the same starting state.
        Dim pop As New IsOriginalValueChanged
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkDecimalPlaces_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDecimalPlaces.LinkClicked
        ' The DecimalPlaces, MaximumValue, MinimumValue, IsThousandsSeparator, MinusForeColor
        ' and Value links all open this same NumericTextBoxProperty dialog.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkMaximumValue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMaximumValue.LinkClicked
        ' This handler does the same thing as linkDecimalPlaces_LinkClicked, but as its own method
        ' rather than a shared Handles clause.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkMinimumValue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMinimumValue.LinkClicked
        ' Same dialog and same steps as the other NumericTextBoxProperty links; only the link that
        ' triggers it differs.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkIsThousandsSeparator_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsThousandsSeparator.LinkClicked
        ' Same create, show modally, then dispose steps as the DecimalPlaces link.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkMinusForeColor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMinusForeColor.LinkClicked
        ' Same NumericTextBoxProperty dialog; the dialog is disposed on both the normal and the
        ' exception path.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkValue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkValue.LinkClicked
        ' The Value link is the last of the six links that open NumericTextBoxProperty.
        Dim pop As New NumericTextBoxProperty
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

    Private Sub linkOriginalValue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        ' OriginalValue opens IsOriginalValueChanged as well, so three links lead to this dialog:
        ' IsOriginalValueChanged, SetOriginalValue and OriginalValue.
        Dim pop As New IsOriginalValueChanged
        Try
            pop.ShowDialog()
            pop.Dispose()
        Catch ex As Exception
            pop.Dispose()
        End Try
    End Sub

#End Region

End Class
