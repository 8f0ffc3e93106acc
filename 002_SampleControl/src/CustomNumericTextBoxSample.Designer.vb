<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomNumericTextBoxSample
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
        Me.linkDisabledChangeColor = New System.Windows.Forms.LinkLabel
        Me.linkIsOriginalValueChanged = New System.Windows.Forms.LinkLabel
        Me.lblDisabledChangeColor = New System.Windows.Forms.Label
        Me.lblIsEnterToNextControl = New System.Windows.Forms.Label
        Me.lblIsOriginalValueChanged = New System.Windows.Forms.Label
        Me.lblSetOriginalValue = New System.Windows.Forms.Label
        Me.linkSetOriginalValue = New System.Windows.Forms.LinkLabel
        Me.linkDecimalPlaces = New System.Windows.Forms.LinkLabel
        Me.lblDecimalPlaces = New System.Windows.Forms.Label
        Me.lblMaximumValue = New System.Windows.Forms.Label
        Me.linkMaximumValue = New System.Windows.Forms.LinkLabel
        Me.lblMinimumValue = New System.Windows.Forms.Label
        Me.linkMinimumValue = New System.Windows.Forms.LinkLabel
        Me.lblIsThousandsSeparator = New System.Windows.Forms.Label
        Me.linkIsThousandsSeparator = New System.Windows.Forms.LinkLabel
        Me.lblMinusForeColor = New System.Windows.Forms.Label
        Me.linkMinusForeColor = New System.Windows.Forms.LinkLabel
        Me.linkValue = New System.Windows.Forms.LinkLabel
        Me.lblValue = New System.Windows.Forms.Label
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
        Me.lblSetOriginalValue.Location = New System.Drawing.Point(250, 508)
        Me.lblSetOriginalValue.Name = "lblSetOriginalValue"
        Me.lblSetOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblSetOriginalValue.TabIndex = 23
        Me.lblSetOriginalValue.Text = "Label6"
        '
        'linkSetOriginalValue
        '
        Me.linkSetOriginalValue.AutoSize = True
        Me.linkSetOriginalValue.Location = New System.Drawing.Point(40, 508)
        Me.linkSetOriginalValue.Name = "linkSetOriginalValue"
        Me.linkSetOriginalValue.Size = New System.Drawing.Size(123, 12)
        Me.linkSetOriginalValue.TabIndex = 22
        Me.linkSetOriginalValue.TabStop = True
        Me.linkSetOriginalValue.Text = "SetOriginalValueメソッド"
        '
        'linkDecimalPlaces
        '
        Me.linkDecimalPlaces.AutoSize = True
        Me.linkDecimalPlaces.Location = New System.Drawing.Point(41, 269)
        Me.linkDecimalPlaces.Name = "linkDecimalPlaces"
        Me.linkDecimalPlaces.Size = New System.Drawing.Size(124, 12)
        Me.linkDecimalPlaces.TabIndex = 10
        Me.linkDecimalPlaces.TabStop = True
        Me.linkDecimalPlaces.Text = "DecimalPlacesプロパティ"
        '
        'lblDecimalPlaces
        '
        Me.lblDecimalPlaces.AutoSize = True
        Me.lblDecimalPlaces.Location = New System.Drawing.Point(251, 269)
        Me.lblDecimalPlaces.Name = "lblDecimalPlaces"
        Me.lblDecimalPlaces.Size = New System.Drawing.Size(38, 12)
        Me.lblDecimalPlaces.TabIndex = 11
        Me.lblDecimalPlaces.Text = "Label4"
        '
        'lblMaximumValue
        '
        Me.lblMaximumValue.AutoSize = True
        Me.lblMaximumValue.Location = New System.Drawing.Point(251, 299)
        Me.lblMaximumValue.Name = "lblMaximumValue"
        Me.lblMaximumValue.Size = New System.Drawing.Size(38, 12)
        Me.lblMaximumValue.TabIndex = 13
        Me.lblMaximumValue.Text = "Label4"
        '
        'linkMaximumValue
        '
        Me.linkMaximumValue.AutoSize = True
        Me.linkMaximumValue.Location = New System.Drawing.Point(41, 299)
        Me.linkMaximumValue.Name = "linkMaximumValue"
        Me.linkMaximumValue.Size = New System.Drawing.Size(126, 12)
        Me.linkMaximumValue.TabIndex = 12
        Me.linkMaximumValue.TabStop = True
        Me.linkMaximumValue.Text = "MaximumValueプロパティ"
        '
        'lblMinimumValue
        '
        Me.lblMinimumValue.AutoSize = True
        Me.lblMinimumValue.Location = New System.Drawing.Point(251, 329)
        Me.lblMinimumValue.Name = "lblMinimumValue"
        Me.lblMinimumValue.Size = New System.Drawing.Size(38, 12)
        Me.lblMinimumValue.TabIndex = 15
        Me.lblMinimumValue.Text = "Label4"
        '
        'linkMinimumValue
        '
        Me.linkMinimumValue.AutoSize = True
        Me.linkMinimumValue.Location = New System.Drawing.Point(41, 329)
        Me.linkMinimumValue.Name = "linkMinimumValue"
        Me.linkMinimumValue.Size = New System.Drawing.Size(123, 12)
        Me.linkMinimumValue.TabIndex = 14
        Me.linkMinimumValue.TabStop = True
        Me.linkMinimumValue.Text = "MinimumValueプロパティ"
        '
        'lblIsThousandsSeparator
        '
        Me.lblIsThousandsSeparator.AutoSize = True
        Me.lblIsThousandsSeparator.Location = New System.Drawing.Point(251, 359)
        Me.lblIsThousandsSeparator.Name = "lblIsThousandsSeparator"
        Me.lblIsThousandsSeparator.Size = New System.Drawing.Size(38, 12)
        Me.lblIsThousandsSeparator.TabIndex = 17
        Me.lblIsThousandsSeparator.Text = "Label4"
        '
        'linkIsThousandsSeparator
        '
        Me.linkIsThousandsSeparator.AutoSize = True
        Me.linkIsThousandsSeparator.Location = New System.Drawing.Point(41, 359)
        Me.linkIsThousandsSeparator.Name = "linkIsThousandsSeparator"
        Me.linkIsThousandsSeparator.Size = New System.Drawing.Size(162, 12)
        Me.linkIsThousandsSeparator.TabIndex = 16
        Me.linkIsThousandsSeparator.TabStop = True
        Me.linkIsThousandsSeparator.Text = "IsThousandsSeparatorプロパティ"
        '
        'lblMinusForeColor
        '
        Me.lblMinusForeColor.AutoSize = True
        Me.lblMinusForeColor.Location = New System.Drawing.Point(251, 389)
        Me.lblMinusForeColor.Name = "lblMinusForeColor"
        Me.lblMinusForeColor.Size = New System.Drawing.Size(38, 12)
        Me.lblMinusForeColor.TabIndex = 19
        Me.lblMinusForeColor.Text = "Label4"
        '
        'linkMinusForeColor
        '
        Me.linkMinusForeColor.AutoSize = True
        Me.linkMinusForeColor.Location = New System.Drawing.Point(41, 389)
        Me.linkMinusForeColor.Name = "linkMinusForeColor"
        Me.linkMinusForeColor.Size = New System.Drawing.Size(129, 12)
        Me.linkMinusForeColor.TabIndex = 18
        Me.linkMinusForeColor.TabStop = True
        Me.linkMinusForeColor.Text = "MinusForeColorプロパティ"
        '
        'linkValue
        '
        Me.linkValue.AutoSize = True
        Me.linkValue.Location = New System.Drawing.Point(42, 419)
        Me.linkValue.Name = "linkValue"
        Me.linkValue.Size = New System.Drawing.Size(78, 12)
        Me.linkValue.TabIndex = 20
        Me.linkValue.TabStop = True
        Me.linkValue.Text = "Valueプロパティ"
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Location = New System.Drawing.Point(251, 419)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(38, 12)
        Me.lblValue.TabIndex = 21
        Me.lblValue.Text = "Label4"
        '
        'lblOriginalValue
        '
        Me.lblOriginalValue.AutoSize = True
        Me.lblOriginalValue.Location = New System.Drawing.Point(251, 234)
        Me.lblOriginalValue.Name = "lblOriginalValue"
        Me.lblOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblOriginalValue.TabIndex = 9
        Me.lblOriginalValue.Text = "Label3"
        '
        'linkOriginalValue
        '
        Me.linkOriginalValue.AutoSize = True
        Me.linkOriginalValue.Location = New System.Drawing.Point(41, 234)
        Me.linkOriginalValue.Name = "linkOriginalValue"
        Me.linkOriginalValue.Size = New System.Drawing.Size(111, 12)
        Me.linkOriginalValue.TabIndex = 8
        Me.linkOriginalValue.TabStop = True
        Me.linkOriginalValue.Text = "OriginalValuプロパティ"
        '
        'CustomNumericTextBoxSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.lblOriginalValue)
        Me.Controls.Add(Me.linkOriginalValue)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.linkValue)
        Me.Controls.Add(Me.lblMinusForeColor)
        Me.Controls.Add(Me.linkMinusForeColor)
        Me.Controls.Add(Me.lblIsThousandsSeparator)
        Me.Controls.Add(Me.linkIsThousandsSeparator)
        Me.Controls.Add(Me.lblMinimumValue)
        Me.Controls.Add(Me.linkMinimumValue)
        Me.Controls.Add(Me.lblMaximumValue)
        Me.Controls.Add(Me.linkMaximumValue)
        Me.Controls.Add(Me.lblDecimalPlaces)
        Me.Controls.Add(Me.linkDecimalPlaces)
        Me.Controls.Add(Me.lblSetOriginalValue)
        Me.Controls.Add(Me.linkSetOriginalValue)
        Me.Controls.Add(Me.lblIsOriginalValueChanged)
        Me.Controls.Add(Me.lblIsEnterToNextControl)
        Me.Controls.Add(Me.lblDisabledChangeColor)
        Me.Controls.Add(Me.linkIsOriginalValueChanged)
        Me.Controls.Add(Me.linkDisabledChangeColor)
        Me.Controls.Add(Me.linkIsEnterToNextControl)
        Me.Name = "CustomNumericTextBoxSample"
        Me.Text = "CustomNumericTextBoxSample"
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
        Me.Controls.SetChildIndex(Me.linkDecimalPlaces, 0)
        Me.Controls.SetChildIndex(Me.lblDecimalPlaces, 0)
        Me.Controls.SetChildIndex(Me.linkMaximumValue, 0)
        Me.Controls.SetChildIndex(Me.lblMaximumValue, 0)
        Me.Controls.SetChildIndex(Me.linkMinimumValue, 0)
        Me.Controls.SetChildIndex(Me.lblMinimumValue, 0)
        Me.Controls.SetChildIndex(Me.linkIsThousandsSeparator, 0)
        Me.Controls.SetChildIndex(Me.lblIsThousandsSeparator, 0)
        Me.Controls.SetChildIndex(Me.linkMinusForeColor, 0)
        Me.Controls.SetChildIndex(Me.lblMinusForeColor, 0)
        Me.Controls.SetChildIndex(Me.linkValue, 0)
        Me.Controls.SetChildIndex(Me.lblValue, 0)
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
    Friend WithEvents linkDecimalPlaces As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDecimalPlaces As System.Windows.Forms.Label
    Friend WithEvents lblMaximumValue As System.Windows.Forms.Label
    Friend WithEvents linkMaximumValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMinimumValue As System.Windows.Forms.Label
    Friend WithEvents linkMinimumValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIsThousandsSeparator As System.Windows.Forms.Label
    Friend WithEvents linkIsThousandsSeparator As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMinusForeColor As System.Windows.Forms.Label
    Friend WithEvents linkMinusForeColor As System.Windows.Forms.LinkLabel
    Friend WithEvents linkValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents lblOriginalValue As System.Windows.Forms.Label
    Friend WithEvents linkOriginalValue As System.Windows.Forms.LinkLabel
End Class
