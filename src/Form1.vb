Imports System.Net
Imports System.IO
Imports System.Xml
Public Class Form1
    Private Sub RadRibbonBar1_ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar.ExitButton.Click
        Application.Exit()
    End Sub

    Private Sub RibbonBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar.Click

    End Sub

    Private Sub btnLNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLNG.Click
        lang_select.ShowDialog()
    End Sub

    Private Sub btnBCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBCK.Click
        mainweb.GoBack()
    End Sub

    Private Sub btnFW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFW.Click
        mainweb.GoForward()
    End Sub

    Private Sub btnRF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRF.Click
        mainweb.Refresh()
    End Sub

    Private Sub btnSTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTP.Click
        mainweb.Stop()
    End Sub


    ''' <summary>
    ''' The setting value "ie" selects the browser control's own home page, and any other value is
    ''' passed to Navigate as an address; Form1_Load applies the same rule at startup.
    ''' </summary>
    Private Sub btnHME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHME.Click
        If My.Settings.homepage = "ie" Then
            mainweb.GoHome()
        Else
            mainweb.Navigate(My.Settings.homepage)
        End If
    End Sub

    ''' <summary>
    ''' The four quick-link buttons pass fixed addresses to Navigate, some without a scheme, and
    ''' leave it to the browser control to resolve them.
    ''' </summary>
    Private Sub RadButtonElement9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement9.Click
        mainweb.Navigate("www.partner-site.example")
    End Sub

    Private Sub RadButtonElement10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement10.Click
        mainweb.Navigate("www.youtube.com")
    End Sub

    Private Sub RadButtonElement11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement11.Click
        mainweb.Navigate("http://www.news-portal.example/")
    End Sub

    Private Sub RadButtonElement12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement12.Click
        mainweb.Navigate("www.gmail.com")
    End Sub


    ''' <summary>
    ''' Only an empty box is refused, and a box holding only spaces still goes to Navigate. The
    ''' warning follows the rule used throughout: lang "en" gives English text, and any other value
    ''' gives Portuguese.
    ''' </summary>
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        If txtURL.Text = "" Then
            If My.Settings.lang = "en" Then
                MessageBox.Show("You must type something in the adreess bar for G-Web 2008 to navigate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Precisa de digitar algo na barra de endereço para que o G-Web 2008 possa navegar.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            mainweb.Navigate(txtURL.Text)
        End If

    End Sub

    ''' <summary>
    ''' Startup runs in a fixed order: a silent update check, English labels, theme, a first-run
    ''' language prompt, then the home page.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any failure in the update check is swallowed by the empty Catch, so an unreachable
        ' server or bad XML never stops the form from loading.
        Try
            Dim updaterss As String = "http://update-server.example/update/gw402.xml"
            Dim myrequest As WebRequest = WebRequest.Create(updaterss)
            Dim myresponse As WebResponse = _
            myrequest.GetResponse()
            Dim payload As System.IO.Stream = _
            myresponse.GetResponseStream()
            Dim doc As New XmlDocument
            ' With no resolver, the loader will not fetch external DTDs or entities that the feed
            ' refers to.
            doc.XmlResolver = Nothing
            Try
                doc.Load(payload)
            Finally
                myresponse.Close()
            End Try

            ' The feed is read only for its text content. Empty text means no update; any text at
            ' all, even whitespace, triggers the notice. Unlike btnUPD_Click, nothing here checks
            ' that the text is a valid address.
            If doc.InnerText = "" Then
            Else
                If My.Settings.lang = "en" Then
                    MessageBox.Show("There are updates available for G-Web 2008.", "Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show("Há actualizações disponíveis para o G-Web 2008. Verifique as actualizações.", "Actualizações Disponíveis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception

        End Try

        ' Labels are rewritten only for "en". Any other value keeps the text set on the controls
        ' before Load runs.
        If My.Settings.lang = "en" Then
            Open1.Text = "Open"
            save1.Text = "Save"
            print.Text = "Print"
            ie.Text = "Launch Internet Explorer"
            RadMenuItem1.Text = "Page Setup"
            ribNAV.Text = "Browsing"
            ribSTS.Text = "Interesting Sites"
            ribCUST.Text = "Customization"
            ribHLP.Text = "Resources"
            btnBCK.Text = "Back"
            btnFW.Text = "Forward"
            btnRF.Text = "Refresh"
            btnSTP.Text = "Stop"
            btnHME.Text = "Home"
            btnVS.Text = "Visual Style"
            btnHMEconfig.Text = "Home Page"
            btnLNG.Text = "Language"
            btnUPD.Text = "Check for Updates"
            btnGO.Text = "Go"
            btnSRC.Text = "Search"
            status.Text = "G-Web 2008 started up successfully"
            tab.Text = "Home"
            RibbonBar.ExitButton.Text = "Exit"
            RibbonBar.OptionsButton.Text = "About G-Web 2008"
        End If

        ' Only "Blue" and "Black" are mapped to ribbon theme names; any other value keeps the
        ' current theme.
        If My.Settings.theme = "Blue" Then
            Me.RibbonBar.ThemeName = "ControlDefault"
        End If

        If My.Settings.theme = "Black" Then
            Me.RibbonBar.ThemeName = "Office2007Black"
        End If

        ' An empty language setting opens the selector. The label block above has already run by
        ' then, and this method does not apply it again after the dialog closes.
        If My.Settings.lang = "" Then
            lang_select.ShowDialog()
        End If

        If My.Settings.homepage = "ie" Then
            mainweb.GoHome()
        Else
            mainweb.Navigate(My.Settings.homepage)
        End If


    End Sub

    ''' <summary>
    ''' The last of the three navigation events, after Navigating (50) and Navigated (100); it hides
    ''' the progress bar and sets it back to 0 for the next load.
    ''' </summary>
    Private Sub mainweb_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles mainweb.DocumentCompleted


        progressbar.Value = 0
        progressbar.Visible = False

        Me.Text = String.Format("G-Web 2008 - {0}", mainweb.DocumentTitle)
        ' The address box gets the page title, not the URL. Pressing Go right afterwards therefore
        ' navigates to the title text.
        txtURL.Text = mainweb.DocumentTitle

        If My.Settings.lang = "en" Then
            status.Text = "done."
        Else
            status.Text = "concluído."
        End If

        ' Back and Forward are enabled from the control's history each time a document completes,
        ' so they stay correct after any navigation, including ones started by links.
        If mainweb.CanGoBack = True Then
            Me.btnBCK.Enabled = True
        Else
            Me.btnBCK.Enabled = False
        End If

        If mainweb.CanGoForward = True Then
            Me.btnFW.Enabled = True
        Else
            Me.btnFW.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs before each navigation starts. It shows the bar at a fixed 50 because no real progress
    ''' is tracked.
    ''' </summary>
    Private Sub mainweb_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles mainweb.Navigating
        progressbar.Visible = True

        progressbar.Value = 50
        If My.Settings.lang = "en" Then
            Me.Text = "G-Web 2008 - loading..."
        Else
            Me.Text = "G-Web 2008 - a carregar..."
        End If

        If My.Settings.lang = "en" Then
            status.Text = "loading..."
        Else
            status.Text = "a carregar..."
        End If
        ' This is set on every navigation, so script error dialogs stay suppressed for each page.
        mainweb.ScriptErrorsSuppressed = True
    End Sub


    ''' <summary>
    ''' The box text is escaped before it is put into the query. For example, "a b&amp;c" becomes
    ''' q=a%20b%26c, so the &amp; cannot start a new parameter. An empty box still navigates, with
    ''' an empty q.
    ''' </summary>
    Private Sub btnSRC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSRC.Click
        mainweb.Navigate(String.Format("www.google.com/custom?q={0}", Uri.EscapeDataString(txtURL.Text)))
    End Sub

    Private Sub save1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save1.Click
        mainweb.ShowSaveAsDialog()
    End Sub

    Private Sub RadButtonElement2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement2.Click
        mainweb.ShowSaveAsDialog()
    End Sub

    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        mainweb.ShowPrintDialog()
    End Sub

    ''' <summary>
    ''' Open1_Click and RadButtonElement1_Click set up the one shared open dialog the same way. They
    ''' reset every property each time because earlier values stay on the component. The result
    ''' arrives in open_FileOk.
    ''' </summary>
    Private Sub Open1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open1.Click
        open.CheckFileExists = True
        open.CheckPathExists = True
        If My.Settings.lang = "en" Then
            ' The filter is made of description|pattern pairs, so this string gives four choices,
            ' and the last one lists every file.
            open.Filter = "Web Pages (*.html)|*.html|Single-File Webpages (*.mht)|*.mht|Text Documents (*.txt)|*.txt|All Files (*.**)|*.**"
        Else
            open.Filter = "Páginas da Web (*.html)|*.html|Páginas de Ficheiro único (*.mht)|*.mht|Documentos de Texto (*.txt)|*.txt|Todos os Ficheiros (*.**)|*.**"
        End If
        open.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        open.ShowDialog()
    End Sub

    Private Sub RadButtonElement1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonElement1.Click
        open.CheckFileExists = True
        open.CheckPathExists = True
        If My.Settings.lang = "en" Then
            open.Filter = "Web Pages (*.html)|*.html|Single-File Webpages (*.mht)|*.mht|Text Documents (*.txt)|*.txt|All Files (*.**)|*.**"
        Else
            open.Filter = "Páginas da Web (*.html)|*.html|Páginas de Ficheiro único (*.mht)|*.mht|Documentos de Texto (*.txt)|*.txt|Todos os Ficheiros (*.**)|*.**"
        End If
        open.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        open.ShowDialog()
    End Sub

    ''' <summary>
    ''' FileOk is raised only after the dialog has checked that the path and file exist. The local
    ''' file path goes straight to Navigate.
    ''' </summary>
    Private Sub open_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles open.FileOk
        mainweb.Navigate(open.FileName)
    End Sub

    Private Sub btnHMEconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHMEconfig.Click
        hmesets.ShowDialog()
    End Sub

    ''' <summary>
    ''' Arguments stays on ieproc after Start. Any later Start call, such as in ie_Click, reuses
    ''' whatever argument was set last here or in btnUPD_Click.
    ''' </summary>
    Private Sub btnDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOC.Click
        ieproc.StartInfo.Arguments = "http://toolbar.example/"
        ieproc.Start()
    End Sub

    ''' <summary>
    ''' This is the manual update check. It reads the same feed as Form1_Load but reports both
    ''' outcomes, and it treats the feed text as the download address.
    ''' </summary>
    Private Sub btnUPD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUPD.Click
        Try
            Dim updaterss As String = "http://update-server.example/update/gw402.xml"
            Dim myrequest As WebRequest = WebRequest.Create(updaterss)
            Dim myresponse As WebResponse = _
            myrequest.GetResponse()
            Dim payload As System.IO.Stream = _
            myresponse.GetResponseStream()
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            Try
                doc.Load(payload)
            Finally
                myresponse.Close()
            End Try


            If doc.InnerText = "" Then
                If My.Settings.lang = "en" Then
                    MessageBox.Show("Your installation of G-Web 2008 is up-to-date. No critical updates are available.", "No Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("O G-Web 2008 está actualizado. Não há actualizações críticas disponíveis", "Sem actualizações", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            Else
                Dim downloadUri As Uri = Nothing
                If Not Uri.TryCreate(doc.InnerText.Trim(), UriKind.Absolute, downloadUri) OrElse _
                    (downloadUri.Scheme <> Uri.UriSchemeHttp AndAlso downloadUri.Scheme <> Uri.UriSchemeHttps) Then
                    Throw New FormatException()
                End If

                If My.Settings.lang = "en" Then
                    MessageBox.Show("There are updates available for G-Web 2008. Please click OK to download and install them.", "Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    MessageBox.Show("Há actualizações disponíveis para o G-Web 2008. Clique em OK para fazer o download.", "Actualizações Disponíveis", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                ' The address is wrapped in double quotes so it is passed to ieproc as a single
                ' argument.
                ieproc.StartInfo.Arguments = """" & downloadUri.AbsoluteUri & """"
                ieproc.Start()

                ' The application exits right after ieproc starts the download.
                Application.Exit()
            End If
        Catch ex As Exception
            If My.Settings.lang = "en" Then
                MessageBox.Show("G-Web 2008 could not check for updates because the G-Web server is down. Please check back later.", "Could not check for updates", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("O G-Web 2008 não conseguiu verificar actualizações, porque o servidor do G-Web está indisponível. Por favor, tente mais tarde.", "Não foi possível verificar actualizações", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Try

    End Sub

    Private Sub RibbonBar_OptionsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar.OptionsButton.Click
        about.ShowDialog()
    End Sub

    ''' <summary>
    ''' When the balloon setting is "1", the form hides behind a tray icon before ieproc starts. It
    ''' comes back through showgw or ieproc_Exited.
    ''' </summary>
    Private Sub ie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ie.Click

        Try
            If My.Settings.balloon = "1" Then
                Me.Hide()
                gwtray.Visible = True
                gwtray.BalloonTipIcon = ToolTipIcon.Info
                If My.Settings.lang = "en" Then
                    gwtray.BalloonTipTitle = "G-Web 2008 was minimized"
                    gwtray.BalloonTipText = "G-Web 2008 was automatically minimized. Please close Internet Explorer or right-click the tray icon to restore G-Web 2008"
                    ' showgw's caption is set only in the English branch. Otherwise it keeps its
                    ' existing text.
                    showgw.Text = "Show G-Web 2008"
                Else
                    gwtray.BalloonTipTitle = "O G-Web 2008 foi minimizado"
                    gwtray.BalloonTipText = "O G-Web 2008 foi automaticamente minimizado. Para o programa voltar ao normal, termine o Internet Explorer ou clique neste ícone com o botão direito do rato."
                End If
                ' 5000 is the balloon timeout in milliseconds.
                gwtray.ShowBalloonTip(5000)
                ieproc.Start()
            Else
                ieproc.Start()
            End If

        Catch ex As Exception
            ' If Start throws, this message is always in Portuguese. The form is then shown again
            ' and the tray icon hidden, which undoes the hiding done above.
            MessageBox.Show("Ocorreu um erro desconhecido a abrir o Internet Explorer. Verifique que está a usar o Windows 2000, Windows XP ou o Windows Vista", "Erro Desconhecido", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Show()
            gwtray.Visible = False
        End Try
    End Sub

    Private Sub btnVS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVS.Click
        visualsets.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the tray menu path back to the form; it does the same as ieproc_Exited.
    ''' </summary>
    Private Sub MostrarOGWeb2008ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showgw.Click
        Me.Show()
        gwtray.Visible = False
    End Sub

    ''' <summary>
    ''' This handler restores the form and removes the tray icon when ieproc reports that its
    ''' process has ended.
    ''' </summary>
    Private Sub ieproc_Exited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ieproc.Exited
        gwtray.Visible = False
        Me.Show()
    End Sub

    ''' <summary>
    ''' Selecting all on click lets a new address replace the old one by simply typing over it.
    ''' </summary>
    Private Sub txtURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtURL.Click
        txtURL.SelectAll()
    End Sub

    Private Sub RadMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadMenuItem1.Click
        mainweb.ShowPageSetupDialog()
    End Sub

    ''' <summary>
    ''' This sets the middle step of the progress bar; DocumentCompleted then hides it.
    ''' </summary>
    Private Sub mainweb_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles mainweb.Navigated
        progressbar.Value = 100
    End Sub
End Class
