' Stand-in for Windows' rundll32.exe, which B7's Settings runs to open the system's Internet
' Options (shell32.dll,Control_RunDLL inetcpl.cpl). These machines have no control panels, so it
' says which panel it was asked to open.
Module Rundll32

    Sub Main(ByVal args As String())
        Dim panel As String = If(args.Length > 1, args(args.Length - 1), "")
        Dim name As String = If(panel.ToLower() = "inetcpl.cpl", "Internet Options", panel)
        Dim said As String = "Asked to open the " & name & " control panel (" & String.Join(" ", args) & "); this machine has none."
        Console.WriteLine(said)
        MessageBox.Show(said, name)
    End Sub
End Module
