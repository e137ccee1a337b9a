''' <summary>
''' Clicks the main form's e-mail and settings buttons and checks what each one opens. For the
''' e-mail button it reads the mail window's text at two splitter positions; for the settings button
''' it looks for a window titled Internet Options. Run starts an outside command and returns its
''' exit code.
''' </summary>
Public Class EmailAndSettingsTests

    ''' <summary>
    ''' UseShellExecute False starts the command directly, looked up on the PATH, so its exit code
    ''' can be read.
    ''' </summary>
    Private Shared Function Run(ByVal command As String, ByVal arguments As String) As Integer
        Using process As Process = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False})
            process.WaitForExit()
            Return process.ExitCode
        End Using
    End Function

    Public Sub EmailCarriesTheLargerPanesAddress()
        Dim main As B7.frmMain = Start()
        main.add1.Text = "http://top.example/"
        main.add2.Text = "http://bottom.example/"
        ' Each pair is a splitter distance and the address expected first: half the form's height
        ' gives the top pane's address, one pixel less gives the bottom pane's.
        For Each side As Object() In {New Object() {main.Height \ 2, "http://top.example/"}, New Object() {main.Height \ 2 - 1, "http://bottom.example/"}}
            main.SplitContainer1.SplitterDistance = CInt(side(0))
            Raise(main.TSEmail, "OnClick", EventArgs.Empty)
            Dim mail As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "You've gotta check this out.")
            Dim message As String = mail.Controls(0).Text
            Check(message.Contains("Subject: You've gotta check this out." & vbCrLf & vbCrLf & CStr(side(1)) & vbCrLf), "the larger pane's address first in " & message)
            mail.Close()
        Next
    End Sub

    Public Sub SettingsOpensTheInternetOptionsPanel()
        ' The start command puts the stand-in's folder, beside B7.exe, on the PATH.
        Environment.SetEnvironmentVariable("PATH", Application.StartupPath & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Dim main As B7.frmMain = Start()
        Raise(main.TSSettings, "OnClick", EventArgs.Empty)
        Try
            ' timeout stops xdotool after 20 seconds with a nonzero code, so 0 means the window
            ' appeared in time.
            Equal(0, Run("timeout", "20 xdotool search --sync --name ""Internet Options"""))
        Finally
            Run("pkill", "-f inetcpl.cpl")
        End Try
    End Sub
End Class
