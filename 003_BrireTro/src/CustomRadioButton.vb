' Extends RadioButton with optional Enter-key navigation, custom disabled colours and a saved copy
' of the checked state. SetOriginalValue stores Checked in a nullable Boolean, and
' IsOriginalValueChanged compares the current Checked with it. WndProc catches the enable message
' before the base sees it. OnBeforeEnabledChanged then saves and clears the colours on disable, or
' restores them on enable, and switches on UserPaint. When the flag is set, the disable message is
' withheld from the base control. OnPaint then covers the control with DisabledBackColor and draws
' its own mark and text, except when the control is shown as a button.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports BrireTro.CustomInterface

<ToolboxBitmap(GetType(CustomRadioButton), "Bitmap.CustomRadioButton.bmp")> Partial Public Class CustomRadioButton
        Inherits System.Windows.Forms.RadioButton
        Implements IEnterToNextControl, IDisabledChangeColor, IOriginalValueChanged

        ''' <summary>
        ''' Runs the base constructor and then the designer-generated InitializeComponent of this
        ''' partial class.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

        End Sub

        'Enterキーで次のコントロールへ移動するかどうか
        Private _IsEnterToNextControl As Boolean = False

        'コントロールが無効状態のとき色を変更するかどうか
        Private _IsDisabledChangeColor As Boolean = False

        'コントロールが無効状態のときの文字色
        Private _DisabledForeColor As Color = SystemColors.ControlText

        'コントロールが無効状態のときの背景色
        Private _DisabledBackColor As Color = SystemColors.Control

        '比較用値
        Private _OriginalValue As Nullable(Of Boolean) = Nothing

        ''' <summary>
        ''' Enterキーで次のコントロールへ移動するか否かを取得、設定します。
        ''' </summary>
        <CategoryAttribute("カスタム"), _
            DescriptionAttribute("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。True：移動する False：移動しない　初期値：False"), _
            DefaultValue(False), _
            BrowsableAttribute(True)> _
        Public Property IsEnterToNextControl() As Boolean Implements CustomInterface.IEnterToNextControl.IsEnterToNextControl
            Get
                Return _IsEnterToNextControl
            End Get
            Set(ByVal value As Boolean)
                _IsEnterToNextControl = value
            End Set
        End Property

        ''' <summary>
        ''' コントロールが無効状態の際に色を変更するか否かを取得、設定します。
        ''' </summary>
        <CategoryAttribute("カスタム"), _
            DescriptionAttribute("コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。True：変更する False：変更しない　規定値：False"), _
            DefaultValue(False), _
            BrowsableAttribute(True)> _
        Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
            Get
                Return _IsDisabledChangeColor
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the NumericUpDown version, no style change or repaint happens here; the
                ' flag is first used at the next enable message or paint.
                _IsDisabledChangeColor = value
            End Set
        End Property

        ''' <summary>
        ''' コントロールが無効状態の際の文字色を取得、設定します。
        ''' </summary>
        <CategoryAttribute("カスタム"), _
            DescriptionAttribute("コントロールが無効状態のときの前景色を示す値を取得または設定します。指定しない場合はSystemColor.ControlTextが適用されます。"), _
            DefaultValue(GetType(Color), "ControlText"), _
            BrowsableAttribute(True)> _
        Public Property DisabledForeColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
            Get
                Return _DisabledForeColor
            End Get
            Set(ByVal value As Color)
                _DisabledForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' コントロールが無効状態の際の背景色を取得、設定します。
        ''' </summary>
        <CategoryAttribute("カスタム"), _
            DescriptionAttribute("コントロールが無効状態のときの背景色を示す値を取得または設定します。指定しない場合はSystemColor.Controlが適用されます。"), _
            DefaultValue(GetType(Color), "Control"), _
            BrowsableAttribute(True)> _
        Public Property DisabledBackColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledBackColor
            Get
                Return _DisabledBackColor
            End Get
            Set(ByVal value As Color)
                _DisabledBackColor = value
            End Set
        End Property

        ''' <summary>
        ''' 初期値から変更されているか否かを取得します。
        ''' </summary>
        ''' <remarks>初期値が設定されていて、現在値と異なる場合Trueを返します。</remarks>
        <BrowsableAttribute(False)> _
        Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements CustomInterface.IOriginalValueChanged.IsOriginalValueChanged
            Get
                Dim ret As Boolean = False
                ' Stays False until SetOriginalValue has run, since the saved value is empty
                ' before that.
                If _OriginalValue.HasValue Then
                    ' Checked is compared with the saved value: with a saved False, checking the
                    ' button gives True, and unchecking it again gives False.
                    If Me.Checked.Equals(_OriginalValue) = False Then
                        ret = True
                    End If
                End If
                Return ret
            End Get
        End Property

        ''' <summary>
        ''' 初期値を取得します。
        ''' </summary>
        ''' <remarks>指定されていない場合はNothingが返ります。</remarks>
        <BrowsableAttribute(False)> _
        Public ReadOnly Property OriginalValue() As Nullable(Of Boolean)
            Get
                ' Nothing until SetOriginalValue runs; after that it holds the Checked state from
                ' the most recent call.
                Return _OriginalValue
            End Get
        End Property

        ''' <summary>
        ''' オリジナル値を設定します。
        ''' </summary>
        Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue
            ' Each call replaces the baseline, so a later save resets IsOriginalValueChanged to
            ' False.
            _OriginalValue = Me.Checked
        End Sub

        ''' <summary>
        ''' Windows message sent when the window's enabled state changes.
        ''' </summary>
        Private Const WM_ENABLE As Integer = &HA

        ''' <summary>
        ''' Sees the enable message before the base control does, so the colours can be prepared
        ''' before the change is processed.
        ''' </summary>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

            Select Case m.Msg
                    ' Enabled が変更される直前
                Case WM_ENABLE
                    ' WParam is nonzero when the window is being enabled and zero when it is being
                    ' disabled.
                    Dim isEnabled As Boolean = CInt(m.WParam) <> 0
                    ' Called for every enable message, whether or not IsDisabledChangeColor is
                    ' set, so the colours are saved and restored in both cases.
                    Me.OnBeforeEnabledChanged(isEnabled)
                    ' With the flag set, a disable message returns without reaching
                    ' MyBase.WndProc, so the base control never processes it; enabling always goes
                    ' through.
                    If (isEnabled = False) And _IsDisabledChangeColor Then
                        Return
                    End If
            End Select

            MyBase.WndProc(m)
        End Sub

        Protected Overloads Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            'enter
            If (e.KeyCode = Keys.Enter) AndAlso _
                _IsEnterToNextControl Then

                '移動方向の決定
                Dim forward As Boolean = True
                ' Only Shift on its own reverses direction; any other modifier combination moves
                ' forward.
                If e.Modifiers = Keys.Shift Then
                    forward = False
                Else
                    forward = True
                End If
                '次のコントロールに移動
                Me.FindForm().SelectNextControl(Me, forward, True, True, True)
                e.Handled = True
            End If

            ' Unlike the NumericUpDown version, the base OnKeyDown always runs, so KeyDown
            ' handlers also see an Enter that moved focus, with Handled already True.
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>
        ''' Colours saved at the last disable; both stay Color.Empty until the first disable.
        ''' </summary>
        Private _beforeForeColor As Color
        Private _beforeBackColor As Color

        Protected Overridable Sub OnBeforeEnabledChanged(ByVal isEnabled As Boolean)
            ' Controls shown as buttons are left entirely to the base control: no colours are
            ' saved and UserPaint is not changed.
            If Me.Appearance = Appearance.Button Then
                Exit Sub
            End If

            If isEnabled = False Then
                _beforeBackColor = Me.BackColor
                _beforeForeColor = Me.ForeColor
                ' Assigning Nothing sets Color.Empty, so BackColor falls back to its inherited
                ' value while disabled; the colour it had is kept in _beforeBackColor.
                Me.BackColor = Nothing
            ElseIf Not _beforeBackColor.IsEmpty Then
                ' Colours are put back only once a disable has saved them; a control created
                ' disabled keeps the colours it was given.
                Me.BackColor = _beforeBackColor
                Me.ForeColor = _beforeForeColor
            End If

            ' UserPaint is switched on whether the control is being enabled or disabled, and this
            ' method never switches it off.
            Me.SetStyle(ControlStyles.UserPaint, True)

            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
            ' The base paints first; in custom mode the code below paints over the whole client
            ' area.
            MyBase.OnPaint(pevent)

            If Me.Appearance = Appearance.Button Then
                Exit Sub
            End If

            If Not Me.Enabled AndAlso _
                _IsDisabledChangeColor Then

                '全体塗りつぶし
                Using backBrush As New SolidBrush(Me.DisabledBackColor)
                    pevent.Graphics.FillRectangle(backBrush, Me.ClientRectangle)
                End Using

                ' r1 is where the text goes and r2 is the 16x16 box for the mark, both chosen from
                ' CheckAlign and the right-to-left layout. On a 100-wide control with a left
                ' CheckAlign, the mark is at x=-3 and the text starts at x=16. Under
                ' right-to-left, the mark moves to x=83 and the text starts at x=2, 85 wide.
                Dim r1 As Rectangle
                Dim r2 As Rectangle
                Select Case Me.CheckAlign
                    Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                            r1 = New Rectangle(Me.ClientRectangle.X + 2, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 15, Me.ClientRectangle.Height)
                            r2 = New Rectangle(Me.ClientRectangle.Right - 17, Me.ClientRectangle.Y, 16, 16)
                        Else
                            r1 = New Rectangle(Me.ClientRectangle.X + 16, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                            r2 = New Rectangle(Me.ClientRectangle.X - 3, Me.ClientRectangle.Y - 1, 16, 16)
                        End If
                    Case ContentAlignment.TopCenter
                        ' TopCenter puts the text in the lower half: with Height 40, (0+40)/2+0.5
                        ' is 20.5, which CInt rounds to the even 20. The mark sits at
                        ' x=(X+Width)/2-10, which is 40 on a 100-wide control.
                        r1 = New Rectangle(Me.ClientRectangle.X + 2, CInt(((Me.ClientRectangle.Y + Me.ClientRectangle.Height) / 2) + 0.5), Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                        r2 = New Rectangle(CInt(((Me.ClientRectangle.X + Me.ClientRectangle.Width) / 2) - 10), Me.ClientRectangle.Y, 16, 16)
                    Case ContentAlignment.MiddleCenter
                        r1 = New Rectangle(Me.ClientRectangle.X + 2, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                        r2 = New Rectangle(CInt(((Me.ClientRectangle.X + Me.ClientRectangle.Width) / 2) - 10), Me.ClientRectangle.Y, 16, 16)
                    Case ContentAlignment.BottomCenter
                        r1 = New Rectangle(Me.ClientRectangle.X + 2, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                        ' BottomCenter keeps the text near the top and moves the 16x16 mark down
                        ' to half the height.
                        r2 = New Rectangle(CInt(Me.ClientRectangle.X + (Me.ClientRectangle.Width / 2) - 10), CInt((Me.ClientRectangle.Y + Me.ClientRectangle.Height) / 2), 16, 16)
                    ' Right alignments mirror the left ones: the mark goes to the right edge
                    ' normally and to the left edge under right-to-left layout.
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                            r1 = New Rectangle(Me.ClientRectangle.X + 16, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                            r2 = New Rectangle(Me.ClientRectangle.X - 3, Me.ClientRectangle.Y - 1, 16, 16)
                        Else
                            r1 = New Rectangle(Me.ClientRectangle.X + 2, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 15, Me.ClientRectangle.Height)
                            r2 = New Rectangle(Me.ClientRectangle.Right - 17, Me.ClientRectangle.Y, 16, 16)
                        End If
                End Select

                ' The mark is a Wingdings 2 glyph, with a different glyph and size for checked and
                ' unchecked. It is always drawn in ControlDark rather than DisabledForeColor.
                If Checked Then
                    Dim wingdings2 As Font = New Font("Wingdings 2", 13)
                    Dim textBrush As SolidBrush = New SolidBrush(SystemColors.ControlDark)
                    pevent.Graphics.DrawString("8", wingdings2, textBrush, r2)
                    wingdings2.Dispose()
                    textBrush.Dispose()
                Else
                    Dim wingdings2 As Font = New Font("Wingdings 2", 12)
                    Dim textBrush As SolidBrush = New SolidBrush(SystemColors.ControlDark)
                    pevent.Graphics.DrawString(ChrW(&H81), wingdings2, textBrush, r2)
                    wingdings2.Dispose()
                    textBrush.Dispose()
                End If

                '色の作成
                Dim fBrush As SolidBrush = New SolidBrush(Me.DisabledForeColor)

                ' A default StringFormat is used, so TextAlign is not applied and the text simply
                ' starts at the top-left of r1.
                Using textFormat As New StringFormat
                    pevent.Graphics.DrawString(Me.Text, Me.Font, fBrush, r1, textFormat)
                End Using
                fBrush.Dispose()

            End If
        End Sub
    End Class
