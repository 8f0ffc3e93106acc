' A TextBox that restricts typed and pasted characters by InputMode. Custom mode uses RegexText,
' each named mode uses a fixed pattern, and the Han and Zen modes use Tool's width checks; a
' Shift_JIS byte limit can apply on top. OnKeyPress passes each typed character through
' Tool.ToNarrow or Tool.ToWide for the mode, then checks it, then checks the byte limit. onPaste,
' reached through the intercepted paste message, applies the matching steps to the whole clipboard
' string. OnEnter records the text for IsValueChanged, while SetOriginalValue sets a separate
' baseline for IsOriginalValueChanged.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Media
Imports System.Windows.Forms

<ToolboxBitmap(GetType(CustomTextBox), "Bitmap.CustomTextBox.bmp")> _
Public Class CustomTextBox
    Inherits System.Windows.Forms.TextBox
    Implements CustomInterface.IEnterToNextControl
    Implements CustomInterface.IDisabledChangeColor
    Implements CustomInterface.IOriginalValueChanged

#Region "フィールド"
    ''' <summary>
    ''' When True, Enter moves focus in OnKeyDown and its carriage return is dropped in OnKeyPress.
    ''' </summary>
    Private _IsEnterToNextControl As Boolean = False
    Private _IsDisabledChangeColor As Boolean = False
    Private _DisabledForeColor As Color = SystemColors.ControlText
    Private _DisabledBackColor As Color = SystemColors.Control
    ''' <summary>
    ''' Zero turns off the byte check in both OnKeyPress and onPaste.
    ''' </summary>
    Private _MaxByteLength As Integer = 0                           '入力可能な最大バイト数
    ''' <summary>
    ''' Read only in Custom mode, through InputModeRegex.
    ''' </summary>
    Private _RegexText As String = String.Empty                     '入力可能な文字の正規表現
    ''' <summary>
    ''' Nothing until SetOriginalValue runs; kept separate from _BeforeEditValue.
    ''' </summary>
    Private _OriginalValue As String = Nothing                      'フォーカスを取得した時の値
    ''' <summary>
    ''' Set in OnEnter and compared with the current text by IsValueChanged.
    ''' </summary>
    Private _BeforeEditValue As String = Nothing                    '編集前の値
    Private _InputMode As InputModeType = InputModeType.Custom      '入力可能な文字を定義

    ''' <summary>
    ''' Paste message caught by WndProc.
    ''' </summary>
    Private Const WM_PASTE As Integer = &H302
#End Region

#Region "コンストラクタ"
    Public Sub New()

    End Sub

#End Region

