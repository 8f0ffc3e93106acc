<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomMaskedTextBoxSample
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
        Me.linkIsEnterToNextControl = New System.Windows.Forms.LinkLabel
        Me.lblIsEnterToNextControl = New System.Windows.Forms.Label
        Me.linkIsValueChanged = New System.Windows.Forms.LinkLabel
        Me.lblIsValueChanged = New System.Windows.Forms.Label
        Me.linkIsOriginalValueChanged = New System.Windows.Forms.LinkLabel
        Me.lblIsOriginalValueChanged = New System.Windows.Forms.Label
        Me.linkSetOriginalValue = New System.Windows.Forms.LinkLabel
        Me.lblSetOriginalValue = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'linkIsEnterToNextControl
        '
        Me.linkIsEnterToNextControl.AutoSize = True
        Me.linkIsEnterToNextControl.Location = New System.Drawing.Point(40, 140)
        Me.linkIsEnterToNextControl.Name = "linkIsEnterToNextControl"
        Me.linkIsEnterToNextControl.Size = New System.Drawing.Size(159, 12)
        Me.linkIsEnterToNextControl.TabIndex = 2
        Me.linkIsEnterToNextControl.TabStop = True
        Me.linkIsEnterToNextControl.Text = "IsEnterToNextControlプロパティ"
        '
        'lblIsEnterToNextControl
        '
        Me.lblIsEnterToNextControl.AutoSize = True
        Me.lblIsEnterToNextControl.Location = New System.Drawing.Point(296, 140)
        Me.lblIsEnterToNextControl.Name = "lblIsEnterToNextControl"
        Me.lblIsEnterToNextControl.Size = New System.Drawing.Size(38, 12)
        Me.lblIsEnterToNextControl.TabIndex = 3
        Me.lblIsEnterToNextControl.Text = "Label1"
        '
        'linkIsValueChanged
        '
        Me.linkIsValueChanged.AutoSize = True
        Me.linkIsValueChanged.Location = New System.Drawing.Point(40, 170)
        Me.linkIsValueChanged.Name = "linkIsValueChanged"
        Me.linkIsValueChanged.Size = New System.Drawing.Size(131, 12)
        Me.linkIsValueChanged.TabIndex = 4
        Me.linkIsValueChanged.TabStop = True
        Me.linkIsValueChanged.Text = "IsValueChangedプロパティ"
        '
        'lblIsValueChanged
        '
        Me.lblIsValueChanged.AutoSize = True
        Me.lblIsValueChanged.Location = New System.Drawing.Point(296, 170)
        Me.lblIsValueChanged.Name = "lblIsValueChanged"
        Me.lblIsValueChanged.Size = New System.Drawing.Size(38, 12)
        Me.lblIsValueChanged.TabIndex = 5
        Me.lblIsValueChanged.Text = "Label2"
        '
        'linkIsOriginalValueChanged
        '
        Me.linkIsOriginalValueChanged.AutoSize = True
        Me.linkIsOriginalValueChanged.Location = New System.Drawing.Point(40, 200)
        Me.linkIsOriginalValueChanged.Name = "linkIsOriginalValueChanged"
        Me.linkIsOriginalValueChanged.Size = New System.Drawing.Size(238, 12)
        Me.linkIsOriginalValueChanged.TabIndex = 6
        Me.linkIsOriginalValueChanged.TabStop = True
        Me.linkIsOriginalValueChanged.Text = "IsOriginalValuChanged/OriginalValueプロパティ"
        '
        'lblIsOriginalValueChanged
        '
        Me.lblIsOriginalValueChanged.AutoSize = True
        Me.lblIsOriginalValueChanged.Location = New System.Drawing.Point(296, 200)
        Me.lblIsOriginalValueChanged.Name = "lblIsOriginalValueChanged"
        Me.lblIsOriginalValueChanged.Size = New System.Drawing.Size(38, 12)
        Me.lblIsOriginalValueChanged.TabIndex = 7
        Me.lblIsOriginalValueChanged.Text = "Label3"
        '
        'linkSetOriginalValue
        '
        Me.linkSetOriginalValue.AutoSize = True
        Me.linkSetOriginalValue.Location = New System.Drawing.Point(40, 270)
        Me.linkSetOriginalValue.Name = "linkSetOriginalValue"
        Me.linkSetOriginalValue.Size = New System.Drawing.Size(134, 12)
        Me.linkSetOriginalValue.TabIndex = 8
        Me.linkSetOriginalValue.TabStop = True
        Me.linkSetOriginalValue.Text = "SetOriginalValueプロパティ"
        '
        'lblSetOriginalValue
        '
        Me.lblSetOriginalValue.AutoSize = True
        Me.lblSetOriginalValue.Location = New System.Drawing.Point(296, 270)
        Me.lblSetOriginalValue.Name = "lblSetOriginalValue"
        Me.lblSetOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblSetOriginalValue.TabIndex = 9
        Me.lblSetOriginalValue.Text = "Label4"
        '
        'CustomMaskedTextBoxSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.linkIsEnterToNextControl)
        Me.Controls.Add(Me.linkIsValueChanged)
        Me.Controls.Add(Me.linkSetOriginalValue)
        Me.Controls.Add(Me.linkIsOriginalValueChanged)
        Me.Controls.Add(Me.lblSetOriginalValue)
        Me.Controls.Add(Me.lblIsOriginalValueChanged)
        Me.Controls.Add(Me.lblIsValueChanged)
        Me.Controls.Add(Me.lblIsEnterToNextControl)
        Me.Name = "CustomMaskedTextBoxSample"
        Me.Text = "CustomMaskedTextBoxSample"
        Me.Controls.SetChildIndex(Me.lblIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.lblIsValueChanged, 0)
        Me.Controls.SetChildIndex(Me.lblIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.lblSetOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.linkIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linkSetOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.linkIsValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linkIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents linkIsEnterToNextControl As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIsEnterToNextControl As System.Windows.Forms.Label
    Friend WithEvents linkIsValueChanged As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIsValueChanged As System.Windows.Forms.Label
    Friend WithEvents linkIsOriginalValueChanged As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIsOriginalValueChanged As System.Windows.Forms.Label
    Friend WithEvents linkSetOriginalValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSetOriginalValue As System.Windows.Forms.Label
End Class
