' Extends NumericUpDown with three optional behaviours: Enter moves focus, the disabled control
' paints in chosen colours, and the text can be compared with a saved copy. SetOriginalValue
' copies Text into _OriginalValue, and IsOriginalValueChanged later compares the current Text with
' that copy. OnEnabledChanged and the IsDisabledChangeColor setter turn UserPaint on only while
' the control is disabled and the flag is set. OnPaint then fills the client area, draws the text
' itself and hides the inner TextBox, and in every other case shows the TextBox again. OnKeyDown
' moves focus on Enter, and OnTextBoxKeyPress swallows the carriage-return character from the same
' key press.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports BrireTro.CustomInterface

<ToolboxBitmap(GetType(CustomNumericUpDown), "Bitmap.CustomNumericUpDown.bmp")> Partial Public Class CustomNumericUpDown
        Inherits System.Windows.Forms.NumericUpDown
        Implements IEnterToNextControl, IDisabledChangeColor, IOriginalValueChanged

        ''' <summary>
        ''' Runs the base NumericUpDown constructor, then the designer-generated InitializeComponent
        ''' of this partial class; all custom settings start at their field defaults: off, system
        ''' colours and no saved value.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'この呼び出しは、Windowsフォーム デザイナで必要です。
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
        Private _OriginalValue As String = Nothing

        ''' <summary>
        ''' Enterキーで次のコントロールへ移動するか否かを取得、設定します。
        ''' </summary>
        <CategoryAttribute("カスタム"), _
            DefaultValue(False), _
            DescriptionAttribute("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。True：移動する False：移動しない　初期値：移動しない"), _
            BrowsableAttribute(True)> _
        Public Property IsEnterToNextControl() As Boolean Implements IEnterToNextControl.IsEnterToNextControl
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
            DefaultValue(False), _
            DescriptionAttribute("コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。True：変更する False：変更しない　規定値：False"), _
            BrowsableAttribute(True)> _
        Public Property IsDisabledChangeColor() As Boolean Implements IDisabledChangeColor.IsDisabledChangeColor
            Get
                Return _IsDisabledChangeColor
            End Get
            Set(ByVal value As Boolean)
                ' OnEnabledChanged reads the flag to choose the paint style, so a value set while
                ' the control is disabled switches the style here as well.
                _IsDisabledChangeColor = value
                If Me.Enabled = False Then
                    Me.SetStyle(ControlStyles.UserPaint, value)
                    ' Repaint at once so the new style shows without waiting for another Enabled
                    ' change.
                    Me.Invalidate()
                End If
            End Set
        End Property

        ''' <summary>
        ''' コントロールが無効状態の際の文字色を取得、設定します。
        ''' </summary>
        <DescriptionAttribute("コントロールが無効状態のときの前景色を示す値を取得または設定します。指定しない場合はSystemColor.ControlTextが適用されます。"), _
            CategoryAttribute("カスタム"), _
            BrowsableAttribute(True), _
            DefaultValue(GetType(Color), "ControlText")> _
        Public Property DisabledForeColor() As Color Implements IDisabledChangeColor.DisabledForeColor
            Get
                Return _DisabledForeColor
            End Get
            Set(ByVal value As Color)
                ' New colours are not pushed to the screen here; they appear at the next repaint
                ' while the control is disabled.
                _DisabledForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' コントロールが無効状態の際の背景色を取得、設定します。
        ''' </summary>
        <BrowsableAttribute(True), _
            CategoryAttribute("カスタム"), _
            DescriptionAttribute("コントロールが無効状態のときの背景色を示す値を取得または設定します。指定しない場合はSystemColor.Controlが適用されます。"), _
            DefaultValue(GetType(Color), "Control")> _
        Public Property DisabledBackColor() As Color Implements IDisabledChangeColor.DisabledBackColor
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
        Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements IOriginalValueChanged.IsOriginalValueChanged
            Get
                ' Stays False until SetOriginalValue has been called at least once, since
                ' _OriginalValue is Nothing before that.
                Dim ret As Boolean = False
                If _OriginalValue IsNot Nothing Then
                    '初期値と現在値が違う場合
                    If Text.Equals(_OriginalValue) = False Then
                        ' The displayed Text is compared as an ordinal string, not Value: with a
                        ' saved value of "5", typing 6 gives True, and going back to 5 gives False
                        ' again.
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
        Public ReadOnly Property OriginalValue() As String
            Get
                ' Nothing until SetOriginalValue runs; after that it holds the Text captured by
                ' the most recent call.
                Return _OriginalValue
            End Get
        End Property

        ''' <summary>
        ''' オリジナル値を設定します。
        ''' </summary>
        Public Sub SetOriginalValue() Implements IOriginalValueChanged.SetOriginalValue
            ' Each call replaces the baseline, so calling it again after saving makes
            ' IsOriginalValueChanged False until the text changes again.
            _OriginalValue = Me.Text
        End Sub

        ''' <summary>
        ''' 描画処理
        ''' </summary>
        Protected Sub Drawing()
            'コントロールが無効状態かつ、無効状態の色変更が指示された場合
            If Not Me.Enabled AndAlso _
                _IsDisabledChangeColor Then

                ' Maps TextAlign to a StringFormat alignment, mirrored under right-to-left layout:
                ' Left becomes Far and Right becomes Near, while Center stays unchanged.
                Dim sf As New StringFormat
                Select Case MyBase.TextAlign
                    Case HorizontalAlignment.Left
                        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                            sf.Alignment = StringAlignment.Far
                        Else
                            sf.Alignment = StringAlignment.Near
                        End If
                    Case HorizontalAlignment.Center
                        sf.Alignment = StringAlignment.Center
                    Case HorizontalAlignment.Right
                        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                            sf.Alignment = StringAlignment.Near
                        Else
                            sf.Alignment = StringAlignment.Far
                        End If
                End Select

                ' Draws through CreateGraphics rather than in a Paint event, so whatever is drawn
                ' here lasts only until the control next repaints.
                Dim g As Graphics = Me.CreateGraphics
                Dim b As New SolidBrush(Color.White)
                ' First blanks the area one pixel in from every edge with white, so the coloured
                ' fill below starts from a plain base.
                Dim r As Rectangle = New Rectangle(Me.ClientRectangle.X + 1, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width - 2, Me.ClientRectangle.Height - 2)
                g.FillRectangle(b, r)
                b.Dispose()

                '背景色の描画
                b = New SolidBrush(Me.DisabledBackColor)
                ' Twenty pixels are kept free for the spin buttons: on the right normally, and on
                ' the left in right-to-left layout. A 120-wide control gets a 100-wide fill
                ' starting at x=2, or in right-to-left layout a fill from x=20 to x=118.
                If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                    r = New Rectangle(Me.ClientRectangle.X + 20, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 22, Me.ClientRectangle.Height - 4)
                Else
                    r = New Rectangle(Me.ClientRectangle.X + 2, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 4)
                End If
                g.FillRectangle(b, r)
                b.Dispose()

                '文字色の描画
                b = New SolidBrush(Me.DisabledForeColor)
                If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                    ' The text rectangle starts three pixels down and is Width-20 wide in both
                    ' layouts; only its left edge moves, to x+20 under right-to-left or to x+1
                    ' otherwise.
                    r = New Rectangle(Me.ClientRectangle.X + 20, Me.ClientRectangle.Y + 3, Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 4)
                Else
                    r = New Rectangle(Me.ClientRectangle.X + 1, Me.ClientRectangle.Y + 3, Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 4)
                End If
                g.DrawString(MyBase.Text, MyBase.Font, b, r, sf)
                b.Dispose()

                'ボーダー部描画
                b = New SolidBrush(SystemColors.ControlDark)
                ' The border is stroked in ControlDark over the whole client rectangle after the
                ' fill and the text, so it sits on top of both.
                r = Me.ClientRectangle
                Dim p As New Pen(b)
                g.DrawRectangle(p, r)
                p.Dispose()
                b.Dispose()
                ' Every GDI object created in this method is released here, including the Graphics
                ' from CreateGraphics.
                sf.Dispose()
                g.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' キーイベント発生時の処理を行います。
        ''' </summary>
        ''' <param name="e">キーイベントの引数</param>
        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            'イベント発生がキーリターンでありENTER移動が指示されている場合
            If (e.KeyCode = Keys.Enter) AndAlso _
                _IsEnterToNextControl Then

                '移動方向の決定
                Dim forward As Boolean = True
                ' Only Shift on its own reverses direction: Modifiers must equal Shift exactly, so
                ' Ctrl+Shift+Enter still moves forward.
                If e.Modifiers = Keys.Shift Then
                    forward = False
                Else
                    forward = True
                End If
                '次のコントロールに移動
                Me.FindForm().SelectNextControl(Me, forward, True, True, True)
                ' The base OnKeyDown is not called on this path, so KeyDown handlers attached to
                ' the control never see an Enter that moved focus.
                e.Handled = True
            Else
                ' Every other key, and Enter when the flag is off, goes through the base handler
                ' and raises KeyDown as usual.
                MyBase.OnKeyDown(e)
            End If

        End Sub

        ''' <summary>
        ''' テキストボックスからのキーの押下に応答します。
        ''' </summary>
        ''' <param name="source">イベントの発生元</param>
        ''' <param name="e">キー押下イベントの引数</param>
        Protected Overrides Sub OnTextBoxKeyPress(ByVal source As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
            'ENTER移動が指示されている場合
            If _IsEnterToNextControl AndAlso _
                e.KeyChar = ControlChars.Cr Then
                ' The same Enter press also arrives here as a carriage-return character from the
                ' inner text box; marking it handled and skipping the base keeps the base from
                ' acting on it.
                e.Handled = True

            Else
                ' Other characters go to the base handler, which decides whether they may be
                ' typed.
                MyBase.OnTextBoxKeyPress(source, e)
            End If
        End Sub

        ''' <summary>
        ''' Enabledプロパティが変更された時に発生するイベントに応答します。
        ''' </summary>
        ''' <param name="e">イベントの引数</param>
        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            'base
            MyBase.OnEnabledChanged(e)

            'ユーザーペイントの設定
            If Not Me.Enabled AndAlso _
                _IsDisabledChangeColor Then

                'コントロールは必ずユーザーが描画
                Me.SetStyle(ControlStyles.UserPaint, True)
            Else
                ' When the control is enabled or the flag is off, the base control paints itself
                ' normally.
                Me.SetStyle(ControlStyles.UserPaint, False)
            End If
            ' Invalidate so the switch between the two paint modes shows at once.
            Me.Invalidate()
        End Sub

        ''' <summary>
        ''' コントロール再描画時に発生するイベントに応答します。
        ''' </summary>
        ''' <param name="e">描画イベントの引数</param>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            'base
            MyBase.OnPaint(e)

            'textbox
            Dim tb As TextBox = Nothing
            ' The editable area is a TextBox among the child controls; the loop keeps the last
            ' TextBox it finds.
            For Each ctrl As Control In Me.Controls
                If TypeOf ctrl Is TextBox Then
                    tb = DirectCast(ctrl, TextBox)
                End If
            Next

            ' In custom mode the inner TextBox is hidden after drawing, because it would otherwise
            ' cover the painted text; in every other case it is made visible again.
            If Not Me.Enabled AndAlso _
                _IsDisabledChangeColor Then

                '色の作成
                Dim fBrush As SolidBrush = New SolidBrush(DisabledForeColor)
                ' The whole client area is filled with DisabledBackColor before the text is drawn.
                Dim bBrush As SolidBrush = New SolidBrush(DisabledBackColor)

                '全体塗りつぶし
                e.Graphics.FillRectangle(bBrush, Me.ClientRectangle)

                'アライン設定
                Dim strFormat As StringFormat = New StringFormat
                ' Unlike Drawing, the alignment is not mirrored case by case: TextAlign is mapped
                ' directly, and right-to-left layout then overrides it.
                Select Case Me.TextAlign
                    Case HorizontalAlignment.Left
                        strFormat.Alignment = StringAlignment.Near
                    Case HorizontalAlignment.Center
                        strFormat.Alignment = StringAlignment.Center
                    Case HorizontalAlignment.Right
                        strFormat.Alignment = StringAlignment.Far
                End Select

                ' Under right-to-left layout the text is always far-aligned, whatever TextAlign
                ' says.
                If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                    strFormat.Alignment = StringAlignment.Far
                End If

                'Rect設定
                Dim rect As Rectangle
                ' A 16-pixel strip is left for the spin buttons, on the left when the layout is
                ' right-to-left or UpDownAlign is Left. A 120-wide control draws its text from
                ' x=16 to 120 in that case, and otherwise from x=0 to 104.
                If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes OrElse _
                   Me.UpDownAlign = LeftRightAlignment.Left Then
                    rect = New Rectangle(Me.ClientRectangle.X + 16, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 16, Me.ClientRectangle.Height)
                Else
                    rect = New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + 2, Me.ClientRectangle.Width - 16, Me.ClientRectangle.Height)
                End If

                e.Graphics.DrawString(MyBase.Text, MyBase.Font, fBrush, rect, strFormat)
                fBrush.Dispose()
                bBrush.Dispose()
                strFormat.Dispose()

                'ワークを見えなくする
                tb.Visible = False

            Else
                'ワークを表示する
                tb.Visible = True

            End If

        End Sub

    End Class
