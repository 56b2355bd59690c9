''' <summary>
''' Drives main the way a user and Windows do: shows it, sends it window messages and closes
''' the message boxes it opens.
''' </summary>
Friend Module Ui

    Public Const WM_DEVICECHANGE As Integer = &H219

    Function ShowMain() As main
        Dim form As New main()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub Send(form As main, msg As Integer, wParam As Integer)
        Dim m = Message.Create(form.Handle, msg, New IntPtr(wParam), IntPtr.Zero)
        GetType(main).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {m})
    End Sub

    ''' <summary>
    ''' Runs action, closing each message box it shows, and returns "caption: text" for each.
    ''' </summary>
    Function Boxes(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        seen.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

End Module
