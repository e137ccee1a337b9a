' Declares the main form's controls, its private state fields and a native Desktop Window Manager
' entry point, as one part of a partial form class. Dispose frees the designer's component
' container first and then hands off to the base form. The controls are WithEvents fields, so
' event handlers can attach to them through Handles clauses.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' Managed components are released only on explicit disposal; when disposing is False
            ' (finalizer path) they must not be touched, and components stays Nothing if the
            ' designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form then releases its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any code in the same assembly reach these controls, and lets handler
    ''' methods bind to their events declaratively.
    ''' </summary>
    Friend WithEvents txtWiki As System.Windows.Forms.TextBox
    Friend WithEvents txtDict As System.Windows.Forms.TextBox
    Friend WithEvents txtGoogle As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents brwnews As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStop As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPlay As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The DoWork handlers of these BackgroundWorkers run on pool threads, so form controls may be
    ''' touched only from ProgressChanged or RunWorkerCompleted, or through Invoke.
    ''' </summary>
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents webstatus As System.Windows.Forms.WebBrowser
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents brw1 As System.Windows.Forms.WebBrowser
    Friend WithEvents brw2 As System.Windows.Forms.WebBrowser
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents BMA21 As System.Windows.Forms.Label
    Friend WithEvents BMA22 As System.Windows.Forms.Label
    Friend WithEvents BMA23 As System.Windows.Forms.Label
    Friend WithEvents BMA24 As System.Windows.Forms.Label
    Friend WithEvents BMA25 As System.Windows.Forms.Label
    Friend WithEvents BMA26 As System.Windows.Forms.Label
    Friend WithEvents BMB26 As System.Windows.Forms.Label
    Friend WithEvents BMB25 As System.Windows.Forms.Label
    Friend WithEvents BMB24 As System.Windows.Forms.Label
    Friend WithEvents BMB23 As System.Windows.Forms.Label
    Friend WithEvents BMB22 As System.Windows.Forms.Label
    Friend WithEvents BMB21 As System.Windows.Forms.Label
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents BMA27 As System.Windows.Forms.Label
    Friend WithEvents BMA28 As System.Windows.Forms.Label
    Friend WithEvents BMA29 As System.Windows.Forms.Label
    Friend WithEvents BMA30 As System.Windows.Forms.Label
    Friend WithEvents BMB30 As System.Windows.Forms.Label
    Friend WithEvents BMB29 As System.Windows.Forms.Label
    Friend WithEvents BMB28 As System.Windows.Forms.Label
    Friend WithEvents BMB27 As System.Windows.Forms.Label
    Friend WithEvents grptip As System.Windows.Forms.GroupBox
    Friend WithEvents txtTip As System.Windows.Forms.RichTextBox

#Region "Variable Declarations"
    Private strYearpix As String
    Private strMonthpix As String
    Private strDaypix As String
    Private strFilenamepix As String
    Private market As String
    Private MaxSize As Integer
    Private addystop() As String
    Private AddressBar As String
    Private shortname As String
    Private IsSlash As String
    Private x As Integer
    Private spheight As Integer
    Private Position As System.Drawing.Point
    Private HoveredNode As System.Windows.Forms.TreeNode
    Private NodeToDelete As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' BMA, BMB and temp are Public Label references, not controls of their own, so each can be
    ''' pointed at any existing label, such as one of the BMA or BMB fields above.
    ''' </summary>
    Public BMA As System.Windows.Forms.Label
    Public BMB As System.Windows.Forms.Label
    Public temp As System.Windows.Forms.Label
    Private DeletedIndex As Integer
    ''' <summary>
    ''' Both arrays are unallocated until ReDim sizes them, and their Object elements start as
    ''' Nothing.
    ''' </summary>
    Private BookMarkStorage(,) As Object
    Private BookMarkStorageB(,) As Object
    Private zoomtoggle As Boolean
    Private TopOn As Boolean
    Private sidetoggler As Boolean
    Private sidetoggler2 As Boolean
    ''' <summary>
    ''' Because xz and factor are typed Object, any arithmetic on them is late-bound and resolved
    ''' only at run time.
    ''' </summary>
    Private xz As Object
    Private factor As Object
    Private ISSpinning As Boolean
    Private ISSpinning2 As Boolean
    Private Tips() As Object
    Private CtrlPressed As Boolean

    ''' <summary>
    ''' Declare binds to dwmapi.dll on the first call, so a system without that DLL raises
    ''' DllNotFoundException only then; ByRef passes the structure's address, and the Int32 result
    ''' is an HRESULT where 0 means success.
    ''' </summary>
    Public Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (hwnd As IntPtr, ByRef pmarinset As side) As Int32
#End Region
End Class
