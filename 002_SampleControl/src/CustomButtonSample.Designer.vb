<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomButtonSample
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
        Me.lblOnClick = New System.Windows.Forms.Label
        Me.linkOnClick = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lblTitle
        '
        '
        'lblDescription
        '
        '
        'lblOnClick
        '
        Me.lblOnClick.AutoSize = True
        Me.lblOnClick.Location = New System.Drawing.Point(250, 137)
        Me.lblOnClick.Name = "lblOnClick"
        Me.lblOnClick.Size = New System.Drawing.Size(38, 12)
        Me.lblOnClick.TabIndex = 20
        Me.lblOnClick.Text = "Label6"
        '
        'linkOnClick
        '
        Me.linkOnClick.AutoSize = True
        Me.linkOnClick.Location = New System.Drawing.Point(40, 140)
        Me.linkOnClick.Name = "linkOnClick"
        Me.linkOnClick.Size = New System.Drawing.Size(133, 12)
        Me.linkOnClick.TabIndex = 19
        Me.linkOnClick.TabStop = True
        Me.linkOnClick.Text = "OnClickメソッド（プロテクト）"
        '
        'CustomButtonSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.lblOnClick)
        Me.Controls.Add(Me.linkOnClick)
        Me.Name = "CustomButtonSample"
        Me.Text = "CustomButtonSample"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.linkOnClick, 0)
        Me.Controls.SetChildIndex(Me.lblOnClick, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOnClick As System.Windows.Forms.Label
    Friend WithEvents linkOnClick As System.Windows.Forms.LinkLabel
End Class
