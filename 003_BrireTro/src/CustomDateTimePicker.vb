' Extends a DateTimePicker with optional Enter/Shift+Enter focus movement, custom drawing in
' chosen colours while disabled, and a snapshot of Text and Checked used to detect edits.
' OnEnabledChanged and the IsDisabledChangeColor setter turn on UserPaint only while the control
' is disabled with the flag set, and OnPaint then draws the background and text itself.
' IsOriginalValueChanged reports changes only after SetOriginalValue has stored both parts of the
' snapshot.
Imports System.ComponentModel

''' <summary>
''' Enterキーで次の項目へ移動するDateTimePicker
''' </summary>
<ToolboxBitmap(GetType(CustomDateTimePicker), "Bitmap.CustomDateTimePicker.bmp")> _
Public Class CustomDateTimePicker
    Implements CustomInterface.IEnterToNextControl
    Implements CustomInterface.IDisabledChangeColor
    Implements CustomInterface.IOriginalValueChanged

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "IEnterToNextControl実装"

    ''' <summary>
    ''' Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。
    ''' </summary>
    <DefaultValue(False)> _
    <Description("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。True：移動する False：移動しない　初期値：移動しない")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    Public Property IsEnterToNextControl() As Boolean Implements CustomInterface.IEnterToNextControl.IsEnterToNextControl
        Get
            Return _IsEnterToNextControl
        End Get
        Set(ByVal Value As Boolean)
            _IsEnterToNextControl = Value
        End Set
    End Property
    Private _IsEnterToNextControl As Boolean = False

#End Region

#Region "IDisabledChangeColor実装"

    ''' <summary>
    ''' コントロールが無効状態のとき、前景色、背景色を変更するかを示す値を取得または設定します。
    ''' </summary>
    <DefaultValue(False)> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <Description("コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。True：変更する False：変更しない　規定値：False")> _
    Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
        Get
            Return _IsDisabledChangeColor
        End Get
        Set(ByVal value As Boolean)
            ' A write made while the control is disabled (the designer sets Enabled first) also
            ' switches the UserPaint setting that OnEnabledChanged chose, so it stays consistent
            ' with the flag.
            _IsDisabledChangeColor = value
            If Not Me.Enabled Then
                Me.SetStyle(ControlStyles.UserPaint, value)
                Me.Invalidate()
            End If
        End Set
    End Property
    Private _IsDisabledChangeColor As Boolean = False

    ''' <summary>
    ''' コントロールが無効状態のときの前景色を示す値を取得または設定します。
    ''' </summary>
    <DefaultValue(GetType(Color), "ControlText")> _
    <Description("コントロールが無効状態のときの前景色を示す値を取得または設定します。指定しない場合はSystemColor.ControlTextが適用されます。")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    Public Property DisabledForeColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
        Get
            Return _DisabledForeColor
        End Get
        Set(ByVal value As Color)
            _DisabledForeColor = value
        End Set
    End Property
    Private _DisabledForeColor As Color = SystemColors.ControlText

    ''' <summary>
    ''' コントロールが無効状態のときの背景色を示す値を取得または設定します。
    ''' </summary>
    <Browsable(True)> _
    <DefaultValue(GetType(Color), "Control")> _
    <Description("コントロールが無効状態のときの背景色を示す値を取得または設定します。指定しない場合はSystemColor.Controlが適用されます。")> _
    <Category("カスタム")> _
    Public Property DisabledBackColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledBackColor
        Get
            Return _DisabledBackColor
        End Get
        Set(ByVal value As Color)
            _DisabledBackColor = value
        End Set
    End Property
    Private _DisabledBackColor As Color = SystemColors.Control

#End Region

#Region "IOriginalValueChanged実装"
    ''' <summary>
    ''' 元の値が変更されたかを示す値を返します。
    ''' </summary>
    ''' <remarks>DataBindsによるバインディングを行った場合、</remarks>
    <Browsable(False)> _
    Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements CustomInterface.IOriginalValueChanged.IsOriginalValueChanged
        Get
            Dim result As Boolean = False
            ' Both parts must exist, so the result stays False until SetOriginalValue runs. A
            ' change in either part counts: with the text unchanged, unchecking a box that was
            ' checked at snapshot time reports True.
            If _OriginalValue IsNot Nothing AndAlso _
               _OriginalChecked.HasValue Then
                '変更チェック元の値がある場合
                If Not Me.Text.Equals(_OriginalValue) OrElse _
                   Not _OriginalChecked.Equals(Me.Checked) Then
                    '値が変更されているかをチェックする
                    result = True
                End If
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' 変更チェック用の元の値を返します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property OriginalValue() As String
        Get
            Return _OriginalValue
        End Get
    End Property
    Private _OriginalValue As String = Nothing

    ''' <summary>
    ''' 変更チェック用のチェック状態を取得します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property OriginalCheck() As Nullable(Of Boolean)
        Get
            Return _OriginalChecked
        End Get
    End Property
    Private _OriginalChecked As New Nullable(Of Boolean)

    ''' <summary>
    ''' 変更チェック用の元の値を作成します。
    ''' </summary>
    Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue
        ' Text is the formatted display string, so edits are detected by comparing formatted text,
        ' not Value.
        _OriginalValue = Me.Text
        _OriginalChecked = Me.Checked
    End Sub

