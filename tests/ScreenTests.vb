Imports System.IO

''' <summary>
''' Checks the per-control sample screens. Every LinkLabel on each screen must open a modal dialog
''' of the expected class, the DisabledChangeColor dialog must disable and recolour its group, and
''' every feature dialog's sample-program link must have its text file under SampleProgramDir.
''' DialogFor maps a link name to the dialog class that link is expected to open.
''' </summary>
Public Class ScreenTests

    ''' <summary>The dialog each feature link opens, by the link's name.</summary>
    Private Shared Function DialogFor(linkName As String) As String
        Select Case linkName
            Case "linkIsOriginalValueChanged", "linkSetOriginalValue", "linkOriginalValue", "linkOriginalCheck"
                Return "IsOriginalValueChanged"
            Case "linkDecimalPlaces", "linkMaximumValue", "linkMinimumValue", "linkIsThousandsSeparator", "linkMinusForeColor", "linkValue"
                Return "NumericTextBoxProperty"
            Case "linkOnClick"
                Return "ButtonOnClick"
            Case "linkVisiblePage"
                Return "VisibleTabPage"
            Case Else
                ' Other links are named "link" plus the dialog name, so "linkMaxByteLength" gives
                ' "MaxByteLength".
                Return linkName.Substring(4)
        End Select
    End Function

    <Fact>
    Public Sub EachScreenLinkOpensItsDialog()
        Dim screens As Form() = {New SampleControl.CustomTextBoxSample, New SampleControl.CustomNumericTextBoxSample,
            New SampleControl.CustomNumericUpDownSample, New SampleControl.CustomComboBoxSample,
            New SampleControl.CustomDateTimePickerSample, New SampleControl.CustomCheckBoxSample,
            New SampleControl.CustomRadioButtonSample, New SampleControl.CustomButtonSample,
            New SampleControl.CustomTabControlSample, New SampleControl.CustomMaskedTextBoxSample}
        Dim opened As Integer = 0
        For Each screen As Form In screens
            screen.Show()
            For Each link As LinkLabel In BrireTro.Tool.GetAllControls(screen).OfType(Of LinkLabel)()
                ' CatchModal closes each dialog, so the loop can go on to the next link.
                Dim dialog As Form = CatchModal(Sub() ClickLink(link))
                Assert.True(dialog IsNot Nothing, screen.Name & "." & link.Name & " opened no dialog")
                Assert.Equal("SampleControl." & DialogFor(link.Name), dialog.GetType().FullName)
                opened += 1
            Next
            screen.Close()
        Next
        ' At least 40 links must have opened dialogs across the ten screens.
        Assert.True(opened >= 40)
        Assert.Equal("CustomTabControlSample", screens(8).Text)
    End Sub

    <Fact>
    Public Sub DisabledChangeColorDisablesTheGroupInItsColours()
        Using screen As New SampleControl.CustomTextBoxSample
            screen.Show()
            Dim dialog As Form = CatchModal(
                Sub() ClickLink(Find(Of LinkLabel)(screen, "linkDisabledChangeColor")),
                Sub(f)
                    Dim check = Find(Of BrireTro.CustomCheckBox)(f, "CustomCheckBox3")
                    Dim group = Find(Of GroupBox)(f, "GroupBox2")
                    Dim controls = group.Controls.OfType(Of BrireTro.CustomInterface.IDisabledChangeColor)().Cast(Of Control)().ToList()
                    ' Seven controls in GroupBox2 implement IDisabledChangeColor, and the
                    ' checkbox's handler disables only these, skipping the labels.
                    Assert.Equal(7, controls.Count)
                    check.Checked = True
                    Assert.All(controls, Sub(c) Assert.False(c.Enabled))
                    Dim box = Find(Of BrireTro.CustomTextBox)(f, "CustomTextBox1")
                    ' Pixel (2,2) of the painted, disabled text box must be its DisabledBackColor.
                    Assert.Equal(box.DisabledBackColor.ToArgb(), Paint(box).GetPixel(2, 2).ToArgb())
                    check.Checked = False
                    Assert.All(controls, Sub(c) Assert.True(c.Enabled))
                End Sub)
            Assert.Equal("DisabledChangeColor", dialog.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachSampleProgramLinkHasItsFile()
        Dim dialogs As Form() = {New SampleControl.DisabledChangeColor, New SampleControl.IsEnterToNextControl,
            New SampleControl.IsOriginalValueChanged, New SampleControl.IsValueChanged, New SampleControl.MaxByteLength,
            New SampleControl.NumericTextBoxProperty, New SampleControl.RegexText, New SampleControl.VisibleTabPage}
        For Each dialog As Form In dialogs
            Assert.NotNull(dialog.Controls.Find("linklblSampleProgram", True).SingleOrDefault())
            ' The file path is SampleProgramDir plus the dialog's Text plus ".txt", the same path
            ' the link handler opens in Notepad.
            Assert.True(File.Exists(Common.Constant.SampleProgramDir & dialog.Text & ".txt"), dialog.Text)
            dialog.Dispose()
        Next
    End Sub

End Class
