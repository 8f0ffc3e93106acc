<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisabledChangeColor
    Inherits SampleControl.SampleBaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CustomNumericTextBox1 = New BrireTro.CustomNumericTextBox()
        Me.CustomRadioButton1 = New BrireTro.CustomRadioButton()
        Me.CustomCheckBox1 = New BrireTro.CustomCheckBox()
        Me.CustomNumericUpDown1 = New BrireTro.CustomNumericUpDown()
        Me.CustomDateTimePicker1 = New BrireTro.CustomDateTimePicker()
        Me.CustomComboBox1 = New BrireTro.CustomComboBox()
        Me.CustomTextBox1 = New BrireTro.CustomTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel()
        Me.CustomCheckBox3 = New BrireTro.CustomCheckBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CustomNumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'lblDescription
        '
        Me.lblDescription.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CustomNumericTextBox1)
        Me.GroupBox2.Controls.Add(Me.CustomRadioButton1)
        Me.GroupBox2.Controls.Add(Me.CustomCheckBox1)
        Me.GroupBox2.Controls.Add(Me.CustomNumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.CustomDateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.CustomComboBox1)
        Me.GroupBox2.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(42, 123)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(820, 390)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CustomControl"
        '
        'CustomNumericTextBox1
        '
        Me.CustomNumericTextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomNumericTextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CustomNumericTextBox1.DisabledBackColor = System.Drawing.Color.Lavender
        Me.CustomNumericTextBox1.DisabledForeColor = System.Drawing.Color.DarkGreen
        Me.CustomNumericTextBox1.IsDisabledChangeColor = True
        Me.CustomNumericTextBox1.Location = New System.Drawing.Point(150, 176)
        Me.CustomNumericTextBox1.Name = "CustomNumericTextBox1"
        Me.CustomNumericTextBox1.Size = New System.Drawing.Size(146, 19)
        Me.CustomNumericTextBox1.TabIndex = 13
        Me.CustomNumericTextBox1.Text = "0"
        Me.CustomNumericTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CustomNumericTextBox1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'CustomRadioButton1
        '
        Me.CustomRadioButton1.AutoSize = True
        Me.CustomRadioButton1.DisabledBackColor = System.Drawing.Color.Khaki
        Me.CustomRadioButton1.DisabledForeColor = System.Drawing.Color.Navy
        Me.CustomRadioButton1.IsDisabledChangeColor = True
        Me.CustomRadioButton1.Location = New System.Drawing.Point(150, 153)
        Me.CustomRadioButton1.Name = "CustomRadioButton1"
        Me.CustomRadioButton1.Size = New System.Drawing.Size(131, 16)
        Me.CustomRadioButton1.TabIndex = 11
        Me.CustomRadioButton1.TabStop = True
        Me.CustomRadioButton1.Text = "CustomRadioButton1"
        Me.CustomRadioButton1.UseVisualStyleBackColor = True
        '
        'CustomCheckBox1
        '
        Me.CustomCheckBox1.AutoSize = True
        Me.CustomCheckBox1.DisabledBackColor = System.Drawing.Color.LightBlue
        Me.CustomCheckBox1.DisabledForeColor = System.Drawing.Color.Maroon
        Me.CustomCheckBox1.IsDisabledChangeColor = True
        Me.CustomCheckBox1.Location = New System.Drawing.Point(150, 130)
        Me.CustomCheckBox1.Name = "CustomCheckBox1"
        Me.CustomCheckBox1.Size = New System.Drawing.Size(121, 16)
        Me.CustomCheckBox1.TabIndex = 9
        Me.CustomCheckBox1.Text = "CustomCheckBox1"
        Me.CustomCheckBox1.UseVisualStyleBackColor = True
        '
        'CustomNumericUpDown1
        '
        Me.CustomNumericUpDown1.DisabledBackColor = System.Drawing.Color.LightGreen
        Me.CustomNumericUpDown1.DisabledForeColor = System.Drawing.Color.Purple
        Me.CustomNumericUpDown1.IsDisabledChangeColor = True
        Me.CustomNumericUpDown1.Location = New System.Drawing.Point(150, 106)
        Me.CustomNumericUpDown1.Name = "CustomNumericUpDown1"
        Me.CustomNumericUpDown1.Size = New System.Drawing.Size(146, 19)
        Me.CustomNumericUpDown1.TabIndex = 7
        '
        'CustomDateTimePicker1
        '
        Me.CustomDateTimePicker1.DisabledBackColor = System.Drawing.Color.LightPink
        Me.CustomDateTimePicker1.DisabledForeColor = System.Drawing.Color.Green
        Me.CustomDateTimePicker1.IsDisabledChangeColor = True
        Me.CustomDateTimePicker1.Location = New System.Drawing.Point(150, 80)
        Me.CustomDateTimePicker1.Name = "CustomDateTimePicker1"
        Me.CustomDateTimePicker1.Size = New System.Drawing.Size(146, 19)
        Me.CustomDateTimePicker1.TabIndex = 5
        '
        'CustomComboBox1
        '
        Me.CustomComboBox1.FormattingEnabled = True
        Me.CustomComboBox1.DisabledBackColor = System.Drawing.Color.LightCyan
        Me.CustomComboBox1.DisabledForeColor = System.Drawing.Color.Red
        Me.CustomComboBox1.IsDisabledChangeColor = True
        Me.CustomComboBox1.Location = New System.Drawing.Point(150, 52)
        Me.CustomComboBox1.Name = "CustomComboBox1"
        Me.CustomComboBox1.Size = New System.Drawing.Size(146, 20)
        Me.CustomComboBox1.TabIndex = 3
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.CustomTextBox1.DisabledForeColor = System.Drawing.Color.Blue
        Me.CustomTextBox1.IsDisabledChangeColor = True
        Me.CustomTextBox1.Location = New System.Drawing.Point(150, 23)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(146, 19)
        Me.CustomTextBox1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "CustomNumericTextBox"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "CustomRadioButton"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "CustomCheckBox"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "CustomNumericUpDown"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "CustomDateTimePicker"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "CustomComboBox"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "CustomTextBox"
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 0
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'CustomCheckBox3
        '
        Me.CustomCheckBox3.AutoSize = True
        Me.CustomCheckBox3.Location = New System.Drawing.Point(42, 101)
        Me.CustomCheckBox3.Name = "CustomCheckBox3"
        Me.CustomCheckBox3.Size = New System.Drawing.Size(137, 16)
        Me.CustomCheckBox3.TabIndex = 2
        Me.CustomCheckBox3.Text = "Enabled = False"
        Me.CustomCheckBox3.UseVisualStyleBackColor = True
        '
        'DisabledChangeColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.CustomCheckBox3)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "DisabledChangeColor"
        Me.Text = "DisabledChangeColor"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.Controls.SetChildIndex(Me.CustomCheckBox3, 0)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CustomNumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents CustomNumericTextBox1 As BrireTro.CustomNumericTextBox
    Friend WithEvents CustomRadioButton1 As BrireTro.CustomRadioButton
    Friend WithEvents CustomCheckBox1 As BrireTro.CustomCheckBox
    Friend WithEvents CustomNumericUpDown1 As BrireTro.CustomNumericUpDown
    Friend WithEvents CustomDateTimePicker1 As BrireTro.CustomDateTimePicker
    Friend WithEvents CustomComboBox1 As BrireTro.CustomComboBox
    Friend WithEvents CustomTextBox1 As BrireTro.CustomTextBox
    Friend WithEvents CustomCheckBox3 As BrireTro.CustomCheckBox
End Class
