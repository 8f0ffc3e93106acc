' A right-aligned TextBox that holds a decimal only as formatted text, with no separate numeric
' field. Keys are filtered to minus, dot and digits, and clipboard pastes are intercepted and
' filtered the same way. The Text setter and OnValidating keep the value inside
' MinimumValue..MaximumValue, and FormatText rewrites it with the chosen decimal places, optional
' thousands separators and MinusForeColor for negatives. OnEnter snapshots the text so
' OnValidating can restore it, and OnLeave reformats it. Enter can move focus to the next control,
' and a disabled control can be painted in its own colours.
Imports System.Drawing
Imports System.Media
Imports System.Windows.Forms
Imports System.ComponentModel

<ToolboxBitmap(GetType(CustomNumericTextBox), "Bitmap.CustomNumericTextBox.bmp")> _
Public Class CustomNumericTextBox
    Inherits System.Windows.Forms.TextBox
    Implements CustomInterface.IEnterToNextControl
    Implements CustomInterface.IDisabledChangeColor
    Implements CustomInterface.IOriginalValueChanged

#Region "フィールド"
    ''' <summary>
    ''' Read by OnKeyDown and OnKeyPress; when True, Enter moves focus and its carriage return never
    ''' reaches the text.
    ''' </summary>
    Private _IsEnterToNextControl As Boolean = False
    Private _IsDisabledChangeColor As Boolean = False
    ''' <summary>
    ''' The disabled colours are used only by OnPaint, and only while the control is disabled and
    ''' IsDisabledChangeColor is True.
    ''' </summary>
    Private _DisabledForeColor As Color = SystemColors.ControlText
    Private _DisabledBackColor As Color = SystemColors.Control
    ''' <summary>
    ''' Zero turns off the byte checks in both OnKeyPress and onPaste.
    ''' </summary>
    Private _MaxByteLength As Integer = 0                           '入力可能な最大バイト数
    ''' <summary>
    ''' The constructor sets this to minus, dot and digits; an empty pattern would skip both the key
    ''' filter and the paste filter.
    ''' </summary>
    Private _RegexText As String = String.Empty                     '入力可能な文字の正規表現
    ''' <summary>
    ''' Stays Nothing until SetOriginalValue runs, which keeps IsOriginalValueChanged False.
    ''' </summary>
    Private _OriginalValue As String = Nothing                      'フォーカスを取得した時の値

    ''' <summary>
    ''' Clamped to zero or more; FormatText appends this many zero placeholders after the decimal
    ''' point.
    ''' </summary>
    Private _DecimalPlaces As Integer = 0  '表示する小数点以下の桁数を取得または設定します
    Private _MaximumValue As Decimal = 999999999999D '入力できる最大値を示す値を取得または設定します。既定値は999,999,999,999です。
    Private _MinimumValue As Decimal = -999999999999D '入力できる最小値を示す値を取得または設定します。
    Private _IsThousandsSeparator As Boolean = False '3桁ごとに区切りを挿入するかどうかを取得または設定します
    Private _MinusForeColor As Color = SystemColors.ControlText
    ''' <summary>
    ''' Taken in OnEnter and written back by OnValidating when the edited value falls outside the
    ''' range.
    ''' </summary>
    Private _BeforeEditValue As String = Nothing  '編集前の値
    ''' <summary>
    ''' The colour used for non-negative values. The initializer reads the base ForeColor at
    ''' construction and the ForeColor setter keeps it current, because FormatText overwrites
    ''' MyBase.ForeColor with MinusForeColor for negatives.
    ''' </summary>
    Private _BeforeForeColor As Color = ForeColor

    ''' <summary>
    ''' Windows paste message; WndProc routes it to onPaste instead of the default paste.
    ''' </summary>
    Private Const WM_PASTE As Integer = &H302

#End Region

