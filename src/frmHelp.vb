''' <summary>
''' Shown by the status bar's Help label: short help on the main window's controls.
''' </summary>
Public Class frmHelp
End Class
