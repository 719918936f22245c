Imports gweb2008.My

''' <summary>
''' Each test opens a dialog from Form1 through Answer, reads its controls while it is shown, acts
''' on them, then checks the saved settings and the open main window.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub VisualStyleShowsTheSettingsAndOkSavesAndAppliesThem()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   ' Both flags are set after Start, so the dialog must take its initial state
                   ' from the settings when it opens.
                   MySettings.Default.transp = "1"
                   MySettings.Default.balloon = "1"
                   Dim shown As String() = Nothing
                   ' The lambda's parameter is typed visualsets, so the shown form is cast on the
                   ' call and a different modal form would throw; values are copied into shown
                   ' because Answer closes the dialog once this returns.
                   Answer(Sub() form.btnVS.PerformClick(), Sub(dialog As visualsets)
                                                              shown = {dialog.Text, dialog.RadButton2.Text, dialog.Opacity.ToString(), dialog.RadCheckBox2.IsChecked.ToString(), dialog.RadCheckBox1.IsChecked.ToString(), dialog.ListBox1.Text}
                                                              dialog.RadCheckBox2.IsChecked = False
                                                              dialog.RadCheckBox1.IsChecked = False
                                                              dialog.ListBox1.Text = "Black"
                                                              dialog.RadButton1.PerformClick()
                                                          End Sub)
                   ' With both flags at "1" the dialog opens at 0.85 opacity with both boxes
                   ' checked, and ListBox1 shows the Silver theme that Start set.
                   Assert.Equal({"Visual Style settings", "Cancel", "0.85", "True", "True", "Silver"}, shown)
                   ' RadButton1 stores both unchecked boxes as "0" and the chosen theme name
                   ' exactly as picked.
                   Assert.Equal({"0", "0", "Black"}, {MySettings.Default.transp, MySettings.Default.balloon, MySettings.Default.theme})
                   ' The new theme reaches the already open ribbon at once, "Black" becoming
                   ' Office2007Black.
                   Assert.Equal("Office2007Black", form.RibbonBar.ThemeName)
               End Sub)
    End Sub

    <Fact>
    Public Sub VisualStyleCancelSavesNothing()
        Ui.Run(Sub()
                   ' Starts in Portuguese with the Black theme, while Reset leaves transp at "0".
                   Dim form As Form1 = Start("pt", "Black")
                   Dim shown As String() = Nothing
                   Answer(Sub() form.btnVS.PerformClick(), Sub(dialog As visualsets)
                                                              shown = {dialog.Text, dialog.Opacity.ToString(), dialog.RadCheckBox2.IsChecked.ToString(), dialog.ListBox1.Text}
                                                              dialog.RadCheckBox2.IsChecked = True
                                                              dialog.ListBox1.Text = "Blue"
                                                              dialog.RadButton2.PerformClick()
                                                          End Sub)
                   ' With transp at "0" the dialog opens at full opacity 1 with the box unchecked,
                   ' under its Portuguese caption.
                   Assert.Equal({"Definições de Estilo Visual", "1", "False", "Black"}, shown)
                   ' RadButton2 discards both edits, so neither the settings nor the ribbon theme
                   ' change.
                   Assert.Equal({"0", "Black"}, {MySettings.Default.transp, MySettings.Default.theme})
                   Assert.Equal("Office2007Black", form.RibbonBar.ThemeName)
               End Sub)
    End Sub

    ''' <summary>
    ''' Dialog buttons map Blue to ControlDefault and Silver to Office2007Black, unlike the main
    ''' ribbon, where Silver appears as Office2007Silver.
    ''' </summary>
    <Theory>
    <InlineData("Blue", "ControlDefault")>
    <InlineData("Silver", "Office2007Black")>
    Public Sub DialogButtonsTakeTheirThemeFromTheSetting(ByVal theme As String, ByVal themeName As String)
        Ui.Run(Sub()
                   Dim form As Form1 = Start(theme:=theme)
                   Dim themes As String() = Nothing
                   Answer(Sub() form.btnVS.PerformClick(), Sub(dialog As visualsets)
                                                              themes = {dialog.RadButton1.ThemeName, dialog.RadButton2.ThemeName}
                                                              dialog.Close()
                                                          End Sub)
                   Answer(Sub() form.btnLNG.PerformClick(), Sub(dialog As lang_select)
                                                               ' Concat appends the language dialog's button theme
                                                               ' so all three themes are compared in one assertion.
                                                               themes = themes.Concat({dialog.RadButton1.ThemeName}).ToArray()
                                                               dialog.Close()
                                                           End Sub)
                   Assert.Equal({themeName, themeName, themeName}, themes)
               End Sub)
    End Sub

    <Fact>
    Public Sub HomePageDialogSavesTheAddressOrTheBrowsersOwnHomePage()
        ' The address typed later ends in "/", which the web server answers with that folder's
        ' index.html, so this page is what btnHME loads.
        Serve("http://mine.example/index.html", "<html><head><title>Mine</title></head></html>")
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Dim shown As String = Nothing
                   Answer(Sub() form.btnHMEconfig.PerformClick(), Sub(dialog As hmesets)
                                                                     shown = dialog.TextBox1.Text
                                                                     dialog.TextBox1.Text = "http://mine.example/"
                                                                     dialog.RadButton1.PerformClick()
                                                                 End Sub)
                   ' The dialog starts with the default homepage that Start's Reset restored.
                   Assert.Equal("http://homepage.example/portal.htm", shown)
                   Assert.Equal("http://mine.example/", MySettings.Default.homepage)
                   form.btnHME.PerformClick()
                   WaitFor(Function() form.Text = "G-Web 2008 - Mine")
                   Answer(Sub() form.btnHMEconfig.PerformClick(), Sub(dialog As hmesets)
                                                                     ' Checking RadCheckBox1 saves "ie" even though
                                                                     ' TextBox1 still holds the earlier address.
                                                                     dialog.RadCheckBox1.IsChecked = True
                                                                     dialog.RadButton1.PerformClick()
                                                                 End Sub)
                   Assert.Equal("ie", MySettings.Default.homepage)
               End Sub)
    End Sub

    <Fact>
    Public Sub HomePageDialogShowsTheBrowsersOwnHomePageAndCancelKeepsIt()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   MySettings.Default.homepage = "ie"
                   Dim shown As String() = Nothing
                   Answer(Sub() form.btnHMEconfig.PerformClick(), Sub(dialog As hmesets)
                                                                     shown = {dialog.RadCheckBox1.IsChecked.ToString(), dialog.TextBox1.Text}
                                                                     dialog.RadCheckBox1.IsChecked = False
                                                                     dialog.TextBox1.Text = "http://other.example/"
                                                                     dialog.RadButton2.PerformClick()
                                                                 End Sub)
                   ' For "ie" the dialog shows RadCheckBox1 checked and an empty TextBox1 rather
                   ' than the stored word.
                   Assert.Equal({"True", ""}, shown)
                   Assert.Equal("ie", MySettings.Default.homepage)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageDialogPreselectsTheLanguageAndRelabelsTheWindowBothWays()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Dim english As Boolean
                   Answer(Sub() form.btnLNG.PerformClick(), Sub(dialog As lang_select)
                                                               ' Read before anything changes: with lang "en",
                                                               ' RadioButton2 is the preselected choice.
                                                               english = dialog.RadioButton2.Checked
                                                               dialog.RadioButton1.Checked = True
                                                               dialog.RadButton1.PerformClick()
                                                           End Sub)
                   Assert.True(english)
                   Assert.Equal("pt", MySettings.Default.lang)
                   ' The buttons, the tab and the ribbon's options button of the open window take
                   ' the new texts without a restart.
                   Assert.Equal({"Retroceder", "Procurar", "Início", "Sobre o G-Web 2008"}, {form.btnBCK.Text, form.btnSRC.Text, form.tab.Text, form.RibbonBar.OptionsButton.Text})
                   Answer(Sub() form.btnLNG.PerformClick(), Sub(dialog As lang_select)
                                                               dialog.RadioButton2.Checked = True
                                                               dialog.RadButton1.PerformClick()
                                                           End Sub)
                   Assert.Equal("en", MySettings.Default.lang)
                   Assert.Equal({"Back", "Search", "Home", "About G-Web 2008"}, {form.btnBCK.Text, form.btnSRC.Text, form.tab.Text, form.RibbonBar.OptionsButton.Text})
               End Sub)
    End Sub
End Class