#Region "コンストラクタ"
    Public Sub New()
        ' The pattern is tested against one character at a time, so '-' and '.' are accepted
        ' anywhere and any number of times; the whole text is parsed only later, in FormatText and
        ' OnValidating.
        RegexText = "-|\.|[0-9]"
        '数字のみ入力可能なテキストボックスとする
        Me.ImeMode = ImeMode.Disable
        Me.TextAlign = HorizontalAlignment.Right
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
    <Description(" コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。" & _
    "True：変更する False：変更しない　規定値：False")> _
    <Category("カスタム")> _
    <DefaultValue(False)> _
    Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
        Get
            Return _IsDisabledChangeColor
        End Get
        Set(ByVal value As Boolean)
            ' The style changes here only while the control is disabled; an enabled control gets
            ' it from OnEnabledChanged when it is next disabled.
            _IsDisabledChangeColor = value
            If Not Enabled Then
                Me.SetStyle(ControlStyles.UserPaint, value)
                Me.Invalidate()
            End If
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <Description("コントロールが無効状態のときの前景色を示す値を取得または設定します。" & _
    "指定しない場合はSystemColor.ControlTextが適用されます。")> _
    <DefaultValue(GetType(Color), "ControlText")> _
    Public Property DisabledForeColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
        Get
            Return _DisabledForeColor
        End Get
        Set(ByVal value As Color)
            _DisabledForeColor = value
        End Set
    End Property

    <Description("コントロールが無効状態のときの背景色を示す値を取得または設定します。" & _
    "指定しない場合はSystemColor.Controlが適用されます。")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <DefaultValue(GetType(Color), "Control")> _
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
            ' True only after SetOriginalValue has been called and the text differs by ordinal
            ' comparison, so "1,000" and "1000" count as different, as does a value rewritten by
            ' FormatText.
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
    <Description("表示する小数点以下の桁数を取得または設定します。" & _
    "既定値は0です。0 未満の値は、既定値の 0 にリセットされます。")> _
    Public Property DecimalPlaces() As Integer
        Get
            Return _DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            ' Negative places are clamped to zero. FormatText re-parses the displayed text, so
            ' lowering the count rounds the shown number and the dropped digits are gone: "1.25"
            ' reformatted with 1 place cannot get its last digit back by raising the count to 2
            ' again.
            If value < 0 Then
                value = 0
            End If
            _DecimalPlaces = value
            'テキスト整形
            FormatText()
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Decimal), "999999999999")> _
    <Description("入力できる最大値を示す値を取得または設定します。既定値は999,999,999,999です。" & _
    "MinimumValueより小さい値を指定した場合、、ArgumentExceptionをスローします。")> _
    Public Property MaximumValue() As Decimal
        Get
            Return _MaximumValue
        End Get
        Set(ByVal value As Decimal)
            ' A value equal to MinimumValue is allowed. Each bound is checked against the other,
            ' so moving the range from -999..999 to 5000..9000 must set MaximumValue first,
            ' because setting MinimumValue = 5000 first throws. Neither bound setter rechecks or
            ' reformats the current text, so an existing value that is now out of range is caught
            ' only by OnValidating.
            If value < _MinimumValue Then
                Throw New ArgumentException("MinimumValueプロパティ以下の値には設定できません。")
            End If
            _MaximumValue = value
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Decimal), "-999999999999")> _
    <Description("入力できる最小値を示す値を取得または設定します。既定値はありません。" & _
    "MaximumValueより大きい値を指定した場合、ArgumentExceptionをスローします。")> _
    Public Property MinimumValue() As Decimal
        Get
            Return _MinimumValue
        End Get
        Set(ByVal value As Decimal)
            If value > _MaximumValue Then
                Throw New ArgumentException("MaximumValueプロパティ以上の値には設定できません。")
            End If
            _MinimumValue = value
        End Set
    End Property

    <Browsable(True)> _
     <Category("カスタム")> _
     <DefaultValue(False)> _
     <Description("3桁ごとに区切りを挿入するかどうかを取得または設定します。" & _
     "True:挿入する　False:挿入しない　規定値:False" & _
     "Formatプロパティが設定されている場合はIsThousandsSeparatorプロパティの値は無視されます。")> _
    Public Property IsThousandsSeparator() As Boolean
        Get
            Return _IsThousandsSeparator
        End Get
        Set(ByVal value As Boolean)
            ' Reformats at once, so "1234" becomes "1,234" when the separator is turned on.
            _IsThousandsSeparator = value
            'テキストのフォーマット
            FormatText()
        End Set
    End Property

    <Browsable(True)> _
    <Description("マイナス値の前景色を示す値を取得または設定します。" & _
    "規定値：SystemColors.ControlText")> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Color), "ControlText")> _
    Public Property MinusForeColor() As Color
        Get
            Return _MinusForeColor
        End Get
        Set(ByVal value As Color)
            ' Reformatting re-applies the colour right away when the current value is negative.
            _MinusForeColor = value
            'テキストのフォーマット
            FormatText()
        End Set
    End Property

    <Browsable(False)> _
    <Category("表示")> _
    <Description("コントロールに関連付けられたテキストです。" & _
    "規定値：SystemColors.ControlText")> _
    <DefaultValue("")> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            Dim x As Decimal
            ' Unparsable input, including "" and Nothing, becomes "0" instead of failing. That "0"
            ' still goes through the range check, so with MinimumValue = 1, setting Text = "abc"
            ' throws.
            If Not Decimal.TryParse(value, x) Then
                value = "0"
            End If

            If CDec(value) < _MinimumValue OrElse CDec(value) > _MaximumValue Then
                Throw New ArgumentOutOfRangeException("'MinimumValue' と 'MaximumValue' の間でなければなりません。")
            End If

            ' MyBase.Text stores the raw string first; FormatText then rewrites it, so "1234.5"
            ' with 2 places and separators becomes "1,234.50".
            MyBase.Text = value

            FormatText()

        End Set
    End Property


    <Browsable(True)> _
    <Category("動作")> _
    <DefaultValue(0)> _
    <Description("このコントロールの値です。")> _
    Public Property Value() As Decimal
        Get
            ' Empty text reads as zero. The "0" is written through the Text setter, so reading
            ' Value range-checks and formats the text as a side effect.
            If Text = String.Empty Then
                Text = "0"
            End If
            ' Separators added by FormatText are stripped before conversion, so "1,234.50" yields
            ' 1234.50.
            Return CDec(Text.Replace(",", ""))
        End Get
        Set(ByVal value As Decimal)
            ' The decimal is turned into text and parsed back by the Text setter, which
            ' range-checks and formats it.
            Text = value.ToString
        End Set
    End Property

    <Browsable(False)> _
    <Category("表示")> _
    <Description("テキストを表示するのに使用される、このコンポーネントの前景色です。" & _
    "規定値：SystemColors.ControlText")> _
    <DefaultValue(GetType(Color), "ControlText")> _
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' Also stored in _BeforeForeColor, so FormatText can restore this colour after a
            ' negative value was shown in MinusForeColor.
            MyBase.ForeColor = value
            _BeforeForeColor = value
        End Set
    End Property

