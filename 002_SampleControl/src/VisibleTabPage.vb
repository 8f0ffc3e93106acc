' Runs a sample screen for a custom tab control's VisibleTabPage property. The constructor builds
' the designer controls, then fills the title and description labels. Three hide buttons and three
' show buttons each map to one of three tab pages and set that page's visibility flag. An insert
' button adds a new page at an index taken from the numeric input. A link label opens a matching
' sample text file in Notepad.
Option Explicit On

Imports System
Imports Common.Constant
Imports BrireTro

Public Class VisibleTabPage

#Region "PublicMethod"

    ''' <summary>
    ''' InitializeComponent must run first, because Initialize writes to labels that the designer
    ''' code creates.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()

    End Sub


#End Region

#Region "PrivateMethod"

    '--------------------------------------------------------------------------------
    '   機能：画面表示処理
    '   引数：なし
    '   戻値：なし
    '   備考：
    '--------------------------------------------------------------------------------
    Private Sub Initialize()
        Dim title As String = ""
        Dim description As String

        '画面タイトルを設定
        title = "VisibleTabPageプロパティ"
        Me.lblTitle.Text = title

        '画面説明文を設定
        description = "指定したタブページの表示/非表示を設定します。" + ControlChars.CrLf
        Me.lblDescription.Text = description

    End Sub

    '--------------------------------------------------------------------------------
    '   機能：タブページの非表示
    '   引数：なし
    '   戻値：なし
    '   備考：
    '--------------------------------------------------------------------------------
    Private Sub HideTabPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click, Button5.Click
        Dim want_hide As TabPage

        ' One handler serves three buttons, so the sender is matched against each button to pick
        ' its page; the Else branch returns before want_hide could be used unassigned.
        If sender.Equals(Me.Button1) Then

            want_hide = Me.TabPage1

        ElseIf sender.Equals(Me.Button3) Then

            want_hide = Me.TabPage2

        ElseIf sender.Equals(Me.Button5) Then

            want_hide = Me.TabPage3

        Else

            Return

        End If

        ' The indexed property is keyed by the TabPage object itself, not by its position.
        Me.CustomTabControl1.VisibleTabPage(want_hide) = False

    End Sub


    '--------------------------------------------------------------------------------
    '   機能：タブページの表示
    '   引数：なし
    '   戻値：なし
    '   備考：
    '--------------------------------------------------------------------------------
    Private Sub ShowTabPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click, Button4.Click, Button6.Click
        Dim want_show As TabPage

        ' This mirrors HideTabPage: Button2, Button4 and Button6 map to the same three pages and
        ' set the flag to True.
        If sender.Equals(Me.Button2) Then

            want_show = Me.TabPage1

        ElseIf sender.Equals(Me.Button4) Then

            want_show = Me.TabPage2

        ElseIf sender.Equals(Me.Button6) Then

            want_show = Me.TabPage3

        Else

            Return

        End If

        Me.CustomTabControl1.VisibleTabPage(want_show) = True

    End Sub

    '--------------------------------------------------------------------------------
    '   機能：タブページの追加ボタンクリック時のイベント
    '   引数：
    '   戻値：
    '   機能説明：
    '   備考：
    '--------------------------------------------------------------------------------
    Private Sub cmdPageInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPageInsert.Click
        ' Convert.ToInt32 on the Decimal value rounds to the nearest integer, with halves going to
        ' the even number.
        Dim insert_tabno As Integer = Convert.ToInt32(Me.NumericUpDown1.Value)

        ' An index equal to Count is accepted, since Insert then appends. With 3 pages, 0 to 3
        ' pass and 4 shows the message.
        If insert_tabno > CustomTabControl1.TabPages.Count Then
            Dim message As String = "追加するタブページのインデックスは0～{0}の範囲で入力してください。"
            message = String.Format(message, CustomTabControl1.TabPages.Count)
            MessageBox.Show(message)
            NumericUpDown1.Focus()
            Exit Sub
        End If

        ' The Static counter keeps its value across clicks and grows only after validation passes,
        ' giving page names Insert1, Insert2 and so on.
        Static insert_no As Integer = 1
        Dim add_tabname As String = "Insert" & insert_no
        insert_no += 1
        CustomTabControl1.TabPages.Insert(insert_tabno, add_tabname)
    End Sub

    '--------------------------------------------------------------------------------
    '   機能：サンプルプログラムの表示（テキスト出力）
    '   引数：なし
    '   戻値：なし
    '   備考：
    '--------------------------------------------------------------------------------
    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked

        ' The path is SampleProgramDir followed by the form's Text and ".txt". Disposing the
        ' returned Process releases only the handle, and Notepad keeps running.
        Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start("notepad.exe", Common.Constant.SampleProgramDir & Me.Text & ".txt")
        If proc IsNot Nothing Then proc.Dispose()

    End Sub

#End Region

End Class
