Imports System.Reflection

''' <summary>
''' Test helpers: raise a protected event method, catch a modal dialog, paint a control to a bitmap.
''' </summary>
Public Module Helpers

    Private Const AnyInstance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Calls a protected (overridable) method of the control, as the framework would.</summary>
    Public Function CallProtected(target As Object, name As String, ParamArray args As Object()) As Object
        Dim t As Type = target.GetType()
        Do
            For Each m As MethodInfo In t.GetMethods(AnyInstance Or BindingFlags.DeclaredOnly)
                If m.Name = name AndAlso m.GetParameters().Length = args.Length Then
                    Try
                        Return m.Invoke(target, args)
                    Catch ex As TargetInvocationException
                        Throw ex.InnerException
                    End Try
                End If
            Next
            t = t.BaseType
        Loop While t IsNot Nothing
        Throw New MissingMethodException(name)
    End Function

    ''' <summary>Finds a control by name anywhere on the form.</summary>
    Public Function Find(Of T As Control)(form As Control, name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Raises a link's LinkClicked as a click on it does.</summary>
    Public Sub ClickLink(link As LinkLabel)
        CallProtected(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>
    ''' Runs an action that opens a modal dialog; while the dialog is open, inside runs on it, then
    ''' the dialog is closed. Returns the dialog, or Nothing when none opened.
    ''' </summary>
    Public Function CatchModal(action As Action, Optional inside As Action(Of Form) = Nothing) As Form
        Dim caught As Form = Nothing
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal Then
                                           timer.Stop()
                                           caught = f
                                           Try
                                               If inside IsNot Nothing Then inside(f)
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
        Return caught
    End Function

    ''' <summary>Paints the control through its own OnPaint onto a bitmap.</summary>
    Public Function Paint(ctrl As Control) As Bitmap
        Dim bmp As New Bitmap(ctrl.ClientSize.Width, ctrl.ClientSize.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            CallProtected(ctrl, "OnPaint", New PaintEventArgs(g, ctrl.ClientRectangle))
        End Using
        Return bmp
    End Function

    ''' <summary>Sends a window message to the control's WndProc.</summary>
    Public Sub SendMessage(ctrl As Control, msg As Integer, wParam As Integer)
        Dim m As Message = Message.Create(ctrl.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        CallProtected(ctrl, "WndProc", m)
    End Sub

    ''' <summary>Types one character into the control: KeyPress, and the character when it is not handled.</summary>
    Public Function TypeChar(box As TextBoxBase, c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        CallProtected(box, "OnKeyPress", e)
        If Not e.Handled Then box.SelectedText = e.KeyChar
        Return Not e.Handled
    End Function

End Module
