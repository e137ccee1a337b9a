Imports System.IO
Imports System.Timers
Imports System.Threading
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub LoadTreeViewFromCsvFile(ByVal file_name As String, ByVal trv As TreeView)
        ' Errors never reach the caller; a failed step is skipped and the method carries on with
        ' the next statement.
        On Error Resume Next
        ' Read the file.
        Dim file_reader As New System.IO.StreamReader(file_name)
        Dim all_the_file As String = file_reader.ReadToEnd()
        file_reader.Close()

        ' Break the file into lines.
        Dim lines() As String = all_the_file.Split(New Char() {vbCr, vbLf})

        ' Process the lines.
        trv.Nodes.Clear()
        ' Lines are split on CR and on LF, so CRLF endings leave an empty piece between lines. For
        ' example "A,B" CR LF "A,C" gives "A,B", "" and "A,C", both lines filed under one "A" node.
        For i As Integer = 0 To lines.GetUpperBound(0)
            ' Blank lines, such as the piece after a final CR, add nothing.
            If lines(i).TrimStart().Length > 0 Then
                ' Break the line into fields.
                Dim fields() As String = lines(i).Trim().Split(",")

                ' Find the path through the TreeView.
                MakeTreeViewPath(trv.Nodes, fields, 0)
            End If
        Next i
    End Sub


    ''' <summary>
    ''' Each field is one tree level and field_num is the current depth; recursion stops past the
    ''' last field. Fields are not trimmed, so " B" and "B" become different nodes, and "A,,B" adds
    ''' a node with empty text.
    ''' </summary>
    Private Sub MakeTreeViewPath(ByVal parent_nodes As TreeNodeCollection, _
        ByVal fields() As String, ByVal field_num As Integer)

        On Error Resume Next
        ' Make sure that there are more fields.
        If field_num > fields.GetUpperBound(0) Then Exit Sub

        ' See if this child is already present.
        Dim found As Boolean
        Dim new_node, child As TreeNode
        For Each child In parent_nodes
            If child.Text = fields(field_num) Then
                ' Found the child.
                MakeTreeViewPath(child.Nodes, fields, field_num + 1)
                ' The loop does not exit, so every child with this text gets the rest of the path.
                found = True
            End If
        Next child

        ' If we didn't find this child, create it.
        If Not found Then
            new_node = parent_nodes.Add(fields(field_num))
            ' This expands all of the new node's parents, so each added path ends up shown.
            new_node.EnsureVisible()
            MakeTreeViewPath(new_node.Nodes, fields, field_num + 1)
        End If
    End Sub

End Class
