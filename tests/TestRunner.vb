' Runs every public method of the *Tests classes on the UI thread, each on a new instance, and
' prints "N passed, N failed". The program reads its data from beside this executable.
Imports System.Reflection

Module TestRunner

    <STAThread()>
    Function Main() As Integer
        Dim passed, failed As Integer
        ' Every address the program asks for is served from this machine, as in a run.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & webserver.WebServer.Listen(0))
        For Each testClass As Type In GetType(TestRunner).Assembly.GetTypes()
            If Not testClass.Name.EndsWith("Tests") Then Continue For
            For Each test As MethodInfo In testClass.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                Try
                    test.Invoke(Activator.CreateInstance(testClass), Nothing)
                    passed += 1
                    Console.WriteLine("ok   " & testClass.Name & "." & test.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & testClass.Name & "." & test.Name & ": " & ex.InnerException.ToString())
                End Try
                ' Each test starts from no open window; closing saves as the user's close does.
                For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    openForm.Close()
                Next
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    ''' <summary>
    ''' Starts the main form the way My.Application does, shows it and waits until both panes have
    ''' gone to their home page (the lower one goes from a background worker).
    ''' </summary>
    Function Start() As B7.frmMain
        Dim main As B7.frmMain = B7.My.MyProject.Forms.frmMain
        main.Show()
        WaitFor(Function() main.add1.Text <> "" AndAlso main.add2.Text <> "", "both panes at home")
        Return main
    End Function

    ''' <summary>Records each address the pane goes to.</summary>
    Function Visits(ByVal pane As WebBrowser) As List(Of String)
        Dim seen As New List(Of String)
        AddHandler pane.Navigated, Sub(sender, e) seen.Add(e.Url.AbsoluteUri)
        Return seen
    End Function

    ''' <summary>Presses Ctrl+V in the box: the real Ctrl key is held while the box gets the key.</summary>
    Sub CtrlV(ByVal box As Control, ByVal clipboardText As String)
        Clipboard.SetText(clipboardText)
        box.FindForm().Activate()
        box.Focus()
        Shell("xdotool keydown ctrl", AppWinStyle.Hide, True)
        WaitFor(Function() Control.ModifierKeys = Keys.Control, "Ctrl held")
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(22)))
        Shell("xdotool keyup ctrl", AppWinStyle.Hide, True)
        WaitFor(Function() Control.ModifierKeys = Keys.None, "Ctrl let go")
    End Sub

    ''' <summary>Drops the text on the control, at the screen point where it matters.</summary>
    Sub Drop(ByVal target As Control, ByVal text As String, Optional ByVal where As Point = Nothing)
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.Text, text), 0, where.X, where.Y, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Closes the main form as the user does, then starts it again.</summary>
    Function Restart(ByVal main As B7.frmMain) As B7.frmMain
        main.Close()
        Return Start()
    End Function

    ''' <summary>The path of a file in the program's data folder.</summary>
    Function DataFile(ByVal name As String) As String
        Return IO.Path.Combine(Application.StartupPath, "b7", name)
    End Function

    ''' <summary>Lets the program handle its messages until the condition holds, five seconds at most.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String)
        Dim limit As Date = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Check(condition(), what)
    End Sub

    Sub MouseDown(ByVal target As Control, ByVal button As MouseButtons, Optional ByVal x As Integer = 2)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, x, 2, 0))
    End Sub

    ''' <summary>
    ''' Answers the next modal window (an InputBox or a MsgBox) once it is open: types the text
    ''' into its box, if any, and presses its default button. Returns the window's texts.
    ''' </summary>
    Function AnswerNextDialog(ByVal text As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                       timer.Stop()
                                       For Each c As Control In dialog.Controls
                                           seen.Add(c.Text)
                                           If TypeOf c Is TextBox Then c.Text = text
                                       Next
                                       If dialog.AcceptButton Is Nothing Then dialog.Close() Else CType(dialog.AcceptButton, Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Has the web server stand-in answer the address with these bytes.</summary>
    Sub Serve(ByVal address As String, ByVal body As Byte())
        SyncLock webserver.WebServer.Pages
            webserver.WebServer.Pages(address) = body
        End SyncLock
    End Sub

    ''' <summary>Serves an image of the given size, in PNG, at the address.</summary>
    Sub ServeImage(ByVal address As String, ByVal width As Integer, ByVal height As Integer)
        Using picture As New Bitmap(width, height), bytes As New IO.MemoryStream()
            picture.Save(bytes, Imaging.ImageFormat.Png)
            Serve(address, bytes.ToArray())
        End Using
    End Sub

    ''' <summary>Raises a control's event the way the control itself does, through its On... method.</summary>
    Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().InvokeMember(onMethod, BindingFlags.InvokeMethod Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, target, New Object() {e})
    End Sub

    Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception("expected " & what)
    End Sub

    Sub Equal(ByVal expected As Object, ByVal actual As Object)
        If Not Object.Equals(expected, actual) Then Throw New Exception("expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub
End Module
