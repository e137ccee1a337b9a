' The engine stand-in's work (see WebBrowser.vb): it draws no page, keeps the pane's history and
' raises the load events that Mono's WebBrowser turns into Navigating, Navigated and
' DocumentCompleted. Home goes to the address in the WEBKIT_HOME_PAGE environment variable, or
' about:blank when it is not set.
Imports System.Windows.Forms
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Friend Class Engine
    Implements INavigation

    ''' <summary>The handlers of IWebBrowser's events, by event name.</summary>
    Public ReadOnly Handlers As New Dictionary(Of String, [Delegate])
    Public Sender As Object
    Private owner As Control
    Private ReadOnly history As New List(Of String)
    Private current As Integer = -1

    Public Function Handler(ByVal eventName As String) As [Delegate]
        Dim found As [Delegate] = Nothing
        Handlers.TryGetValue(eventName, found)
        Return found
    End Function

    Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
        owner = Control.FromHandle(handle)
        Return True
    End Function

    ''' <summary>
    ''' Posts the load events for an address to the pane's UI thread, as an engine does, whichever
    ''' thread asked for it.
    ''' </summary>
    Private Sub Show(ByVal address As String)
        owner.BeginInvoke(New MethodInvoker(Sub()
                                                 Dim started As New LoadStartedEventArgs(address, "")
                                                 Raise("LoadStarted", started)
                                                 If started.Cancel Then Return
                                                 Raise("LoadCommited", New LoadCommitedEventArgs(address))
                                                 Raise("LoadFinished", New LoadFinishedEventArgs(address))
                                             End Sub))
    End Sub

    Private Sub Raise(ByVal eventName As String, ByVal e As EventArgs)
        Dim target As [Delegate] = Handler(eventName)
        If target IsNot Nothing Then target.DynamicInvoke(Sender, e)
    End Sub

    Public Sub Go(ByVal url As String) Implements INavigation.Go
        ' An address without a scheme is a web address, as a browser's address bar takes it.
        If Not (url.Contains("://") OrElse url.StartsWith("about:")) Then url = "http://" & url
        Dim address As Uri = Nothing
        If Not Uri.TryCreate(url, UriKind.Absolute, address) Then Return
        ' Going again to the page shown loads it again, as a browser does, with no new history entry.
        If current < 0 OrElse history(current) <> address.AbsoluteUri Then
            history.RemoveRange(current + 1, history.Count - current - 1)
            history.Add(address.AbsoluteUri)
            current = history.Count - 1
        End If
        Show(history(current))
    End Sub

    Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
        Go(url)
    End Sub

    Public Sub Go(ByVal offset As Integer) Implements INavigation.Go
        Go(offset, False)
    End Sub

    Public Sub Go(ByVal offset As Integer, ByVal relative As Boolean) Implements INavigation.Go
        Dim index As Integer = If(relative, current + offset, offset)
        If index < 0 OrElse index >= history.Count Then Return
        current = index
        Show(history(current))
    End Sub

    Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
        Get
            Return current > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
        Get
            Return current < history.Count - 1
        End Get
    End Property

    Public Function Back() As Boolean Implements INavigation.Back
        If Not CanGoBack Then Return False
        Go(-1, True)
        Return True
    End Function

    Public Function Forward() As Boolean Implements INavigation.Forward
        If Not CanGoForward Then Return False
        Go(1, True)
        Return True
    End Function

    Public Sub Home() Implements INavigation.Home
        Dim homePage As String = Environment.GetEnvironmentVariable("WEBKIT_HOME_PAGE")
        Go(If(String.IsNullOrEmpty(homePage), "about:blank", homePage))
    End Sub

    Public Sub Reload() Implements INavigation.Reload
        Go(0, True)
    End Sub

    Public Sub Reload(ByVal options As ReloadOption) Implements INavigation.Reload
        Reload()
    End Sub

    ''' <summary>Every load finishes at once, so there is nothing to stop.</summary>
    Public Sub [Stop]() Implements INavigation.Stop
    End Sub

    Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
        Get
            Return history.Count
        End Get
    End Property

    Public ReadOnly Property Navigation As INavigation
        Get
            Return Me
        End Get
    End Property

    ''' <summary>No page is drawn, so there is no document: WebBrowser takes Url from the loads.</summary>
    Public ReadOnly Property Document As IDocument
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Window As IWindow
        Get
            Return Nothing
        End Get
    End Property

    Public Property Offline As Boolean

    Public Sub Resize(ByVal width As Integer, ByVal height As Integer)
    End Sub

    Public Sub Activate()
    End Sub

    Public Sub Deactivate()
    End Sub

    Public Sub FocusOut()
    End Sub

    Public Sub Shutdown()
    End Sub
End Class
