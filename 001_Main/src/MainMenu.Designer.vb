<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
    Inherits System.Windows.Forms.Form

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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.CustomControlSampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomTextBoxToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomNumericTextBoxToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomNumericUpDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomComboBoxToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomDateTimePickerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomCheckBoxToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomRadioButtonToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomButtonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomTabControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomControlSampleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(704, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "CustomControlSample"
        '
        'CustomControlSampleToolStripMenuItem
        '
        Me.CustomControlSampleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomTextBoxToolStripMenuItem1, Me.CustomNumericTextBoxToolStripMenuItem1, Me.CustomNumericUpDownToolStripMenuItem, Me.CustomComboBoxToolStripMenuItem1, Me.CustomDateTimePickerToolStripMenuItem1, Me.CustomCheckBoxToolStripMenuItem1, Me.CustomRadioButtonToolStripMenuItem1, Me.CustomButtonToolStripMenuItem, Me.CustomTabControlToolStripMenuItem})
        Me.CustomControlSampleToolStripMenuItem.Name = "CustomControlSampleToolStripMenuItem"
        Me.CustomControlSampleToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.CustomControlSampleToolStripMenuItem.Text = "BrireTroSample"
        '
        'CustomTextBoxToolStripMenuItem1
        '
        Me.CustomTextBoxToolStripMenuItem1.Name = "CustomTextBoxToolStripMenuItem1"
        Me.CustomTextBoxToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomTextBoxToolStripMenuItem1.Text = "CustomTextBox"
        '
        'CustomNumericTextBoxToolStripMenuItem1
        '
        Me.CustomNumericTextBoxToolStripMenuItem1.Name = "CustomNumericTextBoxToolStripMenuItem1"
        Me.CustomNumericTextBoxToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomNumericTextBoxToolStripMenuItem1.Text = "CustomNumericTextBox"
        '
        'CustomNumericUpDownToolStripMenuItem
        '
        Me.CustomNumericUpDownToolStripMenuItem.Name = "CustomNumericUpDownToolStripMenuItem"
        Me.CustomNumericUpDownToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CustomNumericUpDownToolStripMenuItem.Text = "CustomNumericUpDown"
        '
        'CustomComboBoxToolStripMenuItem1
        '
        Me.CustomComboBoxToolStripMenuItem1.Name = "CustomComboBoxToolStripMenuItem1"
        Me.CustomComboBoxToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomComboBoxToolStripMenuItem1.Text = "CustomComboBox"
        '
        'CustomDateTimePickerToolStripMenuItem1
        '
        Me.CustomDateTimePickerToolStripMenuItem1.Name = "CustomDateTimePickerToolStripMenuItem1"
        Me.CustomDateTimePickerToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomDateTimePickerToolStripMenuItem1.Text = "CustomDateTimePicker"
        '
        'CustomCheckBoxToolStripMenuItem1
        '
        Me.CustomCheckBoxToolStripMenuItem1.Name = "CustomCheckBoxToolStripMenuItem1"
        Me.CustomCheckBoxToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomCheckBoxToolStripMenuItem1.Text = "CustomCheckBox"
        '
        'CustomRadioButtonToolStripMenuItem1
        '
        Me.CustomRadioButtonToolStripMenuItem1.Name = "CustomRadioButtonToolStripMenuItem1"
        Me.CustomRadioButtonToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.CustomRadioButtonToolStripMenuItem1.Text = "CustomRadioButton"
        '
        'CustomButtonToolStripMenuItem
        '
        Me.CustomButtonToolStripMenuItem.Name = "CustomButtonToolStripMenuItem"
        Me.CustomButtonToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CustomButtonToolStripMenuItem.Text = "CustomButton"
        '
        'CustomTabControlToolStripMenuItem
        '
        Me.CustomTabControlToolStripMenuItem.Name = "CustomTabControlToolStripMenuItem"
        Me.CustomTabControlToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CustomTabControlToolStripMenuItem.Text = "CustomTabControl"
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 418)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.Name = "MainMenu"
        Me.Text = "MainMenu"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CustomControlSampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomTextBoxToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomNumericTextBoxToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomComboBoxToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomDateTimePickerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomCheckBoxToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomRadioButtonToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomButtonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomTabControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomNumericUpDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
