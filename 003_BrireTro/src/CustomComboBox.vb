' Extends a ComboBox with four features: input filtering for keystrokes and pastes, optional
' Enter/Shift+Enter focus movement, substitute colours while disabled, and a snapshot used to
' detect edits. Typed characters go through OnKeyPress, which converts each character for the
' InputMode and rejects it if it fails the mode's test or would push the text past MaxByteLength.
' Pastes are caught by replacing the window procedure of the child edit window in OnHandleCreated,
' so onPaste can filter clipboard text the same way before inserting it. WndProc intercepts
' WM_ENABLE and calls OnBeforeEnabledChanged, which saves, swaps and restores colours through the
' _BeforeEnabled fields. IsOriginalValueChanged reports changes only after SetOriginalValue has
' stored a snapshot.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' 入力規制、エンター移動、コントロールが無効なとき色を変更できるComboBox
''' </summary>
<ToolboxBitmap(GetType(CustomComboBox), "Bitmap.CustomComboBox.bmp")> _
Public Class CustomComboBox
    Implements CustomInterface.IEnterToNextControl
    Implements CustomInterface.IDisabledChangeColor
    Implements CustomInterface.IOriginalValueChanged

    ' 貼り付け指示メッセージ
    Const WM_PASTE As Integer = 770

    ' 有効/無効状態変更メッセージ
    Private Const WM_ENABLE As Integer = 10

#Region "APIコール"
    ''' <summary>子チェイルを取得する</summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindow(ByVal hwnd As IntPtr, ByVal wCmd As Integer) As IntPtr
    End Function

    ''' <summary>テキスト選択を行う</summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Boolean, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' デフォルトのプロシココール
    ''' 指定されたウィンドウプロシージャにメッセージ情報を送信する関数
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function DefWindowProc(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' メッセージ情報からウィンドウプロシージャにメッセージ情報を送信する関数
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function CallWindowProc(ByVal lpPrevWndFunc As IntPtr, ByVal hwnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' ウィンドウの属性を変更する関数
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SetWindowLong(ByVal hwnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' ウィンドウの属性を変更する関数
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SetWindowLong(ByVal hwnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewProc As WindowProc) As IntPtr
    End Function

#End Region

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
    <Browsable(True)> _
    <Category("カスタム")> _
    <Description("Enterキーで次のコントロールへ移動するかを示す値を取得または設定します。True：移動する False：移動しない　規定値：False")> _
    Public Property IsEnterToNextControl() As Boolean Implements CustomInterface.IEnterToNextControl.IsEnterToNextControl
        Get
            Return _IsEnterToNextControl
        End Get
        Set(ByVal Value As Boolean)
            _IsEnterToNextControl = Value
        End Set
    End Property
    ''' <summary>
    ''' False keeps Enter's normal behaviour; when True, OnKeyDown moves focus and OnKeyPress
    ''' swallows the Enter character that follows.
    ''' </summary>
    Private _IsEnterToNextControl As Boolean = False

#End Region

#Region "IDisabledChangeColor実装"

    ''' <summary>
    ''' コントロールが無効状態のとき、前景色、背景色を変更するかを示す値を取得または設定します。
    ''' </summary>
    <DefaultValue(False)> _
    <Browsable(True)> _
    <Category("カスタム")> _
    <Description(" コントロールが無効状態のとき前景色、背景色を変更するかを示す値を取得または設定します。True：変更する False：変更しない　規定値：False")> _
    Public Property IsDisabledChangeColor() As Boolean Implements CustomInterface.IDisabledChangeColor.IsDisabledChangeColor
        Get
            Return _IsDisabledChangeColor
        End Get
        Set(ByVal value As Boolean)
            ' A write made while the control is disabled is kept; the colours are saved on every
            ' disable whatever the flag, so the re-enable that OnBeforeEnabledChanged pairs with
            ' it still restores them.
            _IsDisabledChangeColor = value
        End Set
    End Property
    Private _IsDisabledChangeColor As Boolean = False

    ''' <summary>
    ''' コントロールが無効状態のときの前景色を示す値を取得または設定します。
    ''' </summary>
    <Description("コントロールが無効状態のときの前景色を示す値を取得または設定します。指定しない場合はSystemColor.ControlTextが適用されます。")> _
    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Color), "ControlText")> _
    Public Property DisabledForeColor() As Color Implements CustomInterface.IDisabledChangeColor.DisabledForeColor
        Get
            Return _DisabledForeColor
        End Get
        Set(ByVal value As Color)
            _DisabledForeColor = value
        End Set
    End Property
    ''' <summary>
    ''' Read only by OnBeforeEnabledChanged, and only while IsDisabledChangeColor is True at the
    ''' moment of disabling.
    ''' </summary>
    Private _DisabledForeColor As Color = SystemColors.ControlText

    ''' <summary>
    ''' コントロールが無効状態のときの背景色を示す値を取得または設定します。
    ''' </summary>
    <Description("コントロールが無効状態のときの背景色を示す値を取得または設定します。指定しない場合はSystemColor.Controlが適用されます。")> _
    <Browsable(True)> _
    <Category("カスタム")> _
    <DefaultValue(GetType(Color), "Control")> _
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

#Region "入力規制"

    ''' <summary>
    ''' ユーザーがテキスト ボックス コントロールに入力または貼り付けできる最大バイト数を取得または設定します。
    ''' 未設定の場合、0。0未満の値は0にする
    ''' </summary>
    <DefaultValue(0)> _
    <Category("カスタム")> _
    <Browsable(True)> _
    <Description("ユーザーがテキスト ボックス コントロールに入力または貼り付けできる最大バイト数を取得または設定します。既定値は0です。0 未満の値は、既定値の 0 にリセットされます。")> _
    Public Property MaxByteLength() As Integer
        Get
            Return _MaxByteLength
        End Get
        Set(ByVal value As Integer)
            ' Negative values clamp to 0, and 0 turns off both byte checks, because OnKeyPress and
            ' onPaste run them only when the limit is above 0.
            If value < 0 Then value = 0
            _MaxByteLength = value
        End Set
    End Property
    Private _MaxByteLength As Integer = 0

    ''' <summary>
    ''' ユーザーがテキストボックス コントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。
    ''' </summary>
    <Category("カスタム")> _
    <Browsable(True)> _
    <DefaultValue("")> _
    <Description(" ユーザーがコントロールに入力または貼り付けできる文字を正規表現で示した値を取得または設定します。既定値はなし。【例】半角数字：[0-9]、半角カナ:[ｦ-ﾟ]、半角和文記号＋半角カナ:[｡-ﾟ]、全角カナ:[ァ-ヴー]、ひらがな:[ぁ-ん]、ひらがな+全角カナ:[ぁ-ヴー]")> _
    Public Property RegexText() As String
        Get
            Return _RegexText
        End Get
        Set(ByVal value As String)
            ' Used only when InputMode is Custom; each keystroke tests a single character against
            ' this pattern, so a class such as [0-9] admits one digit per key.
            _RegexText = value
        End Set
    End Property
    Private _RegexText As String = String.Empty

    ''' <summary>
    ''' 元の値が変更されたかを示す値を返します。
    ''' </summary>
    ''' <remarks>DataBindsによるバインディングを行った場合、</remarks>
    <Browsable(False)> _
    Public ReadOnly Property IsOriginalValueChanged() As Boolean Implements CustomInterface.IOriginalValueChanged.IsOriginalValueChanged
        Get
            Dim result As Boolean = False
            ' Reports False until SetOriginalValue has stored a snapshot. With no item selected,
            ' the current Text is compared; a snapshot taken from a non-string item can then never
            ' equal Text and reads as changed. Otherwise SelectedItem.Equals decides, e.g. a
            ' snapshot of Text "abc" and a later selected string item "abc" count as unchanged.
            If _OriginalValue IsNot Nothing Then
                If SelectedItem Is Nothing Then
                    '値がなにも選択されていない場合
                    If Not Me.Text.Equals(_OriginalValue) Then
                        result = True
                    End If
                Else
                    '値が選択されていた場合
                    If Not SelectedItem.Equals(_OriginalValue) Then
                        result = True
                    End If
                End If
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' ユーザーが入力する文字の規定値を取得または設定します。
    ''' InputModeTypeがCustomの場合に、正規表現に入力したものを利用します。
    ''' </summary>
    <DefaultValue(GetType(InputModeType), "Custom")> _
    <Description("ユーザーがコントロールに入力または貼り付けできる文字を示した値を取得または設定します。既定値はInputModeType.Custom。")> _
    <Category("カスタム")> _
    <Browsable(True)> _
    Public Property InputMode() As InputModeType
        Get
            Return _InputMode
        End Get
        Set(ByVal value As InputModeType)
            _InputMode = value
        End Set
    End Property
    ''' <summary>
    ''' Custom means RegexText drives filtering; Han and Zen use the width tests in OnKeyPress and
    ''' onPaste instead of a pattern.
    ''' </summary>
    Private _InputMode As InputModeType = InputModeType.Custom

    ''' <summary>
    ''' 変更チェック用の元の値を返します。
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property OriginalValue() As Object
        Get
            ' Typed as Object because the snapshot may be a list item, a SelectedValue or the Text
            ' string.
            Return _OriginalValue
        End Get
    End Property

    ''' <summary>
    ''' 各InputMode、及びCustomに入力された正規表現の値を返します。
    ''' </summary>
    Private ReadOnly Property InputModeRegex() As String
        Get
            Dim modeRegex As String = String.Empty
            ' Han and Zen fall through and yield an empty pattern; both callers handle those two
            ' modes with Tool width checks, so the empty result is never used for them.
            Select Case _InputMode
                Case InputModeType.Custom
                    'カスタムの場合はCustomに入力された値を利用する
                    modeRegex = _RegexText
                Case InputModeType.HanNum
                    modeRegex = "[0-9]"
                Case InputModeType.ZenNum
                    modeRegex = "[０-９]"
                Case InputModeType.ZenKana
                    modeRegex = "[ァ-ヴー]"
                Case InputModeType.HanKana
                    modeRegex = "[ｦ-ﾟ]"
                Case InputModeType.Hiragana
                    modeRegex = "[ぁ-ん]"
                Case InputModeType.ZenAlpha
                    modeRegex = "[Ａ-Ｚａ-ｚ]"
                Case InputModeType.HanAlpha
                    modeRegex = "[A-Za-z]"
                Case InputModeType.ZenAlphaNum
                    ' An alternation of two one-character classes, so a character passes if it is
                    ' either a full-width letter or a full-width digit.
                    modeRegex = "[Ａ-Ｚａ-ｚ]|[０-９]"
                Case InputModeType.HanAlphaNum
                    modeRegex = "[A-Za-z]|[0-9]"
            End Select
            Return modeRegex
        End Get
    End Property

    ''' <summary>
    ''' 変更チェック用の元の値を作成します。
    ''' </summary>
    Public Sub SetOriginalValue() Implements CustomInterface.IOriginalValueChanged.SetOriginalValue
        ' The first non-null of SelectedItem, SelectedValue and Text becomes the snapshot. Call
        ' this after the control is filled and bound, since IsOriginalValueChanged compares
        ' against whatever is captured here.
        If Not Me.SelectedItem Is Nothing Then
            ' 選択されているアイテムがある場合現在の選択アイテムの値を保持する
            _OriginalValue = SelectedItem
        ElseIf Not Me.SelectedValue Is Nothing Then
            ' 選択されている値がある場合現在の選択値を保持する
            _OriginalValue = SelectedValue
        Else
            ' 選択されているアイテム/値を持たない場合Textを保持する
            _OriginalValue = Me.Text
        End If
    End Sub
    ''' <summary>
    ''' Nothing means no snapshot yet, and IsOriginalValueChanged then returns False.
    ''' </summary>
    Private _OriginalValue As Object = Nothing

#End Region

#Region "WndProc(オーバーライド)"
    ''' <summary>
    ''' WndProc (オーバーライド)
    ''' </summary>
    ''' <param name="m">m</param>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Dim retValue As Boolean = False
        Dim isEnable As Boolean

        Select Case m.Msg
            Case WM_ENABLE 'コントロールの Enabledプロパティが変更されたときに発生
                ' WParam is nonzero when the window is being enabled, so any nonzero value maps to
                ' True.
                isEnable = CBool(CInt(m.WParam))
                ' Colours are swapped before the base procedure sees the message, so an override
                ' of OnBeforeEnabledChanged also runs ahead of the native handling.
                OnBeforeEnabledChanged(isEnable)

                '無効
                If Not isEnable And _IsDisabledChangeColor Then
                    ' Disabling with substitute colours on consumes the message and skips
                    ' MyBase.WndProc; every other case, including each enable, reaches the base
                    ' procedure.
                    retValue = True
                End If
        End Select

        If Not retValue Then
            MyBase.WndProc(m)
        End If
    End Sub
#End Region

#Region "コントロールキー操作"

    '''<summary>
    '''  次の入力先コントロールのために必要なKeyDown処理（オーバーライド）
    ''' </summary>
    ''' <param name="e">e</param>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        '次の入力先コントロールへ
        If e.KeyCode = Keys.Enter AndAlso _IsEnterToNextControl Then
            ' Only Shift alone reverses direction; Enter with Ctrl, or with Shift+Ctrl, still
            ' moves forward because the modifier set is not exactly Shift.
            Dim isForward As Boolean = (e.Modifiers <> Keys.Shift)
            ' Arguments: tab-stop controls only, nested containers included, wrapping from the
            ' last control back to the first.
            Me.FindForm().SelectNextControl(Me, isForward, True, True, True)
            e.Handled = True
        End If

        MyBase.OnKeyDown(e)
    End Sub

    '''<summary>
    '''  次の入力先コントロールのために必要なKeyPress処理（オーバーライド）
    ''' </summary>
    ''' <param name="e">e</param>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ''次の入力先コントロールへ
        If _IsEnterToNextControl AndAlso e.KeyChar = ChrW(Keys.Enter) Then
            ' The Enter character after a KeyDown that already moved focus is marked handled;
            ' being a control character, it then leaves through the early exit below.
            e.Handled = True
        End If

        'コントロール文字は入力チェックをしない
        If Char.IsControl(e.KeyChar) Then
            ' Backspace, Enter and other control characters bypass conversion, filtering and the
            ' byte limit, so deleting is never blocked.
            MyBase.OnKeyPress(e)
            Exit Sub
        End If

        '文字列の変換
        Select Case _InputMode
            Case InputModeType.HanNum, InputModeType.HanKana, _
                 InputModeType.HanAlpha, InputModeType.HanAlphaNum, InputModeType.Han
                ' The character is converted through Tool.ToNarrow or Tool.ToWide first, and the
                ' converted character is what gets tested below and inserted by the base control.
                e.KeyChar = CChar(Tool.ToNarrow(e.KeyChar))
            Case InputModeType.ZenNum, InputModeType.ZenKana, _
                 InputModeType.ZenAlpha, InputModeType.ZenAlphaNum, InputModeType.Zen
                e.KeyChar = CChar(Tool.ToWide(e.KeyChar))
        End Select

        '内容にもとづき入力規制
        Select Case _InputMode
            Case InputModeType.Han
                If Not Tool.IsNarrow(e.KeyChar) Then
                    e.Handled = True
                End If
            Case InputModeType.Zen
                If Not Tool.IsWide(e.KeyChar) Then
                    e.Handled = True
                End If
            Case Else
                ' All remaining modes, Custom included, test the single character against
                ' InputModeRegex.
                If Not Tool.IsMatchRegexPattern(e.KeyChar, InputModeRegex) Then
                    e.Handled = True
                End If
        End Select

        'バイト数にもとづき入力規制
        If _MaxByteLength > 0 Then
            ' Builds the text as it would be after the key: with Text "abcd", SelectionStart 1 and
            ' SelectionLength 2, removing gives "ad" and inserting "x" at 1 gives "axd", which
            ' Tool.IsBelowMaxByteLength then measures.
            Dim strAfterPressKey As String = Me.Text

            '選択状態の文字列を削除する
            strAfterPressKey = strAfterPressKey.Remove(Me.SelectionStart, Me.SelectionLength)

            'キーが押された場合の文字列を生成
            strAfterPressKey = strAfterPressKey.Insert(Me.SelectionStart, e.KeyChar)

            '最大バイト数以内かをtrue/falseで確認
            If Not Tool.IsBelowMaxByteLength(strAfterPressKey, _MaxByteLength) Then
                'ビーブ音を鳴らす
                System.Media.SystemSounds.Beep.Play()
                ' A key over the limit beeps and is marked handled, so the base control does not
                ' insert it.
                e.Handled = True
            End If
        End If

        ' Reached on every non-control path, so KeyPress subscribers see the converted KeyChar and
        ' the final Handled value.
        MyBase.OnKeyPress(e)
    End Sub

#End Region

#Region "Enabled変更前処理"

    ''' <summary>
    ''' Enabledプロパティの変更直前に行う処理
    ''' </summary>
    ''' <param name="isEnabled">Enabledプロパティに設定しようとしている値</param>
    Protected Overridable Sub OnBeforeEnabledChanged(ByVal isEnabled As Boolean)

        '無効になる場合は現在の色を保持し、有効になる場合は保持した色に戻す
        If Not isEnabled Then
            ' The current colours must be saved before the disabled colours overwrite them. An
            ' enable that does not follow a disable finds the fields still empty and leaves the
            ' colours as they are.
            _BeforeEnabledBackColor = Me.BackColor
            _BeforeEnabledForeColor = Me.ForeColor
        ElseIf Not _BeforeEnabledBackColor.IsEmpty Then
            Me.BackColor = _BeforeEnabledBackColor
            Me.ForeColor = _BeforeEnabledForeColor
        End If

        '無効
        If Not isEnabled And _IsDisabledChangeColor Then
            ' Applied after the save above, so the saved fields hold the pre-disable colours
            ' rather than these substitutes.
            Me.BackColor = _DisabledBackColor
            Me.ForeColor = _DisabledForeColor
        End If

        ' Repaints at once so the colour change shows without waiting for another redraw.
        Me.Invalidate()
    End Sub

#End Region


#Region "OnPasteイベント"
    ''' <summary>
    ''' 貼り付けイベント
    ''' </summary>
    ''' <param name="e">引数</param>
    Protected Overridable Sub onPaste(ByVal e As EventArgs)
        '文字列データを取り出す
        Dim clipText As String = CStr(Clipboard.GetDataObject.GetData(DataFormats.Text))

        ' With no text on the clipboard nothing is pasted; fWindowProc has already taken the
        ' message, so the edit window does not paste either.
        If clipText Is Nothing Then Exit Sub

        '変換を行う
        '文字列の変換
        Select Case _InputMode
            ' Han and Zen convert the whole string; every other mode passes it to
            ' Tool.GetMatchRegexString with the same pattern used per keystroke.
            Case InputModeType.Han
                'between 半角
                clipText = Tool.GetNarrowString(clipText)
            Case InputModeType.Zen
                'between 全角
                clipText = Tool.GetWideString(clipText)
            Case Else
                'between 規定値
                clipText = Tool.GetMatchRegexString(clipText, InputModeRegex)
        End Select

        '最大バイト数がある場合
        If _MaxByteLength > 0 Then
            '最大文字数を取得する
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

            'バイト数を制限数を算出する
            Dim maxsize As Integer = _MaxByteLength - _
              (enc.GetByteCount(Me.Text) - _
              enc.GetByteCount(Me.SelectedText))
            '最大バイト数より大きくなる場合
            clipText = Tool.GetMaxByteString(clipText, maxsize)
        End If

        '貼り付け
        Me.SelectedText = clipText
    End Sub
#End Region

#Region "WindowProcの上書き"
    ''' <summary>子クラスのハンドル</summary>
    Private _Hwnd As IntPtr
    ''' <summary>デリゲートの宣言(SetWindowLong)</summary>
    Public Delegate Function WindowProc(ByVal hw As IntPtr, ByVal uMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    ''' <summary>デリゲートオブジェクト(SetWindowLong)</summary>
    Private _fWindowProc As WindowProc
    ''' <summary>
    ''' The edit window's original procedure; fWindowProc forwards unhandled messages to it, and
    ''' OnHandleDestroyed puts it back.
    ''' </summary>
    Private lpPrevWndProc As IntPtr
    Private Const GW_CHILD As Integer = 5
    Private Const GWL_WNDPROC As Integer = &HFFFFFFFC

    '''<summary>
    ''' OnHandleCreated処理を上書きし、イベント発生時に横取りする
    ''' </summary>
    ''' <param name="e">e</param>
    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)

        'ComboBoxは、DLLエントリポイントとして、handleを受け取る必要がある為、
        'CHILDのハンドルをCHILDから受け取る必要がある
        _Hwnd = GetWindow(Me.Handle, GW_CHILD)

        ' GetWindow returns IntPtr.Zero when the combo has no child window; then no procedure is
        ' replaced and pastes are not filtered.
        If _Hwnd <> IntPtr.Zero Then
            'プロシージャの置き換え
            _fWindowProc = New WindowProc(AddressOf fWindowProc)
            ' SetWindowLong returns the previous procedure, which is saved for chaining and
            ' restoring.
            lpPrevWndProc = SetWindowLong(_Hwnd, GWL_WNDPROC, _fWindowProc)
        End If
    End Sub

    ''' <summary>
    ''' OnHandleDestroyed
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnHandleDestroyed(ByVal e As System.EventArgs)
        If _Hwnd <> IntPtr.Zero Then
            'プロシージャを戻す
            SetWindowLong(_Hwnd, GWL_WNDPROC, lpPrevWndProc)
        End If

        MyBase.OnHandleDestroyed(e)
    End Sub

    ''' <summary>Windowsメッセージの状態を返す</summary>
    ''' <param name="hwnd"></param>
    ''' <param name="uMsg"></param>
    ''' <param name="wParam"></param>
    ''' <param name="lParam"></param>
    Protected Function fWindowProc(ByVal hwnd As IntPtr, ByVal uMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer

        Dim retFlg As Boolean = False

        Select Case uMsg
            Case WM_PASTE
                ' WM_PASTE reaches the child edit window, not the combo itself, which is why the
                ' paste is caught here rather than in WndProc.
                onPaste(New EventArgs)
                retFlg = True
        End Select

        If retFlg Then
            ' A handled paste goes to DefWindowProc instead of the saved procedure, so the edit's
            ' own paste does not run and clipboard text is inserted only through onPaste.
            Return DefWindowProc(hwnd, uMsg, wParam, lParam)
        Else
            ' Every other message goes on to the edit window's original procedure unchanged.
            Return CallWindowProc(lpPrevWndProc, hwnd, uMsg, wParam, lParam)
        End If
    End Function
#End Region

#Region "変数"
    Private _BeforeEnabledForeColor As Color
    Private _BeforeEnabledBackColor As Color
#End Region
End Class
