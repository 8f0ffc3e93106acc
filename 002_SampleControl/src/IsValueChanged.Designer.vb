<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IsValueChanged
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDescription2 = New System.Windows.Forms.Label
        Me.linklblSampleProgram = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CustomTextBox1 = New BrireTro.CustomTextBox
        Me.CustomTextBox2 = New BrireTro.CustomTextBox
        Me.CustomTextBox3 = New BrireTro.CustomTextBox
        Me.CustomTextBox4 = New BrireTro.CustomTextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CustomTextBox2)
        Me.GroupBox1.Controls.Add(Me.CustomTextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(820, 85)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CustomControl"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CustomTextBox"
        '
        'lblDescription2
        '
        Me.lblDescription2.AutoSize = True
        Me.lblDescription2.Location = New System.Drawing.Point(42, 100)
        Me.lblDescription2.Name = "lblDescription2"
        Me.lblDescription2.Size = New System.Drawing.Size(81, 12)
        Me.lblDescription2.TabIndex = 6
        Me.lblDescription2.Text = "lblDescription2"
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(548, 24)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "下のCustomTextBoxのValidatingイベントではデータベースに接続するなど重い処理を行って" & _
            "いると想定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（下記では重い処理として3秒スリープしています。）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CustomTextBox4)
        Me.GroupBox2.Controls.Add(Me.CustomTextBox3)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(43, 278)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(819, 251)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "具体的な使用例"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(654, 24)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "下のCustomTextBoxのValidatingイベントではIsValueChangedプロパティを利用し、「値が" & _
            "変更された場合のみ」重い処理を行っています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（下記では重い処理として3秒スリープしています。）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(394, 12)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "CustomTextBox1からFocusが移動するたびに処理を行っているのが確認できます。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "実際は値が変更された場合のみ処理を行いたいのではないでしょうか？"
        '
        'CustomTextBox1
        '
        Me.CustomTextBox1.Location = New System.Drawing.Point(125, 31)
        Me.CustomTextBox1.Name = "CustomTextBox1"
        Me.CustomTextBox1.Size = New System.Drawing.Size(151, 19)
        Me.CustomTextBox1.TabIndex = 5
        '
        'CustomTextBox2
        '
        Me.CustomTextBox2.Location = New System.Drawing.Point(293, 30)
        Me.CustomTextBox2.Name = "CustomTextBox2"
        Me.CustomTextBox2.Size = New System.Drawing.Size(132, 19)
        Me.CustomTextBox2.TabIndex = 6
        '
        'CustomTextBox3
        '
        Me.CustomTextBox3.Location = New System.Drawing.Point(15, 91)
        Me.CustomTextBox3.Name = "CustomTextBox3"
        Me.CustomTextBox3.Size = New System.Drawing.Size(100, 19)
        Me.CustomTextBox3.TabIndex = 23
        '
        'CustomTextBox4
        '
        Me.CustomTextBox4.Location = New System.Drawing.Point(15, 205)
        Me.CustomTextBox4.Name = "CustomTextBox4"
        Me.CustomTextBox4.Size = New System.Drawing.Size(100, 19)
        Me.CustomTextBox4.TabIndex = 24
        '
        'IsValueChanged
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.linklblSampleProgram)
        Me.Controls.Add(Me.lblDescription2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "IsValueChanged"
        Me.Text = "IsValueChanged"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.lblDescription2, 0)
        Me.Controls.SetChildIndex(Me.linklblSampleProgram, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Friend WithEvents linklblSampleProgram As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CustomTextBox2 As BrireTro.CustomTextBox
    Friend WithEvents CustomTextBox1 As BrireTro.CustomTextBox
    Friend WithEvents CustomTextBox4 As BrireTro.CustomTextBox
    Friend WithEvents CustomTextBox3 As BrireTro.CustomTextBox
End Class
