''' <summary>
''' The first-run welcome window. frmMain_Load shows it while the first line of B7.ini is 1.
''' </summary>
Public Class Form4
    Private Sub Form4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Only the first run is meant, so 2 replaces the 1 once the window has been seen.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\b7\B7.ini", "2", False)
    End Sub
End Class
