Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BMBtip As System.Windows.Forms.ToolTip
    Friend WithEvents BMA3 As System.Windows.Forms.Label
    Friend WithEvents BMA5 As System.Windows.Forms.Label
    Friend WithEvents BMA7 As System.Windows.Forms.Label
    Friend WithEvents BMA9 As System.Windows.Forms.Label
    Friend WithEvents BMA11 As System.Windows.Forms.Label
    Friend WithEvents BMA13 As System.Windows.Forms.Label
    Friend WithEvents BMA15 As System.Windows.Forms.Label
    Friend WithEvents BMA17 As System.Windows.Forms.Label
    Friend WithEvents BMA19 As System.Windows.Forms.Label
    Friend WithEvents BMB1 As System.Windows.Forms.Label
    Friend WithEvents BMB2 As System.Windows.Forms.Label
    Friend WithEvents BMB7 As System.Windows.Forms.Label
    Friend WithEvents BMB6 As System.Windows.Forms.Label
    Friend WithEvents BMB5 As System.Windows.Forms.Label
    Friend WithEvents BMB4 As System.Windows.Forms.Label
    Friend WithEvents BMB3 As System.Windows.Forms.Label
    Friend WithEvents BMB20 As System.Windows.Forms.Label
    Friend WithEvents BMB19 As System.Windows.Forms.Label
    Friend WithEvents BMB18 As System.Windows.Forms.Label
    Friend WithEvents BMB17 As System.Windows.Forms.Label
    Friend WithEvents BMB16 As System.Windows.Forms.Label
    Friend WithEvents BMB15 As System.Windows.Forms.Label
    Friend WithEvents BMB14 As System.Windows.Forms.Label
    Friend WithEvents BMB13 As System.Windows.Forms.Label
    Friend WithEvents BMB12 As System.Windows.Forms.Label
    Friend WithEvents BMB11 As System.Windows.Forms.Label
    Friend WithEvents BMB10 As System.Windows.Forms.Label
    Friend WithEvents BMB9 As System.Windows.Forms.Label
    Friend WithEvents BMB8 As System.Windows.Forms.Label
    Friend WithEvents TSZoom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pix As System.Windows.Forms.PictureBox
    Friend WithEvents dow As System.Windows.Forms.PictureBox
    Friend WithEvents timDow As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents pix2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmdWiki As System.Windows.Forms.Label
    Friend WithEvents lblgoogle As System.Windows.Forms.Label
    Friend WithEvents lblDict As System.Windows.Forms.Label
    Friend WithEvents lblWiki As System.Windows.Forms.Label
    Friend WithEvents cmdGoogle As System.Windows.Forms.Label
    Friend WithEvents cmdDict As System.Windows.Forms.Label

End Class