#End Region

#Region "OnKeyDown"
    '''<summary>
    '''  次の入力先コントロールのために必要なKeyDown処理（オーバーライド）
    ''' </summary>
    ''' <param name="e">e</param>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        '次の入力先コントロールへ
        If e.KeyCode = Keys.Enter AndAlso _IsEnterToNextControl Then
            ' As in the combo, only Shift alone moves backward; any other modifier set moves
            ' forward.
            Dim isForward As Boolean = (e.Modifiers <> Keys.Shift)
            Me.FindForm().SelectNextControl(Me, isForward, True, True, True)
            e.Handled = True
        End If

        MyBase.OnKeyDown(e)
    End Sub
#End Region

#Region "OnEnabled変更"

    ''' <summary>
    ''' Enabled プロパティ 変更(オーバーライド)
    ''' </summary>
    ''' <param name="e">引数</param>
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        ' UserPaint is set only when disabled with the flag on; any other state, re-enabling
        ' included, returns drawing to the native control.
        MyBase.OnEnabledChanged(e)

        '無効化されている場合
        If (Not Me.Enabled) AndAlso _IsDisabledChangeColor Then
            'フラグをtrueにする
            Me.SetStyle(ControlStyles.UserPaint, True)
        Else
            'フラグをfalseにする
            Me.SetStyle(ControlStyles.UserPaint, False)
        End If
        Me.Invalidate()
    End Sub
#End Region

#Region "OnPaint"
    ''' <summary>
    '''  Paint (オーバーライド)
    ''' </summary>
    ''' <param name="e">e</param>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' The base paint runs first, then the disabled background covers the whole client
        ' rectangle and hides whatever it produced.
        MyBase.OnPaint(e)

        'Disableの場合はその色に変更する
        If (Not Me.Enabled) AndAlso _IsDisabledChangeColor Then
            Dim sbrushTxt As New SolidBrush(DisabledForeColor)
            Dim sbrushBack As New SolidBrush(DisabledBackColor)

            '入力欄部分を変更色で塗りなおす
            e.Graphics.FillRectangle(sbrushBack, Me.ClientRectangle)

            '文字を変更色で塗りなおす
            If Not Me.ShowCheckBox OrElse (Me.ShowCheckBox AndAlso Me.Checked) Then
                'チェックボックスが表示不可、または表示可能でチェック状態の場合テキストを表示する
                e.Graphics.DrawString(Me.Text, Me.Font, sbrushTxt, 0, 2)
            End If
            ' Both brushes are disposed on each paint, since a new pair is made every time.
            sbrushTxt.Dispose()
            sbrushBack.Dispose()

        End If
    End Sub

#End Region

#Region "OnCloseUp"
    Protected Overrides Sub OnCloseUp(ByVal eventargs As System.EventArgs)
        MyBase.OnCloseUp(eventargs)
        ' Once the drop-down calendar closes, a Right-arrow keystroke is queued to the focused
        ' control through SendKeys.
        SendKeys.Send("{right}")
    End Sub

#End Region

End Class
