''' <summary>
''' A quick-link picker: each site button puts a fixed address into one of frmMain's two address
''' boxes, has the matching browser control load it, and then hides this form. The pane is chosen by
''' comparing SplitContainer1's SplitterDistance with half of frmMain's height. If it is larger, the
''' first pair (add1/brw1) gets the site; otherwise the second pair (add2/brw2) does. All of the
''' state it changes lives on frmMain's default instance, so frmMain must exist before a button is
''' clicked. One button instead hides this picker and shows Form5.
''' </summary>
Public Class frmQB

    ''' <summary>
    ''' Errors are ignored here and in Button2_Click only. If reading frmMain or calling Navigate
    ''' fails, execution resumes at the next line, so the picker still hides even when nothing
    ''' loads.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        ' This pane test is repeated in every site handler. For example, a frmMain.Height of 601
        ' gives 601 / 2 = 300.5, and Int makes that 300. A SplitterDistance of 301 then picks the
        ' first pane, while exactly 300 picks the second.
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            ' The address box is filled first and Navigate reads the address back from it, so the
            ' box and the browser show the same text.
            frmMain.add1.Text = "ussanews.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            ' Hiding rather than closing keeps this form instance alive, so the same picker can be
            ' made visible again later.
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "ussanews.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same pattern and same error handling as Button1_Click, with a different site.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "bestbuy.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "bestbuy.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This handler and all the ones below it have no error handling. An exception from frmMain or
    ''' Navigate leaves the handler before Me.Visible = False runs, so the picker stays on screen.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "pof.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "pof.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "download.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "download.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "cnsnews.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "cnsnews.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "foodtv.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "foodtv.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Unlike the bare host names in the other handlers, this passes a full http address with a
    ''' path. The string is duplicated in both branches, so both must be edited together.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "http://www.amazon.com/exec/obidos/redirect-home/YOUR-ASSOCIATE-TAG"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "http://www.amazon.com/exec/obidos/redirect-home/YOUR-ASSOCIATE-TAG"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "refdesk.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "refdesk.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "dice.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "dice.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each handler carries its site string twice, once per branch. Changing a link means changing
    ''' both assignments, or the two panes will load different pages.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "youtube.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "youtube.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "microsoft.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "microsoft.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "webmd.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "webmd.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "drudgereport.com"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "drudgereport.com"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same pane choice as the other site buttons. Only the string literal differs, so adding a new
    ''' site means copying this whole handler with both branches.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If frmMain.SplitContainer1.SplitterDistance > Int(frmMain.Height / 2) Then
            frmMain.add1.Text = "sponsor-site.example"
            frmMain.brw1.Navigate(frmMain.add1.Text)
            Me.Visible = False
            Exit Sub
        Else
            frmMain.add2.Text = "sponsor-site.example"
            frmMain.brw2.Navigate(frmMain.add2.Text)
            Me.Visible = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one leaves frmMain's panes and address boxes alone. It only
    ''' hides the picker and makes Form5 visible, so both form instances stay alive.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Me.Visible = False
        Form5.Visible = True

    End Sub
End Class
