Imports System.IO

Public Class SavedStateTests

    ''' <summary>
    ''' Builds the 60 lines of a bookmark bar file with one slot filled: slot n's caption goes at
    ''' index 2n-2 and its address at 2n-1, so slot 3 fills indices 4 and 5. The other entries stay
    ''' Nothing and are written as empty lines.
    ''' </summary>
    Private Shared Function Slots(ByVal slot As Integer, ByVal caption As String, ByVal address As String) As String()
        Dim lines(59) As String
        lines(slot * 2 - 2) = caption
        lines(slot * 2 - 1) = address
        Return lines
    End Function

    Public Sub StartShowsSavedBookmarksTreeTogglesAndATip()
        ' The files are written before Start so the form loads them: slot 3 of bar A, slot 5 of
        ' bar B, the two B7B.ini settings and a tree with one folder.
        File.WriteAllLines(DataFile("Captions7.dll"), Slots(3, "Example", "http://www.example.com/"))
        File.WriteAllLines(DataFile("Captions7b.dll"), Slots(5, "Wiki", "http://wiki.example/"))
        File.WriteAllLines(DataFile("B7B.ini"), {"2", "1"})
        Dim saved As New TreeView
        ' The folder uses image 1 and the page uses image 0, and the page's address is kept in its
        ' tooltip.
        saved.Nodes.Add("Parent", "News", 1, 1).Nodes.Add("Child", "Daily", 0, 0).ToolTipText = "http://news.example/"
        TreeViewXml.TreeViewDataAccess.SaveTreeViewData(saved, DataFile("TreeView.xml"))

        Dim main As B7.frmMain = Start()

        Equal("Example", main.BMA3.Text)
        Equal("Wiki", main.BMB5.Text)
        Equal("News", main.treebook.Nodes(0).Text)
        Equal("http://news.example/", main.treebook.Nodes(0).Nodes(0).ToolTipText)
        ' With B7B.ini holding 2 then 1, always on top is expected on and zoom with resize off.
        Check(main.TopMost, "always on top from B7B.ini")
        Equal("Always On Top (On)", main.ToolStripStatusLabel2.ToolTipText)
        Equal("Zoom with Resize (Off)", main.TSZoom.ToolTipText)
        Check(main.txtTip.Text <> "Tip Loading...", "a tip from tips.dll")
    End Sub

    Private Shared Sub CheckBookmarkBar(ByVal main As B7.frmMain, ByVal address As ComboBox, ByVal pane As WebBrowser, ByVal bar As String, ByVal toolStrip As ToolStrip, ByVal file As String)
        Dim opened As List(Of String) = Visits(pane)
        ' Labels are read through their private fields because the bar name is a parameter; Visual
        ' Basic puts a leading underscore on the field behind a WithEvents control, so slot(7)
        ' reads _BMA7 or _BMB7.
        Dim slot = Function(n As Integer) CType(main.GetType().GetField("_" & bar & n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Label)
        address.Text = "http://www.example.com/"
        ' A right click stores the pane's address in the slot, with the caption Example, at file
        ' index 13, which is 7 * 2 - 1.
        MouseDown(slot(7), MouseButtons.Right)
        Equal("Example", slot(7).Text)
        Equal("http://www.example.com/", IO.File.ReadAllLines(DataFile(file))(13))

        address.Text = ""
        MouseDown(slot(8), MouseButtons.Right)
        Equal("", slot(8).Text)

        Raise(slot(7), "OnMouseHover", EventArgs.Empty)
        Equal("http://www.example.com/", If(bar = "BMA", main.BMAtip, main.BMBtip).GetToolTip(slot(7)))
        MouseDown(slot(7), MouseButtons.Left)
        WaitFor(Function() opened.Contains("http://www.example.com/"), "the bookmark opened in its pane")

        ' The first empty slot is found before the right click near the bar's right edge, which is
        ' expected to fill that slot.
        Dim firstEmpty As Integer = Enumerable.Range(1, 30).First(Function(n) slot(n).Text = "")
        address.Text = "http://www.wikipedia.org/"
        MouseDown(toolStrip, MouseButtons.Right, toolStrip.Width - 2)
        Equal("Wikipedia", slot(firstEmpty).Text)
    End Sub

    Public Sub BookmarkBarsSaveOpenAndComeBack()
        Dim main As B7.frmMain = Start()
        CheckBookmarkBar(main, main.add1, main.brw1, "BMA", main.ToolStrip1, "Captions7.dll")
        CheckBookmarkBar(main, main.add2, main.brw2, "BMB", main.ToolStrip2, "Captions7b.dll")
        ' Restart closes the form as the user does, so slot 7 of both bars must come back from the
        ' files.
        main = Restart(main)
        Equal("Example", main.BMA7.Text)
        Equal("Example", main.BMB7.Text)
    End Sub

    ''' <summary>
    ''' Takes a point 4 pixels inside the node's left edge, at half its height, in screen
    ''' coordinates, as DragEventArgs carries them.
    ''' </summary>
    Private Shared Function ScreenPoint(ByVal main As B7.frmMain, ByVal node As TreeNode) As Point
        Return main.treebook.PointToScreen(New Point(node.Bounds.X + 4, node.Bounds.Y + node.Bounds.Height \ 2))
    End Function

    Private Shared Sub DropPage(ByVal main As B7.frmMain, ByVal address As String, ByVal where As Point)
        main.add1.Text = address
        ' PictureBox1 gets a GiveFeedback event first, as a drag source does, then the address is
        ' dropped at the point.
        Raise(main.PictureBox1, "OnGiveFeedback", New GiveFeedbackEventArgs(DragDropEffects.Copy, True))
        Drop(main.treebook, address, where)
    End Sub

    Private Shared Sub Rename(ByVal main As B7.frmMain, ByVal node As TreeNode, ByVal name As String)
        main.treebook.SelectedNode = node
        ' Releasing F2 on the selected node opens its label editor, a TextBox among the tree's
        ' child controls; EndEdit(False) then commits the typed name.
        Raise(main.treebook, "OnKeyUp", New KeyEventArgs(Keys.F2))
        main.treebook.Controls.OfType(Of TextBox)().First().Text = name
        node.EndEdit(False)
    End Sub

    Private Shared Sub ClickNode(ByVal main As B7.frmMain, ByVal node As TreeNode, ByVal button As MouseButtons)
        ' The real cursor is put on the node too, since raised events don't move it.
        Cursor.Position = ScreenPoint(main, node)
        Raise(main.treebook, "OnNodeMouseHover", New TreeNodeMouseHoverEventArgs(node))
        Raise(main.treebook, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(node, button, 1, 4, 4))
    End Sub

    Public Sub BookmarkTreeAddsDropsRenamesDeletesAndComesBack()
        Dim main As B7.frmMain = Start()
        MouseDown(main.ProgressBar1, MouseButtons.Left)
        main.treebook.Nodes.Clear()
        ' An empty answer to the folder-name dialog is expected to add no folder.
        AnswerNextDialog("")
        Raise(main.PictureBox3, "OnClick", EventArgs.Empty)
        Equal(0, main.treebook.Nodes.Count)
        AnswerNextDialog("News")
        Raise(main.PictureBox3, "OnClick", EventArgs.Empty)
        Dim folder As TreeNode = main.treebook.Nodes(0)
        Equal("News", folder.Text)

        DropPage(main, "http://www.example.com/", ScreenPoint(main, folder))
        DropPage(main, "http://www.wikipedia.org/", ScreenPoint(main, folder))
        DropPage(main, "file:///home/user/My%20Notes", ScreenPoint(main, folder))
        ' This drop lands near the tree's bottom-left corner, below any node, and the folder is
        ' expected to keep only the three pages dropped on it.
        DropPage(main, "http://outside.example/", main.treebook.PointToScreen(New Point(4, main.treebook.Height - 4)))
        Equal(3, folder.Nodes.Count)
        Equal("Example", folder.Nodes(0).Text)
        Equal("http://www.example.com/", folder.Nodes(0).ToolTipText)
        Equal("file:///home/user/My%20Notes", folder.Nodes(2).ToolTipText)
        folder.Expand()
        Rename(main, folder.Nodes(1), "Encyclopedia")
        ' A name made only of blanks is expected to be refused, which leaves Encyclopedia.
        Rename(main, folder.Nodes(1), "  ")
        Equal("Encyclopedia", folder.Nodes(1).Text)

        main = Restart(main)
        MouseDown(main.ProgressBar1, MouseButtons.Left)
        folder = main.treebook.Nodes(0)
        Equal("News", folder.Text)
        Equal("Encyclopedia", folder.Nodes(1).Text)
        Equal("http://www.wikipedia.org/", folder.Nodes(1).ToolTipText)
        folder.Expand()
        Dim top As List(Of String) = Visits(main.brw1)
        ' Twenty pixels past half the height makes the top pane the larger one, and the
        ' left-clicked bookmark is expected to open there.
        main.SplitContainer1.SplitterDistance = main.Height \ 2 + 20
        ClickNode(main, folder.Nodes(1), MouseButtons.Left)
        WaitFor(Function() top.Contains("http://www.wikipedia.org/"), "the bookmark opened in the larger pane")
        ClickNode(main, folder.Nodes(0), MouseButtons.Right)
        Equal(2, folder.Nodes.Count)

        main = Restart(main)
        Equal("Encyclopedia", main.treebook.Nodes(0).Nodes(0).Text)
        Equal(2, main.treebook.Nodes(0).Nodes.Count)
    End Sub

    Public Sub AlwaysOnTopAndZoomToggleAndComeBack()
        File.WriteAllLines(DataFile("B7B.ini"), {"1", "2"})
        Dim main As B7.frmMain = Start()
        ' Both toggles flip from the saved 1 and 2, so the file is expected to read 2 and 1 after
        ' the close.
        Raise(main.ToolStripStatusLabel2, "OnClick", EventArgs.Empty)
        Raise(main.TSZoom, "OnClick", EventArgs.Empty)
        Check(main.TopMost, "always on top after the click")
        main = Restart(main)
        Equal("2 1", String.Join(" ", File.ReadAllLines(DataFile("B7B.ini"))))
        Check(main.TopMost, "always on top after a new start")
        Equal("Zoom with Resize (Off)", main.TSZoom.ToolTipText)
    End Sub

    Public Sub NotesAreSavedOnCloseAndComeBack()
        Dim main As B7.frmMain = Start()
        Raise(main.TSNotes, "OnClick", EventArgs.Empty)
        Dim notes As B7.frmNotes = B7.My.MyProject.Forms.frmNotes
        Check(notes.Visible, "the notes window open")
        ' Ticks makes the text differ from any earlier run's, so a notes file left over from
        ' before cannot pass the test.
        notes.txtNotes.Text = "call back " & Date.Now.Ticks
        Dim typed As String = notes.txtNotes.Text
        ' A notes file that cannot be written keeps the window open with the text, and says so.
        File.Delete(DataFile("Notes.dll"))
        ' A directory under the file's name makes the save fail.
        Directory.CreateDirectory(DataFile("Notes.dll"))
        Dim said As List(Of String) = AnswerNextDialog("")
        notes.Close()
        Directory.Delete(DataFile("Notes.dll"))
        Check(notes.Visible AndAlso said.Count > 0, "the notes window kept open, with a message")
        notes.Close()
        Raise(main.TSNotes, "OnClick", EventArgs.Empty)
        ' The closed window is disposed, so My.Forms hands out a new frmNotes, which must load the
        ' saved text.
        Equal(typed, B7.My.MyProject.Forms.frmNotes.txtNotes.Text)
    End Sub

    Public Sub TruncateMakesCaptionsFromAddresses()
        Dim main As B7.frmMain = Start()
        For Each pair As String() In {New String() {"example.com", "Example"}, _
                                      New String() {"http://example.com/news", "Example"}, _
                                      New String() {"http://www.averyveryverylongdomainname.com/", "Averyveryverylo..."}, _
                                      New String() {"file:///home/user/My%20Notes", "My Notes"}, _
                                      New String() {"http://localhost/", "Localhost"}, _
                                      New String() {"about:blank", "???"}}
            main.add1.Text = pair(0)
            MouseDown(main.BMA1, MouseButtons.Right)
            Equal(pair(1), main.BMA1.Text)
        Next
    End Sub
End Class
