Imports gweb2008.My

Public Class StartTests
    <Fact>
    Public Sub StartShowsTheRibbonAddressBarAndStatusThenLoadsTheHomePage()
        ' Start's Reset restores this default homepage address, so serving it gives the first page
        ' the title "Portal".
        Serve("http://homepage.example/portal.htm", "<html><head><title>Portal</title></head></html>")
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Assert.True(form.RibbonBar.Visible AndAlso form.txtURL.Visible AndAlso form.statusstrip.Visible)
                   Assert.Equal({"Open", "Print", "Page Setup", "Save", "Launch Internet Explorer"}, {form.Open1.Text, form.print.Text, form.RadMenuItem1.Text, form.save1.Text, form.ie.Text})
                   Assert.Equal({"Browsing", "Interesting Sites", "Customization", "Resources"}, {form.ribNAV.Text, form.ribSTS.Text, form.ribCUST.Text, form.ribHLP.Text})
                   Assert.Equal({"Go", "Search", "About G-Web 2008", "Exit"}, {form.btnGO.Text, form.btnSRC.Text, form.RibbonBar.OptionsButton.Text, form.RibbonBar.ExitButton.Text})
                   Assert.Equal("Office2007Silver", form.RibbonBar.ThemeName)
                   Assert.Equal("G-Web 2008 - Portal", form.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PortugueseStartKeepsThePortugueseTexts()
        Ui.Run(Sub()
                   Dim form As Form1 = Start("pt")
                   Assert.Equal({"Navegação", "Retroceder", "Ir para", "Sair"}, {form.ribNAV.Text, form.btnBCK.Text, form.btnGO.Text, form.RibbonBar.ExitButton.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunShowsTheLanguageDialogBeforeTheMainWindow()
        Ui.Run(Sub()
                   Dim form As Form1 = Nothing
                   ' An empty lang makes the language dialog appear modally inside Start; Answer
                   ' closes it without a choice, and the main window still opens.
                   Assert.Equal("Language settings", Answer(Sub() form = Start("")))
                   Assert.True(form.Visible)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Blue", "ControlDefault")>
    <InlineData("Black", "Office2007Black")>
    Public Sub StartAppliesTheThemeSettingToTheRibbon(ByVal theme As String, ByVal themeName As String)
        Ui.Run(Sub()
                   Dim form As Form1 = Start(theme:=theme)
                   Assert.Equal(themeName, form.RibbonBar.ThemeName)
               End Sub)
    End Sub

    <Theory>
    <InlineData("<update>http://update-server.example/gw.exe</update>", "Update")>
    <InlineData("<update></update>", Nothing)>
    <InlineData(Nothing, Nothing)>
    <InlineData("not xml", Nothing)>
    Public Sub StartShowsTheUpdateNoticeOnlyForAFeedWithText(ByVal feedText As String, ByVal caption As String)
        ' Served before Start so the startup check reads it; an empty element, a missing file (the
        ' server's 404) and text that is not XML all show no modal, so the caption is Nothing.
        ServeFeed(feedText)
        Ui.Run(Sub()
                   Assert.Equal(caption, Answer(Sub() Start()))
                   ' The check must leave no connection to the feed's server open through the
                   ' proxy.
                   Assert.Equal(0, FeedConnections())
               End Sub)
    End Sub

    <Theory>
    <InlineData("<update></update>", "No Updates")>
    <InlineData("<update>not an address</update>", "Could not check for updates")>
    <InlineData(Nothing, "Could not check for updates")>
    <InlineData("not xml", "Could not check for updates")>
    Public Sub CheckForUpdatesTellsWhatTheFeedHolds(ByVal feedText As String, ByVal caption As String)
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' Served after Start, so the startup check saw the empty feed that Ui.Run
                   ' restores, and only btnUPD reads this one.
                   ServeFeed(feedText)
                   ' An empty element reports no updates; text that is not an address, a missing
                   ' feed and unparsable text all report a failed check.
                   Assert.Equal(caption, Answer(Sub() form.btnUPD.PerformClick()))
                   Assert.True(form.Visible)
                   Assert.Equal(0, FeedConnections())
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesOpensTheDownloadAddressAndEnds()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' The spaces around the address must be trimmed, and the address is passed
                   ' quoted as the whole argument string.
                   ServeFeed("<update> http://update-server.example/gw.exe </update>")
                   Assert.Equal("Update", Answer(Sub() form.btnUPD.PerformClick()))
                   Assert.Equal("""http://update-server.example/gw.exe""", form.ieproc.StartInfo.Arguments)
                   Assert.False(form.ieproc.HasExited)
                   form.ieproc.Kill()
                   ' Checked without waiting, so the window was already hidden by the click
                   ' itself.
                   Assert.False(form.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Dim texts As String = Nothing
                   Answer(Sub() form.RibbonBar.OptionsButton.PerformClick(), Sub(box As about)
                                                                                 texts = box.Label1.Text & " " & box.Label2.Text
                                                                                 box.RadButton1.PerformClick()
                                                                             End Sub)
                   Assert.Equal("G-Web 2008 Version " & GetType(Form1).Assembly.GetName().Version.ToString(), texts)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramAndSavesItsSettings()
        Ui.Run(Sub()
                   Dim settings As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
                   ' XDG_DATA_HOME points at Root/settings, so deleting that folder removes any
                   ' saved settings and Reload falls back to the defaults.
                   If Directory.Exists(settings) Then Directory.Delete(settings, True)
                   MySettings.Default.Reload()
                   ' lang "en" avoids the first-run language dialog that an empty lang brings up.
                   MySettings.Default.lang = "en"
                   MySettings.Default.theme = "Black"
                   Dim clicks As Integer = 0
                   ' Application.Run blocks until the program ends, so a timer on its message loop
                   ' drives it: the first tick presses ExitButton, and a second tick comes only if
                   ' the program still runs, closing Form1 so the test cannot hang.
                   Dim timer As New Windows.Forms.Timer() With {.Interval = 1000}
                   AddHandler timer.Tick, Sub()
                                              clicks += 1
                                              If clicks = 1 Then MyProject.Forms.Form1.RibbonBar.ExitButton.PerformClick() Else MyProject.Forms.Form1.Close()
                                          End Sub
                   timer.Start()
                   MyProject.Application.Run(New String() {})
                   timer.Dispose()
                   ' A count of 2 means ExitButton had not ended the program before the next tick.
                   Assert.Equal(1, clicks)
                   MySettings.Default.Reload()
                   ' Reloading reads what the exit saved: the two values set here plus the
                   ' defaults for homepage, transp and balloon.
                   Assert.Equal({"en", "Black", "http://homepage.example/portal.htm", "0", "0"}, {MySettings.Default.lang, MySettings.Default.theme, MySettings.Default.homepage, MySettings.Default.transp, MySettings.Default.balloon})
               End Sub)
    End Sub
End Class
