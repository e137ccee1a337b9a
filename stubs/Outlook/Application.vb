' Stand-in for Outlook, which these machines lack: B7's "Email page" makes it with
' CreateObject("Outlook.Application"), creates a mail item and displays it. Display opens the
' composed message in a window, as a mail program would.

<Runtime.InteropServices.ProgId("Outlook.Application")>
Public Class Application

    Public Function CreateItem(ByVal itemType As Integer) As MailItem
        Return New MailItem()
    End Function
End Class

Public Class MailItem
    Public Property [To] As String
    Public Property Subject As String
    Public Property Body As String

    Public Sub Display()
        Dim message As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical, _
            .Text = "To: " & [To] & vbCrLf & "Subject: " & Subject & vbCrLf & vbCrLf & Body.Replace(vbCr, vbCrLf)}
        Dim window As New Form With {.Text = Subject, .ClientSize = New Drawing.Size(480, 320), .StartPosition = FormStartPosition.CenterScreen}
        window.Controls.Add(message)
        window.Show()
    End Sub
End Class
