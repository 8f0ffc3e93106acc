' Demo form for the IsValueChanged property of the custom text boxes. Initialize fills the title
' and description labels once the designer controls exist. The focus-event handlers on
' CustomTextBox1 show a message only when IsValueChanged is True. CustomTextBox3 and
' CustomTextBox4 contrast a 3-second validation delay that always runs with one that runs only on
' a change.
Imports Common

Public Class IsValueChanged

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Initialize()
    End Sub

#Region "Private Method"

    ''' <summary>
    ''' コードより初期化を行います
    ''' </summary>
    Private Sub Initialize()

        Dim sTitle As String = ""

        sTitle = "IsValueChangedプロパティ"
        lblTitle.Text = sTitle

        Dim sDescription As String
        sDescription = "Enterイベントで記憶した入力値と比較し、コントロールの値が変化したかどうかを示す値を取得します。" & vbCrLf
        sDescription &= "True：変化した False:変化していない 既定値：False" & vbCrLf
        lblDescription.Text = sDescription

        Dim sDescription2 As String
        sDescription2 = "以下のコントロールでは入力前の値と入力後の値が変化した場合のみValidating、Validated、Leaveイベントでメッセージを表示します。" & vbCrLf
        lblDescription2.Text = sDescription2
    End Sub

#End Region

    ''' <summary>
    ''' Windows Forms raises Leave before Validating and Validated, so a changed value shows three
    ''' messages in that order and an unchanged value shows none.
    ''' </summary>
    Private Sub CustomTextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTextBox1.Leave
        If CustomTextBox1.IsValueChanged Then
            System.Windows.Forms.MessageBox.Show(CType(sender, Control).Name & "のLeaveイベントです。")
        End If
    End Sub

    Private Sub CustomTextBox1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CustomTextBox1.Validating
        If CustomTextBox1.IsValueChanged Then
            System.Windows.Forms.MessageBox.Show(CType(sender, Control).Name & "のValidatingイベントです。")
        End If
    End Sub

    Private Sub CustomTextBox1_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTextBox1.Validated
        If CustomTextBox1.IsValueChanged Then
            System.Windows.Forms.MessageBox.Show(CType(sender, Control).Name & "のValidatedイベントです。")
        End If
    End Sub

    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        Dim p As System.Diagnostics.Process
        ' The path is plain concatenation, so caption "X" opens SampleProgramDir & "X.txt"; it
        ' lands inside the folder only if SampleProgramDir ends with a separator.
        p = System.Diagnostics.Process.Start("notepad.exe", Constant.SampleProgramDir & Me.Text & ".txt")
        ' Start can return Nothing; Dispose releases only the handle and leaves Notepad open.
        If p IsNot Nothing Then p.Dispose()
    End Sub

    Private Sub CustomTextBox3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CustomTextBox3.Validating
        ' This blocks the UI thread for 3 seconds on every validation, changed or not. Finally
        ' restores the cursor even if Sleep throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            System.Threading.Thread.Sleep(3000)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CustomTextBox4_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CustomTextBox4.Validating
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Unlike CustomTextBox3, leaving with an unchanged value skips the delay.
            If CustomTextBox4.IsValueChanged Then
                System.Threading.Thread.Sleep(3000)
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
