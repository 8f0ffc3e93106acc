<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IsOriginalValueChanged
    Inherits SampleBaseForm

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnIsOriginalValueChanged = New System.Windows.Forms.Button()
        Me.SetOriginalValue = New System.Windows.Forms.Button()
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel()
        Me.CustomTextBox1 = New BrireTro.CustomTextBox()
        Me.CustomComboBox1 = New BrireTro.CustomComboBox()
        Me.CustomComboBox2 = New BrireTro.CustomComboBox()
        Me.CustomComboBox3 = New BrireTro.CustomComboBox()
        Me.CustomDateTimePicker1 = New BrireTro.CustomDateTimePicker()
        Me.CustomDateTimePicker2 = New BrireTro.CustomDateTimePicker()
        Me.CustomDateTimePicker3 = New BrireTro.CustomDateTimePicker()
        Me.CustomNumericUpDown1 = New BrireTro.CustomNumericUpDown()
        Me.CustomCheckBox1 = New BrireTro.CustomCheckBox()
        Me.CustomRadioButton1 = New BrireTro.CustomRadioButton()
        Me.CustomRadioButton2 = New BrireTro.CustomRadioButton()
        Me.CustomNumericTextBox1 = New BrireTro.CustomNumericTextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomNumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CustomNumericTextBox1)
        Me.GroupBox1.Controls.Add(Me.CustomRadioButton2)
        Me.GroupBox1.Controls.Add(Me.CustomRadioButton1)
        Me.GroupBox1.Controls.Add(Me.CustomCheckBox1)
        Me.GroupBox1.Controls.Add(Me.CustomNumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.CustomDateTimePicker3)
        Me.GroupBox1.Controls.Add(Me.CustomDateTimePicker2)
        Me.GroupBox1.Controls.Add(Me.CustomDateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.CustomComboBox3)
        Me.GroupBox1.Controls.Add(Me.CustomComboBox2)
        Me.GroupBox1.Controls.Add(Me.CustomComboBox1)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 249)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(868, 342)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CustomControl"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 311)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 12)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "CustomNumericTextBox"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(287, 111)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 12)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "Simple"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(287, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 12)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "DropDown"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(287, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 12)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "DropDownList"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.Location = New System.Drawing.Point(369, 31)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(493, 298)
        Me.DataGridView1.TabIndex = 54
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "コントロール名"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        'Column2
        '
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 20
        '
        'Column3
        '
        Me.Column3.Frozen = True
        Me.Column3.HeaderText = "OriginalValueChanged"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "OriginalValue"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "OriginalCheck"
        Me.Column5.Name = "Column5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 12)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "CustomRadioButton"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(153, 187)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(153, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 12)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(153, 137)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 235)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 12)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "CustomCheckBox"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 12)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "CustomNumericUpDown"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(125, 12)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "CustomDateTimePicker"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(153, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(153, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(153, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "CustomComboBox"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "CustomTextBox"
        '
        'btnIsOriginalValueChanged
        '
        Me.btnIsOriginalValueChanged.Location = New System.Drawing.Point(159, 221)
        Me.btnIsOriginalValueChanged.Name = "btnIsOriginalValueChanged"
        Me.btnIsOriginalValueChanged.Size = New System.Drawing.Size(170, 22)
        Me.btnIsOriginalValueChanged.TabIndex = 19
        Me.btnIsOriginalValueChanged.Text = "IsOriginalValueChangedを表示"
        Me.btnIsOriginalValueChanged.UseVisualStyleBackColor = True
        '
        'SetOriginalValue
        '
        Me.SetOriginalValue.Location = New System.Drawing.Point(43, 221)
        Me.SetOriginalValue.Name = "SetOriginalValue"
        Me.SetOriginalValue.Size = New System.Drawing.Size(110, 22)
        Me.SetOriginalValue.TabIndex = 18
        Me.SetOriginalValue.Text = "SetOriginalValue"
        Me.SetOriginalValue.UseVisualStyleBackColor = True
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 20
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.Location = New System.Drawing.Point(170, 31)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(111, 19)
        Me.CustomTextBox1.TabIndex = 72
        Me.CustomTextBox1.Text = "123456789"
        '
        'CustomComboBox1
        '
        Me.CustomComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustomComboBox1.FormattingEnabled = True
        Me.CustomComboBox1.Location = New System.Drawing.Point(171, 57)
        Me.CustomComboBox1.Name = "CustomComboBox1"
        Me.CustomComboBox1.Size = New System.Drawing.Size(111, 20)
        Me.CustomComboBox1.TabIndex = 73
        '
        'CustomComboBox2
        '
        Me.CustomComboBox2.FormattingEnabled = True
        Me.CustomComboBox2.Location = New System.Drawing.Point(171, 83)
        Me.CustomComboBox2.Name = "CustomComboBox2"
        Me.CustomComboBox2.Size = New System.Drawing.Size(111, 20)
        Me.CustomComboBox2.TabIndex = 74
        '
        'CustomComboBox3
        '
        Me.CustomComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CustomComboBox3.FormattingEnabled = True
        Me.CustomComboBox3.Location = New System.Drawing.Point(171, 108)
        Me.CustomComboBox3.Name = "CustomComboBox3"
        Me.CustomComboBox3.Size = New System.Drawing.Size(111, 20)
        Me.CustomComboBox3.TabIndex = 75
        '
        'CustomDateTimePicker1
        '
        Me.CustomDateTimePicker1.Location = New System.Drawing.Point(170, 134)
        Me.CustomDateTimePicker1.Name = "CustomDateTimePicker1"
        Me.CustomDateTimePicker1.Size = New System.Drawing.Size(146, 19)
        Me.CustomDateTimePicker1.TabIndex = 76
        '
        'CustomDateTimePicker2
        '
        Me.CustomDateTimePicker2.Location = New System.Drawing.Point(171, 159)
        Me.CustomDateTimePicker2.Name = "CustomDateTimePicker2"
        Me.CustomDateTimePicker2.ShowCheckBox = True
        Me.CustomDateTimePicker2.Size = New System.Drawing.Size(146, 19)
        Me.CustomDateTimePicker2.TabIndex = 77
        '
        'CustomDateTimePicker3
        '
        Me.CustomDateTimePicker3.CustomFormat = "yyyy/MM/dd HH:mm:ss"
        Me.CustomDateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CustomDateTimePicker3.Location = New System.Drawing.Point(170, 184)
        Me.CustomDateTimePicker3.Name = "CustomDateTimePicker3"
        Me.CustomDateTimePicker3.Size = New System.Drawing.Size(146, 19)
        Me.CustomDateTimePicker3.TabIndex = 78
        '
        'CustomNumericUpDown1
        '
        Me.CustomNumericUpDown1.Location = New System.Drawing.Point(171, 209)
        Me.CustomNumericUpDown1.Name = "CustomNumericUpDown1"
        Me.CustomNumericUpDown1.Size = New System.Drawing.Size(120, 19)
        Me.CustomNumericUpDown1.TabIndex = 79
        '
        'CustomCheckBox1
        '
        Me.CustomCheckBox1.AutoSize = True
        Me.CustomCheckBox1.Location = New System.Drawing.Point(171, 234)
        Me.CustomCheckBox1.Name = "CustomCheckBox1"
        Me.CustomCheckBox1.Size = New System.Drawing.Size(121, 16)
        Me.CustomCheckBox1.TabIndex = 80
        Me.CustomCheckBox1.Text = "CustomCheckBox1"
        Me.CustomCheckBox1.UseVisualStyleBackColor = True
        '
        'CustomRadioButton1
        '
        Me.CustomRadioButton1.AutoSize = True
        Me.CustomRadioButton1.Location = New System.Drawing.Point(171, 253)
        Me.CustomRadioButton1.Name = "CustomRadioButton1"
        Me.CustomRadioButton1.Size = New System.Drawing.Size(131, 16)
        Me.CustomRadioButton1.TabIndex = 81
        Me.CustomRadioButton1.TabStop = True
        Me.CustomRadioButton1.Text = "CustomRadioButton1"
        Me.CustomRadioButton1.UseVisualStyleBackColor = True
        '
        'CustomRadioButton2
        '
        Me.CustomRadioButton2.AutoSize = True
        Me.CustomRadioButton2.Location = New System.Drawing.Point(171, 276)
        Me.CustomRadioButton2.Name = "CustomRadioButton2"
        Me.CustomRadioButton2.Size = New System.Drawing.Size(131, 16)
        Me.CustomRadioButton2.TabIndex = 82
        Me.CustomRadioButton2.TabStop = True
        Me.CustomRadioButton2.Text = "CustomRadioButton2"
        Me.CustomRadioButton2.UseVisualStyleBackColor = True
        '
        'CustomNumericTextBox1
        '
        Me.CustomNumericTextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomNumericTextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CustomNumericTextBox1.Location = New System.Drawing.Point(171, 299)
        Me.CustomNumericTextBox1.Name = "CustomNumericTextBox1"
        Me.CustomNumericTextBox1.Size = New System.Drawing.Size(100, 19)
        Me.CustomNumericTextBox1.TabIndex = 83
        Me.CustomNumericTextBox1.Text = "0"
        Me.CustomNumericTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CustomNumericTextBox1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'IsOriginalValueChanged
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.btnIsOriginalValueChanged)
        Me.Controls.Add(Me.SetOriginalValue)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "IsOriginalValueChanged"
        Me.Text = "IsOriginalValueChanged"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.SetOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.btnIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomNumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SetOriginalValue As System.Windows.Forms.Button
    Friend WithEvents btnIsOriginalValueChanged As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomNumericTextBox1 As BrireTro.CustomNumericTextBox
    Friend WithEvents CustomRadioButton2 As BrireTro.CustomRadioButton
    Friend WithEvents CustomRadioButton1 As BrireTro.CustomRadioButton
    Friend WithEvents CustomCheckBox1 As BrireTro.CustomCheckBox
    Friend WithEvents CustomNumericUpDown1 As BrireTro.CustomNumericUpDown
    Friend WithEvents CustomDateTimePicker3 As BrireTro.CustomDateTimePicker
    Friend WithEvents CustomDateTimePicker2 As BrireTro.CustomDateTimePicker
    Friend WithEvents CustomDateTimePicker1 As BrireTro.CustomDateTimePicker
    Friend WithEvents CustomComboBox3 As BrireTro.CustomComboBox
    Friend WithEvents CustomComboBox2 As BrireTro.CustomComboBox
    Friend WithEvents CustomComboBox1 As BrireTro.CustomComboBox
    Friend WithEvents CustomTextBox1 As BrireTro.CustomTextBox

End Class
