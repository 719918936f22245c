' Stand-in web engine for Mono's WebBrowser, whose Gecko glue is not packaged here. Mono loads it
' as the assembly mono-webkit when MONO_BROWSER_ENGINE=webkit. It fetches each page for real with
' WebRequest, reads its <title> and keeps the history; it draws no pixels.
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks

Namespace Global.Mono.WebKit

    Public Class WebBrowser
        Implements IWebBrowser, INavigation

        ' The browser's own home page, where GoHome goes.
        Private Const HomePage As String = "about:blank"

        Private browser As System.Windows.Forms.WebBrowser
        Private navigating As WebBrowserNavigatingEventArgs
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        Private loadNumber As Integer
        Private page As Page

        ' Mono hands in the handle of its WebBrowser control. Reading Document once the load is
        ' done gives DocumentTitle its value before the program's own DocumentCompleted runs.
        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean Implements IWebBrowser.Load
            browser = CType(Control.FromHandle(handle), System.Windows.Forms.WebBrowser)
            AddHandler browser.Navigating, Sub(s, e) navigating = e
            AddHandler browser.DocumentCompleted, Sub(s, e) browser.Document.ToString()
            Return True
        End Function

        Private Shared Function Absolute(ByVal url As String) As String
            Dim result As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, result) AndAlso (result.IsFile OrElse result.Scheme.StartsWith("http") OrElse url = HomePage) Then
                Return result.AbsoluteUri
            End If
            If url = "" Then Return HomePage
            ' An address that no URI can be made of loads as an about: page that can't be fetched.
            If Not Uri.TryCreate("http://" & url, UriKind.Absolute, result) Then Return "about:" & Uri.EscapeDataString(url)
            Return result.AbsoluteUri
        End Function

        ' Starts a load, unless a Navigating handler cancels it; Nothing for historyIndex makes
        ' the page a new entry after the current one.
        Private Sub Open(ByVal url As String, Optional ByVal historyIndex As Integer? = Nothing)
            navigating = Nothing
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            If navigating IsNot Nothing AndAlso navigating.Cancel Then Return
            If historyIndex.HasValue Then
                index = historyIndex.Value
            Else
                history.RemoveRange(index + 1, history.Count - index - 1)
                history.Add(url)
                index = history.Count - 1
            End If
            loadNumber += 1
            Dim number As Integer = loadNumber
            Task.Run(Sub()
                         Dim html As String = Fetch(url)
                         browser.BeginInvoke(New MethodInvoker(Sub() Finish(number, url, html)))
                     End Sub)
        End Sub

        Private Shared Function Fetch(ByVal url As String) As String
            Try
                Using response As WebResponse = WebRequest.Create(url).GetResponse(), reader As New StreamReader(response.GetResponseStream())
                    Return reader.ReadToEnd()
                End Using
            Catch ex As System.Exception
                Return ""
            End Try
        End Function

        ' A load that Stop or a later load replaced ends here; a failed fetch finishes empty.
        Private Sub Finish(ByVal number As Integer, ByVal url As String, ByVal html As String)
            If number <> loadNumber Then Return
            Dim title As Match = Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            page = New Page(url, WebUtility.HtmlDecode(title.Groups(1).Value).Trim())
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
        End Sub

        Public Sub Go(ByVal url As String) Implements INavigation.Go
            Open(Absolute(url))
        End Sub

        ''' <summary>
        ''' The flags are dropped, and the load runs exactly as a plain Go.
        ''' </summary>
        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
            Go(url)
        End Sub

        Public Sub Home() Implements INavigation.Home
            Go(HomePage)
        End Sub

        Public Function Back() As Boolean Implements INavigation.Back
            If CanGoBack Then Open(history(index - 1), index - 1)
            Return CanGoBack
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            If CanGoForward Then Open(history(index + 1), index + 1)
            Return CanGoForward
        End Function

        Public Sub Reload() Implements INavigation.Reload
            If index >= 0 Then Open(history(index), index)
        End Sub

        ''' <summary>
        ''' The option is dropped, so every reload refetches the current entry as a plain load.
        ''' </summary>
        Public Sub Reload(ByVal options As ReloadOption) Implements INavigation.Reload
            Reload()
        End Sub

        Public Sub [Stop]() Implements INavigation.Stop
            loadNumber += 1
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return index < history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return history.Count
            End Get
        End Property

        ''' <summary>
        ''' Moving through history by an offset throws NotSupportedException here; only Back and
        ''' Forward move, one step at a time.
        ''' </summary>
        Public Sub Go(ByVal offset As Integer) Implements INavigation.Go
            Throw New NotSupportedException()
        End Sub

        Public Sub Go(ByVal offset As Integer, ByVal relative As Boolean) Implements INavigation.Go
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property Document As IDocument Implements IWebBrowser.Document
            Get
                Return page
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation Implements IWebBrowser.Navigation
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Initialized As Boolean Implements IWebBrowser.Initialized
            Get
                Return browser IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Offline is only stored and never affects a fetch, and Window is never assigned, so it is
        ''' always Nothing.
        ''' </summary>
        Public Property Offline As Boolean Implements IWebBrowser.Offline
        Public ReadOnly Property Window As IWindow Implements IWebBrowser.Window

        ' Nothing is drawn, so these have nothing to do.
        Public Sub Activate() Implements IWebBrowser.Activate
        End Sub

        Public Sub Deactivate() Implements IWebBrowser.Deactivate
        End Sub

        Public Sub FocusIn(ByVal focus As FocusOption) Implements IWebBrowser.FocusIn
        End Sub

        Public Sub FocusOut() Implements IWebBrowser.FocusOut
        End Sub

        Public Sub Resize(ByVal width As Integer, ByVal height As Integer) Implements IWebBrowser.Resize
        End Sub

        Public Sub Shutdown() Implements IWebBrowser.Shutdown
        End Sub

        ''' <summary>
        ''' No script runs and no HTML can be loaded from memory in this stub: ExecuteScript and all
        ''' three Render overloads throw NotSupportedException.
        ''' </summary>
        Public Sub ExecuteScript(ByVal script As String) Implements IWebBrowser.ExecuteScript
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(ByVal data As Byte()) Implements IWebBrowser.Render
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(ByVal html As String) Implements IWebBrowser.Render
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(ByVal html As String, ByVal uri As String, ByVal contentType As String) Implements IWebBrowser.Render
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Only LoadStarted, LoadCommited and LoadFinished are raised in this stub. Alert,
        ''' progress, status, security, navigation-request, new-window and input events never fire,
        ''' so their handlers are never called.
        ''' </summary>
        Public Event LoadStarted As LoadStartedEventHandler Implements IWebBrowser.LoadStarted
        Public Event LoadCommited As LoadCommitedEventHandler Implements IWebBrowser.LoadCommited
        Public Event LoadFinished As LoadFinishedEventHandler Implements IWebBrowser.LoadFinished
        Public Event Alert As AlertEventHandler Implements IWebBrowser.Alert
        Public Event ContextMenuShown As ContextMenuEventHandler Implements IWebBrowser.ContextMenuShown
        Public Event CreateNewWindow(ByVal sender As Object, ByVal e As CreateNewWindowEventArgs) Implements IWebBrowser.CreateNewWindow
        Public Event Focus As EventHandler Implements IWebBrowser.Focus
        Public Event KeyDown As NodeEventHandler Implements IWebBrowser.KeyDown
        Public Event KeyPress As NodeEventHandler Implements IWebBrowser.KeyPress
        Public Event KeyUp As NodeEventHandler Implements IWebBrowser.KeyUp
        Public Event MouseClick As NodeEventHandler Implements IWebBrowser.MouseClick
        Public Event MouseDoubleClick As NodeEventHandler Implements IWebBrowser.MouseDoubleClick
        Public Event MouseDown As NodeEventHandler Implements IWebBrowser.MouseDown
        Public Event MouseEnter As NodeEventHandler Implements IWebBrowser.MouseEnter
        Public Event MouseLeave As NodeEventHandler Implements IWebBrowser.MouseLeave
        Public Event MouseMove As NodeEventHandler Implements IWebBrowser.MouseMove
        Public Event MouseUp As NodeEventHandler Implements IWebBrowser.MouseUp
        Public Event NavigationRequested As NavigationRequestedEventHandler Implements IWebBrowser.NavigationRequested
        Public Event ProgressChanged As ProgressChangedEventHandler Implements IWebBrowser.ProgressChanged
        Public Event SecurityChanged As SecurityChangedEventHandler Implements IWebBrowser.SecurityChanged
        Public Event StatusChanged As StatusChangedEventHandler Implements IWebBrowser.StatusChanged
    End Class
End Namespace
