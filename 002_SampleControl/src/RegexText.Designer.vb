<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegexText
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblDescription2 = New System.Windows.Forms.Label()
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboInputType = New BrireTro.CustomComboBox()
        Me.CustomTextBox2 = New BrireTro.CustomTextBox()
        Me.CustomTextBox1 = New BrireTro.CustomTextBox()
        Me.CustomComboBox1 = New BrireTro.CustomComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CustomComboBox1)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 278)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(820, 313)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CustomControl"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "CustomComboBox"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CustomTextBox"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "正規表現："
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(367, 212)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 24)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "適用"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblDescription2
        '
        Me.lblDescription2.AutoSize = True
        Me.lblDescription2.Location = New System.Drawing.Point(110, 243)
        Me.lblDescription2.Name = "lblDescription2"
        Me.lblDescription2.Size = New System.Drawing.Size(81, 12)
        Me.lblDescription2.TabIndex = 13
        Me.lblDescription2.Text = "lblDescription2"
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 14
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "入力文字："
        '
        'cboInputType
        '
        Me.cboInputType.FormattingEnabled = True
        Me.cboInputType.Location = New System.Drawing.Point(114, 180)
        Me.cboInputType.Name = "cboInputType"
        Me.cboInputType.Size = New System.Drawing.Size(247, 20)
        Me.cboInputType.TabIndex = 17
        '
        'CustomTextBox2
        '
        Me.CustomTextBox2.Location = New System.Drawing.Point(114, 215)
        Me.CustomTextBox2.Name = "CustomTextBox2"
        Me.CustomTextBox2.Size = New System.Drawing.Size(247, 19)
        Me.CustomTextBox2.TabIndex = 18
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.Location = New System.Drawing.Point(131, 80)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(490, 19)
        Me.CustomTextBox1.TabIndex = 6
        '
        'CustomComboBox1
        '
        Me.CustomComboBox1.FormattingEnabled = True
        Me.CustomComboBox1.Location = New System.Drawing.Point(131, 127)
        Me.CustomComboBox1.Name = "CustomComboBox1"
        Me.CustomComboBox1.Size = New System.Drawing.Size(490, 20)
        Me.CustomComboBox1.TabIndex = 7
        '
        'RegexText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.CustomTextBox2)
        Me.Controls.Add(Me.cboInputType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.lblDescription2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "RegexText"
        Me.Text = "InputMode-RegexText"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.lblDescription2, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.cboInputType, 0)
        Me.Controls.SetChildIndex(Me.CustomTextBox2, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CustomComboBox1 As BrireTro.CustomComboBox
    Friend WithEvents CustomTextBox1 As BrireTro.CustomTextBox
    Friend WithEvents cboInputType As BrireTro.CustomComboBox
    Friend WithEvents CustomTextBox2 As BrireTro.CustomTextBox
End Class
