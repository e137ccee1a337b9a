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
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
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
