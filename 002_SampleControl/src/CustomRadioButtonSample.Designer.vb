<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomRadioButtonSample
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
        Me.linkIsEnterToNextControl = New System.Windows.Forms.LinkLabel
        Me.linkDisabledChangeColor = New System.Windows.Forms.LinkLabel
        Me.linkIsOriginalValueChanged = New System.Windows.Forms.LinkLabel
        Me.lblDisabledChangeColor = New System.Windows.Forms.Label
        Me.lblIsEnterToNextControl = New System.Windows.Forms.Label
        Me.lblIsOriginalValueChanged = New System.Windows.Forms.Label
        Me.lblSetOriginalValue = New System.Windows.Forms.Label
        Me.linkSetOriginalValue = New System.Windows.Forms.LinkLabel
        Me.lblOriginalValue = New System.Windows.Forms.Label
        Me.linkOriginalValue = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'lblDescription
        '
        Me.lblDescription.TabIndex = 1
        '
        'linkIsEnterToNextControl
        '
        Me.linkIsEnterToNextControl.AutoSize = True
        Me.linkIsEnterToNextControl.Location = New System.Drawing.Point(40, 170)
        Me.linkIsEnterToNextControl.Name = "linkIsEnterToNextControl"
        Me.linkIsEnterToNextControl.Size = New System.Drawing.Size(159, 12)
        Me.linkIsEnterToNextControl.TabIndex = 4
        Me.linkIsEnterToNextControl.TabStop = True
        Me.linkIsEnterToNextControl.Text = "IsEnterToNextControlプロパティ"
        '
        'linkDisabledChangeColor
        '
        Me.linkDisabledChangeColor.AutoSize = True
        Me.linkDisabledChangeColor.Location = New System.Drawing.Point(40, 140)
        Me.linkDisabledChangeColor.Name = "linkDisabledChangeColor"
        Me.linkDisabledChangeColor.Size = New System.Drawing.Size(158, 12)
        Me.linkDisabledChangeColor.TabIndex = 2
        Me.linkDisabledChangeColor.TabStop = True
        Me.linkDisabledChangeColor.Text = "DisabledChangeColorプロパティ"
        '
        'linkIsOriginalValueChanged
        '
        Me.linkIsOriginalValueChanged.AutoSize = True
        Me.linkIsOriginalValueChanged.Location = New System.Drawing.Point(40, 200)
        Me.linkIsOriginalValueChanged.Name = "linkIsOriginalValueChanged"
        Me.linkIsOriginalValueChanged.Size = New System.Drawing.Size(164, 12)
        Me.linkIsOriginalValueChanged.TabIndex = 6
        Me.linkIsOriginalValueChanged.TabStop = True
        Me.linkIsOriginalValueChanged.Text = "IsOriginalValuChangedプロパティ"
        '
        'lblDisabledChangeColor
        '
        Me.lblDisabledChangeColor.AutoSize = True
        Me.lblDisabledChangeColor.Location = New System.Drawing.Point(250, 137)
        Me.lblDisabledChangeColor.Name = "lblDisabledChangeColor"
        Me.lblDisabledChangeColor.Size = New System.Drawing.Size(38, 12)
        Me.lblDisabledChangeColor.TabIndex = 3
        Me.lblDisabledChangeColor.Text = "Label1"
        '
        'lblIsEnterToNextControl
        '
        Me.lblIsEnterToNextControl.AutoSize = True
        Me.lblIsEnterToNextControl.Location = New System.Drawing.Point(250, 170)
        Me.lblIsEnterToNextControl.Name = "lblIsEnterToNextControl"
        Me.lblIsEnterToNextControl.Size = New System.Drawing.Size(38, 12)
        Me.lblIsEnterToNextControl.TabIndex = 5
        Me.lblIsEnterToNextControl.Text = "Label2"
        '
        'lblIsOriginalValueChanged
        '
        Me.lblIsOriginalValueChanged.AutoSize = True
        Me.lblIsOriginalValueChanged.Location = New System.Drawing.Point(250, 200)
        Me.lblIsOriginalValueChanged.Name = "lblIsOriginalValueChanged"
        Me.lblIsOriginalValueChanged.Size = New System.Drawing.Size(38, 12)
        Me.lblIsOriginalValueChanged.TabIndex = 7
        Me.lblIsOriginalValueChanged.Text = "Label3"
        '
        'lblSetOriginalValue
        '
        Me.lblSetOriginalValue.AutoSize = True
        Me.lblSetOriginalValue.Location = New System.Drawing.Point(251, 266)
        Me.lblSetOriginalValue.Name = "lblSetOriginalValue"
        Me.lblSetOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblSetOriginalValue.TabIndex = 11
        Me.lblSetOriginalValue.Text = "Label6"
        '
        'linkSetOriginalValue
        '
        Me.linkSetOriginalValue.AutoSize = True
        Me.linkSetOriginalValue.Location = New System.Drawing.Point(41, 266)
        Me.linkSetOriginalValue.Name = "linkSetOriginalValue"
        Me.linkSetOriginalValue.Size = New System.Drawing.Size(123, 12)
        Me.linkSetOriginalValue.TabIndex = 10
        Me.linkSetOriginalValue.TabStop = True
        Me.linkSetOriginalValue.Text = "SetOriginalValueメソッド"
        '
        'lblOriginalValue
        '
        Me.lblOriginalValue.AutoSize = True
        Me.lblOriginalValue.Location = New System.Drawing.Point(251, 235)
        Me.lblOriginalValue.Name = "lblOriginalValue"
        Me.lblOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblOriginalValue.TabIndex = 9
        Me.lblOriginalValue.Text = "Label3"
        '
        'linkOriginalValue
        '
        Me.linkOriginalValue.AutoSize = True
        Me.linkOriginalValue.Location = New System.Drawing.Point(41, 235)
        Me.linkOriginalValue.Name = "linkOriginalValue"
        Me.linkOriginalValue.Size = New System.Drawing.Size(111, 12)
        Me.linkOriginalValue.TabIndex = 8
        Me.linkOriginalValue.TabStop = True
        Me.linkOriginalValue.Text = "OriginalValuプロパティ"
        '
        'CustomRadioButtonSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.lblOriginalValue)
        Me.Controls.Add(Me.linkOriginalValue)
        Me.Controls.Add(Me.lblSetOriginalValue)
        Me.Controls.Add(Me.linkSetOriginalValue)
        Me.Controls.Add(Me.lblIsOriginalValueChanged)
        Me.Controls.Add(Me.lblIsEnterToNextControl)
        Me.Controls.Add(Me.lblDisabledChangeColor)
        Me.Controls.Add(Me.linkIsOriginalValueChanged)
        Me.Controls.Add(Me.linkDisabledChangeColor)
        Me.Controls.Add(Me.linkIsEnterToNextControl)
        Me.Name = "CustomRadioButtonSample"
        Me.Text = "CustomRadioButtonSample"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.linkIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.linkDisabledChangeColor, 0)
        Me.Controls.SetChildIndex(Me.linkIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.lblDisabledChangeColor, 0)
        Me.Controls.SetChildIndex(Me.lblIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.lblIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linkSetOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.lblSetOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.linkOriginalValue, 0)
        Me.Controls.SetChildIndex(Me.lblOriginalValue, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents linkIsEnterToNextControl As System.Windows.Forms.LinkLabel
    Friend WithEvents linkDisabledChangeColor As System.Windows.Forms.LinkLabel
    Friend WithEvents linkIsOriginalValueChanged As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDisabledChangeColor As System.Windows.Forms.Label
    Friend WithEvents lblIsEnterToNextControl As System.Windows.Forms.Label
    Friend WithEvents lblIsOriginalValueChanged As System.Windows.Forms.Label
    Friend WithEvents lblSetOriginalValue As System.Windows.Forms.Label
    Friend WithEvents linkSetOriginalValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOriginalValue As System.Windows.Forms.Label
    Friend WithEvents linkOriginalValue As System.Windows.Forms.LinkLabel
End Class
