' Runs the main form's two collapsible side panels, the split browser view, and the small widgets
' inside the panels: downloaded images, a chart refreshed by timDow, a tip box, page zoom, an
' always-on-top toggle and an update check. Two shared flags hold the layout state. sidetoggler
' controls the left bookmark tree and sidetoggler2 controls the right tools panel; a left click on
' ProgressBar1 or ProgressBar2 flips one of them. Each of the four flag combinations maps to a
' SplitContainer1 width of Me.Width minus 302, 163 or 22. Several click handlers open a page in
' brw1 when the splitter is at or below half the form height, and in brw2 otherwise. The
' background workers call back onto the UI thread before they touch controls.
Imports System.IO
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups four integer edge values into one value type.
    ''' </summary>
    Structure side
        Public left, right, top, bottom As Integer

    End Structure

    Public Class ReflectionInfo
        ''' <summary>
        ''' Uses reflection on the form's runtime type to find an instance field named "_" plus
        ''' Name, matching case-insensitively and including non-public fields, and returns that
        ''' field's value. It returns Nothing when no such field exists, so callers must check for
        ''' Nothing before using the result.
        ''' </summary>
        Public Shared Function GetControlByName(ByVal Name As String, ByVal CurrentForm As Form) As Control
            On Error Resume Next
            Dim ControlField As Reflection.FieldInfo
            ControlField = CurrentForm.GetType().GetField("_" & Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public _
                                                             Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If ControlField Is Nothing Then
                GetControlByName = Nothing
                Exit Function
            End If
            GetControlByName = ControlField.GetValue(CurrentForm)
        End Function
    End Class

    ''' <summary>
    ''' Holds the optical zoom command ID and the no-prompt execution option from the standard OLE
    ''' command-target enumerations.
    ''' </summary>
    Private Class OleCmd

        Public Enum OLECMDID
            OLECMDID_OPTICAL_ZOOM = 63
        End Enum

        Public Enum OLECMDEXECOPT
            OLECMDEXECOPT_DONTPROMPTUSER = 2
        End Enum
    End Class


    ''' <summary>
    ''' A left click flips sidetoggler and lays out both panels from the two flags. The four
    ''' branches cover every combination and each one exits, so the lines after them run only for
    ''' other buttons. Worked example for a form 1000 wide: both panels open gives a width of 698,
    ''' only the left panel open gives 837, and both closed gives 978.
    ''' </summary>
    Private Sub ProgressBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ProgressBar1.MouseDown
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sidetoggler = Not sidetoggler
            If sidetoggler = True And sidetoggler2 = True Then
                ' While the tree is shown, the browser area starts at add1.Left; when the tree is
                ' hidden, it moves left to treebook.Left to take over the tree's space.
                SplitContainer1.Left = add1.Left
                SplitContainer1.Width = Me.Width - 302
                ' TrackBar1 is shown here only because the right panel is also open; the right
                ' panel's own handler hides it again when that panel closes.
                TrackBar1.Visible = True
                PictureBox3.Visible = True
                treebook.Visible = True
                lblBookmarks.Visible = True
                Exit Sub
            ElseIf sidetoggler = False And sidetoggler2 = False Then
                PictureBox3.Visible = False
                treebook.Visible = False
                lblBookmarks.Visible = False
                SplitContainer1.Left = treebook.Left
                SplitContainer1.Width = Me.Width - 22
                Exit Sub
            ElseIf sidetoggler = True And sidetoggler2 = False Then
                SplitContainer1.Left = add1.Left
                SplitContainer1.Width = Me.Width - 163
                PictureBox3.Visible = True
                treebook.Visible = True
                lblBookmarks.Visible = True
                Exit Sub
            ElseIf sidetoggler = False And sidetoggler2 = True Then
                PictureBox3.Visible = False
                treebook.Visible = False
                lblBookmarks.Visible = False
                SplitContainer1.Left = treebook.Left
                SplitContainer1.Width = Me.Width - 163
                Exit Sub
            End If
        End If

        ' Reached only for non-left buttons. It sizes the lower browser to the lower pane minus 20
        ' pixels and to brw1's width, so both panes line up.
        brw2.Height = SplitContainer1.Panel2.Height - 20
        brw2.Width = brw1.Width

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The pane is treated as collapsed when the splitter sits at the container's bottom:
            ' 4 pixels above it on Windows, 4 or 5 under Mono. A right click toggles between half
            ' the form height and Height - 29; for example, a form 800 high gives 400 or 771.
            If SplitContainer1.SplitterDistance + 5 >= SplitContainer1.Height Then
                SplitContainer1.SplitterDistance = Int(Me.Height / 2)
            ElseIf SplitContainer1.SplitterDistance + 4 <> SplitContainer1.Height Then
                SplitContainer1.SplitterDistance = Me.Height - 29
            End If
            SplitContainer1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A left click flips sidetoggler2. Opening the panel starts the chart timer, loads a new tip
    ''' and shows the tool controls. Closing it hides the same controls and stops the timer. Both
    ''' directions end with the same width table that ProgressBar1 uses.
    ''' </summary>
    Private Sub ProgressBar2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ProgressBar2.MouseDown
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sidetoggler2 = Not sidetoggler2
            If sidetoggler2 = True Then
                timDow.Enabled = True
                Newtip()
                ' Processes pending window messages after Newtip, before the many visibility
                ' changes that follow.
                Application.DoEvents()

                cmdReset.Visible = True
                TrackBar1.Visible = True
                txtTip.Visible = True
                grptip.Visible = True
                lblTip.Visible = True

                Pix.Visible = True
                dow.Visible = True
                pix2.Visible = True
                GroupBox1.Visible = True
                lblWiki.Visible = True
                txtWiki.Visible = True
                CmdWiki.Visible = True
                lblgoogle.Visible = True
                txtGoogle.Visible = True
                cmdGoogle.Visible = True
                lblDict.Visible = True
                txtDict.Visible = True
                cmdDict.Visible = True
                Label2.Visible = True
                Label6.Visible = True
                cmdPlay.Visible = True
                cmdStop.Visible = True
                Label3.Visible = True
                Label5.Visible = True
                If sidetoggler2 = True Then
                    ' The tip box only fits when the form is taller than 790. On a form 900 high,
                    ' grptip becomes 134 high and txtTip becomes 109.
                    If Me.Height <= 790 Then
                        lblTip.Visible = False
                        txtTip.Visible = False
                        grptip.Visible = False
                    Else
                        lblTip.Visible = True
                        txtTip.Visible = True
                        grptip.Visible = True
                        grptip.Height = Me.Height - 766
                        txtTip.Height = grptip.Height - 25
                    End If
                End If

            Else

                Label5.Visible = False
                Label2.Visible = False
                Label6.Visible = False
                cmdPlay.Visible = False
                cmdStop.Visible = False
                Label9.Visible = False
                Label3.Visible = False
                lblDict.Visible = False
                txtDict.Visible = False
                cmdDict.Visible = False
                lblgoogle.Visible = False
                txtGoogle.Visible = False
                cmdGoogle.Visible = False
                lblWiki.Visible = False
                txtWiki.Visible = False
                CmdWiki.Visible = False
                GroupBox1.Visible = False
                pix2.Visible = False
                dow.Visible = False
                Pix.Visible = False
                ' Stopping timDow here means no chart downloads run while the chart is hidden.
                timDow.Enabled = False
                TrackBar1.Visible = False
                cmdReset.Visible = False

                txtTip.Visible = False
                grptip.Visible = False
                lblTip.Visible = False

            End If

            ' Same widths as in ProgressBar1's handler. PictureBox5 is shown exactly when the
            ' right panel is open.
            If sidetoggler = True And sidetoggler2 = True Then
                SplitContainer1.Left = add1.Left
                SplitContainer1.Width = Me.Width - 302
                PictureBox5.Visible = True
                Exit Sub
            ElseIf sidetoggler = False And sidetoggler2 = False Then
                SplitContainer1.Left = treebook.Left
                SplitContainer1.Width = Me.Width - 22
                PictureBox5.Visible = False
                Exit Sub
            ElseIf sidetoggler = True And sidetoggler2 = False Then
                SplitContainer1.Left = add1.Left
                SplitContainer1.Width = Me.Width - 163
                PictureBox5.Visible = False
                Exit Sub
            ElseIf sidetoggler = False And sidetoggler2 = True Then
                SplitContainer1.Left = treebook.Left
                SplitContainer1.Width = Me.Width - 163
                PictureBox5.Visible = True
                Exit Sub
            End If
        End If

        ' Reached only for non-left buttons, as in ProgressBar1's handler.
        brw2.Height = SplitContainer1.Panel2.Height - 20
        brw2.Width = brw1.Width

        ' Same splitter toggle as the right click on ProgressBar1, so either bar can switch the
        ' pane sizes.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If SplitContainer1.SplitterDistance + 5 >= SplitContainer1.Height Then
                SplitContainer1.SplitterDistance = Int(Me.Height / 2)
            ElseIf SplitContainer1.SplitterDistance + 4 <> SplitContainer1.Height Then
                SplitContainer1.SplitterDistance = Me.Height - 29
            End If
            SplitContainer1.Focus()
        End If

    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseDown

    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown

    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        On Error Resume Next
        frmHelp.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the full image in the larger-looking pane. On an 800-high form, a splitter distance of
    ''' 400 or more targets brw1; anything less targets brw2.
    ''' </summary>
    Private Sub Pix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pix.Click
        On Error Resume Next
        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("http://sirocco.accuweather.com/nx_mosaic_640x480_public/sir/inmasirus_.gif")
        Else
            brw2.Navigate("http://sirocco.accuweather.com/nx_mosaic_640x480_public/sir/inmasirus_.gif")
        End If

    End Sub

    ''' <summary>
    ''' Builds a date-based image address from the current month and day; for example, March 5 gives
    ''' "0305" followed by a fixed suffix. It then downloads the bytes synchronously and decodes
    ''' them from a memory stream into a stretched Bitmap, and does the same for Pix with a fixed
    ''' address. With Resume Next, a failed download skips that assignment, so the picture box keeps
    ''' its previous image.
    ''' </summary>
    Private Sub LoadSidePix()
        On Error Resume Next
        strYearpix = Val(Format(Now, "yyyy"))
        strMonthpix = Format(Now, "MM")
        strDaypix = Format(Now, "dd")
        strYearpix = Val(Format(Now, "yyyy")) - 4
        strFilenamepix = "http://ak.imgfarm.com/images/today/user/" & strMonthpix & strDaypix & "07user_lg.jpg"
        pix2.Image = New System.Drawing.Bitmap(New System.IO.MemoryStream(New System.Net.WebClient().DownloadData(strFilenamepix)))
        pix2.SizeMode = PictureBoxSizeMode.StretchImage
        strFilenamepix = "http://sirocco.accuweather.com/nx_mosaic_640x480_public/sir/inmasirus_.gif"
        Pix.Image = New System.Drawing.Bitmap(New System.IO.MemoryStream(New System.Net.WebClient().DownloadData(strFilenamepix)))
        Pix.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Downloads the chart image on every tick and replaces dow's image. The timer runs only while
    ''' the right panel is open and the form is not being resized (see ResizeBegin and ResizeEnd).
    ''' DoEvents first processes pending messages.
    ''' </summary>
    Private Sub timDow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timDow.Tick
        On Error Resume Next
        Application.DoEvents()
        market = "http://bigcharts.marketwatch.com/charts/gqplus/fpDJIA-narrow.gqplus?137"
        dow.Image = New System.Drawing.Bitmap(New System.IO.MemoryStream(New System.Net.WebClient().DownloadData(market)))
        dow.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub dow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dow.Click
        ' Any error jumps to the label at the end, so a failed navigation exits quietly.
        On Error GoTo L0
        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("http://bigcharts.marketwatch.com/")
        Else
            brw2.Navigate("http://bigcharts.marketwatch.com/")
        End If
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' Rebuilds the same month-and-day address as LoadSidePix and opens it in the pane chosen by
    ''' the half-height rule used in Pix_Click.
    ''' </summary>
    Private Sub pix2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pix2.Click
        On Error Resume Next
        strYearpix = Val(Format(Now, "yyyy"))
        strMonthpix = Format(Now, "MM")
        strDaypix = Format(Now, "dd")
        strYearpix = Val(Format(Now, "yyyy")) - 4
        strFilenamepix = "http://ak.imgfarm.com/images/today/user/" & strMonthpix & strDaypix & "07user_lg.jpg"
        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate(strFilenamepix)
        Else
            brw2.Navigate(strFilenamepix)
        End If

    End Sub



    Private Sub quote()
        On Error Resume Next


    End Sub

    ''' <summary>
    ''' Reapplies only the width from the two panel flags. Left position and visibility are left as
    ''' the MouseDown handlers set them.
    ''' </summary>
    Private Sub HowToSize()
        On Error Resume Next

        If sidetoggler = True And sidetoggler2 = True Then
            SplitContainer1.Width = Me.Width - 302
        ElseIf sidetoggler = False And sidetoggler2 = False Then
            SplitContainer1.Width = Me.Width - 22
        ElseIf sidetoggler = True And sidetoggler2 = False Then
            SplitContainer1.Width = Me.Width - 163
        ElseIf sidetoggler = False And sidetoggler2 = True Then
            SplitContainer1.Width = Me.Width - 163
        Else

        End If

    End Sub

    ''' <summary>
    ''' Loads the player page into brwnews and shows Label9 until Timer3's next tick hides it.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click
        On Error Resume Next
        brwnews.Navigate("http://player.streamtheworld.com/_players/citadel/?sid=826&nid=2920")
        Label9.Visible = True
        Timer3.Enabled = True

    End Sub


    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        On Error Resume Next


        ' Stops playback by navigating brwnews away, which unloads the player page.
        brwnews.Navigate("google.com")

    End Sub

    ''' <summary>
    ''' Runs once per cmdPlay click, because it disables itself after hiding Label9.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        On Error Resume Next
        Label9.Visible = False
        Timer3.Enabled = False
    End Sub

    ''' <summary>
    ''' When zoomtoggle is set, zoom follows form height relative to MaxSize. For example, a height
    ''' of 600 with MaxSize 1200 gives 50 percent. Unlike SizeChanged, this path does not clamp the
    ''' percentage.
    ''' </summary>
    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        On Error Resume Next
        If zoomtoggle = True Then
            Dim percent As Integer = Int(Me.Height * 100 / MaxSize)
            ZoomPage(brw1, percent)
            ZoomPage(brw2, percent)
        Else
            ZoomPage(brw1, 100)
            ZoomPage(brw2, 100)
        End If
    End Sub

    Private Sub BW2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW2.DoWork
        On Error Resume Next
        ' This work sets controls, which belong to the UI thread, so it runs there.
        If InvokeRequired Then Invoke(New System.ComponentModel.DoWorkEventHandler(AddressOf BW2_DoWork), sender, e) : Exit Sub
        PictureBox5.Visible = False
        ISSpinning = False
        ISSpinning2 = False
        ' Sets both bars to twice the form height; for example, an 800-high form gives bars 1600
        ' high.
        ProgressBar1.Height = Me.Height + Me.Height
        ProgressBar2.Height = Me.Height + Me.Height
        ' Loads the side images first. The status page is then navigated in webstatus and also
        ' downloaded again by CheckStatus.
        LoadSidePix()
        webstatus.Navigate("http://updates.example/BlutoStatus.htm")
        CheckStatus()
        BW2.Dispose()
    End Sub
    Private Sub BW3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW3.DoWork
        On Error Resume Next
        ' The panes belong to the UI thread, so this work runs there.
        If InvokeRequired Then Invoke(New System.ComponentModel.DoWorkEventHandler(AddressOf BW3_DoWork), sender, e) : Exit Sub
        ' Resets the lower pane to its home page and loads the usage page into brwnews.
        brw2.GoHome()
        brwnews.Navigate("http://updates.example/BlutoUses.htm")
        BW3.Dispose()
    End Sub

    Private Sub treebook_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles treebook.KeyUp
        On Error Resume Next
        ' F2 turns on label editing only for this edit. AfterLabelEdit turns it off again, so
        ' clicking a node never starts an edit by itself.
        If e.KeyCode = Keys.F2 Then
            treebook.LabelEdit = True
            treebook.SelectedNode.BeginEdit()
        End If
    End Sub

    Private Sub treebook_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles treebook.AfterLabelEdit
        On Error Resume Next
        treebook.LabelEdit = False

        ' A missing or whitespace-only label is cancelled, so the node keeps its old text.
        If e.Label Is Nothing OrElse e.Label.Trim.Length = 0 Then

            e.CancelEdit = True

        End If
    End Sub

    ''' <summary>
    ''' Flips TopOn and applies it. Image 0 of ImageList2 marks the on state and image 1 the off
    ''' state, the same as the status-label click handler.
    ''' </summary>
    Private Sub TopOnLoad()
        On Error Resume Next
        TopOn = Not TopOn
        If TopOn = True Then
            ToolStripStatusLabel2.ToolTipText = "Always On Top (On)"
            ToolStripStatusLabel2.Image = ImageList2.Images.Item(0)
            Me.TopMost = True
        Else
            Me.TopMost = False
            ToolStripStatusLabel2.Image = ImageList2.Images.Item(1)
            ToolStripStatusLabel2.ToolTipText = "Always On Top (Off)"
        End If

    End Sub

    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        On Error Resume Next
        TopOn = Not TopOn
        If TopOn = True Then
            ToolStripStatusLabel2.ToolTipText = "Always On Top (On)"
            ToolStripStatusLabel2.Image = ImageList2.Images.Item(0)
            Me.TopMost = True
        Else
            Me.TopMost = False
            ToolStripStatusLabel2.Image = ImageList2.Images.Item(1)
            ToolStripStatusLabel2.ToolTipText = "Always On Top (Off)"
        End If
    End Sub

    ''' <summary>
    ''' Reads a version number from the status page and sets the update icon and tooltip from it.
    ''' </summary>
    Private Sub CheckStatus()
        On Error Resume Next
        Dim client As New System.Net.WebClient
        Dim page As String
        Dim Updates As String
        page = client.DownloadString("http://updates.example/BlutoStatus.htm")
        Updates = Mid(page, 20, 3)
        ' Val reads the number in Updates, and 0 when it holds none. Mid is 1-based, so this reads
        ' characters 20 to 22 of the status page; a page shorter than 20 characters or a failed
        ' download gives an empty string.
        If Val(Updates) > 126 Then
            ToolStripStatusLabel3.ToolTipText = "Update available, click here to download."
            ToolStripStatusLabel3.Image = ImageList3.Images.Item(0)
        Else
            ToolStripStatusLabel3.ToolTipText = "Bluto is up to date."
            ToolStripStatusLabel3.Image = ImageList3.Images.Item(1)
        End If

    End Sub

    Private Sub ToolStripStatusLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel3.Click
        On Error Resume Next
        ' The tooltip text serves as the update state, so this string must match the one set in
        ' CheckStatus exactly.
        If ToolStripStatusLabel3.ToolTipText = "Update available, click here to download." Then
            webstatus.Navigate("http://updates.example/Bluto7.zip")
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Shows the current value as the tooltip title and applies it as the zoom percentage to
        ' both panes.
        ToolTip2.ToolTipTitle = TrackBar1.Value & "%"
        ZoomPage(brw1, TrackBar1.Value)
        ZoomPage(brw2, TrackBar1.Value)
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' Setting the value does not raise Scroll, so the zoom is applied here directly.
        TrackBar1.Value = 100
        ZoomPage(brw1, TrackBar1.Value)
        ZoomPage(brw2, TrackBar1.Value)
    End Sub

    Private Sub TrackBar1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.MouseHover
        ToolTip2.ToolTipTitle = TrackBar1.Value & "%"
    End Sub

    ''' <summary>
    ''' Resumes the chart refresh that ResizeBegin paused, but only if the right panel is open.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        On Error Resume Next
        If sidetoggler2 = True Then
            timDow.Enabled = True
        End If
        SplitContainer1.Focus()
    End Sub

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next

        If zoomtoggle = True Then
            ' 100 / MaxSize is computed first, then scaled by height and truncated. The result is
            ' clamped to 1 through 100. For example, with MaxSize 1000, a height of 1200 gives
            ' 120, clamped to 100, and a height of 0 gives 0, raised to 1.
            Dim percent As Integer = Int(Me.Height * (100 / MaxSize))
            If percent <= 0 Then percent = 1
            If percent > 100 Then percent = 100
            ZoomPage(brw1, percent)
            ZoomPage(brw2, percent)
        Else
            ZoomPage(brw1, 100)
            ZoomPage(brw2, 100)
        End If

    End Sub

    Private Sub frmMain_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Pauses the chart download for the length of a drag.
        timDow.Enabled = False
    End Sub

End Class