#Region "プロパティ"
    <Description("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。" & _
    "True：移動する False：移動しない　規定値：移動しない")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    Public Property IsEnterToNextControl() As Boolean Implements CustomInterface.IEnterToNextControl.IsEnterToNextControl
        Get
            Return _IsEnterToNextControl
        End Get
        Set(ByVal value As Boolean)
            _IsEnterToNextControl = value
        End Set
    End Property


    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(False)> _
    <Description(" コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。" & _
    "True：変更する False：変更しない　規定値：False")> _
    Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
        Get
            Return _IsDisabledChangeColor
        End Get
        Set(ByVal value As Boolean)
            ' UserPaint is switched in OnEnabledChanged, so a value set while the control is
            ' disabled switches it here as well.
            _IsDisabledChangeColor = value
            If Not Enabled Then
                Me.SetStyle(ControlStyles.UserPaint, value)
                Me.Invalidate()
            End If
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Color), "ControlText")> _
    <Description("コントロールが無効状態のときの前景色を示す値を取得または設定します。" & _
    "指定しない場合はSystemColor.ControlTextが適用されます。")> _
    Public Property DisabledForeColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
        Get
            Return _DisabledForeColor
        End Get
        Set(ByVal value As Color)
            _DisabledForeColor = value
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Color), "Control")> _
    <Description("コントロールが無効状態のときの背景色を示す値を取得または設定します。" & _
    "指定しない場合はSystemColor.Controlが適用されます。")> _
    Public Property DisabledBackColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledBackColor
        Get
            Return _DisabledBackColor
        End Get
        Set(ByVal value As Color)
            _DisabledBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' 元の値から変更があったか取得します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements CustomInterface.IOriginalValueChanged.IsOriginalValueChanged
        Get
            ' False until SetOriginalValue has been called; after that, any ordinal difference
            ' from the stored text counts.
            Dim ret As Boolean = False
            If _OriginalValue IsNot Nothing Then
                If Not Text.Equals(_OriginalValue) Then
                    ret = True
                End If
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' フォーカスを取得した時のテキストを取得します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property OriginalValue() As String
        Get
            Return _OriginalValue
        End Get
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(0)> _
    <Description("ユーザーがテキスト ボックス コントロールに入力または貼り付けできる最大バイト数を取得または設定します。" & _
    "既定値は0です。0 未満の値は、既定値の 0 にリセットされます。")> _
    Public Property MaxByteLength() As Integer
        Get
            Return _MaxByteLength
        End Get
        Set(ByVal value As Integer)
            ' Negative limits become 0, which turns the limit off.
            If value < 0 Then
                value = 0
            End If
            _MaxByteLength = value
        End Set
    End Property

    <Description(" ユーザーがコントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。既定値はなし。" & _
    "InputCharプロパティが[Custom]の場合のみ有効です。それ以外は無視されます。【例】郵便番号又は電話番号：[0-9]|-、メールアドレス[a-z]|@|-|_|\.")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <DefaultValue("")> _
    Public Property RegexText() As String
        Get
            Return _RegexText
        End Get
        Set(ByVal value As String)
            _RegexText = value
        End Set
    End Property

    ''' <summary>
    ''' フォーカスを取得してから値の編集を行ったかを取得します(値が編集されたか)。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property IsValueChanged() As Boolean
        Get
            ' The baseline is the text at the last focus entry, not SetOriginalValue, and the
            ' result is False before the first focus. Only the two end states are compared, so
            ' typing "a" and deleting it again gives False.
            Dim ret As Boolean = False
            If _BeforeEditValue IsNot Nothing Then
                If Not _BeforeEditValue.Equals(Text) Then
                    ret = True
                End If
            End If
            Return ret
        End Get
    End Property

    <Description("ユーザーがコントロールに入力または貼り付けできる文字を示した値を取得または設定します。" & _
    "既定値はInputModeType.Custom。")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <DefaultValue(GetType(InputModeType), "Custom")> _
    Public Property InputMode() As InputModeType
        Get
            Return _InputMode
        End Get
        Set(ByVal value As InputModeType)
            ' Takes effect on the next key or paste; text already in the box is not rechecked.
            _InputMode = value
        End Set
    End Property

    Private ReadOnly Property InputModeRegex() As String
        Get
            Dim regexText As String = String.Empty
            ' Han and Zen have no case here and get the empty string. Both callers handle those
            ' two modes with Tool's width methods instead, so this pattern is never used for them.
            Select Case _InputMode
                Case InputModeType.Custom
                    regexText = _RegexText
                Case InputModeType.HanNum
                    regexText = "[0-9]"
                Case InputModeType.ZenNum
                    regexText = "[０-９]"
                Case InputModeType.ZenKana
                    ' \p{IsKatakana} and \p{IsHiragana} are .NET named Unicode blocks.
                    regexText = "\p{IsKatakana}"
                Case InputModeType.HanKana
                    regexText = "[ｦ-ﾟ]"
                Case InputModeType.Hiragana
                    regexText = "\p{IsHiragana}"
                Case InputModeType.ZenAlpha
                    regexText = "[Ａ-Ｚａ-ｚ]"
                Case InputModeType.HanAlpha
                    regexText = "[A-Za-z]"
                Case InputModeType.ZenAlphaNum
                    regexText = "[Ａ-Ｚａ-ｚ]|[０-９]"
                Case InputModeType.HanAlphaNum
                    regexText = "[A-Za-z]|[0-9]"
            End Select
            Return regexText
        End Get
    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 現在の値を元の値として保持します。
    ''' 通常ならFOCUSEnter時にコールします。
    ''' </summary>
    Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue
        ' Stores the current text as the baseline for IsOriginalValueChanged; _BeforeEditValue is
        ' left unchanged.
        _OriginalValue = Me.Text
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim isProcessed As Boolean = False

        ' A paste never reaches the base WndProc; onPaste inserts the filtered text instead.
        Select Case m.Msg
            Case WM_PASTE
                onPaste(New EventArgs)
                isProcessed = True
        End Select
        If Not isProcessed Then
            MyBase.WndProc(m)
        End If
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso _IsEnterToNextControl Then
            '複数行入力できる場合はキャンセル
            If Me.Multiline Then
                ' The KeyDown event is still raised for Enter in a multiline box.
                MyBase.OnKeyDown(e)
                Return
            End If
            ' Only a bare Shift reverses direction. SelectNextControl moves among tab stops,
            ' enters nested containers and wraps at the ends.
            Dim Forward As Boolean = Not (e.Modifiers = Keys.Shift)

            '次、または前のコントロールにフォーカスを移す
            Me.FindForm.SelectNextControl(Me, Forward, True, True, True)

            ' Marks Enter as used before the base KeyDown runs.
            e.Handled = True
        End If

        MyBase.OnKeyDown(e)

    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'Enterキーで移動する場合は改行をキャンセル
        If _IsEnterToNextControl AndAlso e.KeyChar = ControlChars.Cr Then
            ' Stops the carriage return from being inserted when Enter is used for navigation.
            e.Handled = True
        End If

        '制御文字は制限しない
        If Not Char.IsControl(e.KeyChar) Then
            '半角、全角変換
            Select Case _InputMode
                ' Conversion runs before the checks, so a character is judged in its converted
                ' form; because e.KeyChar is replaced, the converted character is also the one the
                ' TextBox inserts.
                Case InputModeType.HanNum, InputModeType.HanKana, InputModeType.HanAlpha, InputModeType.HanAlphaNum, InputModeType.Han
                    e.KeyChar = CType(Tool.ToNarrow(e.KeyChar), Char)
                Case InputModeType.ZenNum, InputModeType.ZenKana, InputModeType.ZenAlpha, InputModeType.ZenAlphaNum, InputModeType.Zen
                    e.KeyChar = CType(Tool.ToWide(e.KeyChar), Char)
            End Select

            '入力文字制限
            Select Case _InputMode
                Case InputModeType.Han
                    '半角チェック
                    If Not Tool.IsNarrow(e.KeyChar) Then
                        e.Handled = True
                    End If
                Case InputModeType.Zen
                    '全角チェック
                    If Not Tool.IsWide(e.KeyChar) Then
                        e.Handled = True
                    End If
                Case Else
                    ' Custom and every named mode test the single character against
                    ' InputModeRegex.
                    If Not Tool.IsMatchRegexPattern(e.KeyChar, Me.InputModeRegex) Then
                        e.Handled = True
                    End If
            End Select

            '最大バイト文字数制限
            If _MaxByteLength > 0 Then
                ' Builds the text as it would be after this key, with the selection replaced by
                ' the converted character, and measures that. For example, "ab" with "b" selected
                ' and "c" typed checks "ac".
                Dim checkValue As String = Me.Text
                checkValue = checkValue.Remove(Me.SelectionStart, Me.SelectionLength)

                checkValue = checkValue.Insert(Me.SelectionStart, CStr(e.KeyChar))
                If Not Tool.IsBelowMaxByteLength(checkValue, _MaxByteLength) Then
                    SystemSounds.Beep.Play()
                    ' The beep signals the length limit; a character rejected only by the mode
                    ' checks is dropped silently.
                    e.Handled = True
                End If
            End If
        End If

        MyBase.OnKeyPress(e)

    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        ' UserPaint is on only while the control is disabled with IsDisabledChangeColor set;
        ' otherwise the native TextBox paints.
        If Not Me.Enabled AndAlso _IsDisabledChangeColor Then
            Me.SetStyle(ControlStyles.UserPaint, True)
        Else
            Me.SetStyle(ControlStyles.UserPaint, False)
        End If
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        If Not Me.Enabled AndAlso _IsDisabledChangeColor Then
            Dim foreBrush As New SolidBrush(Me.DisabledForeColor)
            Dim backBrush As New SolidBrush(Me.DisabledBackColor)
            Dim stringFormat As New StringFormat
            ' TextAlign is mapped to the StringFormat alignment, so custom painting follows the
            ' control's alignment.
            Select Case Me.TextAlign
                Case Windows.Forms.HorizontalAlignment.Left
                    stringFormat.Alignment = StringAlignment.Near
                Case Windows.Forms.HorizontalAlignment.Center
                    stringFormat.Alignment = StringAlignment.Center
                Case Windows.Forms.HorizontalAlignment.Right
                    stringFormat.Alignment = StringAlignment.Far
            End Select
            ' Background first, then text, so the disabled colours cover the base rendering.
            e.Graphics.FillRectangle(backBrush, Me.ClientRectangle)
            e.Graphics.DrawString(Text, Me.Font, foreBrush, New Rectangle(-1, 2, Me.Width, Me.Height), stringFormat)
            foreBrush.Dispose()
            backBrush.Dispose()
            stringFormat.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' 貼り付け時のイベント
    ''' </summary>
    Protected Overridable Sub onPaste(ByVal e As System.EventArgs)
        ' Non-text clipboard content gives Nothing and the paste is ignored.
        Dim pasteData As Object _
        = Clipboard.GetDataObject.GetData(DataFormats.Text)

        If pasteData Is Nothing Then
            Return
        End If
        Dim pasteStr As String = pasteData.ToString()

        '貼り付け時に入力できない可能性のあるデータを切り出す
        '半角、全角変換
        Select Case _InputMode
            Case InputModeType.Han
                pasteStr = Tool.GetNarrowString(pasteStr)
            Case InputModeType.Zen
                pasteStr = Tool.GetWideString(pasteStr)
            Case Else
                pasteStr = Tool.GetMatchRegexString(pasteStr, InputModeRegex)
        End Select

        '最大バイト文字数制限
        If _MaxByteLength > 0 Then
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
            ' Bytes left once the selection is replaced, in Shift_JIS: with a limit of 20, text of
            ' 15 bytes and a selection of 5 bytes, 20 - (15 - 5) = 10 bytes remain for the paste.
            Dim pasteLength As Integer _
                = _MaxByteLength - (enc.GetByteCount(Me.Text) - enc.GetByteCount(Me.SelectedText))
            pasteStr = Tool.GetMaxByteString(pasteStr, pasteLength)
        End If

        ' Assigning SelectedText replaces the selection or inserts at the caret.
        Me.SelectedText = pasteStr
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        MyBase.OnEnter(e)
        ' Baseline for IsValueChanged, refreshed every time the control gains focus.
        _BeforeEditValue = Me.Text
    End Sub

#End Region

End Class
