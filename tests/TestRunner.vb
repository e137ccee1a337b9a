' Runs every public method of the *Tests classes on the UI thread, each on a new instance, and
' prints "N passed, N failed". The program reads its data from beside this executable.
Imports System.Reflection

Module TestRunner

    <STAThread()>
    Function Main() As Integer
        Dim passed, failed As Integer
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

    ''' <summary>Starts the main form the way My.Application does and shows it.</summary>
    Function Start() As B7.frmMain
        Dim main As B7.frmMain = B7.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Closes the main form as the user does, then starts it again.</summary>
    Function Restart(ByVal main As B7.frmMain) As B7.frmMain
        main.Close()
        Return Start()
    End Function

    ''' <summary>The path of a file in the program's data folder.</summary>
    Function DataFile(ByVal name As String) As String
        Return IO.Path.Combine(Application.StartupPath, "b7", name)
    End Function

    Sub MouseDown(ByVal target As Control, ByVal button As MouseButtons)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, 2, 2, 0))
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
                                       CType(dialog.AcceptButton, Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Return seen
    End Function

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
