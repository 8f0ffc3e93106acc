<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumericTextBoxProperty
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CustomButton1 = New BrireTro.CustomButton
        Me.cmbIsThousandsSeparator = New BrireTro.CustomComboBox
        Me.txtMinimumValue = New BrireTro.CustomNumericTextBox
        Me.txtMaximumValue = New BrireTro.CustomNumericTextBox
        Me.txtDecimalPlaces = New BrireTro.CustomNumericTextBox
        Me.txtColor = New BrireTro.CustomTextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblHani1 = New System.Windows.Forms.Label
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel
        Me.CustomNumericTextBox1 = New BrireTro.CustomNumericTextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CustomButton1)
        Me.GroupBox1.Controls.Add(Me.cmbIsThousandsSeparator)
        Me.GroupBox1.Controls.Add(Me.txtMinimumValue)
        Me.GroupBox1.Controls.Add(Me.txtMaximumValue)
        Me.GroupBox1.Controls.Add(Me.txtDecimalPlaces)
        Me.GroupBox1.Controls.Add(Me.txtColor)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 370)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 230)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "NumericTextBoxの設定"
        '
        'CustomButton1
        '
        Me.CustomButton1.Location = New System.Drawing.Point(139, 126)
        Me.CustomButton1.Name = "CustomButton1"
        Me.CustomButton1.Size = New System.Drawing.Size(51, 23)
        Me.CustomButton1.TabIndex = 39
        Me.CustomButton1.Text = "Color"
        Me.CustomButton1.UseVisualStyleBackColor = True
        '
        'cmbIsThousandsSeparator
        '
        Me.cmbIsThousandsSeparator.FormattingEnabled = True
        Me.cmbIsThousandsSeparator.Location = New System.Drawing.Point(139, 103)
        Me.cmbIsThousandsSeparator.Name = "cmbIsThousandsSeparator"
        Me.cmbIsThousandsSeparator.Size = New System.Drawing.Size(100, 20)
        Me.cmbIsThousandsSeparator.TabIndex = 38
        '
        'txtMinimumValue
        '
        Me.txtMinimumValue.DecimalPlaces = 5
        Me.txtMinimumValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinimumValue.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMinimumValue.Location = New System.Drawing.Point(139, 78)
        Me.txtMinimumValue.Name = "txtMinimumValue"
        Me.txtMinimumValue.Size = New System.Drawing.Size(100, 19)
        Me.txtMinimumValue.TabIndex = 37
        Me.txtMinimumValue.Text = "0.00000"
        Me.txtMinimumValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMinimumValue.Value = New Decimal(New Integer() {0, 0, 0, 327680})
        '
        'txtMaximumValue
        '
        Me.txtMaximumValue.DecimalPlaces = 5
        Me.txtMaximumValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMaximumValue.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaximumValue.Location = New System.Drawing.Point(139, 53)
        Me.txtMaximumValue.Name = "txtMaximumValue"
        Me.txtMaximumValue.Size = New System.Drawing.Size(100, 19)
        Me.txtMaximumValue.TabIndex = 36
        Me.txtMaximumValue.Text = "0.00000"
        Me.txtMaximumValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMaximumValue.Value = New Decimal(New Integer() {0, 0, 0, 327680})
        '
        'txtDecimalPlaces
        '
        Me.txtDecimalPlaces.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDecimalPlaces.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDecimalPlaces.Location = New System.Drawing.Point(139, 28)
        Me.txtDecimalPlaces.Name = "txtDecimalPlaces"
        Me.txtDecimalPlaces.Size = New System.Drawing.Size(51, 19)
        Me.txtDecimalPlaces.TabIndex = 35
        Me.txtDecimalPlaces.Text = "0"
        Me.txtDecimalPlaces.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDecimalPlaces.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtColor
        '
        Me.txtColor.Location = New System.Drawing.Point(196, 128)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(52, 19)
        Me.txtColor.TabIndex = 34
        Me.txtColor.Text = "Sample"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(204, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 24)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "適用"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 12)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "MinusForeColor"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 12)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "IsThousandsSeparator"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 12)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "MinimumValue"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "MaximumValue"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "DecimalPlaces"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(354, 404)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 12)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "NumericTextBox"
        '
        'lblHani1
        '
        Me.lblHani1.AutoSize = True
        Me.lblHani1.Location = New System.Drawing.Point(487, 423)
        Me.lblHani1.Name = "lblHani1"
        Me.lblHani1.Size = New System.Drawing.Size(46, 12)
        Me.lblHani1.TabIndex = 26
        Me.lblHani1.Text = "lblHani1"
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 28
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'CustomNumericTextBox1
        '
        Me.CustomNumericTextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomNumericTextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CustomNumericTextBox1.Location = New System.Drawing.Point(489, 398)
        Me.CustomNumericTextBox1.Name = "CustomNumericTextBox1"
        Me.CustomNumericTextBox1.Size = New System.Drawing.Size(186, 19)
        Me.CustomNumericTextBox1.TabIndex = 29
        Me.CustomNumericTextBox1.Text = "0"
        Me.CustomNumericTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CustomNumericTextBox1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NumericTextBoxProperty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.CustomNumericTextBox1)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.lblHani1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "NumericTextBoxProperty"
        Me.Text = "NumericTextBoxProperty"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.lblHani1, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.Controls.SetChildIndex(Me.CustomNumericTextBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblHani1 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents txtColor As BrireTro.CustomTextBox
    Friend WithEvents CustomButton1 As BrireTro.CustomButton
    Friend WithEvents cmbIsThousandsSeparator As BrireTro.CustomComboBox
    Friend WithEvents txtMinimumValue As BrireTro.CustomNumericTextBox
    Friend WithEvents txtMaximumValue As BrireTro.CustomNumericTextBox
    Friend WithEvents txtDecimalPlaces As BrireTro.CustomNumericTextBox
    Friend WithEvents CustomNumericTextBox1 As BrireTro.CustomNumericTextBox

End Class
