Imports gweb2008.My

''' <summary>
''' Each test drives Form1 through Ui.Run and waits on the status or window text, because a click
''' only starts a load that finishes later.
''' </summary>
Public Class BrowsingTests
    ''' <summary>
    ''' Writes a page whose title is the given text and returns the address, so a test can serve and
    ''' use it in one expression; the window later shows "G-Web 2008 - " &amp; title.
    ''' </summary>
    Private Shared Function Page(ByVal url As String, ByVal title As String) As String
        Serve(url, "<html><head><title>" & title & "</title></head></html>")
        Return url
    End Function

    ''' <summary>
    ''' Waits only for the English "done.", so under the Portuguese setting this would time out
    ''' after WaitFor's ten seconds.
    ''' </summary>
    Private Shared Sub Go(ByVal form As Form1, ByVal address As String)
        form.txtURL.Text = address
        form.btnGO.PerformClick()
        WaitFor(Function() form.status.Text = "done.")
    End Sub

    <Fact>
    Public Sub GoLoadsTheTypedAddressAndAClickSelectsIt()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Go(form, Page("http://go.example/a.html", "Page A"))
                   Assert.Equal("G-Web 2008 - Page A", form.Text)
                   ' Control.OnClick is protected, so reflection raises Click on the TextBox
                   ' hosted in txtURL; after a load txtURL holds the page title, and selecting all
                   ' of "Page A" gives a length of 6.
                   GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.txtURL.TextBox, {EventArgs.Empty})
                   Assert.Equal("Page A".Length, form.txtURL.SelectionLength)
               End Sub)
    End Sub

    <Fact>
    Public Sub GoWithNoAddressShowsTheCaution()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   form.txtURL.Text = ""
                   ' Answer returns the caption of the modal message; the second check changes
                   ' lang without restarting, so the message language is taken from the setting at
                   ' click time.
                   Assert.Equal("Caution", Answer(Sub() form.btnGO.PerformClick()))
                   form.txtURL.Text = ""
                   MySettings.Default.lang = "pt"
                   Assert.Equal("Atenção", Answer(Sub() form.btnGO.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchAsksForTheEscapedText()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' Each space must become %20 and the ampersand %26, so the text stays one q
                   ' value instead of splitting into a second query parameter.
                   form.txtURL.Text = "vb & mono"
                   form.btnSRC.PerformClick()
                   WaitFor(Function() form.status.Text = "done.")
                   Assert.Equal("http://www.google.com/custom?q=vb%20%26%20mono", form.mainweb.Url.AbsoluteUri)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackForwardRefreshAndStopActOnTheHistory()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' The home page that Start loaded does not enable btnBCK; only the two later
                   ' loads leave a page to go back to.
                   Assert.False(form.btnBCK.Enabled)
                   Go(form, Page("http://history.example/a.html", "A"))
                   Go(form, Page("http://history.example/b.html", "B"))
                   Assert.True(form.btnBCK.Enabled)
                   Assert.False(form.btnFW.Enabled)
                   form.btnBCK.PerformClick()
                   WaitFor(Function() form.Text = "G-Web 2008 - A")
                   Assert.True(form.btnFW.Enabled)
                   form.btnFW.PerformClick()
                   WaitFor(Function() form.Text = "G-Web 2008 - B")
                   Assert.False(form.btnFW.Enabled)
                   ' Rewrites the file behind the current page with a new title, so the title
                   ' change after btnRF proves the page was fetched again.
                   Page("http://history.example/b.html", "B again")
                   form.btnRF.PerformClick()
                   WaitFor(Function() form.Text = "G-Web 2008 - B again")
                   ' Stops right after going back and pumps messages after 300 ms; the status
                   ' staying "loading..." means stopping does not report the load as done.
                   form.btnBCK.PerformClick()
                   form.btnSTP.PerformClick()
                   Threading.Thread.Sleep(300)
                   Application.DoEvents()
                   Assert.Equal("loading...", form.status.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HomeGoesToTheHomePageSetting()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' The setting changes after the form has started, so btnHME must read homepage
                   ' at click time; the value "ie" is expected to give about:blank.
                   MySettings.Default.homepage = Page("http://home.example/mine.html", "Mine")
                   form.btnHME.PerformClick()
                   WaitFor(Function() form.Text = "G-Web 2008 - Mine")
                   MySettings.Default.homepage = "ie"
                   form.btnHME.PerformClick()
                   WaitFor(Function() form.status.Text = "done.")
                   Assert.Equal("about:blank", form.mainweb.Url.AbsoluteUri)
               End Sub)
    End Sub

    <Fact>
    Public Sub InterestingSitesLoadTheirSites()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Dim sites As New Dictionary(Of Telerik.WinControls.UI.RadButtonElement, String) From {
                       {form.RadButtonElement9, "http://www.partner-site.example/"}, {form.RadButtonElement10, "http://www.youtube.com/"},
                       {form.RadButtonElement11, "http://www.news-portal.example/"}, {form.RadButtonElement12, "http://www.gmail.com/"}}
                   For Each site In sites
                       site.Key.PerformClick()
                       WaitFor(Function() form.status.Text = "done.")
                       Assert.Equal(site.Value, form.mainweb.Url.AbsoluteUri)
                   Next
               End Sub)
    End Sub

    ' Types the file name into Mono's Open dialog and presses its Open or Cancel button.
    Private Shared Sub Choose(ByVal dialog As Form, ByVal button As String, ByVal file As String)
        ' The second ComboBox is taken as the file-name box; First throws if no button bears the
        ' given text, so a renamed button fails the test here.
        dialog.Controls.OfType(Of ComboBox)().ElementAt(1).Text = file
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    <Fact>
    Public Sub OpenLoadsTheChosenFileWithTheFilterInTheChosenLanguage()
        ' The file lies under Root itself, outside the www folder the web server answers from, so
        ' it reaches the page only as a local file.
        Dim file As String = Path.Combine(Root, "opened.html")
        IO.File.WriteAllText(file, "<html><head><title>Opened</title></head></html>")
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Answer(Sub() form.Open1.PerformClick(), Sub(dialog As Form) Choose(dialog, "Open", file))
                   WaitFor(Function() form.Text = "G-Web 2008 - Opened")
                   Assert.StartsWith("Web Pages (*.html)", form.open.Filter)
                   MySettings.Default.lang = "pt"
                   Dim other As String = Path.Combine(Root, "other.html")
                   IO.File.WriteAllText(other, "<html><head><title>Other</title></head></html>")
                   ' RadButtonElement1 brings up the same open dialog; Cancel must leave the title
                   ' on "Opened", and other.html exists so that loading it would be visible if
                   ' Cancel were ignored.
                   Answer(Sub() form.RadButtonElement1.PerformClick(), Sub(dialog As Form) Choose(dialog, "Cancel", other))
                   Threading.Thread.Sleep(300)
                   WaitFor(Function() form.status.Text = "concluído.")
                   Assert.Equal("G-Web 2008 - Opened", form.Text)
                   Assert.StartsWith("Páginas da Web (*.html)", form.open.Filter)
               End Sub)
    End Sub

    <Theory>
    <InlineData("en", "loading...", "done.")>
    <InlineData("pt", "a carregar...", "concluído.")>
    Public Sub LoadingShowsProgressThenThePageTitle(ByVal lang As String, ByVal loading As String, ByVal done As String)
        Ui.Run(Sub()
                   Dim form As Form1 = Start(lang)
                   form.txtURL.Text = Page("http://progress.example/p.html", "Progress")
                   form.btnGO.PerformClick()
                   ' Checked straight after the click with no message pumping, so btnGO must set
                   ' the loading title, status and visible progress bar before returning; the
                   ' Boolean becomes text to fit one string array.
                   Assert.Equal({"G-Web 2008 - " & loading, loading, "True"}, {form.Text, form.status.Text, form.progressbar.Visible.ToString()})
                   WaitFor(Function() form.status.Text = done)
                   ' Once loaded, txtURL shows the page title instead of the address, and the
                   ' progress bar is hidden again.
                   Assert.Equal({"G-Web 2008 - Progress", "Progress", "False"}, {form.Text, form.txtURL.Text, form.progressbar.Visible.ToString()})
               End Sub)
    End Sub
End Class
