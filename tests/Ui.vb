''' <summary>
''' What a user does that WinForms has no public call for: waiting on timers, answering a modal
''' MsgBox or InputBox, typing, a key press, a double click or a hover.
''' </summary>
Public Module Ui

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog: types input into its text box, if given, and clicks the
    ''' button with the given text.
    ''' </summary>
    Public Sub Answer(ByVal button As String, Optional ByVal input As String = Nothing)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If Not dialog.Modal Then Continue For
                    timer.Stop()
                    timer.Dispose()
                    For Each c As Control In dialog.Controls
                        If input IsNot Nothing AndAlso TypeOf c Is TextBox Then c.Text = input
                    Next
                    For Each c As Control In dialog.Controls
                        If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = button Then CType(c, Button).PerformClick()
                    Next
                    Return
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Raises a protected On... method, as the user's mouse or keyboard would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Types text into a text box, over its selection, as the keyboard does under Mono: one WM_CHAR
    ''' message a key.
    ''' </summary>
    Public Sub TypeText(ByVal box As Control, ByVal text As String)
        Dim wndProc As MethodInfo = box.GetType().GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each key As Char In text
            wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Presses a key in a tool strip text box; returns whether the key was refused.</summary>
    Public Function Press(ByVal box As ToolStripItem, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        Raise(CType(box, ToolStripTextBox).TextBox, "OnKeyPress", e)
        Return e.Handled
    End Function

End Module
