<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IsGetKana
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
        Me.CustomTextBox1 = New Nicevision.BrireTro.CustomTextBox
        Me.CustomTextBox2 = New Nicevision.BrireTro.CustomTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.IsGetKana = True
        Me.CustomTextBox1.Location = New System.Drawing.Point(79, 28)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(490, 19)
        Me.CustomTextBox1.TabIndex = 1
        '
        'CustomTextBox2
        '
        Me.CustomTextBox2.Location = New System.Drawing.Point(79, 53)
        Me.CustomTextBox2.Name = "CustomTextBox2"
        Me.CustomTextBox2.Size = New System.Drawing.Size(490, 19)
        Me.CustomTextBox2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "入力文字："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "カナ："
        '
        'linklblSampleProgram
        '
        Me.linklblSampleProgram.AutoSize = True
        Me.linklblSampleProgram.Location = New System.Drawing.Point(758, 9)
        Me.linklblSampleProgram.Name = "linklblSampleProgram"
        Me.linklblSampleProgram.Size = New System.Drawing.Size(122, 12)
        Me.linklblSampleProgram.TabIndex = 3
        Me.linklblSampleProgram.TabStop = True
        Me.linklblSampleProgram.Text = "サンプルプログラムの表示"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox2)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 230)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(810, 250)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CustomControl"
        '
        'IsGetKana
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "IsGetKana"
        Me.Text = "IsGetKana"
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CustomTextBox1 As Nicevision.BrireTro.CustomTextBox
    Friend WithEvents CustomTextBox2 As Nicevision.BrireTro.CustomTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
