Imports BrireTro

''' <summary>
''' Opens each SampleControl feature dialog on its own and drives it as a user would, finding
''' controls by their designer names with Find and pressing buttons with PerformClick. Message boxes
''' are caught by CatchModal, which closes the first modal form that appears and returns it, so a
''' non-Nothing result is how a test proves that a message was shown. The tests depend on those
''' designer names and on the data each dialog loads on start.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub IsEnterToNextControlMovesFocusWithEnter()
        Using f As New SampleControl.IsEnterToNextControl
            f.Show()
            ' Once CustomCheckBox3 is checked, the date picker is expected to report
            ' IsEnterToNextControl, so the checkbox turns the feature on.
            Find(Of CustomCheckBox)(f, "CustomCheckBox3").Checked = True
            Dim box = Find(Of CustomTextBox)(f, "CustomTextBox1")
            Assert.True(Find(Of CustomDateTimePicker)(f, "CustomDateTimePicker1").IsEnterToNextControl)
            box.Select()
            ' Enter in the text box moves focus on to the combo, and Shift+Enter from the combo
            ' moves it back.
            CallProtected(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Same(Find(Of CustomComboBox)(f, "CustomComboBox1"), f.ActiveControl)
            CallProtected(f.ActiveControl, "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Shift))
            Assert.Same(box, f.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub IsOriginalValueChangedFillsTheGrid()
        Using f As New SampleControl.IsOriginalValueChanged
            f.Show()
            ' The baseline is taken first, so only the text box differs from it afterwards.
            Find(Of Button)(f, "SetOriginalValue").PerformClick()
            Find(Of CustomTextBox)(f, "CustomTextBox1").Text = "changed"
            Find(Of Button)(f, "btnIsOriginalValueChanged").PerformClick()
            Dim grid = Find(Of DataGridView)(f, "DataGridView1")
            ' Row 0 reports the edited text box: column 2 is True and column 3 still holds the
            ' original "1234567890", not "changed".
            Assert.Equal(True, grid.Item(2, 0).Value)
            Assert.Equal("1234567890", grid.Item(3, 0).Value)
            Assert.Equal(False, grid.Item(2, 1).Value)
            ' This original value is a key-value pair, whose text is "[key, value]", so the part
            ' after the comma is taken and trimmed to "DataSource1".
            Assert.Equal("DataSource1", grid.Item(3, 1).Value.ToString().Split(","c)(1).Trim(" "c, "]"c))
            Assert.Equal(True, grid.Item(4, 4).Value)
        End Using
    End Sub

    <Fact>
    Public Sub IsValueChangedShowsMessagesOnlyAfterAnEdit()
        Using f As New SampleControl.IsValueChanged
            f.Show()
            Dim box = Find(Of CustomTextBox)(f, "CustomTextBox1")
            ' The same Enter, Leave, Validating and Validated sequence runs twice, first without
            ' an edit and then with one; a message must appear at each step only in the edited
            ' pass.
            For Each edited As Boolean In {False, True}
                CallProtected(box, "OnEnter", EventArgs.Empty)
                If edited Then box.Text &= "x"
                Dim shown = CatchModal(Sub() CallProtected(box, "OnLeave", EventArgs.Empty))
                Assert.Equal(edited, shown IsNot Nothing)
                shown = CatchModal(Sub() CallProtected(box, "OnValidating", New System.ComponentModel.CancelEventArgs))
                Assert.Equal(edited, shown IsNot Nothing)
                shown = CatchModal(Sub() CallProtected(box, "OnValidated", EventArgs.Empty))
                Assert.Equal(edited, shown IsNot Nothing)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MaxByteLengthRefusesTypingAndCutsPastes()
        Using f As New SampleControl.MaxByteLength
            f.Show()
            ' The limits are typed into the two up-downs and applied with Button1, and both the
            ' box and the combo take them.
            Find(Of NumericUpDown)(f, "txtMaxByteLength").Value = 4
            Find(Of NumericUpDown)(f, "txtMaxLength").Value = 10
            Find(Of Button)(f, "Button1").PerformClick()
            Dim box = Find(Of CustomTextBox)(f, "CustomTextBox1")
            Dim combo = Find(Of CustomComboBox)(f, "CustomComboBox1")
            Assert.Equal(4, combo.MaxByteLength)
            Assert.Equal(10, combo.MaxLength)
            Assert.Equal(10, box.MaxLength)
            ' With 4 bytes, "a" takes 1 and "あ" brings it to 3; "い" would make 5 and is refused,
            ' "b" makes 4, and "c" would make 5. The MaxLength of 10 never binds here.
            Assert.True(TypeChar(box, "a"c))
            Assert.True(TypeChar(box, "あ"c))
            Assert.False(TypeChar(box, "い"c))
            Assert.True(TypeChar(box, "b"c))
            Assert.False(TypeChar(box, "c"c))
            Assert.Equal("aあb", box.Text)
            box.Text = "aあ"
            box.SelectionStart = 2
            Clipboard.SetText("bcd")
            ' Pasting at the caret after "aあ" (3 bytes) leaves room for one byte, so only "b" of
            ' "bcd" is inserted.
            SendMessage(box, &H302, 0)
            Assert.Equal("aあb", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RegexTextAppliesTheChosenInputMode()
        Using f As New SampleControl.RegexText
            f.Show()
            Dim modes = Find(Of CustomComboBox)(f, "cboInputType")
            ' The mode combo holds pairs of enum value and text, and each item's text must be
            ' "InputModeType." followed by the name of its key.
            For Each item As KeyValuePair(Of Integer, String) In modes.Items
                Assert.Equal(item.Value, "InputModeType." & CType(item.Key, InputModeType).ToString())
            Next
            ' SelectedValue takes the enum's integer. In HanNum, full-width "１" is accepted and
            ' stored narrow as "1", while "a" is refused.
            modes.SelectedValue = CInt(InputModeType.HanNum)
            Find(Of Button)(f, "Button1").PerformClick()
            Dim box = Find(Of CustomTextBox)(f, "CustomTextBox1")
            Assert.Equal(InputModeType.HanNum, Find(Of CustomComboBox)(f, "CustomComboBox1").InputMode)
            Assert.True(TypeChar(box, "１"c))
            Assert.False(TypeChar(box, "a"c))
            Assert.Equal("1", box.Text)
            ' Applying Custom with "[a-c]" first clears the box, then "b" is accepted and "d" is
            ' refused.
            modes.SelectedValue = CInt(InputModeType.Custom)
            Find(Of CustomTextBox)(f, "CustomTextBox2").Text = "[a-c]"
            Find(Of Button)(f, "Button1").PerformClick()
            Assert.Equal("", box.Text)
            Assert.True(TypeChar(box, "b"c))
            Assert.False(TypeChar(box, "d"c))
        End Using
    End Sub

    <Fact>
    Public Sub NumericTextBoxPropertyAppliesAndRefusesABadRange()
        Using f As New SampleControl.NumericTextBoxProperty
            f.Show()
            Dim number = Find(Of CustomNumericTextBox)(f, "CustomNumericTextBox1")
            Dim range = Find(Of Label)(f, "lblHani1")
            number.Value = 1234.5D
            Find(Of CustomNumericTextBox)(f, "txtDecimalPlaces").Text = "2"
            Find(Of CustomNumericTextBox)(f, "txtMaximumValue").Text = "100000"
            Find(Of CustomNumericTextBox)(f, "txtMinimumValue").Text = "-1000"
            ' Index 0 of this combo turns the thousands separator on, as the comma in the expected
            ' text shows.
            Find(Of CustomComboBox)(f, "cmbIsThousandsSeparator").SelectedIndex = 0
            Find(Of Button)(f, "Button2").PerformClick()
            Assert.Equal("1,235.00", number.Text)
            Dim applied As String = range.Text
            Assert.Equal(100000D, number.MaximumValue)
            ' The range label is built from the bounds that were applied, in exactly this format.
            Assert.Equal(String.Format("MinimumValue= {0} ～ MaximumValue={1}", number.MinimumValue, number.MaximumValue), applied)
            ' A maximum of 4000 below a minimum of 5000 is refused with a message, and nothing
            ' changes: the label keeps its text and the minimum stays -1000.
            Find(Of CustomNumericTextBox)(f, "txtMaximumValue").Text = "4000"
            Find(Of CustomNumericTextBox)(f, "txtMinimumValue").Text = "5000"
            Assert.NotNull(CatchModal(Sub() Find(Of Button)(f, "Button2").PerformClick()))
            Assert.Equal(applied, range.Text)
            Assert.Equal(-1000D, number.MinimumValue)
        End Using
    End Sub

    <Fact>
    Public Sub ButtonOnClickShowsTheWaitCursorWhileItRuns()
        Using f As New SampleControl.ButtonOnClick
            f.Show()
            Dim button = Find(Of CustomButton)(f, "CustomButton2")
            Dim inside As Cursor = Nothing
            ' The handler added here records the button's cursor while Click is raised; it must be
            ' the wait cursor then and the default cursor afterwards.
            AddHandler button.Click, Sub() inside = button.Cursor
            button.PerformClick()
            Assert.Same(Cursors.WaitCursor, inside)
            Assert.Same(Cursors.Default, button.Cursor)
        End Using
    End Sub

    <Fact>
    Public Sub VisibleTabPageHidesShowsAndInserts()
        Using f As New SampleControl.VisibleTabPage
            f.Show()
            Dim tabs = Find(Of CustomTabControl)(f, "CustomTabControl1")
            Dim first = Find(Of TabPage)(f, "TabPage1")
            ' The odd-numbered buttons hide pages, as the empty page list after this loop shows,
            ' and the even-numbered ones show them again.
            For Each name As String In {"Button3", "Button1", "Button5"}
                Find(Of Button)(f, name).PerformClick()
            Next
            Assert.Equal(0, tabs.TabPages.Count)
            ' VisibleTabPage reports whether the given page is currently in the control.
            Assert.False(tabs.VisibleTabPage(first))
            For Each name As String In {"Button2", "Button4", "Button6"}
                Find(Of Button)(f, name).PerformClick()
            Next
            ' Pages come back in their designed order whatever order they are shown in.
            Assert.Equal({"TabPage1", "TabPage2", "TabPage3"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
            ' the last page first, with the ones before it still hidden
            For Each name As String In {"Button1", "Button3", "Button5", "Button6", "Button2", "Button4"}
                Find(Of Button)(f, name).PerformClick()
            Next
            Assert.Equal({"TabPage1", "TabPage2", "TabPage3"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
            Find(Of NumericUpDown)(f, "NumericUpDown1").Value = 1
            ' Insert position 1 puts a page titled "Insert1" at index 1.
            Find(Of Button)(f, "cmdPageInsert").PerformClick()
            Assert.Equal("Insert1", tabs.TabPages(1).Text)
            Find(Of NumericUpDown)(f, "NumericUpDown1").Value = 9
            ' Position 9 is past the four pages, so a message is shown and no page is added.
            Assert.NotNull(CatchModal(Sub() Find(Of Button)(f, "cmdPageInsert").PerformClick()))
            Assert.Equal(4, tabs.TabPages.Count)
        End Using
    End Sub

End Class
