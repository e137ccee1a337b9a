Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.add1 = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tb1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSettings = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSEmail = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSNotes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSQB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSZoom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSTips = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblBookmarks = New System.Windows.Forms.Label()
        Me.treebook = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.add2 = New System.Windows.Forms.ComboBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.brw1 = New System.Windows.Forms.WebBrowser()
        Me.BMB30 = New System.Windows.Forms.Label()
        Me.BMB29 = New System.Windows.Forms.Label()
        Me.BMB28 = New System.Windows.Forms.Label()
        Me.BMB27 = New System.Windows.Forms.Label()
        Me.BMB26 = New System.Windows.Forms.Label()
        Me.BMB25 = New System.Windows.Forms.Label()
        Me.BMB24 = New System.Windows.Forms.Label()
        Me.BMB23 = New System.Windows.Forms.Label()
        Me.BMB22 = New System.Windows.Forms.Label()
        Me.BMB21 = New System.Windows.Forms.Label()
        Me.BMB17 = New System.Windows.Forms.Label()
        Me.BMB15 = New System.Windows.Forms.Label()
        Me.BMB13 = New System.Windows.Forms.Label()
        Me.BMB11 = New System.Windows.Forms.Label()
        Me.BMB9 = New System.Windows.Forms.Label()
        Me.BMB7 = New System.Windows.Forms.Label()
        Me.BMB5 = New System.Windows.Forms.Label()
        Me.BMB3 = New System.Windows.Forms.Label()
        Me.BMB1 = New System.Windows.Forms.Label()
        Me.brw2 = New System.Windows.Forms.WebBrowser()
        Me.BMB20 = New System.Windows.Forms.Label()
        Me.BMB19 = New System.Windows.Forms.Label()
        Me.BMB18 = New System.Windows.Forms.Label()
        Me.BMB16 = New System.Windows.Forms.Label()
        Me.BMB14 = New System.Windows.Forms.Label()
        Me.BMB12 = New System.Windows.Forms.Label()
        Me.BMB10 = New System.Windows.Forms.Label()
        Me.BMB8 = New System.Windows.Forms.Label()
        Me.BMB6 = New System.Windows.Forms.Label()
        Me.BMB4 = New System.Windows.Forms.Label()
        Me.BMB2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pix = New System.Windows.Forms.PictureBox()
        Me.CmdWiki = New System.Windows.Forms.Label()
        Me.cmdGoogle = New System.Windows.Forms.Label()
        Me.cmdDict = New System.Windows.Forms.Label()
        Me.txtWiki = New System.Windows.Forms.TextBox()
        Me.txtDict = New System.Windows.Forms.TextBox()
        Me.txtGoogle = New System.Windows.Forms.TextBox()
        Me.cmdStop = New System.Windows.Forms.PictureBox()
        Me.cmdPlay = New System.Windows.Forms.PictureBox()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BMA1 = New System.Windows.Forms.Label()
        Me.BMA2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BMA4 = New System.Windows.Forms.Label()
        Me.BMA6 = New System.Windows.Forms.Label()
        Me.BMA8 = New System.Windows.Forms.Label()
        Me.BMA10 = New System.Windows.Forms.Label()
        Me.BMA12 = New System.Windows.Forms.Label()
        Me.BMA14 = New System.Windows.Forms.Label()
        Me.BMA16 = New System.Windows.Forms.Label()
        Me.BMA18 = New System.Windows.Forms.Label()
        Me.BMA20 = New System.Windows.Forms.Label()
        Me.BMA = New System.Windows.Forms.Label()
        Me.BMB = New System.Windows.Forms.Label()
        Me.BMAtip = New System.Windows.Forms.ToolTip(Me.components)
        Me.dow = New System.Windows.Forms.PictureBox()
        Me.pix2 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.BMBtip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BMA3 = New System.Windows.Forms.Label()
        Me.BMA5 = New System.Windows.Forms.Label()
        Me.BMA7 = New System.Windows.Forms.Label()
        Me.BMA9 = New System.Windows.Forms.Label()
        Me.BMA11 = New System.Windows.Forms.Label()
        Me.BMA13 = New System.Windows.Forms.Label()
        Me.BMA15 = New System.Windows.Forms.Label()
        Me.BMA17 = New System.Windows.Forms.Label()
        Me.BMA19 = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.timDow = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblgoogle = New System.Windows.Forms.Label()
        Me.lblDict = New System.Windows.Forms.Label()
        Me.lblWiki = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.brwnews = New System.Windows.Forms.WebBrowser()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.BW = New System.ComponentModel.BackgroundWorker()
        Me.BW2 = New System.ComponentModel.BackgroundWorker()
        Me.BW3 = New System.ComponentModel.BackgroundWorker()
        Me.webstatus = New System.Windows.Forms.WebBrowser()
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BMA21 = New System.Windows.Forms.Label()
        Me.BMA22 = New System.Windows.Forms.Label()
        Me.BMA23 = New System.Windows.Forms.Label()
        Me.BMA24 = New System.Windows.Forms.Label()
        Me.BMA25 = New System.Windows.Forms.Label()
        Me.BMA26 = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.BMA27 = New System.Windows.Forms.Label()
        Me.BMA28 = New System.Windows.Forms.Label()
        Me.BMA29 = New System.Windows.Forms.Label()
        Me.BMA30 = New System.Windows.Forms.Label()
        Me.grptip = New System.Windows.Forms.GroupBox()
        Me.txtTip = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Pix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pix2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grptip.SuspendLayout()
        Me.SuspendLayout()
        '
        'add1
        '
        Me.add1.AllowDrop = True
        Me.add1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.add1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.add1.BackColor = System.Drawing.Color.White
        Me.add1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.add1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.add1.ForeColor = System.Drawing.Color.Black
        Me.add1.FormattingEnabled = True
        Me.add1.Location = New System.Drawing.Point(144, 2)
        Me.add1.Name = "add1"
        Me.add1.Size = New System.Drawing.Size(200, 21)
        Me.add1.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tb1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1362, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.BMAtip.SetToolTip(Me.ToolStrip1, "Right click to save bookmark or replace one, left click to navigate.")
        '
        'tb1
        '
        Me.tb1.BackColor = System.Drawing.Color.Transparent
        Me.tb1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb1.Image = CType(resources.GetObject("tb1.Image"), System.Drawing.Image)
        Me.tb1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(23, 22)
        Me.tb1.Text = "ToolStripButton1"
        Me.tb1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tb1.ToolTipText = "Back"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Stop"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Home"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Refresh"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Forward"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSettings, Me.TSEmail, Me.TSNotes, Me.TSQB, Me.ToolStripStatusLabel2, Me.TSZoom, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel3, Me.TSTips, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1362, 22)
        Me.StatusStrip1.TabIndex = 5
        '
        'TSSettings
        '
        Me.TSSettings.BackColor = System.Drawing.Color.Transparent
        Me.TSSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSettings.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSettings.ForeColor = System.Drawing.Color.Black
        Me.TSSettings.Image = CType(resources.GetObject("TSSettings.Image"), System.Drawing.Image)
        Me.TSSettings.Name = "TSSettings"
        Me.TSSettings.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TSSettings.Size = New System.Drawing.Size(22, 17)
        Me.TSSettings.Text = "tssettings"
        Me.TSSettings.ToolTipText = "Settings"
        '
        'TSEmail
        '
        Me.TSEmail.AutoToolTip = True
        Me.TSEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSEmail.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSEmail.ForeColor = System.Drawing.Color.Black
        Me.TSEmail.Image = CType(resources.GetObject("TSEmail.Image"), System.Drawing.Image)
        Me.TSEmail.Name = "TSEmail"
        Me.TSEmail.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TSEmail.Size = New System.Drawing.Size(22, 17)
        Me.TSEmail.Text = "tsemail"
        Me.TSEmail.ToolTipText = "Email page"
        '
        'TSNotes
        '
        Me.TSNotes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSNotes.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSNotes.ForeColor = System.Drawing.Color.Black
        Me.TSNotes.Image = CType(resources.GetObject("TSNotes.Image"), System.Drawing.Image)
        Me.TSNotes.Name = "TSNotes"
        Me.TSNotes.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TSNotes.Size = New System.Drawing.Size(22, 17)
        Me.TSNotes.Text = "tsnotes"
        Me.TSNotes.ToolTipText = "Note pad"
        '
        'TSQB
        '
        Me.TSQB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSQB.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSQB.ForeColor = System.Drawing.Color.Black
        Me.TSQB.Image = CType(resources.GetObject("TSQB.Image"), System.Drawing.Image)
        Me.TSQB.Name = "TSQB"
        Me.TSQB.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TSQB.Size = New System.Drawing.Size(22, 17)
        Me.TSQB.Text = "tsqb"
        Me.TSQB.ToolTipText = "Quick Bookmarks"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel2.Image = CType(resources.GetObject("ToolStripStatusLabel2.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Padding = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel2.ToolTipText = "Always On Top (Off)"
        '
        'TSZoom
        '
        Me.TSZoom.Image = CType(resources.GetObject("TSZoom.Image"), System.Drawing.Image)
        Me.TSZoom.Name = "TSZoom"
        Me.TSZoom.Padding = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.TSZoom.Size = New System.Drawing.Size(24, 17)
        Me.TSZoom.ToolTipText = "Zoom with Resize (On)"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.BackColor = System.Drawing.Color.Navy
        Me.ToolStripProgressBar1.MergeIndex = 1
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Padding = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(582, 16)
        Me.ToolStripProgressBar1.Step = 1
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Image = CType(resources.GetObject("ToolStripStatusLabel3.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel3.ToolTipText = "Bluto is up to date"
        '
        'TSTips
        '
        Me.TSTips.AutoSize = False
        Me.TSTips.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSTips.ForeColor = System.Drawing.Color.Black
        Me.TSTips.Image = CType(resources.GetObject("TSTips.Image"), System.Drawing.Image)
        Me.TSTips.Name = "TSTips"
        Me.TSTips.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TSTips.Size = New System.Drawing.Size(22, 17)
        Me.TSTips.ToolTipText = "Tip Jar"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Image = CType(resources.GetObject("ToolStripStatusLabel1.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.ToolTipText = "Help"
        '
        'lblBookmarks
        '
        Me.lblBookmarks.AutoSize = True
        Me.lblBookmarks.BackColor = System.Drawing.Color.Transparent
        Me.lblBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookmarks.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblBookmarks.Location = New System.Drawing.Point(8, 28)
        Me.lblBookmarks.Name = "lblBookmarks"
        Me.lblBookmarks.Size = New System.Drawing.Size(52, 15)
        Me.lblBookmarks.TabIndex = 38
        Me.lblBookmarks.Text = "Bookmarks:"
        Me.lblBookmarks.UseCompatibleTextRendering = True
        Me.lblBookmarks.Visible = False
        '
        'treebook
        '
        Me.treebook.AllowDrop = True
        Me.treebook.BackColor = System.Drawing.SystemColors.Control
        Me.treebook.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.treebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treebook.ForeColor = System.Drawing.Color.Black
        Me.treebook.ImageIndex = 0
        Me.treebook.ImageList = Me.ImageList1
        Me.treebook.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.treebook.Indent = 6
        Me.treebook.LabelEdit = True
        Me.treebook.Location = New System.Drawing.Point(4, 48)
        Me.treebook.Name = "treebook"
        Me.treebook.SelectedImageIndex = 0
        Me.treebook.ShowLines = False
        Me.treebook.ShowNodeToolTips = True
        Me.treebook.Size = New System.Drawing.Size(138, 392)
        Me.treebook.TabIndex = 39
        Me.treebook.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'add2
        '
        Me.add2.AllowDrop = True
        Me.add2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.add2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.add2.FormattingEnabled = True
        Me.add2.Location = New System.Drawing.Point(144, 2)
        Me.add2.Name = "add2"
        Me.add2.Size = New System.Drawing.Size(201, 21)
        Me.add2.TabIndex = 42
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(868, 24)
        Me.ToolStrip2.TabIndex = 43
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.BMBtip.SetToolTip(Me.ToolStrip2, "Right click to save bookmark or replace one, left click to navigate.")
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 21)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton1.ToolTipText = "Back"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 21)
        Me.ToolStripButton6.Text = "ToolStripButton2"
        Me.ToolStripButton6.ToolTipText = "Stop"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 21)
        Me.ToolStripButton7.Text = "ToolStripButton3"
        Me.ToolStripButton7.ToolTipText = "Home"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 21)
        Me.ToolStripButton8.Text = "ToolStripButton4"
        Me.ToolStripButton8.ToolTipText = "Refresh"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 21)
        Me.ToolStripButton9.Text = "ToolStripButton5"
        Me.ToolStripButton9.ToolTipText = "Forward"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(120, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.ErrorImage = CType(resources.GetObject("PictureBox2.ErrorImage"), System.Drawing.Image)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(120, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 46
        Me.PictureBox2.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.AllowDrop = True
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SplitContainer1.Location = New System.Drawing.Point(144, 24)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AllowDrop = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.brw1)
        Me.SplitContainer1.Panel1MinSize = 0
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AllowDrop = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB30)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.brw2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BMB2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.add2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(872, 500)
        Me.SplitContainer1.SplitterDistance = 471
        Me.SplitContainer1.TabIndex = 47
        Me.SplitContainer1.TabStop = False
        '
        'brw1
        '
        Me.brw1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.brw1.Location = New System.Drawing.Point(0, 0)
        Me.brw1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.brw1.Name = "brw1"
        Me.brw1.ScriptErrorsSuppressed = True
        Me.brw1.Size = New System.Drawing.Size(868, 467)
        Me.brw1.TabIndex = 0
        '
        'BMB30
        '
        Me.BMB30.AutoSize = True
        Me.BMB30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB30.ForeColor = System.Drawing.Color.Black
        Me.BMB30.Location = New System.Drawing.Point(1750, 10)
        Me.BMB30.Name = "BMB30"
        Me.BMB30.Size = New System.Drawing.Size(0, 12)
        Me.BMB30.TabIndex = 84
        '
        'BMB29
        '
        Me.BMB29.AutoSize = True
        Me.BMB29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB29.ForeColor = System.Drawing.Color.Black
        Me.BMB29.Location = New System.Drawing.Point(1750, 0)
        Me.BMB29.Name = "BMB29"
        Me.BMB29.Size = New System.Drawing.Size(0, 12)
        Me.BMB29.TabIndex = 83
        '
        'BMB28
        '
        Me.BMB28.AutoSize = True
        Me.BMB28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB28.ForeColor = System.Drawing.Color.Black
        Me.BMB28.Location = New System.Drawing.Point(1650, 10)
        Me.BMB28.Name = "BMB28"
        Me.BMB28.Size = New System.Drawing.Size(0, 12)
        Me.BMB28.TabIndex = 82
        '
        'BMB27
        '
        Me.BMB27.AutoSize = True
        Me.BMB27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB27.ForeColor = System.Drawing.Color.Black
        Me.BMB27.Location = New System.Drawing.Point(1650, 0)
        Me.BMB27.Name = "BMB27"
        Me.BMB27.Size = New System.Drawing.Size(0, 12)
        Me.BMB27.TabIndex = 81
        '
        'BMB26
        '
        Me.BMB26.AutoSize = True
        Me.BMB26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB26.ForeColor = System.Drawing.Color.Black
        Me.BMB26.Location = New System.Drawing.Point(1550, 10)
        Me.BMB26.Name = "BMB26"
        Me.BMB26.Size = New System.Drawing.Size(0, 12)
        Me.BMB26.TabIndex = 80
        '
        'BMB25
        '
        Me.BMB25.AutoSize = True
        Me.BMB25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB25.ForeColor = System.Drawing.Color.Black
        Me.BMB25.Location = New System.Drawing.Point(1550, 0)
        Me.BMB25.Name = "BMB25"
        Me.BMB25.Size = New System.Drawing.Size(0, 12)
        Me.BMB25.TabIndex = 79
        '
        'BMB24
        '
        Me.BMB24.AutoSize = True
        Me.BMB24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB24.ForeColor = System.Drawing.Color.Black
        Me.BMB24.Location = New System.Drawing.Point(1450, 10)
        Me.BMB24.Name = "BMB24"
        Me.BMB24.Size = New System.Drawing.Size(0, 12)
        Me.BMB24.TabIndex = 78
        '
        'BMB23
        '
        Me.BMB23.AutoSize = True
        Me.BMB23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB23.ForeColor = System.Drawing.Color.Black
        Me.BMB23.Location = New System.Drawing.Point(1450, 0)
        Me.BMB23.Name = "BMB23"
        Me.BMB23.Size = New System.Drawing.Size(0, 12)
        Me.BMB23.TabIndex = 77
        '
        'BMB22
        '
        Me.BMB22.AutoSize = True
        Me.BMB22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB22.ForeColor = System.Drawing.Color.Black
        Me.BMB22.Location = New System.Drawing.Point(1350, 10)
        Me.BMB22.Name = "BMB22"
        Me.BMB22.Size = New System.Drawing.Size(0, 12)
        Me.BMB22.TabIndex = 76
        '
        'BMB21
        '
        Me.BMB21.AutoSize = True
        Me.BMB21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB21.ForeColor = System.Drawing.Color.Black
        Me.BMB21.Location = New System.Drawing.Point(1350, 0)
        Me.BMB21.Name = "BMB21"
        Me.BMB21.Size = New System.Drawing.Size(0, 12)
        Me.BMB21.TabIndex = 75
        '
        'BMB17
        '
        Me.BMB17.AutoSize = True
        Me.BMB17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB17.ForeColor = System.Drawing.Color.Black
        Me.BMB17.Location = New System.Drawing.Point(1150, 0)
        Me.BMB17.Name = "BMB17"
        Me.BMB17.Size = New System.Drawing.Size(0, 12)
        Me.BMB17.TabIndex = 70
        '
        'BMB15
        '
        Me.BMB15.AutoSize = True
        Me.BMB15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB15.ForeColor = System.Drawing.Color.Black
        Me.BMB15.Location = New System.Drawing.Point(1050, 0)
        Me.BMB15.Name = "BMB15"
        Me.BMB15.Size = New System.Drawing.Size(0, 12)
        Me.BMB15.TabIndex = 68
        '
        'BMB13
        '
        Me.BMB13.AutoSize = True
        Me.BMB13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB13.ForeColor = System.Drawing.Color.Black
        Me.BMB13.Location = New System.Drawing.Point(950, 0)
        Me.BMB13.Name = "BMB13"
        Me.BMB13.Size = New System.Drawing.Size(0, 12)
        Me.BMB13.TabIndex = 66
        '
        'BMB11
        '
        Me.BMB11.AutoSize = True
        Me.BMB11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB11.ForeColor = System.Drawing.Color.Black
        Me.BMB11.Location = New System.Drawing.Point(850, 0)
        Me.BMB11.Name = "BMB11"
        Me.BMB11.Size = New System.Drawing.Size(0, 12)
        Me.BMB11.TabIndex = 64
        '
        'BMB9
        '
        Me.BMB9.AutoSize = True
        Me.BMB9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB9.ForeColor = System.Drawing.Color.Black
        Me.BMB9.Location = New System.Drawing.Point(750, 0)
        Me.BMB9.Name = "BMB9"
        Me.BMB9.Size = New System.Drawing.Size(0, 12)
        Me.BMB9.TabIndex = 62
        '
        'BMB7
        '
        Me.BMB7.AutoSize = True
        Me.BMB7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB7.ForeColor = System.Drawing.Color.Black
        Me.BMB7.Location = New System.Drawing.Point(650, 0)
        Me.BMB7.Name = "BMB7"
        Me.BMB7.Size = New System.Drawing.Size(0, 12)
        Me.BMB7.TabIndex = 60
        '
        'BMB5
        '
        Me.BMB5.AutoSize = True
        Me.BMB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB5.ForeColor = System.Drawing.Color.Black
        Me.BMB5.Location = New System.Drawing.Point(550, 0)
        Me.BMB5.Name = "BMB5"
        Me.BMB5.Size = New System.Drawing.Size(0, 12)
        Me.BMB5.TabIndex = 58
        '
        'BMB3
        '
        Me.BMB3.AutoSize = True
        Me.BMB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB3.ForeColor = System.Drawing.Color.Black
        Me.BMB3.Location = New System.Drawing.Point(450, 0)
        Me.BMB3.Name = "BMB3"
        Me.BMB3.Size = New System.Drawing.Size(0, 12)
        Me.BMB3.TabIndex = 56
        '
        'BMB1
        '
        Me.BMB1.AutoSize = True
        Me.BMB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB1.ForeColor = System.Drawing.Color.Black
        Me.BMB1.Location = New System.Drawing.Point(350, 0)
        Me.BMB1.Name = "BMB1"
        Me.BMB1.Size = New System.Drawing.Size(0, 12)
        Me.BMB1.TabIndex = 54
        '
        'brw2
        '
        Me.brw2.Location = New System.Drawing.Point(0, 24)
        Me.brw2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.brw2.Name = "brw2"
        Me.brw2.ScriptErrorsSuppressed = True
        Me.brw2.Size = New System.Drawing.Size(39, 26)
        Me.brw2.TabIndex = 74
        '
        'BMB20
        '
        Me.BMB20.AutoSize = True
        Me.BMB20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB20.ForeColor = System.Drawing.Color.Black
        Me.BMB20.Location = New System.Drawing.Point(1250, 10)
        Me.BMB20.Name = "BMB20"
        Me.BMB20.Size = New System.Drawing.Size(0, 12)
        Me.BMB20.TabIndex = 73
        '
        'BMB19
        '
        Me.BMB19.AutoSize = True
        Me.BMB19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB19.ForeColor = System.Drawing.Color.Black
        Me.BMB19.Location = New System.Drawing.Point(1250, 0)
        Me.BMB19.Name = "BMB19"
        Me.BMB19.Size = New System.Drawing.Size(0, 12)
        Me.BMB19.TabIndex = 72
        '
        'BMB18
        '
        Me.BMB18.AutoSize = True
        Me.BMB18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB18.ForeColor = System.Drawing.Color.Black
        Me.BMB18.Location = New System.Drawing.Point(1150, 10)
        Me.BMB18.Name = "BMB18"
        Me.BMB18.Size = New System.Drawing.Size(0, 12)
        Me.BMB18.TabIndex = 71
        '
        'BMB16
        '
        Me.BMB16.AutoSize = True
        Me.BMB16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB16.ForeColor = System.Drawing.Color.Black
        Me.BMB16.Location = New System.Drawing.Point(1050, 10)
        Me.BMB16.Name = "BMB16"
        Me.BMB16.Size = New System.Drawing.Size(0, 12)
        Me.BMB16.TabIndex = 69
        '
        'BMB14
        '
        Me.BMB14.AutoSize = True
        Me.BMB14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB14.ForeColor = System.Drawing.Color.Black
        Me.BMB14.Location = New System.Drawing.Point(950, 10)
        Me.BMB14.Name = "BMB14"
        Me.BMB14.Size = New System.Drawing.Size(0, 12)
        Me.BMB14.TabIndex = 67
        '
        'BMB12
        '
        Me.BMB12.AutoSize = True
        Me.BMB12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB12.ForeColor = System.Drawing.Color.Black
        Me.BMB12.Location = New System.Drawing.Point(850, 10)
        Me.BMB12.Name = "BMB12"
        Me.BMB12.Size = New System.Drawing.Size(0, 12)
        Me.BMB12.TabIndex = 65
        '
        'BMB10
        '
        Me.BMB10.AutoSize = True
        Me.BMB10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB10.ForeColor = System.Drawing.Color.Black
        Me.BMB10.Location = New System.Drawing.Point(750, 10)
        Me.BMB10.Name = "BMB10"
        Me.BMB10.Size = New System.Drawing.Size(0, 12)
        Me.BMB10.TabIndex = 63
        '
        'BMB8
        '
        Me.BMB8.AutoSize = True
        Me.BMB8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB8.ForeColor = System.Drawing.Color.Black
        Me.BMB8.Location = New System.Drawing.Point(650, 10)
        Me.BMB8.Name = "BMB8"
        Me.BMB8.Size = New System.Drawing.Size(0, 12)
        Me.BMB8.TabIndex = 61
        '
        'BMB6
        '
        Me.BMB6.AutoSize = True
        Me.BMB6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB6.ForeColor = System.Drawing.Color.Black
        Me.BMB6.Location = New System.Drawing.Point(550, 10)
        Me.BMB6.Name = "BMB6"
        Me.BMB6.Size = New System.Drawing.Size(0, 12)
        Me.BMB6.TabIndex = 59
        '
        'BMB4
        '
        Me.BMB4.AutoSize = True
        Me.BMB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB4.ForeColor = System.Drawing.Color.Black
        Me.BMB4.Location = New System.Drawing.Point(450, 10)
        Me.BMB4.Name = "BMB4"
        Me.BMB4.Size = New System.Drawing.Size(0, 12)
        Me.BMB4.TabIndex = 57
        '
        'BMB2
        '
        Me.BMB2.AutoSize = True
        Me.BMB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMB2.ForeColor = System.Drawing.Color.Black
        Me.BMB2.Location = New System.Drawing.Point(350, 10)
        Me.BMB2.Name = "BMB2"
        Me.BMB2.Size = New System.Drawing.Size(0, 12)
        Me.BMB2.TabIndex = 55
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label4.Location = New System.Drawing.Point(566, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 18)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Bookmark Panel"
        Me.BMBtip.SetToolTip(Me.Label4, "Right click to save bookmark or replace one, left click to navigate.")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Pix
        '
        Me.Pix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pix.BackgroundImage = CType(resources.GetObject("Pix.BackgroundImage"), System.Drawing.Image)
        Me.Pix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pix.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pix.InitialImage = Nothing
        Me.Pix.Location = New System.Drawing.Point(1220, 560)
        Me.Pix.Name = "Pix"
        Me.Pix.Size = New System.Drawing.Size(136, 136)
        Me.Pix.TabIndex = 73
        Me.Pix.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pix, "Click to view full size")
        Me.Pix.Visible = False
        '
        'CmdWiki
        '
        Me.CmdWiki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdWiki.AutoSize = True
        Me.CmdWiki.BackColor = System.Drawing.Color.Transparent
        Me.CmdWiki.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.CmdWiki.ForeColor = System.Drawing.Color.Black
        Me.CmdWiki.Location = New System.Drawing.Point(1328, 136)
        Me.CmdWiki.Name = "CmdWiki"
        Me.CmdWiki.Size = New System.Drawing.Size(26, 19)
        Me.CmdWiki.TabIndex = 31
        Me.CmdWiki.Text = "4"
        Me.ToolTip1.SetToolTip(Me.CmdWiki, "Press Enter or click here")
        Me.CmdWiki.Visible = False
        '
        'cmdGoogle
        '
        Me.cmdGoogle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGoogle.AutoSize = True
        Me.cmdGoogle.BackColor = System.Drawing.Color.Transparent
        Me.cmdGoogle.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdGoogle.ForeColor = System.Drawing.Color.Black
        Me.cmdGoogle.Location = New System.Drawing.Point(1328, 64)
        Me.cmdGoogle.Name = "cmdGoogle"
        Me.cmdGoogle.Size = New System.Drawing.Size(26, 19)
        Me.cmdGoogle.TabIndex = 30
        Me.cmdGoogle.Text = "4"
        Me.ToolTip1.SetToolTip(Me.cmdGoogle, "Press Enter or click here")
        Me.cmdGoogle.Visible = False
        '
        'cmdDict
        '
        Me.cmdDict.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDict.AutoSize = True
        Me.cmdDict.BackColor = System.Drawing.Color.Transparent
        Me.cmdDict.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdDict.ForeColor = System.Drawing.Color.Black
        Me.cmdDict.Location = New System.Drawing.Point(1328, 100)
        Me.cmdDict.Name = "cmdDict"
        Me.cmdDict.Size = New System.Drawing.Size(26, 19)
        Me.cmdDict.TabIndex = 32
        Me.cmdDict.Text = "4"
        Me.ToolTip1.SetToolTip(Me.cmdDict, "Press Enter or click here")
        Me.cmdDict.Visible = False
        '
        'txtWiki
        '
        Me.txtWiki.AllowDrop = True
        Me.txtWiki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWiki.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWiki.Location = New System.Drawing.Point(1220, 136)
        Me.txtWiki.Name = "txtWiki"
        Me.txtWiki.Size = New System.Drawing.Size(112, 20)
        Me.txtWiki.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtWiki, "Drag, paste or type to search here")
        Me.txtWiki.Visible = False
        '
        'txtDict
        '
        Me.txtDict.AllowDrop = True
        Me.txtDict.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDict.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDict.Location = New System.Drawing.Point(1220, 100)
        Me.txtDict.Name = "txtDict"
        Me.txtDict.Size = New System.Drawing.Size(112, 20)
        Me.txtDict.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtDict, "Drag, paste or type to search here")
        Me.txtDict.Visible = False
        '
        'txtGoogle
        '
        Me.txtGoogle.AcceptsReturn = True
        Me.txtGoogle.AcceptsTab = True
        Me.txtGoogle.AllowDrop = True
        Me.txtGoogle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGoogle.BackColor = System.Drawing.SystemColors.Window
        Me.txtGoogle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGoogle.ForeColor = System.Drawing.Color.Black
        Me.txtGoogle.Location = New System.Drawing.Point(1220, 64)
        Me.txtGoogle.Name = "txtGoogle"
        Me.txtGoogle.Size = New System.Drawing.Size(112, 20)
        Me.txtGoogle.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtGoogle, "Drag, paste or type to search here")
        Me.txtGoogle.Visible = False
        '
        'cmdStop
        '
        Me.cmdStop.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdStop.BackColor = System.Drawing.Color.Transparent
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.Location = New System.Drawing.Point(80, 20)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(21, 21)
        Me.cmdStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdStop.TabIndex = 1
        Me.cmdStop.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Stop")
        '
        'cmdPlay
        '
        Me.cmdPlay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdPlay.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlay.Image = CType(resources.GetObject("cmdPlay.Image"), System.Drawing.Image)
        Me.cmdPlay.Location = New System.Drawing.Point(28, 20)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(21, 21)
        Me.cmdPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdPlay.TabIndex = 0
        Me.cmdPlay.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdPlay, "Play")
        '
        'cmdReset
        '
        Me.cmdReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReset.ForeColor = System.Drawing.Color.Black
        Me.cmdReset.Location = New System.Drawing.Point(1312, 698)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(44, 20)
        Me.cmdReset.TabIndex = 87
        Me.cmdReset.Text = "&Reset"
        Me.ToolTip1.SetToolTip(Me.cmdReset, "Reset zoom level to 100%")
        Me.cmdReset.UseVisualStyleBackColor = True
        Me.cmdReset.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(120, 28)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 48
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Location = New System.Drawing.Point(6, 24)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(140, 10)
        Me.PictureBox4.TabIndex = 49
        Me.PictureBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Label1.Location = New System.Drawing.Point(524, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 18)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Bookmark Panel"
        Me.BMAtip.SetToolTip(Me.Label1, "Right click to save bookmark or replace one, left click to navigate.")
        '
        'BMA1
        '
        Me.BMA1.AutoSize = True
        Me.BMA1.BackColor = System.Drawing.Color.Transparent
        Me.BMA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA1.ForeColor = System.Drawing.Color.Black
        Me.BMA1.Location = New System.Drawing.Point(350, 0)
        Me.BMA1.Name = "BMA1"
        Me.BMA1.Size = New System.Drawing.Size(0, 12)
        Me.BMA1.TabIndex = 51
        '
        'BMA2
        '
        Me.BMA2.AutoSize = True
        Me.BMA2.BackColor = System.Drawing.Color.Transparent
        Me.BMA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA2.ForeColor = System.Drawing.Color.Black
        Me.BMA2.Location = New System.Drawing.Point(350, 10)
        Me.BMA2.Name = "BMA2"
        Me.BMA2.Size = New System.Drawing.Size(0, 12)
        Me.BMA2.TabIndex = 52
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(-2, -96)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(8, 848)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 54
        Me.BMAtip.SetToolTip(Me.ProgressBar1, "Right click for sidebar, left click for split-screen.")
        '
        'BMA4
        '
        Me.BMA4.AutoSize = True
        Me.BMA4.BackColor = System.Drawing.Color.Transparent
        Me.BMA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA4.ForeColor = System.Drawing.Color.Black
        Me.BMA4.Location = New System.Drawing.Point(450, 10)
        Me.BMA4.Name = "BMA4"
        Me.BMA4.Size = New System.Drawing.Size(0, 12)
        Me.BMA4.TabIndex = 55
        '
        'BMA6
        '
        Me.BMA6.AutoSize = True
        Me.BMA6.BackColor = System.Drawing.Color.Transparent
        Me.BMA6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA6.ForeColor = System.Drawing.Color.Black
        Me.BMA6.Location = New System.Drawing.Point(550, 10)
        Me.BMA6.Name = "BMA6"
        Me.BMA6.Size = New System.Drawing.Size(0, 12)
        Me.BMA6.TabIndex = 57
        '
        'BMA8
        '
        Me.BMA8.AutoSize = True
        Me.BMA8.BackColor = System.Drawing.Color.Transparent
        Me.BMA8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA8.ForeColor = System.Drawing.Color.Black
        Me.BMA8.Location = New System.Drawing.Point(650, 10)
        Me.BMA8.Name = "BMA8"
        Me.BMA8.Size = New System.Drawing.Size(0, 12)
        Me.BMA8.TabIndex = 59
        '
        'BMA10
        '
        Me.BMA10.AutoSize = True
        Me.BMA10.BackColor = System.Drawing.Color.Transparent
        Me.BMA10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA10.ForeColor = System.Drawing.Color.Black
        Me.BMA10.Location = New System.Drawing.Point(750, 10)
        Me.BMA10.Name = "BMA10"
        Me.BMA10.Size = New System.Drawing.Size(0, 12)
        Me.BMA10.TabIndex = 61
        '
        'BMA12
        '
        Me.BMA12.AutoSize = True
        Me.BMA12.BackColor = System.Drawing.Color.Transparent
        Me.BMA12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA12.ForeColor = System.Drawing.Color.Black
        Me.BMA12.Location = New System.Drawing.Point(850, 10)
        Me.BMA12.Name = "BMA12"
        Me.BMA12.Size = New System.Drawing.Size(0, 12)
        Me.BMA12.TabIndex = 63
        '
        'BMA14
        '
        Me.BMA14.AutoSize = True
        Me.BMA14.BackColor = System.Drawing.Color.Transparent
        Me.BMA14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA14.ForeColor = System.Drawing.Color.Black
        Me.BMA14.Location = New System.Drawing.Point(950, 10)
        Me.BMA14.Name = "BMA14"
        Me.BMA14.Size = New System.Drawing.Size(0, 12)
        Me.BMA14.TabIndex = 65
        '
        'BMA16
        '
        Me.BMA16.AutoSize = True
        Me.BMA16.BackColor = System.Drawing.Color.Transparent
        Me.BMA16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA16.ForeColor = System.Drawing.Color.Black
        Me.BMA16.Location = New System.Drawing.Point(1050, 10)
        Me.BMA16.Name = "BMA16"
        Me.BMA16.Size = New System.Drawing.Size(0, 12)
        Me.BMA16.TabIndex = 67
        '
        'BMA18
        '
        Me.BMA18.AutoSize = True
        Me.BMA18.BackColor = System.Drawing.Color.Transparent
        Me.BMA18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA18.ForeColor = System.Drawing.Color.Black
        Me.BMA18.Location = New System.Drawing.Point(1150, 10)
        Me.BMA18.Name = "BMA18"
        Me.BMA18.Size = New System.Drawing.Size(0, 12)
        Me.BMA18.TabIndex = 69
        '
        'BMA20
        '
        Me.BMA20.AutoSize = True
        Me.BMA20.BackColor = System.Drawing.Color.Transparent
        Me.BMA20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA20.ForeColor = System.Drawing.Color.Black
        Me.BMA20.Location = New System.Drawing.Point(1250, 10)
        Me.BMA20.Name = "BMA20"
        Me.BMA20.Size = New System.Drawing.Size(0, 12)
        Me.BMA20.TabIndex = 71
        '
        'BMA
        '
        Me.BMA.Location = New System.Drawing.Point(0, 0)
        Me.BMA.Name = "BMA"
        Me.BMA.Size = New System.Drawing.Size(100, 23)
        Me.BMA.TabIndex = 0
        '
        'BMB
        '
        Me.BMB.Location = New System.Drawing.Point(0, 0)
        Me.BMB.Name = "BMB"
        Me.BMB.Size = New System.Drawing.Size(100, 23)
        Me.BMB.TabIndex = 0
        '
        'BMAtip
        '
        Me.BMAtip.ShowAlways = True
        '
        'dow
        '
        Me.dow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dow.Image = CType(resources.GetObject("dow.Image"), System.Drawing.Image)
        Me.dow.Location = New System.Drawing.Point(1220, 404)
        Me.dow.Name = "dow"
        Me.dow.Size = New System.Drawing.Size(136, 136)
        Me.dow.TabIndex = 74
        Me.dow.TabStop = False
        Me.BMAtip.SetToolTip(Me.dow, "Click to view full size")
        Me.dow.Visible = False
        '
        'pix2
        '
        Me.pix2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pix2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pix2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pix2.Image = CType(resources.GetObject("pix2.Image"), System.Drawing.Image)
        Me.pix2.Location = New System.Drawing.Point(1220, 248)
        Me.pix2.Name = "pix2"
        Me.pix2.Size = New System.Drawing.Size(136, 136)
        Me.pix2.TabIndex = 78
        Me.pix2.TabStop = False
        Me.BMAtip.SetToolTip(Me.pix2, "Click to view full size")
        Me.pix2.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar2.Location = New System.Drawing.Point(1356, -96)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(8, 864)
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar2.TabIndex = 72
        Me.BMAtip.SetToolTip(Me.ProgressBar2, "Right click for sidebar, left click for split-screen.")
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.LargeChange = 25
        Me.TrackBar1.Location = New System.Drawing.Point(1216, 698)
        Me.TrackBar1.Maximum = 500
        Me.TrackBar1.Minimum = 10
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(100, 45)
        Me.TrackBar1.SmallChange = 10
        Me.TrackBar1.TabIndex = 86
        Me.TrackBar1.TickFrequency = 25
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip2.SetToolTip(Me.TrackBar1, "zoom")
        Me.TrackBar1.Value = 100
        Me.TrackBar1.Visible = False
        '
        'BMA3
        '
        Me.BMA3.AutoSize = True
        Me.BMA3.BackColor = System.Drawing.Color.Transparent
        Me.BMA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA3.ForeColor = System.Drawing.Color.Black
        Me.BMA3.Location = New System.Drawing.Point(450, 0)
        Me.BMA3.Name = "BMA3"
        Me.BMA3.Size = New System.Drawing.Size(0, 12)
        Me.BMA3.TabIndex = 53
        '
        'BMA5
        '
        Me.BMA5.AutoSize = True
        Me.BMA5.BackColor = System.Drawing.Color.Transparent
        Me.BMA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA5.ForeColor = System.Drawing.Color.Black
        Me.BMA5.Location = New System.Drawing.Point(550, 0)
        Me.BMA5.Name = "BMA5"
        Me.BMA5.Size = New System.Drawing.Size(0, 12)
        Me.BMA5.TabIndex = 56
        '
        'BMA7
        '
        Me.BMA7.AutoSize = True
        Me.BMA7.BackColor = System.Drawing.Color.Transparent
        Me.BMA7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA7.ForeColor = System.Drawing.Color.Black
        Me.BMA7.Location = New System.Drawing.Point(650, 0)
        Me.BMA7.Name = "BMA7"
        Me.BMA7.Size = New System.Drawing.Size(0, 12)
        Me.BMA7.TabIndex = 58
        '
        'BMA9
        '
        Me.BMA9.AutoSize = True
        Me.BMA9.BackColor = System.Drawing.Color.Transparent
        Me.BMA9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA9.ForeColor = System.Drawing.Color.Black
        Me.BMA9.Location = New System.Drawing.Point(750, 0)
        Me.BMA9.Name = "BMA9"
        Me.BMA9.Size = New System.Drawing.Size(0, 12)
        Me.BMA9.TabIndex = 60
        '
        'BMA11
        '
        Me.BMA11.AutoSize = True
        Me.BMA11.BackColor = System.Drawing.Color.Transparent
        Me.BMA11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA11.ForeColor = System.Drawing.Color.Black
        Me.BMA11.Location = New System.Drawing.Point(850, 0)
        Me.BMA11.Name = "BMA11"
        Me.BMA11.Size = New System.Drawing.Size(0, 12)
        Me.BMA11.TabIndex = 62
        '
        'BMA13
        '
        Me.BMA13.AutoSize = True
        Me.BMA13.BackColor = System.Drawing.Color.Transparent
        Me.BMA13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA13.ForeColor = System.Drawing.Color.Black
        Me.BMA13.Location = New System.Drawing.Point(950, 0)
        Me.BMA13.Name = "BMA13"
        Me.BMA13.Size = New System.Drawing.Size(0, 12)
        Me.BMA13.TabIndex = 64
        '
        'BMA15
        '
        Me.BMA15.AutoSize = True
        Me.BMA15.BackColor = System.Drawing.Color.Transparent
        Me.BMA15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA15.ForeColor = System.Drawing.Color.Black
        Me.BMA15.Location = New System.Drawing.Point(1050, 0)
        Me.BMA15.Name = "BMA15"
        Me.BMA15.Size = New System.Drawing.Size(0, 12)
        Me.BMA15.TabIndex = 66
        '
        'BMA17
        '
        Me.BMA17.AutoSize = True
        Me.BMA17.BackColor = System.Drawing.Color.Transparent
        Me.BMA17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA17.ForeColor = System.Drawing.Color.Black
        Me.BMA17.Location = New System.Drawing.Point(1150, 0)
        Me.BMA17.Name = "BMA17"
        Me.BMA17.Size = New System.Drawing.Size(0, 12)
        Me.BMA17.TabIndex = 68
        '
        'BMA19
        '
        Me.BMA19.AutoSize = True
        Me.BMA19.BackColor = System.Drawing.Color.Transparent
        Me.BMA19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA19.ForeColor = System.Drawing.Color.Black
        Me.BMA19.Location = New System.Drawing.Point(1250, 0)
        Me.BMA19.Name = "BMA19"
        Me.BMA19.Size = New System.Drawing.Size(0, 12)
        Me.BMA19.TabIndex = 70
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "greendots.gif")
        Me.ImageList2.Images.SetKeyName(1, "reddots.gif")
        Me.ImageList2.Images.SetKeyName(2, "ron2.png")
        Me.ImageList2.Images.SetKeyName(3, "roff2.png")
        '
        'timDow
        '
        Me.timDow.Interval = 1000
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(1220, 544)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "U.S. Weather (Live):"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(1220, 388)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Dow Jones (Live):"
        Me.Label3.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox5.Location = New System.Drawing.Point(1210, 21)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(156, 4)
        Me.PictureBox5.TabIndex = 77
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(1220, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 12)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Photo of the Day:"
        Me.Label5.Visible = False
        '
        'lblgoogle
        '
        Me.lblgoogle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblgoogle.AutoSize = True
        Me.lblgoogle.BackColor = System.Drawing.Color.Transparent
        Me.lblgoogle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgoogle.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblgoogle.Location = New System.Drawing.Point(1220, 52)
        Me.lblgoogle.Name = "lblgoogle"
        Me.lblgoogle.Size = New System.Drawing.Size(37, 12)
        Me.lblgoogle.TabIndex = 22
        Me.lblgoogle.Text = "Google:"
        Me.lblgoogle.Visible = False
        '
        'lblDict
        '
        Me.lblDict.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDict.AutoSize = True
        Me.lblDict.BackColor = System.Drawing.Color.Transparent
        Me.lblDict.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDict.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblDict.Location = New System.Drawing.Point(1220, 88)
        Me.lblDict.Name = "lblDict"
        Me.lblDict.Size = New System.Drawing.Size(50, 12)
        Me.lblDict.TabIndex = 23
        Me.lblDict.Text = "Dictionary:"
        Me.lblDict.Visible = False
        '
        'lblWiki
        '
        Me.lblWiki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWiki.AutoSize = True
        Me.lblWiki.BackColor = System.Drawing.Color.Transparent
        Me.lblWiki.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWiki.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblWiki.Location = New System.Drawing.Point(1220, 124)
        Me.lblWiki.Name = "lblWiki"
        Me.lblWiki.Size = New System.Drawing.Size(48, 12)
        Me.lblWiki.TabIndex = 24
        Me.lblWiki.Text = "Wikipedia:"
        Me.lblWiki.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(1220, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 12)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Live news (NYC):"
        Me.Label6.Visible = False
        '
        'brwnews
        '
        Me.brwnews.Location = New System.Drawing.Point(1092, 64)
        Me.brwnews.MinimumSize = New System.Drawing.Size(20, 20)
        Me.brwnews.Name = "brwnews"
        Me.brwnews.ScriptErrorsSuppressed = True
        Me.brwnews.ScrollBarsEnabled = False
        Me.brwnews.Size = New System.Drawing.Size(44, 24)
        Me.brwnews.TabIndex = 83
        Me.brwnews.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.cmdStop)
        Me.GroupBox1.Controls.Add(Me.cmdPlay)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(1220, 172)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(136, 52)
        Me.GroupBox1.TabIndex = 84
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(28, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Stream buffering..."
        Me.Label9.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 7000
        '
        'webstatus
        '
        Me.webstatus.Location = New System.Drawing.Point(1100, 148)
        Me.webstatus.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webstatus.Name = "webstatus"
        Me.webstatus.ScriptErrorsSuppressed = True
        Me.webstatus.ScrollBarsEnabled = False
        Me.webstatus.Size = New System.Drawing.Size(24, 24)
        Me.webstatus.TabIndex = 85
        Me.webstatus.Visible = False
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "Sred.ico")
        Me.ImageList3.Images.SetKeyName(1, "satellite.ICO")
        '
        'BMA21
        '
        Me.BMA21.AutoSize = True
        Me.BMA21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA21.ForeColor = System.Drawing.Color.Black
        Me.BMA21.Location = New System.Drawing.Point(1350, 0)
        Me.BMA21.Name = "BMA21"
        Me.BMA21.Size = New System.Drawing.Size(0, 12)
        Me.BMA21.TabIndex = 88
        '
        'BMA22
        '
        Me.BMA22.AutoSize = True
        Me.BMA22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA22.ForeColor = System.Drawing.Color.Black
        Me.BMA22.Location = New System.Drawing.Point(1350, 10)
        Me.BMA22.Name = "BMA22"
        Me.BMA22.Size = New System.Drawing.Size(0, 12)
        Me.BMA22.TabIndex = 89
        '
        'BMA23
        '
        Me.BMA23.AutoSize = True
        Me.BMA23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA23.ForeColor = System.Drawing.Color.Black
        Me.BMA23.Location = New System.Drawing.Point(1450, 0)
        Me.BMA23.Name = "BMA23"
        Me.BMA23.Size = New System.Drawing.Size(0, 12)
        Me.BMA23.TabIndex = 90
        '
        'BMA24
        '
        Me.BMA24.AutoSize = True
        Me.BMA24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA24.ForeColor = System.Drawing.Color.Black
        Me.BMA24.Location = New System.Drawing.Point(1450, 10)
        Me.BMA24.Name = "BMA24"
        Me.BMA24.Size = New System.Drawing.Size(0, 12)
        Me.BMA24.TabIndex = 91
        '
        'BMA25
        '
        Me.BMA25.AutoSize = True
        Me.BMA25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA25.ForeColor = System.Drawing.Color.Black
        Me.BMA25.Location = New System.Drawing.Point(1550, 0)
        Me.BMA25.Name = "BMA25"
        Me.BMA25.Size = New System.Drawing.Size(0, 12)
        Me.BMA25.TabIndex = 92
        '
        'BMA26
        '
        Me.BMA26.AutoSize = True
        Me.BMA26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA26.ForeColor = System.Drawing.Color.Black
        Me.BMA26.Location = New System.Drawing.Point(1550, 10)
        Me.BMA26.Name = "BMA26"
        Me.BMA26.Size = New System.Drawing.Size(0, 12)
        Me.BMA26.TabIndex = 93
        '
        'lblTip
        '
        Me.lblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTip.AutoSize = True
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.Location = New System.Drawing.Point(1220, 28)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(81, 12)
        Me.lblTip.TabIndex = 94
        Me.lblTip.Text = "Tip of the moment:"
        Me.lblTip.Visible = False
        '
        'BMA27
        '
        Me.BMA27.AutoSize = True
        Me.BMA27.BackColor = System.Drawing.Color.Transparent
        Me.BMA27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA27.ForeColor = System.Drawing.Color.Black
        Me.BMA27.Location = New System.Drawing.Point(1650, 0)
        Me.BMA27.Name = "BMA27"
        Me.BMA27.Size = New System.Drawing.Size(0, 12)
        Me.BMA27.TabIndex = 96
        '
        'BMA28
        '
        Me.BMA28.AutoSize = True
        Me.BMA28.BackColor = System.Drawing.Color.Transparent
        Me.BMA28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA28.ForeColor = System.Drawing.Color.Black
        Me.BMA28.Location = New System.Drawing.Point(1650, 10)
        Me.BMA28.Name = "BMA28"
        Me.BMA28.Size = New System.Drawing.Size(0, 12)
        Me.BMA28.TabIndex = 97
        '
        'BMA29
        '
        Me.BMA29.AutoSize = True
        Me.BMA29.BackColor = System.Drawing.Color.Transparent
        Me.BMA29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA29.ForeColor = System.Drawing.Color.Black
        Me.BMA29.Location = New System.Drawing.Point(1750, 0)
        Me.BMA29.Name = "BMA29"
        Me.BMA29.Size = New System.Drawing.Size(0, 12)
        Me.BMA29.TabIndex = 98
        '
        'BMA30
        '
        Me.BMA30.AutoSize = True
        Me.BMA30.BackColor = System.Drawing.Color.Transparent
        Me.BMA30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMA30.ForeColor = System.Drawing.Color.Black
        Me.BMA30.Location = New System.Drawing.Point(1750, 10)
        Me.BMA30.Name = "BMA30"
        Me.BMA30.Size = New System.Drawing.Size(0, 12)
        Me.BMA30.TabIndex = 99
        '
        'grptip
        '
        Me.grptip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grptip.BackColor = System.Drawing.Color.Transparent
        Me.grptip.Controls.Add(Me.txtTip)
        Me.grptip.Location = New System.Drawing.Point(1220, 36)
        Me.grptip.Name = "grptip"
        Me.grptip.Size = New System.Drawing.Size(136, 26)
        Me.grptip.TabIndex = 100
        Me.grptip.TabStop = False
        Me.grptip.Visible = False
        '
        'txtTip
        '
        Me.txtTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTip.BackColor = System.Drawing.SystemColors.Control
        Me.txtTip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTip.ForeColor = System.Drawing.Color.Black
        Me.txtTip.Location = New System.Drawing.Point(4, 12)
        Me.txtTip.Name = "txtTip"
        Me.txtTip.ReadOnly = True
        Me.txtTip.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtTip.Size = New System.Drawing.Size(126, 12)
        Me.txtTip.TabIndex = 96
        Me.txtTip.Text = "Tip Loading..."
        Me.txtTip.Visible = False
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1362, 740)
        Me.Controls.Add(Me.lblBookmarks)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.BMA30)
        Me.Controls.Add(Me.BMA29)
        Me.Controls.Add(Me.BMA28)
        Me.Controls.Add(Me.BMA27)
        Me.Controls.Add(Me.BMA26)
        Me.Controls.Add(Me.BMA25)
        Me.Controls.Add(Me.BMA24)
        Me.Controls.Add(Me.BMA23)
        Me.Controls.Add(Me.BMA22)
        Me.Controls.Add(Me.BMA21)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.webstatus)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.BMA19)
        Me.Controls.Add(Me.BMA17)
        Me.Controls.Add(Me.BMA15)
        Me.Controls.Add(Me.BMA13)
        Me.Controls.Add(Me.BMA11)
        Me.Controls.Add(Me.BMA9)
        Me.Controls.Add(Me.BMA7)
        Me.Controls.Add(Me.BMA5)
        Me.Controls.Add(Me.BMA3)
        Me.Controls.Add(Me.BMA1)
        Me.Controls.Add(Me.BMA20)
        Me.Controls.Add(Me.BMA18)
        Me.Controls.Add(Me.BMA16)
        Me.Controls.Add(Me.BMA14)
        Me.Controls.Add(Me.BMA12)
        Me.Controls.Add(Me.BMA10)
        Me.Controls.Add(Me.BMA8)
        Me.Controls.Add(Me.BMA6)
        Me.Controls.Add(Me.BMA4)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.BMA2)
        Me.Controls.Add(Me.add1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.txtGoogle)
        Me.Controls.Add(Me.txtDict)
        Me.Controls.Add(Me.txtWiki)
        Me.Controls.Add(Me.cmdDict)
        Me.Controls.Add(Me.cmdGoogle)
        Me.Controls.Add(Me.lblWiki)
        Me.Controls.Add(Me.lblDict)
        Me.Controls.Add(Me.lblgoogle)
        Me.Controls.Add(Me.CmdWiki)
        Me.Controls.Add(Me.Pix)
        Me.Controls.Add(Me.dow)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pix2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.brwnews)
        Me.Controls.Add(Me.grptip)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.treebook)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bluto 7"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Pix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pix2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grptip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
