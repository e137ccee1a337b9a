''' <summary>
''' Exercises the main form's two browser panes, their address boxes and toolbars, the three search
''' boxes, the quick-bookmark form, the tip button and three pictures by raising the events that
''' keys, clicks, pastes and drops would raise. Each test starts its own form with Start and mostly
''' waits on an address box's text or on a list of visited addresses from Visits, since navigation
''' completes later than the event. CheckPane holds one script, so the top-pane and bottom-pane
''' tests differ only in the controls they pass. Several tests move the splitter just above or below
''' half the form's height first, then check which pane received the address.
''' </summary>
Public Class WebPaneTests

    ''' <summary>Drives one pane's address bar and toolbar as the user does.</summary>
    Private Shared Sub CheckPane(ByVal pane As WebBrowser, ByVal box As ComboBox, ByVal toolbar As ToolStrip, ByVal favicon As PictureBox)
        ' Taken before any navigation, so later checks on opened.Last() and opened.Count see every
        ' visit this script causes.
        Dim opened As List(Of String) = Visits(pane)
        ' The 5 passed here is what the favicon wait later matches with Width = 5.
        ServeImage("http://www.example.com/favicon.ico", 5, 7)
        ' Starting from an empty history makes the Contains checks below prove that this run
        ' recorded the visit.
        B7.My.MySettings.Default.History.Clear()
        box.Text = "www.example.com"
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        WaitFor(Function() box.Text = "http://www.example.com/", "the page's address in the bar")
        ' Exactly one match is required, so the address must enter the drop-down list once, not
        ' once per event.
        Equal(1, box.Items.Cast(Of String)().Count(Function(item) item = "http://www.example.com/"))
        Check(B7.My.MySettings.Default.History.Contains("http://www.example.com/"), "the page in the history")
        ' Save followed by Reload checks that the history survives a round trip through stored
        ' settings, not only in memory.
        B7.My.MySettings.Default.Save()
        B7.My.MySettings.Default.Reload()
        Check(B7.My.MySettings.Default.History.Contains("http://www.example.com/"), "the page in the saved history")
        WaitFor(Function() favicon.Image IsNot Nothing AndAlso favicon.Image.Width = 5, "the site's icon beside the bar")

        CtrlV(box, "www.wikipedia.org")
        WaitFor(Function() box.Text = "http://www.wikipedia.org/", "the pasted address opened")
        Drop(box, "news.example")
        WaitFor(Function() box.Text = "http://news.example/", "the dropped address opened")
        ' The picked address is checked through opened, because setting SelectedIndex puts the
        ' text in the box before any page loads.
        box.SelectedIndex = box.Items.IndexOf("http://www.example.com/")
        WaitFor(Function() opened.Last() = "http://www.example.com/", "the picked address opened")

        ' Items are used by index as the wait messages name them: 0 Back, 4 Forward, 3 Refresh, 2
        ' Home. Visits so far are example.com, wikipedia, news.example, example.com, so two Backs
        ' land on news.example and then wikipedia.
        Raise(toolbar.Items(0), "OnClick", EventArgs.Empty)
        WaitFor(Function() box.Text = "http://news.example/", "Back")
        Raise(toolbar.Items(0), "OnClick", EventArgs.Empty)
        WaitFor(Function() box.Text = "http://www.wikipedia.org/", "Back again")
        Raise(toolbar.Items(4), "OnClick", EventArgs.Empty)
        WaitFor(Function() box.Text = "http://news.example/", "Forward")
        ' Refresh leaves the address as it was, so only a count higher than this one shows that a
        ' new visit happened.
        Dim count As Integer = opened.Count
        Raise(toolbar.Items(3), "OnClick", EventArgs.Empty)
        WaitFor(Function() opened.Count > count AndAlso opened.Last() = "http://news.example/", "Refresh")
        Raise(toolbar.Items(1), "OnClick", EventArgs.Empty)

        ' The variable is set only around the Home click and cleared straight after, so the next
        ' step and later tests do not see it.
        Environment.SetEnvironmentVariable("WEBKIT_HOME_PAGE", "http://home.example/")
        Raise(toolbar.Items(2), "OnClick", EventArgs.Empty)
        WaitFor(Function() box.Text = "http://home.example/", "Home")
        Environment.SetEnvironmentVariable("WEBKIT_HOME_PAGE", Nothing)
        ' A press two pixels inside the toolbar's right edge is expected to open a fixed home
        ' address, different from the one the variable gave.
        MouseDown(toolbar, MouseButtons.Left, toolbar.Width - 2)
        WaitFor(Function() box.Text = "http://www.homepage.example/", "the toolbar's home address")
    End Sub

    Public Sub TopPaneBrowses()
        Dim main As B7.frmMain = Start()
        CheckPane(main.brw1, main.add1, main.ToolStrip1, main.PictureBox1)
    End Sub

    Public Sub BottomPaneBrowses()
        Dim main As B7.frmMain = Start()
        CheckPane(main.brw2, main.add2, main.ToolStrip2, main.PictureBox2)
    End Sub

    Public Sub ToolbarButtonClickOpensNoHomePage()
        Dim main As B7.frmMain = Start()
        Dim opened As List(Of String) = Visits(main.brw1)
        For Each page As String In {"first-page.example", "second-page.example"}
            main.add1.Text = page
            Raise(main.add1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            ' Each pass waits for its own page before typing the next, so Back has two pages of
            ' history to step through.
            WaitFor(Function() main.add1.Text = "http://" & page & "/", page & " opened")
        Next
        ' Mono raises the strip's MouseDown at the button's place before the button's Click.
        Dim back As ToolStripItem = main.ToolStrip1.Items(0)
        ' The press lands five pixels inside Back's bounds; the check at the end requires that it
        ' not open a home page the way the right-edge press in CheckPane does.
        Raise(main.ToolStrip1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, back.Bounds.X + 5, back.Bounds.Y + 5, 0))
        Raise(back, "OnClick", EventArgs.Empty)
        WaitFor(Function() opened.Last() = "http://first-page.example/", "Back")
        Check(Not opened.Contains("http://www.homepage.example/"), "no home page")
    End Sub

    Public Sub SearchBoxesOpenInTheLargerPane()
        Dim main As B7.frmMain = Start()
        Dim top As List(Of String) = Visits(main.brw1)
        Dim bottom As List(Of String) = Visits(main.brw2)
        ' In the table, half + 20 expects the top pane, half - 20 the bottom, and exactly half
        ' also expects the top.
        Dim half As Integer = main.Height \ 2
        ' Each row holds the box, the action, the splitter distance, the visit list of the pane
        ' expected to open, and the expected address.
        For Each search As Object() In {New Object() {main.txtGoogle, "Enter", half + 20, top, "http://www.google.com/search?hl=en&q=cats"}, _
                                        New Object() {main.txtGoogle, "CtrlV", half - 20, bottom, "http://www.google.com/search?hl=en&q=cats"}, _
                                        New Object() {main.txtGoogle, "Drop", half, top, "http://www.google.com/search?hl=en&q=cats"}, _
                                        New Object() {main.txtDict, "Enter", half - 20, bottom, "http://dictionary.reference.com/browse/cats"}, _
                                        New Object() {main.txtDict, "CtrlV", half + 20, top, "http://dictionary.reference.com/browse/cats"}, _
                                        New Object() {main.txtDict, "Drop", half - 20, bottom, "http://dictionary.reference.com/browse/cats"}, _
                                        New Object() {main.txtWiki, "Enter", half + 20, top, "http://en.wikipedia.org/wiki/cats"}, _
                                        New Object() {main.txtWiki, "CtrlV", half - 20, bottom, "http://en.wikipedia.org/wiki/cats"}, _
                                        New Object() {main.txtWiki, "Drop", half - 20, bottom, "http://en.wikipedia.org/wiki/cats"}}
            Dim box As TextBox = CType(search(0), TextBox)
            Dim pane As List(Of String) = CType(search(3), List(Of String))
            main.SplitContainer1.SplitterDistance = CInt(search(2))
            ' Emptying the expected pane's list means a match can only come from this row.
            pane.Clear()
            ' The clipboard feeds the CtrlV row, which raises character 22 (Ctrl+V) as a key
            ' press; the Enter row raises character 13.
            Clipboard.SetText("cats")
            box.Text = "cats"
            Select Case CStr(search(1))
                Case "Enter" : Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Case "CtrlV" : Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(22)))
                Case "Drop" : Drop(box, "cats")
            End Select
            WaitFor(Function() pane.Contains(CStr(search(4))), box.Name & " " & CStr(search(1)) & " in the larger pane")
            ' After each search the box must be empty again.
            Equal("", box.Text)
        Next
        ' The arrow label is checked once, with the top pane made the larger.
        main.SplitContainer1.SplitterDistance = half + 20
        main.txtWiki.Text = "dogs"
        Raise(main.CmdWiki, "OnClick", EventArgs.Empty)
        WaitFor(Function() top.Contains("http://en.wikipedia.org/wiki/dogs"), "the arrow label's search")
    End Sub

    Public Sub QuickBookmarksOpenInTheLargerPaneAndHide()
        Dim main As B7.frmMain = Start()
        Raise(main.TSQB, "OnClick", EventArgs.Empty)
        ' The default instance from My.Forms is the one the bookmark button showed, so its Visible
        ' flag reflects that click.
        Dim quick As B7.frmQB = B7.My.MyProject.Forms.frmQB
        Check(quick.Visible, "Quick Bookmarks open")
        main.SplitContainer1.SplitterDistance = main.Height \ 2 + 20
        Raise(quick.Button2, "OnClick", EventArgs.Empty)
        WaitFor(Function() main.add1.Text = "http://bestbuy.com/", "the site in the top pane")
        ' The form must hide after one pick, yet its second button is still clicked below while it
        ' is hidden.
        Check(Not quick.Visible, "Quick Bookmarks hidden")
        main.SplitContainer1.SplitterDistance = main.Height \ 2 - 20
        Raise(quick.Button3, "OnClick", EventArgs.Empty)
        WaitFor(Function() main.add2.Text = "http://download.com/", "the site in the bottom pane")
    End Sub

    Public Sub TipJarOpensTheDonationPageAndThanks()
        Dim main As B7.frmMain = Start()
        ' An empty answer is given to the next dialog, and the returned list gathers what it
        ' showed.
        Dim message As List(Of String) = AnswerNextDialog("")
        Raise(main.TSTips, "OnClick", EventArgs.Empty)
        ' Checked without waiting, because the message comes during the click, while the page load
        ' that follows is awaited.
        Check(message.Count > 0, "the thank-you message shown")
        WaitFor(Function() main.add1.Text.StartsWith("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick"), "the donation page in the larger pane")
    End Sub

    Public Sub PicturesOpenTheirPagesInTheLargerPane()
        Dim main As B7.frmMain = Start()
        Dim top As List(Of String) = Visits(main.brw1)
        Raise(main.Pix, "OnClick", EventArgs.Empty)
        WaitFor(Function() top.Contains("http://sirocco.accuweather.com/nx_mosaic_640x480_public/sir/inmasirus_.gif"), "the weather map")
        Raise(main.pix2, "OnClick", EventArgs.Empty)
        ' The expected address embeds today's month and day as four digits, so it changes from day
        ' to day.
        WaitFor(Function() top.Contains("http://ak.imgfarm.com/images/today/user/" & Format(Now, "MMdd") & "07user_lg.jpg"), "the photo of the day")
        Raise(main.dow, "OnClick", EventArgs.Empty)
        WaitFor(Function() top.Contains("http://bigcharts.marketwatch.com/"), "the Dow chart's page")
    End Sub
End Class
