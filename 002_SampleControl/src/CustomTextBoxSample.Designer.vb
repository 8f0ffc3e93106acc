<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomTextBoxSample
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
        Me.linkIsEnterToNextControl = New System.Windows.Forms.LinkLabel
        Me.linkDisabledChangeColor = New System.Windows.Forms.LinkLabel
        Me.linkIsOriginalValueChanged = New System.Windows.Forms.LinkLabel
        Me.linkIsValueChanged = New System.Windows.Forms.LinkLabel
        Me.linkMaxByteLength = New System.Windows.Forms.LinkLabel
        Me.linkRegexText = New System.Windows.Forms.LinkLabel
        Me.lblDisabledChangeColor = New System.Windows.Forms.Label
        Me.lblIsEnterToNextControl = New System.Windows.Forms.Label
        Me.lblIsOriginalValueChanged = New System.Windows.Forms.Label
        Me.lblIsValueChanged = New System.Windows.Forms.Label
        Me.lblMaxByteLength = New System.Windows.Forms.Label
        Me.lblRegexText = New System.Windows.Forms.Label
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
        'linkIsValueChanged
        '
        Me.linkIsValueChanged.AutoSize = True
        Me.linkIsValueChanged.Location = New System.Drawing.Point(40, 269)
        Me.linkIsValueChanged.Name = "linkIsValueChanged"
        Me.linkIsValueChanged.Size = New System.Drawing.Size(131, 12)
        Me.linkIsValueChanged.TabIndex = 10
        Me.linkIsValueChanged.TabStop = True
        Me.linkIsValueChanged.Text = "IsValueChangedプロパティ"
        '
        'linkMaxByteLength
        '
        Me.linkMaxByteLength.AutoSize = True
        Me.linkMaxByteLength.Location = New System.Drawing.Point(40, 299)
        Me.linkMaxByteLength.Name = "linkMaxByteLength"
        Me.linkMaxByteLength.Size = New System.Drawing.Size(128, 12)
        Me.linkMaxByteLength.TabIndex = 12
        Me.linkMaxByteLength.TabStop = True
        Me.linkMaxByteLength.Text = "MaxByteLengthプロパティ"
        '
        'linkRegexText
        '
        Me.linkRegexText.AutoSize = True
        Me.linkRegexText.Location = New System.Drawing.Point(40, 329)
        Me.linkRegexText.Name = "linkRegexText"
        Me.linkRegexText.Size = New System.Drawing.Size(206, 12)
        Me.linkRegexText.TabIndex = 14
        Me.linkRegexText.TabStop = True
        Me.linkRegexText.Text = "RegexTextプロパティ/InputModeプロパティ"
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
        'lblIsValueChanged
        '
        Me.lblIsValueChanged.AutoSize = True
        Me.lblIsValueChanged.Location = New System.Drawing.Point(250, 269)
        Me.lblIsValueChanged.Name = "lblIsValueChanged"
        Me.lblIsValueChanged.Size = New System.Drawing.Size(38, 12)
        Me.lblIsValueChanged.TabIndex = 11
        Me.lblIsValueChanged.Text = "Label4"
        '
        'lblMaxByteLength
        '
        Me.lblMaxByteLength.AutoSize = True
        Me.lblMaxByteLength.Location = New System.Drawing.Point(250, 299)
        Me.lblMaxByteLength.Name = "lblMaxByteLength"
        Me.lblMaxByteLength.Size = New System.Drawing.Size(38, 12)
        Me.lblMaxByteLength.TabIndex = 13
        Me.lblMaxByteLength.Text = "Label5"
        '
        'lblRegexText
        '
        Me.lblRegexText.AutoSize = True
        Me.lblRegexText.Location = New System.Drawing.Point(250, 329)
        Me.lblRegexText.Name = "lblRegexText"
        Me.lblRegexText.Size = New System.Drawing.Size(38, 12)
        Me.lblRegexText.TabIndex = 15
        Me.lblRegexText.Text = "Label6"
        '
        'lblSetOriginalValue
        '
        Me.lblSetOriginalValue.AutoSize = True
        Me.lblSetOriginalValue.Location = New System.Drawing.Point(250, 390)
        Me.lblSetOriginalValue.Name = "lblSetOriginalValue"
        Me.lblSetOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblSetOriginalValue.TabIndex = 17
        Me.lblSetOriginalValue.Text = "Label6"
        '
        'linkSetOriginalValue
        '
        Me.linkSetOriginalValue.AutoSize = True
        Me.linkSetOriginalValue.Location = New System.Drawing.Point(40, 390)
        Me.linkSetOriginalValue.Name = "linkSetOriginalValue"
        Me.linkSetOriginalValue.Size = New System.Drawing.Size(123, 12)
        Me.linkSetOriginalValue.TabIndex = 16
        Me.linkSetOriginalValue.TabStop = True
        Me.linkSetOriginalValue.Text = "SetOriginalValueメソッド"
        '
        'lblOriginalValue
        '
        Me.lblOriginalValue.AutoSize = True
        Me.lblOriginalValue.Location = New System.Drawing.Point(250, 233)
        Me.lblOriginalValue.Name = "lblOriginalValue"
        Me.lblOriginalValue.Size = New System.Drawing.Size(38, 12)
        Me.lblOriginalValue.TabIndex = 9
        Me.lblOriginalValue.Text = "Label3"
        '
        'linkOriginalValue
        '
        Me.linkOriginalValue.AutoSize = True
        Me.linkOriginalValue.Location = New System.Drawing.Point(40, 233)
        Me.linkOriginalValue.Name = "linkOriginalValue"
        Me.linkOriginalValue.Size = New System.Drawing.Size(111, 12)
        Me.linkOriginalValue.TabIndex = 8
        Me.linkOriginalValue.TabStop = True
        Me.linkOriginalValue.Text = "OriginalValuプロパティ"
        '
        'CustomTextBoxSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 616)
        Me.Controls.Add(Me.lblOriginalValue)
        Me.Controls.Add(Me.linkOriginalValue)
        Me.Controls.Add(Me.lblSetOriginalValue)
        Me.Controls.Add(Me.linkSetOriginalValue)
        Me.Controls.Add(Me.lblRegexText)
        Me.Controls.Add(Me.lblMaxByteLength)
        Me.Controls.Add(Me.lblIsValueChanged)
        Me.Controls.Add(Me.lblIsOriginalValueChanged)
        Me.Controls.Add(Me.lblIsEnterToNextControl)
        Me.Controls.Add(Me.lblDisabledChangeColor)
        Me.Controls.Add(Me.linkRegexText)
        Me.Controls.Add(Me.linkMaxByteLength)
        Me.Controls.Add(Me.linkIsValueChanged)
        Me.Controls.Add(Me.linkIsOriginalValueChanged)
        Me.Controls.Add(Me.linkDisabledChangeColor)
        Me.Controls.Add(Me.linkIsEnterToNextControl)
        Me.Name = "CustomTextBoxSample"
        Me.Text = "CustomTextBoxSample"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.linkIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.linkDisabledChangeColor, 0)
        Me.Controls.SetChildIndex(Me.linkIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linkIsValueChanged, 0)
        Me.Controls.SetChildIndex(Me.linkMaxByteLength, 0)
        Me.Controls.SetChildIndex(Me.linkRegexText, 0)
        Me.Controls.SetChildIndex(Me.lblDisabledChangeColor, 0)
        Me.Controls.SetChildIndex(Me.lblIsEnterToNextControl, 0)
        Me.Controls.SetChildIndex(Me.lblIsOriginalValueChanged, 0)
        Me.Controls.SetChildIndex(Me.lblIsValueChanged, 0)
        Me.Controls.SetChildIndex(Me.lblMaxByteLength, 0)
        Me.Controls.SetChildIndex(Me.lblRegexText, 0)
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
    Friend WithEvents linkIsValueChanged As System.Windows.Forms.LinkLabel
    Friend WithEvents linkMaxByteLength As System.Windows.Forms.LinkLabel
    Friend WithEvents linkRegexText As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDisabledChangeColor As System.Windows.Forms.Label
    Friend WithEvents lblIsEnterToNextControl As System.Windows.Forms.Label
    Friend WithEvents lblIsOriginalValueChanged As System.Windows.Forms.Label
    Friend WithEvents lblIsValueChanged As System.Windows.Forms.Label
    Friend WithEvents lblMaxByteLength As System.Windows.Forms.Label
    Friend WithEvents lblRegexText As System.Windows.Forms.Label
    Friend WithEvents lblSetOriginalValue As System.Windows.Forms.Label
    Friend WithEvents linkSetOriginalValue As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOriginalValue As System.Windows.Forms.Label
    Friend WithEvents linkOriginalValue As System.Windows.Forms.LinkLabel
End Class
