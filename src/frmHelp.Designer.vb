<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtHelp
        '
        Me.txtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelp.Location = New System.Drawing.Point(1, 1)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(418, 358)
        Me.txtHelp.TabIndex = 0
        Me.txtHelp.Text = "Address bars: type an address and press Enter, paste with Ctrl+V, drop a link on it or pick one from its list." & vbCrLf & _
            "Toolbar buttons: Back, Stop, Home, Refresh and Forward, for the pane they sit above. A left click on an empty part of a toolbar opens the home page there." & vbCrLf & _
            "Bookmark bars: right-click a slot to save the page shown in its pane, left-click to open it; hover to see the address. A right click on an empty part of a toolbar fills the first free slot." & vbCrLf & _
            "Left edge bar: left click shows or hides the bookmark tree; right click opens or closes the lower pane." & vbCrLf & _
            "Bookmark tree: the folder picture adds a folder; drag the page icon beside an address bar onto a folder to keep the page there; click a bookmark to open it, right-click to delete it, F2 to rename." & vbCrLf & _
            "Right edge bar: left click shows or hides the tools panel (weather, Dow Jones, photo of the day, Google, Dictionary and Wikipedia search, live news, tips and the zoom slider); right click opens or closes the lower pane." & vbCrLf & _
            "Splitter: right-click to move it, double-click to close the lower pane, or turn the mouse wheel." & vbCrLf & _
            "Status bar: Settings, Email page, Note pad, Quick Bookmarks, Always On Top, Zoom with Resize, update status, Tip Jar and this Help."
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.txtHelp)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHelp"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
End Class
