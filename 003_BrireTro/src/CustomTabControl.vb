Imports System.Drawing.Drawing2D
Imports System.Collections.Generic
Imports System.Windows.Forms


<System.Drawing.ToolboxBitmap(GetType(CustomTabControl), "Bitmap.CustomTabControl.bmp")> Public Class CustomTabControl
        Inherits TabControl

        ''' <summary>
        ''' This maps each hidden page to its index among all pages, visible and hidden, at the time
        ''' it was hidden.
        ''' </summary>
        Private _hidePages As New Dictionary(Of TabPage, Integer)

        ''' <summary>
        ''' Setting this to False hides a page and setting it to True restores it. The getter
        ''' returns True for any page that is not hidden, including a page that was never added.
        ''' </summary>
        Default Public Property VisibleTabPage(ByVal page As TabPage) As Boolean
            Get
                If _hidePages.ContainsKey(page) Then
                    Return False
                Else
                    Return True
                End If
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    PageShow(page)
                Else
                    PageHide(page)
                End If
            End Set
        End Property

        Private Sub PageShow(ByVal page As TabPage)
            ' Showing a page that is not hidden does nothing.
            If _hidePages.ContainsKey(page) = False Then Return
            Dim lastIndex As Integer = _hidePages(page)
            _hidePages.Remove(page)
            ' The stored full index is turned back into a visible index by subtracting one for
            ' each hidden page at or before it. With A,B,C,D, hiding B stores 1 and then hiding C
            ' stores 2. Showing B inserts it at 1, giving A,B,D.
            ' The pages are taken from the highest stored index down, so each one below lastIndex
            ' is still counted after lastIndex has moved down.
            For Each hidePage As TabPage In _hidePages.Keys.OrderByDescending(Function(p) _hidePages(p))
                If _hidePages(hidePage) <= lastIndex Then
                    lastIndex -= 1
                End If
            Next
            ' The index is clamped so that the insertion position is never negative.
            If lastIndex < 0 Then lastIndex = 0
            Me.TabPages.Insert(lastIndex, page)
        End Sub

        Private Sub PageHide(ByVal page As TabPage)
            ' Hiding a page that is already hidden does nothing.
            If _hidePages.ContainsKey(page) Then Return
            Dim lastIndex As Integer

            ' A page that is not in TabPages is still recorded as hidden, with index 0.
            For i As Integer = 0 To Me.TabPages.Count - 1
                If Me.TabPages(i).Equals(page) Then
                    lastIndex = i
                End If
            Next
            Me.TabPages.Remove(page)

            ' The visible index is turned into a full index by adding one for each hidden page at
            ' or before it. This is the reverse of the adjustment in PageShow.
            ' The pages are taken from the lowest stored index up, so that each one counted can
            ' move lastIndex past the next.
            For Each hidePage As TabPage In _hidePages.Keys.OrderBy(Function(p) _hidePages(p))
                If _hidePages(hidePage) <= lastIndex Then
                    lastIndex += 1
                End If
            Next
            _hidePages.Add(page, lastIndex)
        End Sub

    End Class
