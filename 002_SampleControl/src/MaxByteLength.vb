''' <summary>
''' Demo form for a byte-count input limit: the constructor builds the designer controls, then fills
''' the title and description labels; the button copies the two numeric inputs onto both custom
''' controls; the link opens a matching sample listing in Notepad.
''' </summary>
Public Class MaxByteLength

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Initialize()

    End Sub

    Private Sub Initialize()

        Dim strTitle As String = ""
        Dim strDescription As String
        strTitle = "MaxByteLengthプロパティ"
        lblTitle.Text = strTitle
        strDescription = "ユーザーがコントロールに入力または貼り付けできる最大バイト数を取得または設定します。" + vbCrLf
        strDescription = strDescription & "既定値は0です。0 未満の値は、既定値の 0 にリセットされます。"
        strDescription = strDescription & "シフトJISでのバイト数(半角1Byte全角2Byte)"
        lblDescription.Text = strDescription

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both controls get the same two limits, so the text box and combo box can be compared
        ' side by side.
        CustomTextBox1.MaxByteLength = CInt(txtMaxByteLength.Value)
        CustomTextBox1.MaxLength = CInt(txtMaxLength.Value)
        CustomComboBox1.MaxByteLength = CInt(txtMaxByteLength.Value)
        CustomComboBox1.MaxLength = CInt(txtMaxLength.Value)

    End Sub


    ''' <summary>
    ''' The sample file name is built from the form's caption, so renaming the caption changes which
    ''' file opens.
    ''' </summary>
    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked

        'メモ帳でサンプルプログラム(VB)を開く
        Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start( _
            "notepad.exe", Common.Constant.SampleProgramDir & Me.Text & ".txt")
        ' Process.Start can return Nothing; disposing only releases the handle, and Notepad stays
        ' open.
        If p IsNot Nothing Then p.Dispose()

    End Sub
End Class
