''' <summary>
''' Sizes the main form, drives its tools panel, splitter and status bar by raising their events,
''' and checks widths, splitter distances, pictures and tooltips against fixed numbers. Pictures and
''' the update page come from the local server through Serve and ServeImage. Sized sets an exact
''' window size first, so every check starts from known numbers.
''' </summary>
Public Class ToolsPanelTests

    ''' <summary>Gives the window a size as the user does by dragging its border.</summary>
    Private Shared Function Sized(ByVal main As B7.frmMain, ByVal width As Integer, ByVal height As Integer) As B7.frmMain
        ' Size does not resize a maximized window, so the state goes back to Normal first;
        ' DoEvents lets the resize handlers run.
        main.WindowState = FormWindowState.Normal
        main.Size = New Size(width, height)
        Application.DoEvents()
        Return main
    End Function

    Public Sub UpdateCheckOffersTheDownloadOnlyForANewerNumber()
        ' A new form is started for each page, so the check made at start reads the page just
        ' served. Only 127 is expected to count as newer; an empty number is expected to count as
        ' up to date.
        For Each number As String In {"127", "126", ""}
            ' Characters 20 to 22 of the status page hold the newest version's number.
            Serve("http://updates.example/BlutoStatus.htm", Text.Encoding.ASCII.GetBytes("<html><body>latest:" & number & "</body></html>"))
            Dim newer As Boolean = number = "127"
            Dim main As B7.frmMain = Start()
            WaitFor(Function() main.ToolStripStatusLabel3.ToolTipText = If(newer, "Update available, click here to download.", "Bluto is up to date."), "the update state for " & number)
            Dim downloads As List(Of String) = Visits(main.webstatus)
            Raise(main.ToolStripStatusLabel3, "OnClick", EventArgs.Empty)
            ' No event marks a navigation that never happens, so messages are pumped for a full
            ' second before checking.
            Dim until As Date = Date.Now.AddSeconds(1)
            While Date.Now < until
                Application.DoEvents()
            End While
            Equal(newer, downloads.Contains("http://updates.example/Bluto7.zip"))
            main.Close()
        Next
    End Sub

    Public Sub ToolsPanelShowsPicturesSearchesNewsAndATipAndHides()
        ' Each image has its own width, 11, 17 or 23, so a picture box's image width shows which
        ' address it loaded.
        ServeImage("http://sirocco.accuweather.com/nx_mosaic_640x480_public/sir/inmasirus_.gif", 11, 13)
        ServeImage("http://ak.imgfarm.com/images/today/user/" & Format(Now, "MMdd") & "07user_lg.jpg", 17, 19)
        ServeImage("http://bigcharts.marketwatch.com/charts/gqplus/fpDJIA-narrow.gqplus?137", 23, 29)
        ' At 900 high the tip box is expected to show with the tools; at 700 it is not.
        Dim main As B7.frmMain = Sized(Start(), 1200, 900)
        WaitFor(Function() main.Pix.Image.Width = 11 AndAlso main.pix2.Image.Width = 17, "the weather and photo of the day loaded at start")

        MouseDown(main.ProgressBar2, MouseButtons.Left)
        Check(main.Pix.Visible AndAlso main.pix2.Visible AndAlso main.dow.Visible AndAlso main.txtGoogle.Visible AndAlso _
              main.txtDict.Visible AndAlso main.txtWiki.Visible AndAlso main.cmdPlay.Visible AndAlso main.txtTip.Visible, "the tools shown")
        WaitFor(Function() main.dow.Image.Width = 23, "the Dow chart from the timer")
        ' The start of a resize is expected to stop timDow, and its end to start it again.
        Raise(main, "OnResizeBegin", EventArgs.Empty)
        Check(Not main.timDow.Enabled, "the chart stopped while resizing")
        Raise(main, "OnResizeEnd", EventArgs.Empty)
        Check(main.timDow.Enabled, "the chart going again")

        Dim news As List(Of String) = Visits(main.brwnews)
        Raise(main.cmdPlay, "OnClick", EventArgs.Empty)
        Check(main.Label9.Visible, "Stream buffering... shown")
        WaitFor(Function() news.Contains("http://player.streamtheworld.com/_players/citadel/?sid=826&nid=2920"), "the news stream")
        Raise(main.Timer3, "OnTick", EventArgs.Empty)
        Check(Not main.Label9.Visible, "Stream buffering... gone after the tick")

        MouseDown(main.ProgressBar2, MouseButtons.Left)
        Check(Not (main.Pix.Visible OrElse main.dow.Visible OrElse main.txtGoogle.Visible OrElse main.txtTip.Visible OrElse main.timDow.Enabled), "the tools hidden")
        Sized(main, 1200, 700)
        MouseDown(main.ProgressBar2, MouseButtons.Left)
        Check(main.dow.Visible AndAlso Not main.txtTip.Visible, "no tip box on a window 790 high or less")
    End Sub

    Public Sub PanelsTakeTheirWidthsFromTheWindowAndKeepThemOnResize()
        Dim main As B7.frmMain = Sized(Start(), 1200, 800)
        ' Traced at 1200 wide: 1178 with nothing open, 1037 with the tree, 898 with tree and
        ' tools. At 1100 wide: 798 with both, 937 without the tree, 1078 without either.
        Equal(1200 - 22, main.SplitContainer1.Width)
        MouseDown(main.ProgressBar1, MouseButtons.Left)
        Check(main.treebook.Visible AndAlso main.lblBookmarks.Visible AndAlso main.PictureBox3.Visible, "the bookmark tree shown")
        Equal(1200 - 163, main.SplitContainer1.Width)
        Check(main.SplitContainer1.Right <= main.ProgressBar2.Left, "the panes left of the right edge bar")
        MouseDown(main.ProgressBar2, MouseButtons.Left)
        Equal(1200 - 302, main.SplitContainer1.Width)
        Check(main.SplitContainer1.Right <= main.lblgoogle.Left, "the panes left of the tools panel")
        Sized(main, 1100, 800)
        Equal(1100 - 302, main.SplitContainer1.Width)
        MouseDown(main.ProgressBar1, MouseButtons.Left)
        Check(Not main.treebook.Visible, "the bookmark tree hidden")
        Equal(1100 - 163, main.SplitContainer1.Width)
        MouseDown(main.ProgressBar2, MouseButtons.Left)
        Equal(1100 - 22, main.SplitContainer1.Width)
    End Sub

    Public Sub LowerPaneOpensClosesAndMoves()
        Dim main As B7.frmMain = Sized(Start(), 1200, 778)
        Dim split As SplitContainer = main.SplitContainer1
        ' At a window 778 high Mono's splitter stops at Height - 5, one pixel higher than Windows'
        ' Height - 4; the pane that Load closes stays there as the window is sized.
        Dim closed As Integer = split.Height - 5
        Equal(closed, split.SplitterDistance)
        ' A right click on ProgressBar1 opens the lower pane at half the window's height, 778 \ 2
        ' = 389; a right click on ProgressBar2 closes it again.
        MouseDown(main.ProgressBar1, MouseButtons.Right)
        Equal(778 \ 2, split.SplitterDistance)
        MouseDown(main.ProgressBar2, MouseButtons.Right)
        Equal(closed, split.SplitterDistance)
        ' Right clicks on the splitter are expected to cycle: closed goes to 389, 389 to 0, 0 to
        ' 389, and a hand-set 500 to closed.
        MouseDown(split, MouseButtons.Right)
        Equal(778 \ 2, split.SplitterDistance)

        MouseDown(split, MouseButtons.Right)
        Equal(0, split.SplitterDistance)
        MouseDown(split, MouseButtons.Right)
        Equal(778 \ 2, split.SplitterDistance)
        split.SplitterDistance = 500
        MouseDown(split, MouseButtons.Right)
        Equal(closed, split.SplitterDistance)
        MouseDown(split, MouseButtons.Right)
        Equal(778 \ 2, split.SplitterDistance)

        ' One wheel notch up (delta 120) is expected to raise the splitter from 389 to 358; the
        ' later delta of -240 is expected to bring it back to 389.
        Raise(split, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 2, 2, 120))
        Equal(778 \ 2 - 31, split.SplitterDistance)
        Raise(split, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 2, 2, -240))
        Equal(778 \ 2, split.SplitterDistance)
        ' A double click at 389 is expected to close the lower pane.
        Raise(split, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 2, 2, 0))
        Equal(closed, split.SplitterDistance)
    End Sub

    Public Sub ZoomSliderShowsItsPercentAndResets()
        Dim main As B7.frmMain = Start()
        MouseDown(main.ProgressBar2, MouseButtons.Left)
        ' Setting Value raises no Scroll event, so OnScroll is raised to put the percent in the
        ' tooltip title.
        main.TrackBar1.Value = 150
        Raise(main.TrackBar1, "OnScroll", EventArgs.Empty)
        Equal("150%", main.ToolTip2.ToolTipTitle)
        Raise(main.cmdReset, "OnClick", EventArgs.Empty)
        Equal(100, main.TrackBar1.Value)
        Raise(main.TrackBar1, "OnMouseHover", EventArgs.Empty)
        Equal("100%", main.ToolTip2.ToolTipTitle)
    End Sub
End Class
