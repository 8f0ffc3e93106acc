' Extends the check box with three opt-in behaviours: Enter moves focus to the next control, a
' disabled control is repainted in configurable colours, and the checked state can be snapshotted
' and later compared. WndProc sees WM_ENABLE before the base class and calls
' OnBeforeEnabledChanged to save or restore BackColor and ForeColor. When the control is being
' disabled with IsDisabledChangeColor on, WndProc keeps the message from the base handler, and
' OnPaint draws over the normal rendering instead. SetOriginalValue must be called before
' IsOriginalValueChanged can report True.
Option Strict On

''' <summary>
''' チェックボックスです。
''' </summary>
''' <history>
'''     カスタムENTERキー、変更色処理
'''     初期値取得用処理
''' </history>
<System.Drawing.ToolboxBitmap(GetType(BrireTro.CustomCheckBox), "Bitmap.CustomCheckBox.bmp")>
Public Class CustomCheckBox
    Inherits System.Windows.Forms.CheckBox
    Implements CustomInterface.IEnterToNextControl,
               CustomInterface.IDisabledChangeColor,
               CustomInterface.IOriginalValueChanged

    Public Sub New()

        InitializeComponent()

    End Sub

#Region " Enterキーで次のコントロールへ移動するか "

    ''' <summary>
    ''' Read only by OnKeyDown; False leaves Enter to the base check box handling.
    ''' </summary>
    Private _IsEnterToNextControl As Boolean = False

    ''' <summary>
    ''' Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。
    ''' True：移動する 
    ''' False：移動しない　初期値：False
    ''' </summary>
    <System.ComponentModel.Category("カスタム"), System.ComponentModel.Description("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。True：移動する False：移動しない　初期値：False"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue(False)>
    Public Property IsEnterToNextControl() As Boolean Implements CustomInterface.IEnterToNextControl.IsEnterToNextControl
        Get
            Return Me._IsEnterToNextControl
        End Get
        Set(ByVal Value As Boolean)
            Me._IsEnterToNextControl = Value
        End Set
    End Property

#End Region

#Region " コントロールが無効状態のときの前景、背景色を変更するか "

    ''' <summary>
    ''' Decides whether WndProc withholds the disable message and whether OnPaint draws the custom
    ''' look; the colour save and restore in OnBeforeEnabledChanged runs regardless.
    ''' </summary>
    Private _IsDisabledChangeColor As Boolean = False

    ''' <summary>
    ''' コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。
    ''' True：変更する 
    ''' False：変更しない　規定値：False
    ''' </summary>
    <System.ComponentModel.Category("カスタム"), System.ComponentModel.Description(" コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。True：変更する False：変更しない　規定値：False"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue(False)>
    Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
        Get
            Return Me._IsDisabledChangeColor
        End Get
        Set(ByVal Value As Boolean)
            Me._IsDisabledChangeColor = Value
        End Set
    End Property

#End Region

#Region " コントロールが無効状態のときの前景色 "

    ''' <summary>
    ''' Matches its property's DefaultValue attribute, so the designer treats ControlText as
    ''' unchanged; OnPaint uses it only for the text brush.
    ''' </summary>
    Private _DisabledForeColor As System.Drawing.Color = System.Drawing.SystemColors.ControlText

    ''' <summary>
    ''' コントロールが無効状態のときの前景色を示す値を取得または設定します。
    ''' 指定しない場合はSystemColor.ControlTextが適用されます。
    ''' </summary>
    <System.ComponentModel.Category("カスタム"), System.ComponentModel.Description("コントロールが無効状態のときの前景色を示す値を取得または設定します。指定しない場合はSystemColor.ControlTextが適用されます。"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue(GetType(Color), "ControlText")>
    Public Property DisabledForeColor() As System.Drawing.Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
        Get
            Return Me._DisabledForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._DisabledForeColor = Value
        End Set
    End Property

#End Region

#Region " コントロールが無効状態のときの背景色 "

    ''' <summary>
    ''' Paired with its DefaultValue attribute in the same way; OnPaint fills the whole client area
    ''' with it.
    ''' </summary>
    Private _DisabledBackColor As System.Drawing.Color = System.Drawing.SystemColors.Control

    ''' <summary>
    ''' コントロールが無効状態のときの背景色を示す値を取得または設定します。
    ''' 指定しない場合はSystemColor.Controlが適用されます。
    ''' </summary>
    <System.ComponentModel.Category("カスタム"), System.ComponentModel.Description("コントロールが無効状態のときの背景色を示す値を取得または設定します。指定しない場合はSystemColor.Controlが適用されます。"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue(GetType(Color), "Control")>
    Public Property DisabledBackColor() As System.Drawing.Color Implements CustomInterface.IDisabledChangeColor.DisabledBackColor
        Get
            Return Me._DisabledBackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._DisabledBackColor = Value
        End Set
    End Property

#End Region

#Region " 初期値 "

    ''' <summary>
    ''' インスタンス生成時に設定された値
    ''' </summary>
    Private _OriginalValue As Nullable(Of Boolean) = Nothing

    ''' <summary>
    ''' 値を変更したことのあるコントロールであるかを示す値を取得します。
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements CustomInterface.IOriginalValueChanged.IsOriginalValueChanged
        Get

            ' Stays False until SetOriginalValue has stored a snapshot, so a control never
            ' snapshotted always reports unchanged.
            Dim isChanged As Boolean = False
            '最初に設定された値が既に存在する場合
            If _OriginalValue.HasValue Then
                'チェックの値と設定された値が異なる場合
                If Checked.Equals(_OriginalValue) = False Then
                    ' E.g. snapshot False and the user checks the box: True differs, so the result
                    ' is True; unchecking it again gives False.
                    isChanged = True
                End If
            End If

            Return isChanged
        End Get
    End Property

    ''' <summary>
    ''' 初期値を取得します。
    ''' 未取得の場合：Nothing 取得済みの場合：元の値
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property OriginalValue() As Nullable(Of Boolean)
        Get
            Return _OriginalValue
        End Get
    End Property

    ''' <summary>
    ''' 各コントロールの初回実行時の値を保持します。
    ''' 存在しない場合生成、既に存在していれば更新されます。
    ''' </summary>
    Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue

        ' Each call overwrites the snapshot with the current Checked state, so calling it again
        ' resets the baseline and IsOriginalValueChanged is False until the next change.
        _OriginalValue = Me.Checked

    End Sub


#End Region

#Region " OnPaint処理 "

    ''' <summary>
    ''' WndProc部分定数
    ''' </summary>
    Private Const WM_ENABLE As Integer = &HA
    ''' <summary>
    ''' WndProc部分定数
    ''' </summary>
    Private Const WM_CHAR As Integer = &H102

    ''' <summary>
    ''' ウィンドウメッセージを処理します
    ''' </summary>
    ''' <param name="m">ウィンドウメッセージ</param>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case WM_ENABLE
                ' WParam is nonzero when the window is being enabled and zero when it is being
                ' disabled.
                Dim enabled As Boolean = CInt(m.WParam) <> 0
                ' Runs before the base class processes the message, so the current colours are
                ' captured before any change the base handling makes.
                Me.OnBeforeEnabledChanged(enabled)
                ' With custom disabled colours on, the disable message is consumed here and
                ' OnPaint supplies the disabled look; enable messages are always passed on.
                If enabled = False And Me._IsDisabledChangeColor Then
                    Exit Sub 'イベントにメッセージを渡さない
                End If
            Case WM_CHAR
        End Select
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' キーボード入力を処理するイベントをオーバーライドします
    ''' </summary>
    ''' <param name="e">イベントデータ</param>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        '押されたキーはEnterキーか
        '次のコントロールへを移動する設定がされているか
        If System.Windows.Forms.Keys.Enter = e.KeyCode AndAlso Me._IsEnterToNextControl Then
            ' Shift+Enter moves backwards in tab order; Enter alone or with any other modifier
            ' combination moves forward.
            Dim forward As Boolean = (e.Modifiers <> System.Windows.Forms.Keys.Shift)
            Dim form As Form = Me.FindForm()
            ' Only tab-stop controls are considered, nested containers are searched, and the
            ' search wraps around at the end of the tab order.
            form.SelectNextControl(Me, forward, True, True, True)
            e.Handled = True
        End If

        MyBase.OnKeyDown(e)

    End Sub

    ''' <summary>
    ''' 有効状態の変更前に発生するメッセージの処理メソッド（背景色変更が主な用途）
    ''' </summary>
    ''' <param name="IsEnabled">有効・無効状態を保持する変数</param>
    Protected Overridable Sub OnBeforeEnabledChanged(ByVal isEnabled As Boolean)

        'ボタン外観の場合は変更しない
        If Me.Appearance = System.Windows.Forms.Appearance.Button Then
            ' A check box with Button appearance keeps its colours on both disable and enable.
            Exit Sub
        End If

        If isEnabled = False Then
            ' Saved on every disable, including repeated ones, so the fields hold the colours from
            ' the most recent disable.
            Me._SaveBackColor = Me.BackColor
            Me._SaveForeColor = Me.ForeColor
            ' Color.Empty makes BackColor fall back to its ambient value; ForeColor is saved but
            ' not changed here.
            Me.BackColor = System.Drawing.Color.Empty '背景色を既定に戻す
        ElseIf Not Me._SaveBackColor.IsEmpty Then
            ' If enabling comes with no earlier disable, the saved fields are still empty, and
            ' the colours are left as they are.
            Me.BackColor = Me._SaveBackColor
            ' The saved fields are not cleared after restoring, so each later enable reapplies the
            ' colours from the last disable.
            Me.ForeColor = Me._SaveForeColor
        End If
        ' Requests a repaint so the new colours show even when the base class never sees the
        ' disable message.
        Invalidate() 'プレビュー用

    End Sub

    ''' <summary>
    ''' VisualStyleEnabledプロパティの適用時に、背景色が変わってしまうに伴い、BackColorプロパティの変更前のカラーを保持する処理を追加。
    ''' </summary>
    Private _SaveBackColor As System.Drawing.Color

    ''' <summary>
    ''' VisualStyleEnabledプロパティの適用時に、前景色が変わってしまうに伴い、ForeColorプロパティの変更前のカラーを保持する処理を追加。
    ''' </summary>
    Private _SaveForeColor As System.Drawing.Color

    ''' <summary>
    ''' 描画イベントを処理するイベントをオーバーライドします
    ''' </summary>
    ''' <param name="pevent">描画イベントデータ</param>
    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaint(pevent)

        If Me.Appearance <> System.Windows.Forms.Appearance.Button AndAlso Me.Enabled = False AndAlso Me._IsDisabledChangeColor Then

            'バックグラウンドを塗りつぶす
            Using backBrush As New System.Drawing.SolidBrush(Me.DisabledBackColor)
                ' Covers the whole client area, hiding the base rendering before the glyph and
                ' text are redrawn.
                pevent.Graphics.FillRectangle(backBrush, Me.ClientRectangle)
            End Using

            'チェックボックスの位置計算
            Dim cbrect As System.Drawing.Rectangle
            Dim txtrect As System.Drawing.Rectangle
            Dim txtbrush As System.Drawing.SolidBrush

            ' Each of the nine alignments maps to a fixed 15 by 15 glyph rectangle and a text
            ' rectangle, offset from ClientRectangle.
            Select Case Me.CheckAlign
                Case System.Drawing.ContentAlignment.TopLeft, System.Drawing.ContentAlignment.MiddleLeft, System.Drawing.ContentAlignment.BottomLeft

                    ' Under right-to-left layout a left alignment is mirrored: the glyph sits at
                    ' the right edge and the text width shrinks by 15.
                    If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                        txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width - 15, Me.ClientRectangle.Height)
                        cbrect = New System.Drawing.Rectangle(Me.ClientRectangle.Right - 15, Me.ClientRectangle.Y, 15, 15)
                    Else
                        ' The glyph at X-1 with width 15 ends at X+14, so text starting at X+16
                        ' leaves a small gap.
                        txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 16, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                        cbrect = New System.Drawing.Rectangle(Me.ClientRectangle.X - 1, Me.ClientRectangle.Y, 15, 15)
                    End If

                Case System.Drawing.ContentAlignment.TopCenter
                    ' Text begins halfway down, e.g. Y=0 and Height=40 give 20, below the glyph at
                    ' the top.
                    txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 1, CInt((Me.ClientRectangle.Y + Me.ClientRectangle.Height) / 2), Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                    ' With X=0 and Width=100, 100/2-8.5=41.5, which CInt rounds to the even 42;
                    ' Width=102 gives 42.5, also 42.
                    cbrect = New System.Drawing.Rectangle(CInt((Me.ClientRectangle.X + Me.ClientRectangle.Width) / 2 - 8.5), Me.ClientRectangle.Y + 1, 15, 15)

                Case System.Drawing.ContentAlignment.MiddleCenter
                    txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 1, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                    cbrect = New System.Drawing.Rectangle(CInt((Me.ClientRectangle.X + Me.ClientRectangle.Width) / 2 - 8.5), Me.ClientRectangle.Y, 15, 15)

                Case System.Drawing.ContentAlignment.BottomCenter
                    txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 1, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                    ' The glyph sits at mid-height rather than the bottom, e.g. Height=40 puts its
                    ' top at 20, with text from the top.
                    cbrect = New System.Drawing.Rectangle(CInt((Me.ClientRectangle.X + Me.ClientRectangle.Width) / 2 - 8.5), CInt((Me.ClientRectangle.Y + Me.ClientRectangle.Height) / 2), 15, 15)

                Case System.Drawing.ContentAlignment.TopRight, System.Drawing.ContentAlignment.MiddleRight, System.Drawing.ContentAlignment.BottomRight

                    If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
                        txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 15, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
                        cbrect = New System.Drawing.Rectangle(Me.ClientRectangle.X - 1, Me.ClientRectangle.Y + 1, 15, 15)
                    Else
                        txtrect = New System.Drawing.Rectangle(Me.ClientRectangle.X + 1, Me.ClientRectangle.Y + 1, Me.ClientRectangle.Width - 15, Me.ClientRectangle.Height)
                        ' The glyph is flush with the right edge, and the text width is reduced by
                        ' 15 to keep clear of it.
                        cbrect = New System.Drawing.Rectangle(Me.ClientRectangle.Right - 15, Me.ClientRectangle.Y - 1, 15, 15)
                    End If

            End Select

            If Me.Checked = True Then
                ' ButtonState.All combines every state flag, including Checked, so the glyph shows
                ' a check mark.
                System.Windows.Forms.ControlPaint.DrawCheckBox(pevent.Graphics, cbrect, System.Windows.Forms.ButtonState.All)
            Else
                System.Windows.Forms.ControlPaint.DrawCheckBox(pevent.Graphics, cbrect, System.Windows.Forms.ButtonState.Flat Or System.Windows.Forms.ButtonState.Inactive)
            End If

            txtbrush = New System.Drawing.SolidBrush(Me.DisabledForeColor)
            Using txtformat As New System.Drawing.StringFormat()
                ' With a default StringFormat the text wraps inside txtrect and is clipped at its
                ' edges.
                pevent.Graphics.DrawString(Me.Text, Me.Font, txtbrush, txtrect, txtformat)
            End Using
            txtbrush.Dispose()

        End If

    End Sub

#End Region

End Class
