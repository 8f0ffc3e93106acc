<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomTabControlSample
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
        Me.lblVisiblePage = New System.Windows.Forms.Label
        Me.linkVisiblePage = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lblVisiblePage
        '
        Me.lblVisiblePage.AutoSize = True
        Me.lblVisiblePage.Location = New System.Drawing.Point(250, 137)
        Me.lblVisiblePage.Name = "lblVisiblePage"
        Me.lblVisiblePage.Size = New System.Drawing.Size(38, 12)
        Me.lblVisiblePage.TabIndex = 20
        Me.lblVisiblePage.Text = "Label6"
        '
        'linkVisiblePage
        '
        Me.linkVisiblePage.AutoSize = True
        Me.linkVisiblePage.Location = New System.Drawing.Point(40, 140)
        Me.linkVisiblePage.Name = "linkVisiblePage"
        Me.linkVisiblePage.Size = New System.Drawing.Size(128, 12)
        Me.linkVisiblePage.TabIndex = 19
        Me.linkVisiblePage.TabStop = True
        Me.linkVisiblePage.Text = "VisibleTabPageプロパティ"
        '
        'CustomTabControlSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.lblVisiblePage)
        Me.Controls.Add(Me.linkVisiblePage)
        Me.Name = "CustomTabControlSample"
        Me.Text = "CustomTabControlSample"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.linkVisiblePage, 0)
        Me.Controls.SetChildIndex(Me.lblVisiblePage, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVisiblePage As System.Windows.Forms.Label
    Friend WithEvents linkVisiblePage As System.Windows.Forms.LinkLabel
End Class
