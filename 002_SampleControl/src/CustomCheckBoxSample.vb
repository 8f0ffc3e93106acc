' Sample form for the CustomCheckBox control. The constructor builds the designer controls, then
' Initialize writes the title, the description and one explanatory label per feature. Each link
' opens a demonstration form as a modal dialog and disposes it after ShowDialog returns or throws.
' Three links (IsOriginalValueChanged, SetOriginalValue and OriginalValue) all open the same
' IsOriginalValueChanged form, so changes to that demo affect all three.
Option Explicit On
Option Compare Binary
Option Strict On

Public Class CustomCheckBoxSample
    Inherits SampleBaseForm

#Region "コンストラクタ"
    ''' <summary>
    ''' Initialize runs after InitializeComponent because it sets the Text of labels that exist only
    ''' once the designer code has run.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() の呼び出しは、初期化の追加の後でおこなってください。
        Initialize()

    End Sub
#End Region

#Region "フォーム制御ロジック"

    ''' <summary>
    ''' コントロールを初期化します。
    ''' </summary>
    Private Sub Initialize()


        'タイトル設定
        Dim ControlName As String = ""
        ControlName = "CustomCheckBox"
        Me.lblTitle.Text = ControlName

        '説明設定
        Dim ControlDescription As String = "System.Windows.Forms.CheckBoxクラスに下記の機能を付加したコントロールです。"
        Me.lblDescription.Text = ControlDescription

        '表示名と説明を設定
        Me.lblDisabledChangeColor.Text = "コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。"
        Me.lblIsEnterToNextControl.Text = "Enterキー押下時に次のコントロールに移動するかを示す値を取得または設定します。"
        ' This label and the next two describe a linked group: SetOriginalValue stores a value,
        ' OriginalValue returns it, and IsOriginalValueChanged compares the current value against
        ' it.
        Me.lblIsOriginalValueChanged.Text = "SetOriginalValueメソッドが呼び出されてからコントロールの値が変化したかどうかを示す値を取得します。"
        Me.lblOriginalValue.Text = "SetOriginalValueメソッドで記憶されている変更前の値を取得します。"
        Me.lblSetOriginalValue.Text = "IsOriginalValueChangedプロパティで比較対象となる値を記憶します。"

    End Sub

    Private Sub linkDisabledChangeColor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDisabledChangeColor.LinkClicked
        Dim DisabledChangeColorSample As New DisabledChangeColor
        ' The form is disposed in both branches, so a failure inside ShowDialog still releases it;
        ' the caught exception is otherwise dropped.
        Try
            DisabledChangeColorSample.ShowDialog()
            DisabledChangeColorSample.Dispose()
        Catch ex As Exception
            DisabledChangeColorSample.Dispose()
        End Try
    End Sub


    Private Sub linkIsEnterToNextControl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsEnterToNextControl.LinkClicked
        Dim IsEnterToNextControlSample As New IsEnterToNextControl
        Try
            IsEnterToNextControlSample.ShowDialog()
            IsEnterToNextControlSample.Dispose()
        Catch ex As Exception
            IsEnterToNextControlSample.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This handler is attached to two links, so clicking either IsOriginalValueChanged or
    ''' SetOriginalValue opens the same demonstration.
    ''' </summary>
    Private Sub linkIsOriginalValueChanged_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkIsOriginalValueChanged.LinkClicked, linkSetOriginalValue.LinkClicked
        Dim IsOriginalValueChangedSample As New IsOriginalValueChanged
        Try
            IsOriginalValueChangedSample.ShowDialog()
            IsOriginalValueChangedSample.Dispose()
        Catch ex As Exception
            IsOriginalValueChangedSample.Dispose()
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' This handler opens the same IsOriginalValueChanged form as the shared handler above, so
    ''' OriginalValue is shown in that demonstration too.
    ''' </summary>
    Private Sub linkOriginalValue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOriginalValue.LinkClicked
        Dim IsOriginalValueChangedSample As New IsOriginalValueChanged
        Try
            IsOriginalValueChangedSample.ShowDialog()
            IsOriginalValueChangedSample.Dispose()
        Catch ex As Exception
            IsOriginalValueChangedSample.Dispose()
        End Try

    End Sub
End Class
