Imports BrireTro

''' <summary>
''' Checks the Line control's size rules and drawing: its default vertical 1x20 size, Direction
''' swapping width and height, LineWidth forcing the thickness whatever Size is set, and red pixels
''' on screen for every LineStyle. The form sits at the screen origin and pixels are captured with
''' CopyFromScreen, so the test needs a visible desktop that nothing covers.
''' </summary>
Public Class LineTests

    <Fact>
    Public Sub LineDrawsEachStyleAndKeepsItsWidth()
        Using f As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}, line As New Line
            line.Location = New Point(10, 10)
            f.Controls.Add(line)
            f.Show()
            Assert.Equal(New Size(1, 20), line.Size)
            line.Direction = DirectionType.Horizontal
            Assert.Equal(New Size(20, 1), line.Size)
            line.LineWidth = 6
            line.Size = New Size(120, 40)
            ' The length of 120 is kept, but the thickness is forced back to the LineWidth of 6.
            Assert.Equal(New Size(120, 6), line.Size)
            line.LineColor = Color.Red
            For Each style As LineStyleType In [Enum].GetValues(GetType(LineStyleType))
                line.LineStyle = style
                ' DoEvents lets the repaint finish before the screen is captured.
                Application.DoEvents()
                Using shot As New Bitmap(line.Width, line.Height)
                    Using g As Graphics = Graphics.FromImage(shot)
                        g.CopyFromScreen(line.PointToScreen(Point.Empty), Point.Empty, line.Size)
                    End Using
                    Dim reds As Integer = 0
                    For x As Integer = 0 To shot.Width - 1
                        For y As Integer = 0 To shot.Height - 1
                            ' A threshold rather than exact red is used to count the line's
                            ' pixels.
                            If shot.GetPixel(x, y).R > 200 AndAlso shot.GetPixel(x, y).G < 100 Then reds += 1
                        Next
                    Next
                    Assert.True(reds > 0, style.ToString())
                End Using
            Next
            line.Direction = DirectionType.Vertical
            ' Going back to vertical swaps the size to 6x120.
            Assert.Equal(New Size(6, 120), line.Size)
        End Using
        ' designer order: colour, then style on a one-pixel line
        Using thin As New Line
            thin.LineColor = Color.Red
            thin.LineStyle = LineStyleType.Ridge
            Assert.Equal(New Size(2, 20), thin.Size)
            Assert.Equal(Color.Red, thin.LineColor)
            Using bmp As New Bitmap(2, 20), g As Graphics = Graphics.FromImage(bmp)
                CallProtected(thin, "OnPaint", New PaintEventArgs(g, thin.ClientRectangle))
                g.FillRectangle(Brushes.Blue, 0, 0, 1, 1)
            End Using
        End Using
    End Sub

End Class
