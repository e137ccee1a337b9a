' Runs the main browser form's startup, shutdown and two-pane browsing. On load it restores
' settings, bookmarks, tips, tree icons and the tree from files in the b7 folder beside the
' executable, and on close it writes the tree, icons and the zoom and TopOn flags back. B7B.ini is
' written by frmMain_FormClosing and read by frmMain_Load, so the two must agree on its layout.
' Address, search and drag-drop input is sent to one of the two WebBrowser panes. The search
' commands and Email pick the top pane when the splitter sits at or below half the form height,
' and the bottom pane otherwise. Most handlers use On Error Resume Next, so a failing statement is
' skipped and the next one runs.
Option Explicit On
Imports System.IO
Imports System.Windows.Forms.WebBrowser
Imports System.Runtime.InteropServices.ComTypes
Imports System.Net
Imports System.Drawing
Imports System.Drawing.Image
Imports TreeViewXml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the tree, its icons and the two on/off flags when the form closes. Under On Error
    ''' Resume Next a failed save is skipped and the remaining steps still run, so a missing b7
    ''' folder does not stop the form from closing.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        Dim strFileName As String
        Dim sw As StreamWriter

        ' The tree is collapsed before its XML is written out.
        treebook.CollapseAll()

        Dim mainAppPath As String = Application.StartupPath

        TreeViewDataAccess.SaveTreeViewData(treebook, mainAppPath & "\b7\TreeView.xml")
        Util.ImageListToFiles(ImageList1, mainAppPath & "\b7\icons\", System.Drawing.Imaging.ImageFormat.Png)

        ' B7B.ini holds two lines, 1 meaning on and 2 meaning off, and frmMain_Load reads them
        ' back in the same order.
        strFileName = mainAppPath & "\b7\B7B.ini"

        ' A StreamWriter opened on a path creates or overwrites the file, so only the two current
        ' lines remain.
        sw = New StreamWriter(strFileName)

        If zoomtoggle Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(2)
        End If

        If TopOn Then
            sw.WriteLine(1)
        Else
            sw.WriteLine(2)
        End If

        sw.Close()

    End Sub

    ''' <summary>
    ''' Flips zoomtoggle and applies the result to both panes. When zoom is on, the percentage is
    ''' the current form height as a share of MaxSize, the height captured at load: loaded at 800
    ''' and now 600 gives 600*100/800 = 75. When it is off, both panes return to 100. The body
    ''' matches TSZoom_Click.
    ''' </summary>
    Private Sub zoomload()

        On Error Resume Next

        zoomtoggle = Not zoomtoggle

        If zoomtoggle Then
            Dim x As Integer
            ' Int truncates, so a height of 799 against 800 gives 99.875, which becomes 99.
            x = CInt(Int(Me.Height * 100 / MaxSize))

            ZoomPage(brw1, x)
            ZoomPage(brw2, x)
            TSZoom.ToolTipText = "Zoom with Resize (On)"
            ' ImageList2 image 2 marks the on state and image 3 the off state.
            TSZoom.Image = ImageList2.Images.Item(2)
        Else
            ZoomPage(brw1, 100)
            ZoomPage(brw2, 100)
            TSZoom.ToolTipText = "Zoom with Resize (Off)"
            TSZoom.Image = ImageList2.Images.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' Restores the saved state in a fixed order: ini files, splitter layout, background workers,
    ''' bookmark captions into labels BMA1 to BMA30 and BMB1 to BMB30, tree icons, the tree, then
    ''' tips. A missing file only skips the failing lines, and the rest of the load still runs with
    ''' default values.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Dim mainAppPath As String = Application.StartupPath

        ' Bookmark slots 1 to 30, each a caption (column 0) and an address (column 1); tips to 28.
        ReDim BookMarkStorage(30, 1), BookMarkStorageB(30, 1), Tips(28)

        sidetoggler = False
        sidetoggler2 = False

        ' MaxSize is the reference height that zoomload and TSZoom_Click divide by on later
        ' resizes.
        MaxSize = Me.Height

        Dim varTop As Integer

        ' A first line of "1" in B7.ini makes Form4 visible.
        Dim sr2 As StreamReader = File.OpenText(mainAppPath & "\b7\B7.ini") 'one line first time...>>>

        Dim varstartrecord2 As String = sr2.ReadLine

        ' Option Strict is not on, so the string read from the file is compared as a number here.
        If varstartrecord2 = 1 Then
            Form4.Visible = True
        End If
        sr2.Close()


        Dim sr As StreamReader = File.OpenText(mainAppPath & "\b7\B7B.ini") 'two lines from now on>>>

        ' The first stored line is the zoom state. Each branch sets the opposite flag because
        ' zoomload flips it again. Stored 1 sets True, negates it to False, and zoomload turns it
        ' back on and applies the zoom. Any other value, including an unreadable line, sets True
        ' without calling zoomload, so no zoom is applied.
        varTop = CInt(sr.ReadLine)

        If varTop = 1 Then
            zoomtoggle = True
            zoomtoggle = Not zoomtoggle
            zoomload()
        ElseIf varTop = 2 Then
            zoomtoggle = False
            zoomtoggle = Not zoomtoggle
            zoomload()
        Else
            zoomtoggle = True
        End If

        ' This second line must stay in the same order as the two lines written in
        ' frmMain_FormClosing: zoom first, then TopOn.
        varTop = CInt(sr.ReadLine)

        ' The TopOn flag follows the same pattern, and TopOnLoad is called with the flag already
        ' set to the opposite of the stored value. An unrecognised line leaves TopOn False, and
        ' TopOnLoad is not called.
        If varTop = 1 Then
            TopOn = True
            TopOn = Not TopOn
            TopOnLoad()
        ElseIf varTop = 2 Then
            TopOn = False
            TopOn = Not TopOn
            TopOnLoad()
        Else
            TopOn = False
        End If

        sr.Close()
        SplitContainer1.Left = treebook.Left
        SplitContainer1.Width = Me.Width - 22
        BW2.RunWorkerAsync()
        BW3.RunWorkerAsync()
        BW.RunWorkerAsync()
        brw1.GoHome()

        Dim h As Integer
        ' Captions7.dll is read as plain text of 60 lines, a caption then an address for each of
        ' slots 1 to 30. A short file leaves the later slots as Nothing, and slot 0 is never
        ' filled.
        Dim sr5 As StreamReader = File.OpenText(mainAppPath & "\b7\Captions7.dll") ' BOOKMARKS 

        Dim f As Integer
        For f = 1 To 30
            BookMarkStorage(f, 0) = sr5.ReadLine
            BookMarkStorage(f, 1) = sr5.ReadLine
        Next
        sr5.Close()

        For h = 1 To 30
            ' Labels are found by the names BMA1 to BMA30 and show only the caption; the address
            ' stays in BookMarkStorage.
            BMA = CType(GetControlByName(Me, "BMA" & h), Label)
            BMA.Text = BookMarkStorage(h, 0)
            BMA.BringToFront()
        Next

        ' The second bookmark set uses the same two-lines-per-slot layout and fills the BMB
        ' labels.
        Dim sr6 As StreamReader = File.OpenText(mainAppPath & "\b7\Captions7b.dll") ' BOOKMARKS 

        For f = 1 To 30
            BookMarkStorageB(f, 0) = sr6.ReadLine
            BookMarkStorageB(f, 1) = sr6.ReadLine
        Next
        sr6.Close()

        For h = 1 To 30
            BMB = CType(GetControlByNameb(Me, "BMB" & h), Label)
            BMB.Text = BookMarkStorageB(h, 0)
            BMB.BringToFront()
        Next

        ' The splitter starts near the bottom, so the top pane gets almost all the space. The
        ' width of Width - 146 is replaced two lines later by Width - 22 from treebook.Left, which
        ' matches the wide layout TSSidebar_Click uses when sidetoggler is False.
        SplitContainer1.SplitterDistance = Me.Height - 29
        SplitContainer1.Width = Me.Width - 146
        brw2.Height = SplitContainer1.Panel2.Height
        SplitContainer1.Left = treebook.Left
        SplitContainer1.Width = Me.Width - 22
        brw1.Height = Me.Height - 85
        ' Starting Timer1 keeps brw2 sized to the lower panel from now on (see Timer1_Tick).
        Timer1.Enabled = True


        ' These PNGs are the ones frmMain_FormClosing writes with ImageListToFiles. The list is
        ' attached to treebook before the tree's XML is loaded.
        Dim di As New IO.DirectoryInfo(mainAppPath & "\b7\icons\")
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.png")
        Dim fi As IO.FileInfo

        If Not (aryFi Is Nothing) Then
            For Each fi In aryFi
                Dim gbmpx As New Bitmap(fi.FullName)
                Me.ImageList1.Images.Add(gbmpx)
            Next
        End If

        Label1.Left = Int(Me.Width / 2) + 103
        Label4.Left = Int(ToolStrip2.Width / 2) + 65

        ToolTip1.SetToolTip(PictureBox3, "Click here to add a folder.")

        Me.treebook.ImageList = ImageList1

        TreeViewDataAccess.LoadTreeViewData(treebook, mainAppPath & "\b7\TreeView.xml")

        cmdReset.Top = TrackBar1.Top
        TrackBar1.Value = 100

        Dim z As Integer
        ' The first line of tips.dll is skipped, and the next 28 lines fill Tips(0) to Tips(27).
        Dim srt As StreamReader = File.OpenText(mainAppPath & "\b7\tips.dll")
        srt.ReadLine()

        For z = 0 To 27
            Tips(z) = srt.ReadLine
        Next
        srt.Close()

        Randomize()
        ' After the loop z is 28, so this gives an index from 0 to 27.
        z = Int(z * Rnd(26))
        txtTip.Text = Tips(z)

    End Sub

    ''' <summary>
    ''' Int(26 * Rnd + 1) ranges from 1 to 26, so Tips(0) and Tips(27) are never chosen here.
    ''' Randomize reseeds the generator first.
    ''' </summary>
    Private Sub Newtip()

        Randomize()
        Dim z As Integer
        z = CInt(Int(26 * Rnd(26) + 1))
        txtTip.Text = Tips(z)

    End Sub

    ''' <summary>
    ''' Enter navigates the top pane. An address containing "amazon.com" anywhere is first replaced
    ''' by a fixed redirect address; any other text goes to Navigate as typed.
    ''' </summary>
    Private Sub add1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles add1.KeyDown

        On Error Resume Next

        If e.KeyCode = Keys.Enter Then

            If InStr(add1.Text, "amazon.com") <> 0 Then
                add1.Text = "http://www.amazon.com/exec/obidos/redirect-home/AFFILIATE-TAG"
            End If

            brw1.Navigate(add1.Text)

        End If

    End Sub

    ''' <summary>
    ''' Ctrl+V arrives as character 22. The box is replaced with the clipboard text and navigation
    ''' starts at once, with the same amazon.com substitution as the Enter path.
    ''' </summary>
    Private Sub add1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles add1.KeyPress

        On Error Resume Next

        If Control.ModifierKeys = Keys.Control Then

            'Allows Control + V
            If e.KeyChar = ChrW(22) Then
                add1.Text = Clipboard.GetText
                If InStr(add1.Text, "amazon.com") <> 0 Then
                    add1.Text = "http://www.amazon.com/exec/obidos/redirect-home/AFFILIATE-TAG"
                    brw1.Navigate(add1.Text)
                Else
                    brw1.Navigate(add1.Text)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Picking an entry from the drop-down list navigates the top pane to it.
    ''' </summary>
    Private Sub add1_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles add1.SelectedValueChanged

        On Error Resume Next

        brw1.Navigate(add1.Text)

    End Sub

    Private Sub add1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles add1.DragDrop

        On Error Resume Next

        add1.Text = e.Data.GetData(DataFormats.Text)
        brw1.Navigate(add1.Text)

    End Sub

    ''' <summary>
    ''' The Copy effect is granted only for text, so a DragDrop follows only for text drops.
    ''' </summary>
    Private Sub add1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles add1.DragEnter

        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Bottom-pane counterpart of the add1 drag-and-drop handlers.
    ''' </summary>
    Private Sub add2_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles add2.DragDrop

        On Error Resume Next

        add2.Text = e.Data.GetData(DataFormats.Text)
        brw2.Navigate(add2.Text)

    End Sub

    Private Sub add2_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles add2.DragEnter

        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Same Enter handling as add1_KeyDown, but for the bottom pane.
    ''' </summary>
    Private Sub add2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles add2.KeyDown

        On Error Resume Next

        If e.KeyCode = Keys.Enter Then

            If InStr(add2.Text, "amazon.com") <> 0 Then
                add2.Text = "http://www.amazon.com/exec/obidos/redirect-home/AFFILIATE-TAG"
            End If

            brw2.Navigate(add2.Text)

        End If

    End Sub

    Private Sub add2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles add2.KeyPress

        On Error Resume Next

        If Control.ModifierKeys = Keys.Control Then

            'Allows Control + V
            If e.KeyChar = ChrW(22) Then

                add2.Text = Clipboard.GetText
                If InStr(add2.Text, "amazon.com") <> 0 Then
                    add2.Text = "http://www.amazon.com/exec/obidos/redirect-home/AFFILIATE-TAG"
                    brw2.Navigate(add2.Text)
                Else
                    brw2.Navigate(add2.Text)
                End If

            End If

        End If

    End Sub

    Private Sub add2_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles add2.SelectedValueChanged

        On Error Resume Next

        brw2.Navigate(add2.Text)

    End Sub

    ''' <summary>
    ''' The Refresh, Back, Forward, Stop and Home buttons act only on the top pane.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click

        On Error Resume Next

        brw1.Refresh()

    End Sub

    Private Sub tb1_Click(sender As System.Object, e As System.EventArgs) Handles tb1.Click

        On Error Resume Next

        brw1.GoBack()

    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click

        On Error Resume Next

        brw1.GoForward()

    End Sub

    ''' <summary>
    ''' The favicon is replaced by the initial image only while ISSpinning is True.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click

        On Error Resume Next

        brw1.Stop()

        If ISSpinning = True Then
            PictureBox1.Image = PictureBox1.InitialImage
        End If

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        On Error Resume Next

        brw1.GoHome()

    End Sub

    ''' <summary>
    ''' Enter or Ctrl+V runs the search in the pane picked by the splitter. With a form height of
    ''' 800, a splitter at 400 or more (for example 750) uses brw1, and 200 uses brw2. Enter keeps
    ''' the box text, while cmdGoogle_Click clears it.
    ''' </summary>
    Private Sub txtGoogle_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGoogle.KeyPress

        On Error Resume Next

        If e.KeyChar = Chr(Keys.Enter) Then

            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                brw1.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            Else
                brw2.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            End If

        ElseIf e.KeyChar = ChrW(22) Then

            'Allows Control + V
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                txtGoogle.Text = Clipboard.GetText
                brw1.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            Else
                txtGoogle.Text = Clipboard.GetText
                brw2.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each lookup clears the box. The Ctrl+V path sends the clipboard text directly without
    ''' showing it in the box.
    ''' </summary>
    Private Sub txtDict_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDict.KeyPress

        On Error Resume Next

        If e.KeyChar = Chr(Keys.Return) Then

            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                brw1.Navigate("http://dictionary.reference.com/browse/" & txtDict.Text)
                txtDict.Text = ""
            Else
                brw2.Navigate("http://dictionary.reference.com/browse/" & txtDict.Text)
                txtDict.Text = ""
            End If

        ElseIf e.KeyChar = ChrW(22) Then

            'Allows Control + V
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                brw1.Navigate("http://dictionary.reference.com/browse/" & Clipboard.GetText)
                txtDict.Text = ""
            Else
                brw2.Navigate("http://dictionary.reference.com/browse/" & Clipboard.GetText)
                txtDict.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Follows the same pane rule and clearing as txtDict_KeyPress, but for the wiki address.
    ''' </summary>
    Private Sub txtWiki_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtWiki.KeyPress

        On Error Resume Next

        If e.KeyChar = Chr(Keys.Return) Then

            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                brw1.Navigate("http://en.wikipedia.org/wiki/" & txtWiki.Text)
                txtWiki.Text = ""
            Else
                brw2.Navigate("http://en.wikipedia.org/wiki/" & txtWiki.Text)
                txtWiki.Text = ""
            End If

        ElseIf e.KeyChar = ChrW(22) Then
            'Allows Control + V
            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                brw1.Navigate("http://en.wikipedia.org/wiki/" & Clipboard.GetText)
                txtWiki.Text = ""
            Else
                brw2.Navigate("http://en.wikipedia.org/wiki/" & Clipboard.GetText)
                txtWiki.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same toggle and zoom calculation as zoomload, run from the toolbar button.
    ''' </summary>
    Private Sub TSZoom_Click(sender As System.Object, e As System.EventArgs) Handles TSZoom.Click

        On Error Resume Next

        zoomtoggle = Not zoomtoggle

        If zoomtoggle = True Then
            Dim x As Integer
            x = CInt(Int(Me.Height * 100 / MaxSize))

            ZoomPage(brw1, x)
            ZoomPage(brw2, x)
            TSZoom.ToolTipText = "Zoom with Resize (On)"
            TSZoom.Image = ImageList2.Images.Item(2)
        Else
            ZoomPage(brw1, 100)
            ZoomPage(brw2, 100)
            TSZoom.ToolTipText = "Zoom with Resize (Off)"
            TSZoom.Image = ImageList2.Images.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' CtrlPressed records whether Ctrl was held at the moment add1 gained focus.
    ''' </summary>
    Private Sub add1_GotFocus(sender As System.Object, e As System.EventArgs) Handles add1.GotFocus

        On Error Resume Next

        If Control.ModifierKeys = Keys.Control Then
            CtrlPressed = True
        Else
            CtrlPressed = False
        End If

    End Sub

    ''' <summary>
    ''' Realigns labels and resizes the tree and the split container to the new form height; zoom is
    ''' not reapplied here. The tip panel is shown only when sidetoggler2 is True and the height is
    ''' over 790. A height of 900 gives grptip a height of 134 and txtTip 109.
    ''' </summary>
    Private Sub Main_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        On Error Resume Next

        ProgressBar1.Height = Me.Height + Me.Height
        ProgressBar2.Height = Me.Height + Me.Height
        ToolStripProgressBar1.Width = StatusStrip1.Width - 225

        Label1.Left = Int(Me.Width / 2) + 103

        Label4.Left = Int(ToolStrip2.Width / 2) + 65
        Label4.Top = ToolStrip2.Top + 2

        ' Here brw2 gets the panel height minus 20, and each Timer1 tick later sets it to minus
        ' 29.
        brw2.Height = SplitContainer1.Panel2.Height - 20
        brw2.Width = brw1.Width

        treebook.Height = Me.Height - 103

        SplitContainer1.Height = Me.Height - 77
        SplitContainer1.Focus()

        If sidetoggler2 = True Then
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

        HowToSize()

    End Sub

    ''' <summary>
    ''' Uses a late-bound call on the browser's ActiveX instance to run the optical zoom command,
    ''' with Factor as the percentage and no prompt. Any failure is swallowed, and the zoom is then
    ''' simply not applied.
    ''' </summary>
    Private Sub ZoomPage(ByVal wb As System.Windows.Forms.WebBrowser, ByVal Factor As Integer)

        Dim doc As Object
        Try

            doc = wb.ActiveXInstance
            doc.ExecWB(OleCmd.OLECMDID.OLECMDID_OPTICAL_ZOOM, OleCmd.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, Factor, IntPtr.Zero)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the shared status progress bar; DoEvents lets it repaint straight away.
    ''' </summary>
    Private Sub brw2_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles brw2.DocumentCompleted

        On Error Resume Next

        ToolStripProgressBar1.Value = 0
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub brw1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles brw1.DocumentCompleted

        On Error Resume Next

        ToolStripProgressBar1.Value = 0
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Updates the title, records a new address in the History setting and the drop-down, then
    ''' fetches the site icon synchronously on the UI thread. If the request or image decoding
    ''' fails, Resume Next leaves siteimg8 as Nothing, and the picture falls back to InitialImage.
    ''' </summary>
    Private Sub Brw1_Navigated(sender As Object, e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles brw1.Navigated

        On Error Resume Next

        Me.Text = "Bluto 7: " & brw1.DocumentTitle

        Dim currentWeb As String = brw1.Url.AbsoluteUri

        ' An address is added only when it differs from the box text, so re-navigating to the
        ' address already shown adds no second entry.
        If Not add1.Text = currentWeb Then
            My.Settings.History.Add(currentWeb)
            add1.Text = currentWeb
            add1.Items.Add(currentWeb)
        End If

        Dim autoico8 As System.Uri = New System.Uri(add1.Text)

        ' The icon is always requested over http from the host root, even for an https page.
        Dim siteico8 As String = "http://" & autoico8.Host & "/favicon.ico"

        Dim fxicon8 As WebRequest = WebRequest.Create(siteico8)
        Dim fxresp8 As HttpWebResponse = CType(fxicon8.GetResponse, HttpWebResponse)
        Dim fxstream8 As Stream = fxresp8.GetResponseStream
        Dim siteimg8 As System.Drawing.Image = System.Drawing.Image.FromStream(fxstream8)
        fxresp8.Close()

        add1.Text = currentWeb

        If siteimg8 Is Nothing Then
            PictureBox1.Image = PictureBox1.InitialImage
        Else
            PictureBox1.Image = siteimg8
        End If

        ' Only the range is set here; Brw2_Navigated is the one that fills the bar.
        With ToolStripProgressBar1
            .Minimum = 0
            .Maximum = 100
            Application.DoEvents()
        End With
        ISSpinning = False

    End Sub

    ''' <summary>
    ''' Bottom-pane counterpart of Brw1_Navigated; the title is taken from brw2's document.
    ''' </summary>
    Private Sub Brw2_Navigated(sender As Object, e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles brw2.Navigated

        On Error Resume Next

        Dim currentWebb As String = brw2.Url.AbsoluteUri()

        If Not add2.Text = currentWebb Then
            My.Settings.History.Add(currentWebb)
            add2.Text = currentWebb
            add2.Items.Add(currentWebb)
        End If

        Me.Text = "Bluto 7: " & brw2.DocumentTitle

        Dim autoico9 As System.Uri = New System.Uri(add2.Text)
        Dim siteico9 As String = "http://" & autoico9.Host & "/favicon.ico"
        Dim fxicon9 As WebRequest = WebRequest.Create(siteico9)
        Dim fxresp9 As HttpWebResponse = CType(fxicon9.GetResponse, HttpWebResponse)
        Dim fxstream9 As Stream = fxresp9.GetResponseStream
        Dim siteimg9 As System.Drawing.Image = System.Drawing.Image.FromStream(fxstream9)
        fxresp9.Close()
        add2.Text = currentWebb

        If siteimg9 Is Nothing Then
            ' The fallback uses PictureBox1's initial image for the second pane too.
            PictureBox2.Image = PictureBox1.InitialImage
        Else
            PictureBox2.Image = siteimg9
        End If

        With ToolStripProgressBar1
            .Minimum = 0
            .Maximum = 100
        End With

        'Incrementally update the progress
        For n As Integer = 0 To 100
            ' The loop runs without yielding, so the bar ends at 100 until a DocumentCompleted
            ' handler resets it to 0.
            ToolStripProgressBar1.Value = n
        Next
        ISSpinning2 = False

    End Sub

    ''' <summary>
    ''' One handler serves DragEnter for both txtDict and txtGoogle.
    ''' </summary>
    Private Sub txtgoogle_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles txtDict.DragEnter, txtGoogle.DragEnter

        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub txtgoogle_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles txtGoogle.DragDrop

        On Error Resume Next

        txtGoogle.Text = e.Data.GetData(DataFormats.Text)
        ' After the drop, cmdGoogle_Click searches and clears the box.
        cmdGoogle_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Searches in the pane picked by the splitter-height rule, then clears the box.
    ''' </summary>
    Private Sub cmdGoogle_Click(sender As Object, e As System.EventArgs) Handles cmdGoogle.Click

        On Error Resume Next

        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            txtGoogle.Text = ""
        Else
            brw2.Navigate("http://www.google.com/search?hl=en&q=" & txtGoogle.Text)
            txtGoogle.Text = ""
        End If

    End Sub

    Private Sub cmdDict_Click(sender As Object, e As System.EventArgs) Handles cmdDict.Click

        On Error Resume Next

        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("http://dictionary.reference.com/browse/" & txtDict.Text)
            txtDict.Text = ""
        Else
            brw2.Navigate("http://dictionary.reference.com/browse/" & txtDict.Text)
            txtDict.Text = ""
        End If
    End Sub

    Private Sub cmdWiki_Click(sender As Object, e As System.EventArgs) Handles CmdWiki.Click

        On Error Resume Next

        If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
            brw1.Navigate("http://en.wikipedia.org/wiki/" & txtWiki.Text)
            txtWiki.Text = ""
        Else
            brw2.Navigate("http://en.wikipedia.org/wiki/" & txtWiki.Text)
            txtWiki.Text = ""
        End If

    End Sub

    Private Sub txtDict_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles txtDict.DragDrop

        On Error Resume Next

        txtDict.Text = e.Data.GetData(DataFormats.Text)
        cmdDict_Click(sender, e)

    End Sub

    Private Sub txtWiki_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles txtWiki.DragDrop

        On Error Resume Next

        txtWiki.Text = e.Data.GetData(DataFormats.Text)
        cmdWiki_Click(sender, e)

    End Sub

    Private Sub txtWiki_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles txtWiki.DragEnter

        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub txtDict_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)

        On Error Resume Next

        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Creates a mail item through a COM object created by name. It fills the subject and puts the
    ''' address of the pane picked by the splitter rule into the body, then displays the message
    ''' unsent for the user to edit. Any error, including no registered mail application, jumps to L
    ''' and returns silently.
    ''' </summary>
    Private Sub Email()

        On Error GoTo L

        Dim Nm1
        Dim varOutlook

        Nm1 = CreateObject("Outlook.Application")
        varOutlook = Nm1.CreateItem(0)

        With varOutlook
            .To = ""
            .Subject = "You've gotta check this out."

            If SplitContainer1.SplitterDistance >= Int(Me.Height / 2) Then
                .body = add1.Text & vbCr & vbCr & vbCr & vbCr & vbCr & "_______________________________________________" & vbCr & "E-mailed from Bluto 7 at http://www.vendor.example" & vbCr & "The world's smartest browser...and it's free!"
            Else
                .body = add2.Text & vbCr & vbCr & vbCr & vbCr & vbCr & "_______________________________________________" & vbCr & "E-mailed from Bluto 7 at http://www.vendor.example" & vbCr & "The world's smartest browser...and it's free!"
            End If

            .Display()
        End With

L:

    End Sub

    Private Sub SplitContainer1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.MouseDown

        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right-click cycles the splitter. At 0 it moves to the middle. Anywhere up to the
            ' middle it collapses to 0. At the bottom (Height - 4 on Windows, Height - 4 or 5 under
            ' Mono) it returns to the middle. Above the middle it moves to the full height. The
            ' bottom test must come before the last one, which would otherwise catch it.
            If SplitContainer1.SplitterDistance = 0 Then
                SplitContainer1.SplitterDistance = Int(Me.Height / 2)
            ElseIf SplitContainer1.SplitterDistance <= Int(Me.Height / 2) Then 'If you can't reach it, this gets it
                SplitContainer1.SplitterDistance = 0
            ElseIf SplitContainer1.SplitterDistance >= SplitContainer1.Height - 5 Then
                SplitContainer1.SplitterDistance = Int(Me.Height / 2)
            ElseIf SplitContainer1.SplitterDistance > Int(Me.Height / 2) Then
                SplitContainer1.SplitterDistance = SplitContainer1.Height
            End If
        End If

    End Sub

    ''' <summary>
    ''' Moves the splitter to the container's full height, giving the top pane the space, and
    ''' switches the title back to brw1's page.
    ''' </summary>
    Private Sub SplitContainer1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles SplitContainer1.MouseDoubleClick

        On Error Resume Next

        SplitContainer1.SplitterDistance = SplitContainer1.Height
        brw2.Height = SplitContainer1.Panel2.Height - 20
        brw2.Width = brw1.Width
        Me.Text = "Bluto 7: " & brw1.DocumentTitle

    End Sub

    ''' <summary>
    ''' Runs on every tick to keep brw2 matched to the lower panel and to brw1's width. An error
    ''' jumps to L3 and ends the tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        On Error GoTo L3

        brw2.Height = SplitContainer1.Panel2.Height - 29

        brw2.Width = brw1.Width

L3:

    End Sub

    ''' <summary>
    ''' In Mod a Boolean converts True to -1, and -1 Mod 2 is -1. So True gives the narrow layout
    ''' from add1.Left at Width - 146, and False gives the wide layout.
    ''' </summary>
    Private Sub TSSidebar_Click(sender As System.Object, e As System.EventArgs)

        On Error Resume Next

        sidetoggler = Not sidetoggler

        If sidetoggler Mod 2 = 0 Then
            SplitContainer1.Left = treebook.Left
            SplitContainer1.Width = Me.Width - 22
        Else
            SplitContainer1.Left = add1.Left
            SplitContainer1.Width = Me.Width - 146
        End If

    End Sub

    Private Sub frmMain_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

        On Error Resume Next
        ' Anything dragged over the form gets the Move effect, whatever its data format.
        e.Effect = DragDropEffects.Move

    End Sub
End Class
