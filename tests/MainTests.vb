''' <summary>
''' Opens the main menu and clicks each of its nine items, expecting every click to add one MDI
''' child of type SampleControl.&lt;item text&gt;Sample whose lblTitle shows the item text.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub StartOpensEachSampleScreenAsMdiChild()
        Using menu As New Main.MainMenu()
            Assert.True(menu.IsMdiContainer)
            Assert.Equal(FormWindowState.Maximized, menu.WindowState)
            menu.Show()
            Dim root = DirectCast(menu.Controls.OfType(Of MenuStrip)().Single().Items(0), ToolStripMenuItem)
            Assert.Equal("BrireTroSample", root.Text)
            Assert.Equal(9, root.DropDownItems.Count)
            For Each item As ToolStripItem In root.DropDownItems
                Dim before As Integer = menu.MdiChildren.Length
                item.PerformClick()
                Assert.Equal(before + 1, menu.MdiChildren.Length)
                ' The newest child is at the index that was the count before the click.
                Dim child As Form = menu.MdiChildren(before)
                Assert.Equal("SampleControl." & item.Text & "Sample", child.GetType().FullName)
                Assert.Same(menu, child.MdiParent)
                Assert.Equal(item.Text, Find(Of Label)(child, "lblTitle").Text)
            Next
        End Using
    End Sub

End Class
