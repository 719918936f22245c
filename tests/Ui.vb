Imports System.Collections.Concurrent
Imports System.Threading
Imports gweb2008.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs each test's steps on one thread that keeps the program's forms, as the program's own UI
' thread does, with the settings in a temporary folder, pages through the stand-in web engine
' and the web through the stand-in web server, whose root folder the tests fill.
Public Module Ui
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "gweb2008-tests-" & Process.GetCurrentProcess().Id)
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private Const Feed As String = "http://update-server.example/update/gw402.xml"

    Sub New()
        Directory.CreateDirectory(Root)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Root, "settings"))
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim server As New Process()
        server.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebServer.exe"), port, Path.Combine(Root, "www"))) With {.UseShellExecute = False}
        server.Start()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(s, e) server.Kill()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port & "/")
        ServeFeed("<update></update>")
        Do
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException
                Thread.Sleep(50)
            End Try
        Loop
        Dim ui As New Thread(Sub()
                                 For Each action As Action In work.GetConsumingEnumerable()
                                     action()
                                 Next
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
    End Sub

    ' Runs the steps on the UI thread, with the program's settings as the given test sets them.
    Public Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         steps()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                             form.Dispose()
                         Next
                         MyProject.Forms.Form1 = Nothing
                         MyProject.Forms.visualsets = Nothing
                         MyProject.Forms.hmesets = Nothing
                         MyProject.Forms.lang_select = Nothing
                         MyProject.Forms.about = Nothing
                         ServeFeed("<update></update>")
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ' Puts a file where the stand-in web server serves http://host/path, or removes it for Nothing.
    Public Sub Serve(ByVal url As String, ByVal text As String)
        Dim address As New Uri(url)
        Dim file As String = Path.Combine(Root, "www", address.Host & address.AbsolutePath)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If text Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, text)
    End Sub

    ' Serves the update feed, or none; each test starts with an empty one.
    Public Sub ServeFeed(ByVal text As String)
        Serve(Feed, text)
    End Sub

    ' The connections to the update feed's server that are still open.
    Public Function FeedConnections() As Integer
        Return Net.ServicePointManager.FindServicePoint(New Uri(Feed), Net.WebRequest.DefaultWebProxy).CurrentConnections
    End Function

    ' Shows Form1 as the program does and waits for its first page.
    Public Function Start(Optional ByVal lang As String = "en", Optional ByVal theme As String = "Silver") As Form1
        MySettings.Default.Reset()
        MySettings.Default.lang = lang
        MySettings.Default.theme = theme
        Dim form As Form1 = MyProject.Forms.Form1
        form.Show()
        WaitFor(Function() form.status.Text = "done." OrElse form.status.Text = "concluído.")
        Return form
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Runs a step that may show a modal form, and returns that form's caption (Nothing if none
    ' showed), after onShown, if given, has acted on it and the form is closed.
    Public Function Answer(ByVal modalStep As Action, Optional ByVal onShown As Action(Of Object) = Nothing) As String
        Dim caption As String = Nothing
        Dim timer As New Windows.Forms.Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If Not shown.Modal Then Return
                                   timer.Stop()
                                   caption = shown.Text
                                   If onShown IsNot Nothing Then onShown(shown)
                                   shown.Close()
                               End Sub
        timer.Start()
        modalStep()
        timer.Dispose()
        Return caption
    End Function
End Module
