Imports BrireTro

''' <summary>
''' Exercises the BrireTro controls directly, without the sample screens: the Tool string and
''' control helpers, CustomNumericTextBox formatting and range checks, original-value tracking,
''' paste and key-press filtering by InputMode, and the disabled colours. Each test puts its
''' controls on a shown Form so that window handles exist, then drives them through the Helpers
''' module. CallProtected raises protected On... methods by name, and TypeChar plays one keystroke
''' and inserts the character only when KeyPress leaves it unhandled. SendMessage feeds a window
''' message straight into WndProc, and Paint renders OnPaint onto a bitmap. Clipboard and focus
''' steps therefore need a real desktop session.
''' </summary>
Public Class BrireTroTests

    ''' <summary>
    ''' The Windows paste message; sending it through WndProc is how the tests make a control take
    ''' clipboard text without a keyboard.
    ''' </summary>
    Private Const WM_PASTE As Integer = &H302
    ''' <summary>
    ''' The Windows enable message; the colour test sends wParam 0 to report disabling and 1 to
    ''' report enabling.
    ''' </summary>
    Private Const WM_ENABLE As Integer = &HA

    <Fact>
    Public Sub ToolHelpersOnMixedWidthText()
        ' The expectations count a narrow letter as 1 byte and a wide kana as 2, so "aあ" is 3
        ' bytes: a limit of 3 passes (equal counts as within) and 2 fails.
        Assert.True(Tool.IsBelowMaxByteLength("aあ", 3))
        Assert.False(Tool.IsBelowMaxByteLength("aあ", 2))
        ' Cutting stops before a character that would cross the limit: at 2 bytes "a" (1) fits but
        ' adding "あ" would make 3, so only "a" is kept, while 4 bytes hold all of "aあb" (1+2+1).
        Assert.Equal("a", Tool.GetMaxByteString("aあb", 2))
        Assert.Equal("aあb", Tool.GetMaxByteString("aあb", 4))
        ' Half-width katakana counts as narrow, and full-width kana counts as wide.
        Assert.True(Tool.IsNarrow("aｱ1"))
        Assert.False(Tool.IsNarrow("aあ"))
        Assert.True(Tool.IsWide("あア"))
        Assert.False(Tool.IsWide("aあ"))
        ' These filters drop characters of the other width instead of converting them, so
        ' GetWideString keeps full-width "１" and drops ASCII "1".
        Assert.Equal("aｱ", Tool.GetNarrowString("aあｱ"))
        Assert.Equal("あ１", Tool.GetWideString("aあ1１"))
        Assert.Equal("12", Tool.GetMatchRegexString("1a2b", "[0-9]"))
        ' An empty pattern means no restriction: the text comes back whole and any character
        ' matches.
        Assert.Equal("1a", Tool.GetMatchRegexString("1a", ""))
        Assert.True(Tool.IsMatchRegexPattern("x"c, ""))
        Assert.Equal("ＡＢ１", Tool.ToWide("AB1"))
        Assert.Equal("AB1", Tool.ToNarrow("ＡＢ１"))
        ' GetAllControls is expected to list nested controls container first, then its children,
        ' and to leave out the form itself.
        Using f As New Form, p As New Panel, b As New TextBox
            p.Controls.Add(b)
            f.Controls.Add(p)
            Assert.Equal(New Control() {p, b}, Tool.GetAllControls(f))
        End Using
    End Sub

    <Fact>
    Public Sub NumericTextBoxFormatsAndKeepsItsRange()
        Using f As New Form, box As New CustomNumericTextBox
            f.Controls.Add(box)
            f.Show()
            ' The maximum is set first because a minimum of 20000 above a maximum of 10000 is
            ' refused with ArgumentException.
            box.MaximumValue = 10000D
            Assert.Throws(Of ArgumentException)(Sub() box.MinimumValue = 20000D)
            box.MinimumValue = -10000D
            box.DecimalPlaces = 3
            ' Text is given before the separator is turned on, and it is still reformatted:
            ' 1234.5678 rounds to 3 places and gains a comma, giving "1,234.568".
            box.Text = "1234.5678"
            box.IsThousandsSeparator = True
            Assert.Equal("1,234.568", box.Text)
            Assert.Equal(1234.568D, box.Value)
            ' Out-of-range text throws, and the previous text stays as it was.
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() box.Text = "20000")
            Assert.Equal("1,234.568", box.Text)
            box.Text = "abc"
            Assert.Equal(0D, box.Value)
            ' MinusForeColor shows only while the value is negative; a positive value brings back
            ' the ForeColor set here. -5 formats with the three decimal places as "-5.000".
            box.MinusForeColor = Color.Red
            box.ForeColor = Color.Blue
            box.Value = -5D
            Assert.Equal("-5.000", box.Text)
            Assert.Equal(Color.Red, box.ForeColor)
            box.Value = 5D
            Assert.Equal(Color.Blue, box.ForeColor)
            ' typed text past the range is put back on Validating
            CallProtected(box, "OnEnter", EventArgs.Empty)
            box.SelectAll()
            ' The "x" is refused by key-press filtering, so only the nines arrive: "99999" is
            ' above the maximum of 10000.
            For Each c As Char In "99x999"
                TypeChar(box, c)
            Next
            Assert.Equal("99999", box.Text)
            Dim validating As New System.ComponentModel.CancelEventArgs
            CallProtected(box, "OnValidating", validating)
            Assert.True(validating.Cancel)
            Assert.Equal("5.000", box.Text)
            ' a number too long for Decimal is read as 0 on Leave
            CallProtected(box, "OnEnter", EventArgs.Empty)
            box.SelectAll()
            ' Thirty nines exceed Decimal's largest value, which has 29 digits, so the text can't
            ' be read as a number, and Leave is expected to show "0".
            For Each c As Char In New String("9"c, 30)
                TypeChar(box, c)
            Next
            CallProtected(box, "OnLeave", EventArgs.Empty)
            Assert.Equal("0", box.Text)
            ' the text from entry is put back even when a raised minimum leaves it out of range
            box.Value = 5D
            ' A minimum of 10 puts the stored 5 out of range, yet Validating still cancels and
            ' restores the text from entry instead of moving to the new minimum.
            box.MinimumValue = 10D
            CallProtected(box, "OnEnter", EventArgs.Empty)
            validating = New System.ComponentModel.CancelEventArgs
            CallProtected(box, "OnValidating", validating)
            Assert.True(validating.Cancel)
            Assert.Equal("5.000", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IsOriginalValueChangedIsFalseUntilSetOriginalValue()
        ' One control of each tracked kind; each must implement IOriginalValueChanged, or the
        ' DirectCast below throws.
        Dim controls As Control() = {New CustomTextBox, New CustomNumericTextBox, New CustomComboBox, New CustomDateTimePicker,
            New CustomNumericUpDown, New CustomCheckBox, New CustomRadioButton}
        Using f As New Form
            f.Controls.AddRange(controls)
            f.Show()
            For Each c As Control In controls
                Dim tracked = DirectCast(c, CustomInterface.IOriginalValueChanged)
                ' The change flips whatever value the control holds: the checked state, the date
                ' by one day, the up-down by one, or the text by an appended "7".
                Dim change As Action = Sub()
                                           If TypeOf c Is CheckBox Then
                                               DirectCast(c, CheckBox).Checked = Not DirectCast(c, CheckBox).Checked
                                           ElseIf TypeOf c Is RadioButton Then
                                               DirectCast(c, RadioButton).Checked = Not DirectCast(c, RadioButton).Checked
                                           ElseIf TypeOf c Is DateTimePicker Then
                                               DirectCast(c, DateTimePicker).Value = DirectCast(c, DateTimePicker).Value.AddDays(1)
                                           ElseIf TypeOf c Is NumericUpDown Then
                                               DirectCast(c, NumericUpDown).Value += 1
                                           Else
                                               c.Text &= "7"
                                           End If
                                       End Sub
                change()
                ' Before SetOriginalValue has ever run, a change is not reported, so a fresh
                ' control never counts as modified.
                Assert.False(tracked.IsOriginalValueChanged, c.GetType().Name)
                tracked.SetOriginalValue()
                ' SetOriginalValue takes the current value as the baseline, and only a change
                ' after it counts.
                Assert.False(tracked.IsOriginalValueChanged, c.GetType().Name)
                change()
                Assert.True(tracked.IsOriginalValueChanged, c.GetType().Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PasteIsConvertedAndFiltered()
        Using f As New Form, box As New CustomTextBox, number As New CustomNumericTextBox, combo As New CustomComboBox
            f.Controls.AddRange({box, number, combo})
            f.Show()
            ' Every control gets the same clipboard text "12ab-3.", and each mode keeps a
            ' different part of it.
            Clipboard.SetText("12ab-3.")
            box.InputMode = InputModeType.HanNum
            ' HanNum keeps only the digits, giving "123".
            SendMessage(box, WM_PASTE, 0)
            Assert.Equal("123", box.Text)
            box.Text = ""
            box.InputMode = InputModeType.Han
            ' In Han mode every character here is narrow, so the 4-byte limit keeps the first
            ' four, "12ab", and cuts the rest.
            box.MaxByteLength = 4
            SendMessage(box, WM_PASTE, 0)
            Assert.Equal("12ab", box.Text)
            number.Text = ""
            ' Selecting everything makes the paste replace the box's contents; the numeric box
            ' keeps digits, minus and point, "12-3.".
            number.SelectAll()
            SendMessage(number, WM_PASTE, 0)
            Assert.Equal("12-3.", number.Text)
            ' For the combo, Custom filters by RegexText and HanNum by its own rule, and both
            ' leave "123" from this text.
            For Each mode As InputModeType In {InputModeType.Custom, InputModeType.HanNum}
                combo.Text = ""
                combo.InputMode = mode
                combo.RegexText = "[0-9]"
                ' The combo's paste handling is reached by calling its onPaste method directly
                ' rather than by a message.
                CallProtected(combo, "onPaste", EventArgs.Empty)
                Assert.Equal("123", combo.Text)
            Next
            combo.Text = ""
            ' Zen keeps only full-width characters and the clipboard holds none, so nothing is
            ' pasted.
            combo.InputMode = InputModeType.Zen
            combo.MaxByteLength = 2
            CallProtected(combo, "onPaste", EventArgs.Empty)
            Assert.Equal("", combo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingIsConvertedAndFiltered()
        Using f As New Form, box As New CustomTextBox, combo As New CustomComboBox
            f.Controls.AddRange({box, combo})
            f.Show()
            ' ZenAlphaNum widens typed narrow letters and digits as they are pressed and refuses
            ' "-", giving "ａ１".
            box.InputMode = InputModeType.ZenAlphaNum
            For Each c As Char In "a1-"
                TypeChar(box, c)
            Next
            Assert.Equal("ａ１", box.Text)
            box.Text = ""
            ' HanKana accepts full-width katakana "ア" and stores it as "ｱ", but refuses hiragana
            ' "あ".
            box.InputMode = InputModeType.HanKana
            TypeChar(box, "ア"c)
            TypeChar(box, "あ"c)
            Assert.Equal("ｱ", box.Text)
            combo.InputMode = InputModeType.ZenAlphaNum
            ' For the combo only the event args are checked: "a" stays unhandled and "-" is
            ' handled, and in both cases KeyChar has already been replaced by its ToWide form.
            For Each c As Char In "a-"
                Dim e As New KeyPressEventArgs(c)
                CallProtected(combo, "OnKeyPress", e)
                Assert.Equal(c = "a"c, Not e.Handled)
                Assert.Equal(Tool.ToWide(c), CStr(e.KeyChar))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DisabledControlsTakeTheirDisabledColours()
        ' AutoSize is off and the size fixed for the check and radio boxes, so the pixel sampled
        ' near their bottom-right corner lies on a known area.
        Dim painted As Control() = {New CustomTextBox, New CustomNumericTextBox, New CustomNumericUpDown, New CustomDateTimePicker,
            New CustomCheckBox With {.AutoSize = False, .Size = New Size(150, 30)},
            New CustomRadioButton With {.AutoSize = False, .Size = New Size(150, 30)}}
        ' The combo starts white so that its back colour can be seen coming back after it is
        ' re-enabled.
        Dim combo As New CustomComboBox With {.BackColor = Color.White}
        Using f As New Form
            f.Controls.AddRange(painted)
            f.Controls.Add(combo)
            f.Show()
            ' The combo stays enabled in this loop; its colours are checked through the enable
            ' message instead of by painting.
            For Each c As Control In painted.Concat({combo})
                Dim colours = DirectCast(c, CustomInterface.IDisabledChangeColor)
                ' as in designer code, Enabled is set before the flag
                If c IsNot combo Then c.Enabled = False
                ' The flag is turned on after the control is already disabled, and the paint check
                ' below shows it still takes effect.
                colours.IsDisabledChangeColor = True
                colours.DisabledBackColor = Color.LightPink
                colours.DisabledForeColor = Color.Navy
            Next
            For Each c As Control In painted
                Dim bmp = Paint(c)
                ' The pixel three in from the bottom-right corner must be the disabled back
                ' colour.
                Assert.Equal(Color.LightPink.ToArgb(), bmp.GetPixel(bmp.Width - 3, bmp.Height - 3).ToArgb())
                ' Re-enabled so that the enable messages below start from an enabled control.
                c.Enabled = True
            Next
            ' wParam 0 switches the combo to the disabled pair of colours; wParam 1 brings back
            ' the white it had before.
            SendMessage(combo, WM_ENABLE, 0)
            Assert.Equal(Color.LightPink, combo.BackColor)
            Assert.Equal(Color.Navy, combo.ForeColor)
            SendMessage(combo, WM_ENABLE, 1)
            Assert.Equal(Color.White, combo.BackColor)
            ' Index 4 is the CustomCheckBox. A red back colour set while it is enabled must be
            ' replaced on disable and come back on enable.
            Dim check = painted(4)
            check.BackColor = Color.Red
            SendMessage(check, WM_ENABLE, 0)
            Assert.NotEqual(Color.Red, check.BackColor)
            SendMessage(check, WM_ENABLE, 1)
            Assert.Equal(Color.Red, check.BackColor)
        End Using
    End Sub

End Class
