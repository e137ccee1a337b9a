Public Class frmNotes
    Private Sub frmNotes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo 1
        Dim AppPath As String = Application.StartupPath
        ' Overwrites the whole file with the current text on every close; when it cannot be
        ' written, the form stays open with the text and says why.
        My.Computer.FileSystem.WriteAllText(AppPath & "\b7\Notes.dll", txtNotes.Text, False)
        Exit Sub
1:
        e.Cancel = True
        MsgBox(Err.Description)
    End Sub

    Private Sub frmNotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim AppPath As String = Application.StartupPath
        ' Any error, such as the file not existing yet, skips this assignment, so the box keeps
        ' its empty designer text.
        txtNotes.Text = My.Computer.FileSystem.ReadAllText(AppPath & "\b7\Notes.dll")
    End Sub

    Private _textBoxCursorPos As Integer

    Private Property TextBoxCursorPos(ByVal richTextBox As System.Windows.Forms.RichTextBox, ByVal x As Integer, ByVal y As Integer) As Integer
        Get
            Return _textBoxCursorPos
        End Get
        Set(ByVal value As Integer)
            _textBoxCursorPos = value
        End Set
    End Property

    Private Sub txtNotes_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNotes.DragEnter, txtNotes.DragOver
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            ' Is the data already text? 
            ' Then allow copying... 
            e.Effect = DragDropEffects.Copy
            ' And position the insertion point. 
            txtNotes.Select(TextBoxCursorPos(txtNotes, e.X, e.Y), 0)
        Else
            ' No - do not allow the drop. 
            e.Effect = DragDropEffects.None
        End If
    End Sub
End Class
