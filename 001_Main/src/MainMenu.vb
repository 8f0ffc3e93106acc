''' <summary>
''' Main window of the program, maximized in its constructor, whose menu opens sample screens. Each
''' handler follows the same steps: build a new form from SampleControl, make this window its MDI
''' parent, and show it. The handlers share no state and keep no reference to the forms they open.
''' Any exception while building, parenting or showing a form is caught in that handler and shown to
''' the user with its full details, so the menu stays usable afterwards.
''' </summary>
Public Class MainMenu

    '-----------------------------------------------------
    'コンストラクタ
    '-----------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.WindowState = FormWindowState.Maximized

    End Sub

#Region " サンプルプロジェクトメニュー "

    '-----------------------------------------------------
    ' CustomTextBox | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomTextBoxToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTextBoxToolStripMenuItem1.Click
        Try
            ' A new instance is built on every click, so choosing the same item twice opens two
            ' independent windows.
            Dim scrn As New SampleControl.CustomTextBoxSample
            ' MdiParent is set before Show so the form first appears inside this window's client
            ' area; the assignment throws if this form is not an MDI container, and the Catch
            ' below reports that.
            scrn.MdiParent = Me
            ' Show is modeless, so the handler returns at once and the child stays open until the
            ' user or the parent closes it.
            scrn.Show()
        Catch ex As Exception
            ' ex.ToString gives the exception type, message and stack trace, appended on a new
            ' line after the Japanese "an unexpected error occurred" text, under the title "system
            ' error".
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomNumericTextBox | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomNumericTextBoxToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomNumericTextBoxToolStripMenuItem1.Click
        Try
            ' Same steps as the CustomTextBox handler; only the form type differs.
            Dim scrn As New SampleControl.CustomNumericTextBoxSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomNumericUpDown | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomNumericUpDownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomNumericUpDownToolStripMenuItem.Click
        Try
            ' An exception thrown by this form's constructor is also caught here, because
            ' construction sits inside the Try.
            Dim scrn As New SampleControl.CustomNumericUpDownSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomComboBox | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomComboBoxToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomComboBoxToolStripMenuItem1.Click
        Try
            ' Each handler has its own Try, so a failure in one sample screen does not stop the
            ' others from opening.
            Dim scrn As New SampleControl.CustomComboBoxSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomDateTimePicker | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomDateTimePickerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomDateTimePickerToolStripMenuItem1.Click
        Try
            ' The local variable goes out of scope when the handler ends, and the open form is
            ' then reachable only through this window's MDI children.
            Dim scrn As New SampleControl.CustomDateTimePickerSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomCheckBox | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomCheckBoxToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomCheckBoxToolStripMenuItem1.Click
        Try
            ' Same pattern again; a new sample screen needs only a menu item and a handler shaped
            ' like these.
            Dim scrn As New SampleControl.CustomCheckBoxSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub
    '-----------------------------------------------------
    ' CustomRadioButton | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomRadioButtonToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomRadioButtonToolStripMenuItem1.Click
        Try
            Dim scrn As New SampleControl.CustomRadioButtonSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomButton | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomButtonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomButtonToolStripMenuItem.Click
        Try
            ' The error dialog is modal and blocks this window until the user closes it.
            Dim scrn As New SampleControl.CustomButtonSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

    '-----------------------------------------------------
    ' CustomTabControl | SampleScreen
    '-----------------------------------------------------
    Private Sub CustomTabControlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTabControlToolStripMenuItem.Click
        Try
            ' The last handler has the same structure, so any change to the shared pattern must be
            ' repeated in every handler.
            Dim scrn As New SampleControl.CustomTabControlSample
            scrn.MdiParent = Me
            scrn.Show()
        Catch ex As Exception
            MessageBox.Show("予期しないエラーが発生しました。" & vbCrLf & ex.ToString, "システムエラー")
        End Try
    End Sub

#End Region

End Class