#Region "親クラスで隠蔽するプロパティ"

    ''' <summary>
    ''' Private, so only code in this class can change the byte limit; negative values clamp to 0,
    ''' which turns the limit off.
    ''' </summary>
    Private Property MaxByteLength() As Integer
        Get
            Return _MaxByteLength
        End Get
        Set(ByVal value As Integer)
            If value < 0 Then
                value = 0
            End If
            _MaxByteLength = value
        End Set
    End Property

    ''' <summary>
    ''' Private; the constructor fixes the pattern to minus, dot and digits.
    ''' </summary>
    Private Property RegexText() As String
        Get
            Return _RegexText
        End Get
        Set(ByVal value As String)
            _RegexText = value
        End Set
    End Property
#End Region

#End Region


#Region "メソッド"
    ''' <summary>
    ''' 現在の値を元の値として保持します。通常jはFOCUSEnter時にコールします
    ''' </summary>
    Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue
        ' Copies the formatted text, so later comparisons are made against the displayed form.
        _OriginalValue = Me.Text
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim isProcessed As Boolean = False

        ' WM_PASTE never reaches the base WndProc, so the only paste path is onPaste with its
        ' filtering.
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
                MyBase.OnKeyDown(e)
                Return
            End If
            ' A bare Shift+Enter moves backwards and any other modifiers move forwards.
            ' SelectNextControl moves among tab stops only, enters nested containers and wraps at
            ' the ends.
            Dim Forward As Boolean = Not (e.Modifiers = Keys.Shift)

            '次、または前のコントロールにフォーカスを移す
            Me.FindForm.SelectNextControl(Me, Forward, True, True, True)

            e.Handled = True
        End If

        MyBase.OnKeyDown(e)

    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'Enterキーで移動する場合は改行をキャンセル
        If _IsEnterToNextControl AndAlso e.KeyChar = ControlChars.Cr Then
            ' Drops the carriage return that follows Enter, so no line break is inserted.
            e.Handled = True
        End If

        '最大バイト文字数制限
        If _MaxByteLength > 0 AndAlso Not Char.IsControl(e.KeyChar) Then
            ' Builds the text as it would be after this key: the selection is removed and the
            ' character is inserted at the caret. For example, "123" with "2" selected and "9"
            ' typed gives "193".
            Dim checkValue As String = Me.Text
            checkValue = checkValue.Remove(Me.SelectionStart, Me.SelectionLength)

            checkValue = checkValue.Insert(Me.SelectionStart, CStr(e.KeyChar))
            If Not Tool.IsBelowMaxByteLength(checkValue, _MaxByteLength) Then
                SystemSounds.Beep.Play()
                e.Handled = True
            End If
        End If

        ' Control characters such as Backspace skip this filter, so deleting is never blocked.
        If _RegexText.Length > 0 AndAlso Not Char.IsControl(e.KeyChar) Then
            '入力文字制限
            If Not Tool.IsMatchRegexPattern(e.KeyChar, _RegexText) Then
                e.Handled = True
            End If
        End If

        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        ' UserPaint is on only while the control is disabled with IsDisabledChangeColor set, and
        ' OnPaint then draws the text itself; in every other case the native TextBox paints.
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
            ' TextAlign is mapped to a StringFormat alignment, so custom painting keeps the right
            ' alignment set in the constructor.
            Select Case Me.TextAlign
                Case Windows.Forms.HorizontalAlignment.Left
                    stringFormat.Alignment = StringAlignment.Near
                Case Windows.Forms.HorizontalAlignment.Center
                    stringFormat.Alignment = StringAlignment.Center
                Case Windows.Forms.HorizontalAlignment.Right
                    stringFormat.Alignment = StringAlignment.Far
            End Select
            ' The background is filled over the whole client area first, so the disabled colours
            ' cover the base rendering before the text is drawn.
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
        ' Only text content of the clipboard is used; anything else gives Nothing and the paste
        ' does nothing.
        Dim pasteData As Object _
            = Clipboard.GetDataObject.GetData(DataFormats.Text)

        If pasteData Is Nothing Then
            Return
        End If
        Dim pasteStr As String = pasteData.ToString()

        '貼り付け時に入力できない可能性のあるデータを切り出す
        If _RegexText.Length > 0 Then
            ' Run through Tool.GetMatchRegexString with the same pattern used for key input,
            ' before the byte limit is applied.
            pasteStr = Tool.GetMatchRegexString(pasteStr, _RegexText)
        End If
        '最大バイト文字数制限
        If _MaxByteLength > 0 Then
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
            ' Room left once the selection is replaced, counted in Shift_JIS bytes: with a limit
            ' of 10, text of 8 bytes and a selection of 2 bytes, 10 - (8 - 2) = 4.
            Dim pasteLength As Integer _
                = _MaxByteLength - (enc.GetByteCount(Me.Text) - enc.GetByteCount(Me.SelectedText))
            pasteStr = Tool.GetMaxByteString(pasteStr, pasteLength)
        End If

        ' Replaces the selection or inserts at the caret; the result is not range-checked here,
        ' only later by OnLeave's formatting and OnValidating.
        Me.SelectedText = pasteStr
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        MyBase.OnEnter(e)
        ' Snapshot of the text at focus entry, written back by OnValidating after an out-of-range
        ' edit.
        _BeforeEditValue = Me.Text
    End Sub

    ''' <summary>
    ''' Typed text never goes through the Text setter, so this is where the range is enforced
    ''' for keyboard input. Out of range, the text from focus entry is put back and Cancel keeps
    ''' focus here. That text may itself be out of range (for instance "0" after MinimumValue was
    ''' raised), so it is written through MyBase.Text, past the Text setter's range check.
    ''' Reading Value also writes "0" into empty text.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnValidating(e)

        '編集前に戻す
        Dim val As Decimal = Me.Value
        ' Bounds are inclusive: with MaximumValue 100, a value of 100 passes and 100.01 is
        ' reverted.
        If val > _MaximumValue OrElse val < _MinimumValue Then
            MyBase.Text = _BeforeEditValue
            FormatText()
            e.Cancel = True
        End If

    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        ' In the usual WinForms order Leave comes before Validating, so the text OnValidating
        ' reads has already been reformatted, and unparsable text such as "-" has already become
        ' "0".
        MyBase.OnLeave(e)
        FormatText()
    End Sub

    ''' <summary>
    ''' テキストをフォーマットする
    ''' </summary>
    Private Sub FormatText()
        ' Empty text becomes "0" and returns early, so the colour is not updated on this path.
        If MyBase.Text.Length = 0 Then
            MyBase.Text = "0"
            Return
        End If

        Dim decValue As Decimal
        If Not Decimal.TryParse(MyBase.Text, decValue) Then
            MyBase.Text = "0"
            Return
        End If

        ' Built formats: 0 places without separators gives "###0", and 2 places with separators
        ' gives "#,##0.00".
        Dim format As String = "###0"
        If _IsThousandsSeparator Then
            format = "#,##0"
        End If

        Dim decimalFormat As String = String.Empty
        If _DecimalPlaces > 0 Then
            ' PadLeft on the empty string yields DecimalPlaces zeros, so 3 places gives ".000".
            decimalFormat = "." & decimalFormat.PadLeft(_DecimalPlaces, "0"c)
        End If
        format = format & decimalFormat

        ' Formatting rounds to the given places and uses the current culture's separators, because
        ' no format provider is passed.
        MyBase.Text = String.Format("{0:" & format & "}", decValue)

        ' Value re-reads the just-formatted text with the commas removed, so its sign decides
        ' which colour is applied.
        If Me.Value < 0 Then
            MyBase.ForeColor = Me.MinusForeColor
        Else
            MyBase.ForeColor = _BeforeForeColor
        End If
    End Sub

#End Region

End Class
