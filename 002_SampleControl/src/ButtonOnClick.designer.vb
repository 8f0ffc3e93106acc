Imports Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ButtonOnClick
    Inherits SampleControl.SampleBaseForm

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.CustomButton2 = New BrireTro.CustomButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(202, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "少し時間のかかる処理を実行します。"
        '
        'CustomButton2
        '
        Me.CustomButton2.Location = New System.Drawing.Point(58, 138)
        Me.CustomButton2.Name = "CustomButton2"
        Me.CustomButton2.Size = New System.Drawing.Size(75, 23)
        Me.CustomButton2.TabIndex = 8
        Me.CustomButton2.Text = "CustomButton2"
        Me.CustomButton2.UseVisualStyleBackColor = True
        '
        'ButtonOnClick
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.CustomButton2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ButtonOnClick"
        Me.Text = "ButtonOnClick"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.CustomButton2, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomButton2 As BrireTro.CustomButton

End Class
