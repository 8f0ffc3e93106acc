''' <summary>
''' A sample form that describes the CustomNumericTextBox properties and lets the user change them
''' at run time. The constructor creates the designer controls and then fills in the title, the
''' description, the separator choices and the current range label. The colour button only changes
''' the sample text box's ForeColor. The apply button copies the text boxes, the combo box and that
''' colour into the control. The link opens a text file named after the form's caption in Notepad.
''' </summary>
Public Class NumericTextBoxProperty
    Inherits SampleBaseForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub
    ''' <summary>
    ''' Must run after InitializeComponent, because every label and the combo box it writes to are
    ''' created there.
    ''' </summary>
    Private Sub Initialize()
        Dim tmp As String = ""

        'タイトル
        tmp = "CustomNumericTextBox固有のプロパティ"
        Me.lblTitle.Text = tmp

        '説明文
        tmp = "DecimalPlacesプロパティ" & ControlChars.CrLf
        tmp = tmp & "表示する小数点以下の桁数を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "既定値は0です。0 未満の値は、既定値の 0 にリセットされます。" & ControlChars.CrLf & ControlChars.CrLf
        tmp = tmp & "MaximumValueプロパティ" & ControlChars.CrLf
        tmp = tmp & "入力できる最大値を示す値を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "既定値は999,999,999,999です。MinimumValueより小さい値を指定した場合、ArgumentExceptionがスローされます。" & ControlChars.CrLf & ControlChars.CrLf
        tmp = tmp & "MinimumValueプロパティ" & ControlChars.CrLf
        tmp = tmp & "入力できる最小値を示す値を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "既定値は0です。MaximumValueより大きい値を指定した場合、ArgumentExceptionがスローされます。" & ControlChars.CrLf & ControlChars.CrLf
        tmp = tmp & "IsThousandsSeparatorプロパティ" & ControlChars.CrLf
        tmp = tmp & "3桁ごとに区切りを挿入するかどうかを示す値を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "True:挿入する　False:挿入しない　規定値:False" & ControlChars.CrLf & ControlChars.CrLf
        tmp = tmp & "MinusForeColorプロパティ" & ControlChars.CrLf
        tmp = tmp & "マイナス値の前景色を示す値を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "規定値：SystemColors.ControlText" & ControlChars.CrLf & ControlChars.CrLf
        tmp = tmp & "Valueプロパティ" & ControlChars.CrLf
        tmp = tmp & "コントロールの値を取得または設定します。" & ControlChars.CrLf
        tmp = tmp & "（Textプロパティは書式変換後のStringを返しますが、ValueプロパティはDecimalを返します。）" & ControlChars.CrLf & ControlChars.CrLf

        Me.lblDescription.Text = tmp

        'ComboBoxにTrue/Falseを入れる
        With Me.cmbIsThousandsSeparator
            .BeginUpdate()
            .Items.AddRange(New String() {"True", "False"})
            ' Index 1 is "False", the default the description states, so the apply handler starts
            ' out passing False.
            .SelectedIndex = 1
            .EndUpdate()
        End With

        '現在の設定を表示
        Me.lblHani1.Text = String.Format("MinimumValue= {0} ～ MaximumValue={1}", Me.CustomNumericTextBox1.MinimumValue.ToString(), Me.CustomNumericTextBox1.MaximumValue.ToString())
    End Sub
    Private Sub CustomButton1_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles CustomButton1.Click

        ' The sample text box's ForeColor is the only place the chosen colour is kept, and
        ' Button2_Click reads it from there.
        Dim clr As System.Drawing.Color = Me.txtColor.ForeColor
        Dim cdlg As New ColorDialog
        If cdlg.ShowDialog() = DialogResult.OK Then
            clr = cdlg.Color
        End If
        cdlg.Dispose()
        ' When the dialog is cancelled, clr still holds the colour chosen before, and that colour is
        ' assigned again.
        Me.txtColor.ForeColor = clr
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            With Me.CustomNumericTextBox1
                ' A non-numeric entry here or in the value boxes makes CInt or CDec throw, and the
                ' Catch reports it; properties assigned before the failing line keep their new
                ' values.
                .DecimalPlaces = CInt(Me.txtDecimalPlaces.Text)
                ' A maximum below the current minimum is accepted only once the minimum is lowered.
                If CDec(Me.txtMaximumValue.Text) < .MinimumValue Then .MinimumValue = CDec(Me.txtMinimumValue.Text)
                ' Maximum is set before minimum, so raising both, e.g. from 0–100 to 200–300,
                ' never leaves a minimum above the current maximum in between.
                .MaximumValue = CDec(Me.txtMaximumValue.Text)
                .MinimumValue = CDec(Me.txtMinimumValue.Text)
                .IsThousandsSeparator = CBool(Me.cmbIsThousandsSeparator.SelectedItem)
                Me.CustomNumericTextBox1.MinusForeColor = Me.txtColor.ForeColor
            End With

            '現在の設定を表示
            Me.lblHani1.Text = String.Format("MinimumValue= {0} ～ MaximumValue={1}", Me.CustomNumericTextBox1.MinimumValue.ToString(), Me.CustomNumericTextBox1.MaximumValue.ToString())
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
    End Sub

    Private Sub linklblSampleProgram_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblSampleProgram.LinkClicked
        ' The path is the sample folder constant joined directly with the form's caption and
        ' ".txt".
        Dim myprocess As Process = Process.Start("notepad.exe", Common.Constant.SampleProgramDir & Me.Text & ".txt")
        ' Process.Start can return Nothing when no new process is started, hence the check before
        ' Dispose.
        If myprocess IsNot Nothing Then myprocess.Dispose()
    End Sub
End Class
