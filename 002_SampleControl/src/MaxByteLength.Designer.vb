<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaxByteLength
      Inherits SampleBaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMaxByteLength = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMaxLength = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel
        Me.CustomTextBox1 = New BrireTro.CustomTextBox
        Me.CustomComboBox1 = New BrireTro.CustomComboBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtMaxByteLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CustomComboBox1)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(820, 390)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CustomControl"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "CustomComboBox"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CustomTextBox"
        '
        'txtMaxByteLength
        '
        Me.txtMaxByteLength.Location = New System.Drawing.Point(120, 108)
        Me.txtMaxByteLength.Name = "txtMaxByteLength"
        Me.txtMaxByteLength.Size = New System.Drawing.Size(74, 19)
        Me.txtMaxByteLength.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "最大バイト数："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "最大文字数："
        '
        'txtMaxLength
        '
        Me.txtMaxLength.Location = New System.Drawing.Point(292, 108)
        Me.txtMaxLength.Name = "txtMaxLength"
        Me.txtMaxLength.Size = New System.Drawing.Size(74, 19)
        Me.txtMaxLength.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(383, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 24)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "適用"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 15
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.Location = New System.Drawing.Point(118, 38)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(489, 19)
        Me.CustomTextBox1.TabIndex = 6
        '
        'CustomComboBox1
        '
        Me.CustomComboBox1.FormattingEnabled = True
        Me.CustomComboBox1.Location = New System.Drawing.Point(119, 85)
        Me.CustomComboBox1.Name = "CustomComboBox1"
        Me.CustomComboBox1.Size = New System.Drawing.Size(488, 20)
        Me.CustomComboBox1.TabIndex = 7
        '
        'MaxByteLength
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMaxLength)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtMaxByteLength)
        Me.Name = "MaxByteLength"
        Me.Text = "MaxByteLength"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.txtMaxByteLength, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtMaxLength, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtMaxByteLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMaxByteLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMaxLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents CustomComboBox1 As BrireTro.CustomComboBox
    Friend WithEvents CustomTextBox1 As BrireTro.CustomTextBox
End Class
