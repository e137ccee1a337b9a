' Handles the bookmark features of the two-pane browser form: a tree of folders and bookmarks, two
' rows of 30 bookmark labels, and the toolbar buttons and splitter that drive the two WebBrowser
' controls. Dragging an address icon (PictureBox1 or PictureBox2) copies that pane's address into
' the shared AddressBar field. truncate turns AddressBar into a short caption in shortname, and
' the tree drop handler or the label handlers store that caption with the address. Tree changes
' are written by SaveTree; label slots live in BookMarkStorage and BookMarkStorageB and are
' written by SaveInstantly and SaveInstantlyB. Most handlers use On Error Resume Next, so a
' failing statement is skipped and the handler carries on.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Main"

    ''' <summary>
    ''' Runs repeatedly while a drag from PictureBox1 is in progress. Refreshing AddressBar here
    ''' keeps it equal to add1 until the drop, where treebook_DragDrop and truncate read it instead
    ''' of the dropped data.
    ''' </summary>
    Private Sub PictureBox1_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles PictureBox1.GiveFeedback
        On Error Resume Next
        e.UseDefaultCursors = True
        AddressBar = add1.Text
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Starts a copy drag of the address in add1. AddressBar is set first because the tree drop
    ''' handler builds the bookmark from AddressBar rather than from the dropped text.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        On Error Resume Next
        Dim ptData As New DataObject
        AddressBar = add1.Text
        ptData.SetData(DataFormats.Text, add1.Text)
        ' DoDragDrop does not return until the drop or cancel, and GiveFeedback is raised on the
        ' source while it waits.
        PictureBox1.DoDragDrop(add1.Text, DragDropEffects.Copy)
    End Sub


    ''' <summary>
    ''' Same as PictureBox1_GiveFeedback, but for the second pane's address box add2.
    ''' </summary>
    Private Sub PictureBox2_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles PictureBox2.GiveFeedback
        On Error Resume Next
        e.UseDefaultCursors = True
        AddressBar = add2.Text
        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Second-pane counterpart of PictureBox1_MouseDown, dragging the text of add2.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        On Error Resume Next
        Dim ptData As New DataObject
        AddressBar = add2.Text
        ptData.SetData(DataFormats.Text, add2.Text)
        PictureBox2.DoDragDrop(add2.Text, DragDropEffects.Copy)

    End Sub

    Private Sub treebook_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treebook.DragOver
        On Error Resume Next

        Dim t As Windows.Forms.TreeView
        Dim v As Windows.Forms.TreeNode
        Dim u As Point

        t = DirectCast(sender, Windows.Forms.TreeView)

        ' Create a new point based upon the coordinates of our mouse cursor.
        ' The drag event arguments that determine the mouse coordinates are
        ' expressed in screen coordinates (as opposed to client coordinates),
        ' so we need to convert from screen coordinates to client coordinates
        ' before we can get the Node the mouse is over.
        Dim p As New Point(e.X, e.Y)
        u = t.PointToClient(p)

        ' Get the node the mouse is over.
        v = t.GetNodeAt(u)

    End Sub

    ''' <summary>
    ''' Accepts only drags that carry text, which is what the two address icons supply. Anything
    ''' else shows the no-drop cursor and never reaches DragDrop.
    ''' </summary>
    Private Sub treebook_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treebook.DragEnter
        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Adds a bookmark under the folder node the drop lands on, captioned by truncate and addressed
    ''' by AddressBar, then writes the tree to disk.
    ''' </summary>
    Private Sub treebook_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treebook.DragDrop
        On Error Resume Next
        Dim y As New System.Uri(AddressBar)

        Dim a As String

        a = e.Data.GetData(GetType(String))
        a = a.Substring(a.IndexOf(":") + 1).Trim()

        ' dim current select node as node
        Dim selectedNode As TreeNode

        '   ' convert from screen to clientcoords
        Position.X = e.X
        Position.Y = e.Y
        ' DragEventArgs X and Y are screen coordinates, so they must be converted before GetNodeAt
        ' can hit-test the tree.
        Position = treebook.PointToClient(Position)

        '   ' get the node at the treeview and set it
        selectedNode = treebook.GetNodeAt(Position)
        ' Image index 1 marks a folder, which is how PictureBox3_Click creates them, so drops on
        ' bookmark nodes are ignored. A drop on empty space gives Nothing; the property access
        ' then fails, and the Nothing check below skips the add.
        If selectedNode.ImageIndex <> 1 Then Exit Sub
        ' selected node

        If Not (selectedNode Is Nothing) Then
            ' if a node was selected, make a new child node with the dragged text
            Dim draggedNode As New TreeNode(a)

            ' truncate reads AddressBar and writes shortname.
            truncate()
            Dim cnode As TreeNode = selectedNode.Nodes.Add("Child", shortname) ' copy
            ' The bookmark's address comes from AddressBar, which the source picture box sets when
            ' the drag starts, not from the dropped data.
            cnode.ToolTipText = AddressBar
            ' Image index 0 marks a bookmark leaf. NodeMouseClick relies on 0 and 1 to tell these
            ' shared images apart from nodes with their own icon files.
            cnode.ImageIndex = 0
        End If
        ' Reached whether or not a node was added, as long as the folder check above did not exit.
        SaveTree()
    End Sub

    ''' <summary>
    ''' Stores the node under the cursor in HoveredNode. Right-click deletion in NodeMouseClick acts
    ''' on HoveredNode rather than on e.Node.
    ''' </summary>
    Private Sub treebook_NodeMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles treebook.NodeMouseHover
        On Error Resume Next
        HoveredNode = treebook.GetNodeAt(treebook.PointToClient(Cursor.Position))
    End Sub

    ''' <summary>
    ''' Right-click removes the hovered node and saves. Left-click opens the node's address, its
    ''' ToolTipText, in whichever browser the splitter position picks.
    ''' </summary>
    Private Sub treebook_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treebook.NodeMouseClick
        On Error Resume Next

        Dim SelectImageIndex2 As Integer
        ' The image index is captured before any change and written back as SelectedImageIndex, so
        ' a selected node keeps its own icon instead of the tree's selected-image default.
        SelectImageIndex2 = HoveredNode.ImageIndex
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            Dim DeleteNode As TreeNode = HoveredNode
            DeleteNode.Remove()
            Dim SaveIndex As Integer
            SaveIndex = HoveredNode.ImageIndex

            ' DeletedIndex records the removed node's icon index for RenameFiles.
            DeletedIndex = SaveIndex
            ' Indexes 0 and 1 are the shared bookmark and folder images, so no icon file is
            ' deleted for them. Any other index has an icon file named <index>.png under b7\icons.
            If SaveIndex = 0 Or SaveIndex = 1 Then

                HoveredNode.SelectedImageIndex = SelectImageIndex2
                SelectImageIndex2 = 0

                SaveTree()

                HoveredNode = Nothing
                DeleteNode = Nothing
                Exit Sub

            End If

            Dim sAppPath As String = Application.StartupPath
            ' Example: a node with image index 5 deletes b7\icons\5.png under the startup folder.
            Dim pthN As String = sAppPath & "\b7\icons\" & SaveIndex & ".png"
            If IO.File.Exists(pthN) Then
                IO.File.Delete(pthN)
            End If

            SaveTree()
        Else
            ' Pane choice used throughout the form. With a form height of 800, Int(800 / 2) is
            ' 400, so a splitter distance of 400 or more sends the address to brw1 and 399 or less
            ' to brw2.
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                ' Folder nodes are created without ToolTipText, so clicking one navigates nowhere.
                If e.Node.ToolTipText = "" Then Exit Sub
                brw1.Navigate(e.Node.ToolTipText)
                HoveredNode.ImageIndex = SelectImageIndex2

            Else
                If e.Node.ToolTipText = "" Then Exit Sub
                brw2.Navigate(e.Node.ToolTipText)
                HoveredNode.ImageIndex = SelectImageIndex2

            End If
        End If
        HoveredNode.SelectedImageIndex = SelectImageIndex2
        SelectImageIndex2 = 0
        SaveTree()
    End Sub

    ''' <summary>
    ''' These toolbar handlers act only on brw2: home, back, forward, refresh and stop.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        On Error Resume Next
        brw2.GoHome()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        On Error Resume Next
        brw2.GoBack()
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        On Error Resume Next
        brw2.GoForward()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        On Error Resume Next
        brw2.Refresh()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        On Error Resume Next
        brw2.Stop()
        ' ISSpinning2 is set when brw2 starts navigating. Stopping then swaps the loading
        ' animation back to the picture box's initial image.
        If ISSpinning2 = True Then PictureBox2.Image = PictureBox2.InitialImage
    End Sub

    Private Sub TSEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSEmail.Click
        On Error Resume Next
        Email()
    End Sub

    Private Sub TSNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSNotes.Click
        On Error Resume Next
        frmNotes.Visible = True
    End Sub

    Private Sub TSSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSSettings.Click
        On Error Resume Next
        ' Opens the Windows Internet Options control panel through rundll32.
        Shell("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl")
    End Sub

    ''' <summary>
    ''' Builds a caption of at most 15 characters plus "..." from AddressBar into shortname, and
    ''' sets "???" when no caption is found. An address starting with a space leaves the caption
    ''' empty and returns at once.
    ''' </summary>
    Private Sub truncate()
        On Error Resume Next

        Dim Where As Integer
        Dim Where2 As Integer
        Dim Where3 As Integer


        Dim Where9 As Integer
        Dim SName As String
        Dim DSName As String

        Dim Where8 As Integer
        Dim S2 As Integer = Len(AddressBar)
        Dim Address As String = AddressBar
        If Mid(AddressBar, 1, 1) = " " Then
            shortname = ""
            Exit Sub
        End If
        shortname = ""
        Where = InStr(AddressBar, ".") + 1
        DSName = Mid(AddressBar, Where, 999)
        Where8 = InStr(DSName, ".") - 1
        ' InStr gives 0 when there is no second dot, making Where8 -1. Then the caption is
        ' everything before the only dot: "example.com" has Where 9 and yields "E" &
        ' Mid(AddressBar, 2, 6), which is "Example".
        If Where8 <> -1 Then

            Where9 = InStr(DSName, ".") - 1
            SName = Mid(DSName, 1, Where9)
            shortname = UCase(Mid(SName, 1, 1)) & Mid(SName, 2, Len(SName))

        Else
            '' Checks for names that have just one dot and gets until the first period


            shortname = UCase(Mid(AddressBar, 1, 1)) & Mid(AddressBar, 2, Where - 3)

        End If
        Where2 = InStr(shortname, "/")
        If Where2 <> 0 Then
            DSName = Mid(AddressBar, 8, 999)
            Where2 = InStr(DSName, "www.")
            If Where2 <> 0 Then
                DSName = Mid(DSName, 5, 999)
            End If
            Where = InStr(DSName, ".") - 1
            SName = Mid(DSName, 1, Where)
            shortname = UCase(Mid(SName, 1, 1)) & Mid(SName, 2, Len(SName))

        End If
        ' Example: "Averyverylongname" (17 characters) becomes "Averyverylongna...".
        If Len(shortname) > 15 Then
            shortname = Mid(shortname, 1, 15) & "..."
        End If
        ' Fallback when the dot rules leave no caption. From the first colon on, a trailing slash
        ' or backslash is removed, and the text after the last slash or backslash becomes the
        ' caption, with %20 turned into spaces, capped at 15 characters and capitalised.
        If shortname = "" Then
            Where3 = InStr(AddressBar, ":")
            AddressBar = Mid(AddressBar, Where3, Len(AddressBar))
            S2 = Len(AddressBar)
            If Mid(AddressBar, S2, 1) = "\" Or Mid(AddressBar, S2, 1) = "/" Then
                AddressBar = Mid(AddressBar, 1, Len(AddressBar) - 1)
            End If
            Dim S1 As Integer
            S1 = Len(AddressBar)
            IsSlash = ""
            While S1 > 0 And Not (Mid(IsSlash, Len(IsSlash), 1) = "/" Or Mid(IsSlash, Len(IsSlash), 1) = "\")
                IsSlash = Mid(AddressBar, S1, 1)
                If IsSlash = "/" Or IsSlash = "\" Then
                    shortname = Mid(AddressBar, S1 + 1, 99)
                    shortname = Replace(shortname, "%20", " ")
                    If Len(shortname) > 15 Then
                        shortname = Mid(shortname, 1, 15) & "..."
                    End If
                End If
                S1 = S1 - 1
            End While
            shortname = UCase(Mid(shortname, 1, 1)) & Mid(shortname, 2, Len(shortname))
            ' AddressBar was cut down for the scan. Putting back the saved copy matters because
            ' treebook_DragDrop stores AddressBar as the bookmark address right after calling
            ' truncate.
            AddressBar = Address
        End If
        If shortname = "" Then
            shortname = "???"
        End If

    End Sub

    Private Sub TSQB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSQB.Click
        On Error Resume Next
        frmQB.Visible = True

    End Sub

    Private Sub TSTips_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSTips.Click
        On Error Resume Next
        ' Opens a donation page in whichever browser the half-height splitter rule picks, then
        ' shows a thank-you message box.
        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=donations%40mail%2eexample&amount=&no_shipping=2&no_note=1&tax=0&currency_code=USD&bn=PP%2dDonationsBF&charset=UTF%2d8")
        Else
            brw2.Navigate("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=donations%40mail%2eexample&amount=&no_shipping=2&no_note=1&tax=0&currency_code=USD&bn=PP%2dDonationsBF&charset=UTF%2d8")

        End If
        Dim mesg
        mesg = "Your browser has been redirected to Paypal.com where you can donate any amount you wish. Thank you so much for helping with this cost-free, ad and spyware-free project! All donations received will help keep Bluto improving and free. (Note: If for some reason the link does not work, you can make your donations to donations@mail.example at Paypal.com). Thanks again!"
        MsgBox(mesg, vbOKOnly, "Bluto 7")
    End Sub

    ''' <summary>
    ''' Persists the bookmark tree to b7\TreeView.xml and the ImageList1 images as PNG files in
    ''' b7\icons, both under the startup folder. The drop and node-click handlers call it after
    ''' changing the tree.
    ''' </summary>
    Private Sub SaveTree()
        On Error Resume Next
        Dim AppPath As String = Application.StartupPath

        ' path to save the treeview with images resource
        'tree
        TreeViewDataAccess.SaveTreeViewData(Me.treebook, AppPath & "\b7\TreeView.xml")
        ' image
        Util.ImageListToFiles(ImageList1, AppPath & "\b7\icons\", System.Drawing.Imaging.ImageFormat.Png)


    End Sub

    ''' <summary>
    ''' Asks for a folder name and adds it as a root node with image index 1, the index
    ''' treebook_DragDrop requires of a drop target. An empty entry or Cancel, both returned by
    ''' InputBox as an empty string, adds nothing.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        On Error GoTo 1
        Dim InputFoldername As String = InputBox("Enter New Folder Name:")
        If InputFoldername = "" Then Exit Sub
        Console.WriteLine(InputFoldername)

        Dim n1 As TreeNode = treebook.Nodes.Add("Parent", InputFoldername)
        n1.ImageIndex = 1
        n1.SelectedImageIndex = 1
1:


    End Sub

    ''' <summary>
    ''' Each wheel event moves the splitter by 31 pixels: a positive Delta reduces SplitterDistance
    ''' and a negative one increases it. The title then shows the document title of the browser the
    ''' half-height rule now picks.
    ''' </summary>
    Private Sub SplitContainer1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.MouseWheel

        On Error Resume Next
        If Not SplitContainer1.Focus Then Exit Sub
        If e.Delta >= 0 Then
            SplitContainer1.SplitterDistance = SplitContainer1.SplitterDistance - 31
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                Me.Text = "Bluto 7: " & brw1.DocumentTitle
            Else
                Me.Text = "Bluto 7: " & brw2.DocumentTitle
            End If
        Else
            SplitContainer1.SplitterDistance = SplitContainer1.SplitterDistance + 31
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                Me.Text = "Bluto 7: " & brw1.DocumentTitle
            Else
                Me.Text = "Bluto 7: " & brw2.DocumentTitle
            End If
        End If
        ' DoEvents processes pending window messages, such as the repaint of the resized panes,
        ' before the handler returns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Clears the three search boxes, shows the loading animation from b7\Graphics\loader.gif in
    ''' PictureBox1 and sets ISSpinning.
    ''' </summary>
    Private Sub brw1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles brw1.Navigating
        On Error Resume Next
        txtGoogle.Text = ""
        txtDict.Text = ""
        txtWiki.Text = ""
        Dim sAppPath As String = Application.StartupPath
        PictureBox1.Image = Image.FromFile(sAppPath & "\b7\Graphics\loader.gif")
        ISSpinning = True
        Application.DoEvents()
        Dim jj As Integer
        ' The loop sets the progress bar from 0 to 100 in one pass, so the bar shows full as soon
        ' as navigation begins.
        For jj = 0 To 100
            ToolStripProgressBar1.Value = jj
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Counterpart for brw2. It sets ISSpinning2, which ToolStripButton6_Click checks, and leaves
    ''' the progress bar untouched.
    ''' </summary>
    Private Sub brw2_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles brw2.Navigating
        On Error Resume Next
        txtGoogle.Text = ""
        txtDict.Text = ""
        txtWiki.Text = ""
        Dim sAppPath As String = Application.StartupPath
        PictureBox2.Image = Image.FromFile(sAppPath & "\b7\Graphics\loader.gif")
        ISSpinning2 = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shared handler for the 30 first-pane bookmark labels. Right-click saves add1's address and
    ''' caption into the clicked slot and rewrites the slot file; any other button loads the slot's
    ''' address into add1 and navigates brw1.
    ''' </summary>
    Private Sub BMA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BMA1.MouseDown, BMA10.MouseDown, BMA11.MouseDown, BMA12.MouseDown, BMA13.MouseDown, BMA14.MouseDown, BMA15.MouseDown, BMA16.MouseDown, BMA17.MouseDown, BMA18.MouseDown, BMA19.MouseDown, BMA2.MouseDown, BMA20.MouseDown, BMA21.MouseDown, BMA22.MouseDown, BMA23.MouseDown, BMA24.MouseDown, BMA25.MouseDown, BMA26.MouseDown, BMA27.MouseDown, BMA28.MouseDown, BMA29.MouseDown, BMA3.MouseDown, BMA30.MouseDown, BMA4.MouseDown, BMA5.MouseDown, BMA6.MouseDown, BMA7.MouseDown, BMA8.MouseDown, BMA9.MouseDown
        On Error Resume Next

        Dim Code As Integer = 1

        If e.Button = Windows.Forms.MouseButtons.Right Then
            AddressBar = add1.Text
            If add1.Text = "" Then Exit Sub
            truncate()
            BMA = CType(sender, Label)
            ' The slot number comes from the label name: Mid("BMA7", 4, 2) is "7" and Mid("BMA23",
            ' 4, 2) is "23", so labels BMA1 to BMA30 map to rows 1 to 30.
            Code = CInt(Mid(sender.Name, 4, 2))
            BMA.Text = shortname
            ' Column 0 holds the caption and column 1 the address; SaveInstantly writes both.
            BookMarkStorage(Code, 0) = shortname
            BookMarkStorage(Code, 1) = add1.Text
            SaveInstantly()
        Else
            BMA = CType(sender, Label)
            Code = CInt(Mid(sender.Name, 4, 2))
            add1.Text = CType(BookMarkStorage(Code, 1), String)
            brw1.Navigate(add1.Text)
        End If


    End Sub

    ''' <summary>
    ''' Same as BMA_MouseDown for the second pane, using labels BMB1 to BMB30, add2, brw2,
    ''' BookMarkStorageB and SaveInstantlyB.
    ''' </summary>
    Private Sub BMB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BMB1.MouseDown, BMB10.MouseDown, BMB11.MouseDown, BMB12.MouseDown, BMB13.MouseDown, BMB14.MouseDown, BMB15.MouseDown, BMB16.MouseDown, BMB17.MouseDown, BMB18.MouseDown, BMB19.MouseDown, BMB2.MouseDown, BMB20.MouseDown, BMB21.MouseDown, BMB22.MouseDown, BMB23.MouseDown, BMB24.MouseDown, BMB25.MouseDown, BMB26.MouseDown, BMB27.MouseDown, BMB28.MouseDown, BMB29.MouseDown, BMB3.MouseDown, BMB30.MouseDown, BMB4.MouseDown, BMB5.MouseDown, BMB6.MouseDown, BMB7.MouseDown, BMB8.MouseDown, BMB9.MouseDown
        On Error Resume Next
        Dim Code As Integer = 1

        If e.Button = Windows.Forms.MouseButtons.Right Then
            AddressBar = add2.Text
            If add2.Text = "" Then Exit Sub
            truncate()
            BMB = CType(sender, Label)
            Code = CInt(Mid(sender.Name, 4, 2))
            BMB.Text = shortname
            BookMarkStorageB(Code, 0) = shortname
            BookMarkStorageB(Code, 1) = add2.Text
            SaveInstantlyB()
        Else
            BMB = CType(sender, Label)
            Code = CInt(Mid(sender.Name, 4, 2))
            add2.Text = CType(BookMarkStorageB(Code, 1), String)
            brw2.Navigate(add2.Text)
        End If

    End Sub

    ''' <summary>
    ''' Hovering either toolbar, or focusing either browser, clears the blue highlight that the
    ''' label hover handlers put on the current BMA and BMB labels.
    ''' </summary>
    Private Sub ToolStrip1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip1.MouseHover
        On Error Resume Next
        BMA.ForeColor = Color.Black
        BMB.ForeColor = Color.Black
    End Sub

    Private Sub ToolStrip2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip2.MouseHover
        On Error Resume Next
        BMB.ForeColor = Color.Black
        BMA.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Moves the highlight to the hovered label. The previous BMA goes back to black; the sender
    ''' then becomes BMA, turns blue and gets its stored address as a tooltip.
    ''' </summary>
    Private Sub BMA_mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMA1.MouseHover, BMA10.MouseHover, BMA11.MouseHover, BMA12.MouseHover, BMA13.MouseHover, BMA14.MouseHover, BMA15.MouseHover, BMA16.MouseHover, BMA17.MouseHover, BMA18.MouseHover, BMA19.MouseHover, BMA2.MouseHover, BMA20.MouseHover, BMA21.MouseHover, BMA22.MouseHover, BMA23.MouseHover, BMA24.MouseHover, BMA25.MouseHover, BMA26.MouseHover, BMA27.MouseHover, BMA28.MouseHover, BMA29.MouseHover, BMA3.MouseHover, BMA30.MouseHover, BMA4.MouseHover, BMA5.MouseHover, BMA6.MouseHover, BMA7.MouseHover, BMA8.MouseHover, BMA9.MouseHover
        On Error Resume Next
        BMA.ForeColor = Color.Black
        BMA = CType(sender, Label)
        Dim Code As Integer = CInt(Mid(sender.Name, 4, 2))

        BMAtip.SetToolTip(BMA, CType(BookMarkStorage(Code, 1), String))
        BMA.ForeColor = Color.Blue

    End Sub

    Private Sub brw1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles brw1.GotFocus
        On Error Resume Next
        BMB.ForeColor = Color.Black
        BMA.ForeColor = Color.Black

    End Sub

    Private Sub brw2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles brw2.GotFocus
        On Error Resume Next
        BMB.ForeColor = Color.Black
        BMA.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Second-pane counterpart of BMA_mousehover, using BMB, BMBtip and BookMarkStorageB.
    ''' </summary>
    Private Sub BMB_mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMB1.MouseHover, BMB10.MouseHover, BMB11.MouseHover, BMB12.MouseHover, BMB13.MouseHover, BMB14.MouseHover, BMB15.MouseHover, BMB16.MouseHover, BMB17.MouseHover, BMB18.MouseHover, BMB19.MouseHover, BMB2.MouseHover, BMB20.MouseHover, BMB21.MouseHover, BMB22.MouseHover, BMB23.MouseHover, BMB24.MouseHover, BMB25.MouseHover, BMB26.MouseHover, BMB27.MouseHover, BMB28.MouseHover, BMB29.MouseHover, BMB3.MouseHover, BMB30.MouseHover, BMB4.MouseHover, BMB5.MouseHover, BMB6.MouseHover, BMB7.MouseHover, BMB8.MouseHover, BMB9.MouseHover
        On Error Resume Next
        BMB.ForeColor = Color.Black
        BMB = CType(sender, Label)
        Dim Code As Integer = CInt(Mid(sender.Name, 4, 2))

        BMBtip.SetToolTip(BMB, CType(BookMarkStorageB(Code, 1), String))
        BMB.ForeColor = Color.Blue

    End Sub

    Private Sub BMA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMA1.Click, BMA10.Click, BMA11.Click, BMA12.Click, BMA13.Click, BMA14.Click, BMA15.Click, BMA16.Click, BMA17.Click, BMA18.Click, BMA19.Click, BMA2.Click, BMA20.Click, BMA21.Click, BMA22.Click, BMA23.Click, BMA24.Click, BMA25.Click, BMA26.Click, BMA27.Click, BMA28.Click, BMA29.Click, BMA3.Click, BMA30.Click, BMA4.Click, BMA5.Click, BMA6.Click, BMA7.Click, BMA8.Click, BMA9.Click
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' A right-click on empty toolbar space, where GetItemAt finds no item, saves add1 into the
    ''' first label whose text is empty. Any other button navigates brw1 to the fixed home address.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        On Error GoTo 1
        If ToolStrip1.GetItemAt(e.Location) IsNot Nothing Then Exit Sub
        Dim Code As Integer = 1
        If e.Button = Windows.Forms.MouseButtons.Right Then
            BMA = CType(Me.GetControlByName(Me, "BMA" & Code), Label)
            ' Scans BMA1, BMA2 and so on by name. When all 30 have text, the lookup for BMA31
            ' returns Nothing; reading its Text then raises an error, and On Error GoTo 1 leaves
            ' without saving.
            While Not BMA.Text = ""
                Code = Code + 1
                BMA = CType(Me.GetControlByName(Me, "BMA" & Code), Label)
            End While
            AddressBar = add1.Text
            If add1.Text = "" Then Exit Sub
            truncate()
            BMA.Text = shortname
            BookMarkStorage(Code, 0) = shortname
            BookMarkStorage(Code, 1) = add1.Text
            SaveInstantly()
        Else
            add1.Text = "www.homepage.example"
            brw1.Navigate("www.homepage.example")
        End If
1:
    End Sub

    ''' <summary>
    ''' Second-pane counterpart, looking labels up in SplitContainer1.Panel2 through
    ''' GetControlByNameb. Here BMB is a local variable, not the form's BMB field.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        On Error GoTo 1
        If ToolStrip2.GetItemAt(e.Location) IsNot Nothing Then Exit Sub
        Dim BMB As New Label
        Dim Code As Integer = 1

        If e.Button = Windows.Forms.MouseButtons.Right Then
            BMB = CType(Me.GetControlByNameb(Me, "BMB" & Code), Label)
            While Not BMB.Text = ""
                Code = Code + 1
                BMB = CType(Me.GetControlByNameb(Me, "BMB" & Code), Label)
            End While
            AddressBar = add2.Text
            If add2.Text = "" Then Exit Sub
            truncate()
            BMB.Text = shortname
            BookMarkStorageB(Code, 0) = shortname
            BookMarkStorageB(Code, 1) = add2.Text
            SaveInstantlyB()
        Else
            add2.Text = "www.homepage.example"
            brw2.Navigate("www.homepage.example")
        End If

1:
    End Sub

    ''' <summary>
    ''' Rewrites b7\Captions7.dll under the startup folder as 60 text lines: for slots 1 to 30 in
    ''' order, the caption and then the address. A reader must take the lines back in the same
    ''' order.
    ''' </summary>
    Private Sub SaveInstantly()
        On Error Resume Next
        Dim AppPath As String = Application.StartupPath
        Dim strBooks As String
        strBooks = AppPath & "\b7\Captions7.dll"
        Dim writer As New StreamWriter(strBooks)
        Dim r As Integer
        Dim c As Integer

        For r = 1 To 30
            For c = 0 To 1
                writer.WriteLine(BookMarkStorage(r, c))
            Next c


        Next r
        writer.Close()
    End Sub

    ''' <summary>
    ''' Same layout as SaveInstantly, written from BookMarkStorageB to b7\Captions7b.dll.
    ''' </summary>
    Private Sub SaveInstantlyB()
        On Error Resume Next
        Dim AppPath As String = Application.StartupPath
        Dim strBooks As String
        strBooks = AppPath & "\b7\Captions7b.dll"
        Dim writer As New StreamWriter(strBooks)
        Dim r As Integer
        Dim c As Integer

        For r = 1 To 30
            For c = 0 To 1
                writer.WriteLine(BookMarkStorageB(r, c))
            Next c


        Next r
        writer.Close()
    End Sub

    ''' <summary>
    ''' Returns the first control with the given name, or Nothing. The search covers only the form's
    ''' own Controls collection, whatever pobjParent is, so controls inside containers are not
    ''' found.
    ''' </summary>
    Private Function GetControlByName(ByVal pobjParent As System.Windows.Forms.Control, ByVal pstrCtlName As String) As System.Windows.Forms.Control
        On Error Resume Next
        Dim objCtl As System.Windows.Forms.Control

        ' THIS CODE JUMPS OUT OF THE LOOP,
        ' BUT IT IS EFFICIENT BECAUSE IT EXITS WHEN IT FINDS WHAT IT IS LOOKING FOR
        For Each objCtl In Me.Controls
            If objCtl.Name = pstrCtlName Then
                Return objCtl    'we have found it -- exit the function
            End If
        Next objCtl

        'we did not exit the function so it was not found.
        Return Nothing

    End Function
    ''' <summary>
    ''' Same search over SplitContainer1.Panel2.Controls, where the BMB labels are looked up.
    ''' </summary>
    Private Function GetControlByNameb(ByVal pobjParent As System.Windows.Forms.Control, ByVal pstrCtlName As String) As System.Windows.Forms.Control
        On Error Resume Next
        Dim objCtl As System.Windows.Forms.Control

        ' THIS CODE JUMPS OUT OF THE LOOP,
        ' BUT IT IS EFFICIENT BECAUSE IT EXITS WHEN IT FINDS WHAT IT IS LOOKING FOR
        For Each objCtl In SplitContainer1.Panel2.Controls
            If objCtl.Name = pstrCtlName Then
                Return objCtl    'we have found it -- exit the function
            End If
        Next objCtl

        'we did not exit the function so it was not found.
        Return Nothing

    End Function

    ''' <summary>
    ''' After an icon file is deleted, shifts each later icon down one number so the numbering has
    ''' no gap. With DeletedIndex 3 and six files, the loop runs 4 to 6: 4.Png moves to 3.Png and
    ''' 5.Png to 4.Png, while the missing 6.Png throws FileNotFoundException, which is caught and
    ''' skipped. DeletedIndex itself stays incremented.
    ''' </summary>
    Private Sub RenameFiles()
        Dim di As New IO.DirectoryInfo(Application.StartupPath & "\b7\icons\")
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.Png")
        Dim amount As Integer


        amount = IO.Directory.GetFiles(Application.StartupPath & "\b7\icons\").Length
        DeletedIndex += 1
        For a = DeletedIndex To amount
            Try
                Dim fif As New IO.FileInfo(Application.StartupPath & "\b7\icons\" & a & ".Png")

                If fif.Exists Then

                    ' Val reads the leading number of the file name, so "4.Png" gives 4 and the
                    ' target name is "3.Png".
                    Dim fileA As String = Val(fif.Name)
                    Dim someNumber2 As Integer = fileA - 1
                    Dim fileX As String = CStr(someNumber2)
                    Dim fileConverted As String = fileA & ".Png"
                    Dim fileConverted2 As String = fileX & ".Png"
                    IO.File.Move(Application.StartupPath & "\b7\icons\" & fileConverted, Application.StartupPath & "\b7\icons\" & fileConverted2)
                Else
                    Throw New FileNotFoundException()
                End If


            Catch ex As FileNotFoundException
            End Try
        Next

    End Sub

#End Region


End Class
