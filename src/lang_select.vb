''' <summary>
''' A dialog that switches the interface language between English and Portuguese. On load it themes
''' its confirm button from the saved theme and checks the radio button matching the saved language.
''' On confirm it stores the chosen code in My.Settings.lang, rewrites the captions of Form1's menu
''' items, ribbon groups, buttons, status text and tab through the default Form1 instance, then
''' closes itself.
''' </summary>
Public Class lang_select

    ''' <summary>
    ''' Closes the dialog without touching the setting or any captions.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        ' RadioButton2 means English; every other state, including neither button being checked,
        ' takes the Portuguese branch.
        If RadioButton2.Checked = True Then

            ' Stored as "en" so the Load check below checks the English button the next time the
            ' dialog opens.
            My.Settings.lang = "en"
            Form1.Open1.Text = "Open"
            Form1.save1.Text = "Save"
            Form1.print.Text = "Print"
            Form1.ie.Text = "Launch Internet Explorer"
            Form1.RadMenuItem1.Text = "Page Setup"
            Form1.ribNAV.Text = "Browsing"
            Form1.ribSTS.Text = "Interesting Sites"
            Form1.ribCUST.Text = "Customization"
            Form1.ribHLP.Text = "Resources"
            Form1.btnBCK.Text = "Back"
            Form1.btnFW.Text = "Forward"
            Form1.btnRF.Text = "Refresh"
            Form1.btnSTP.Text = "Stop"
            Form1.btnHME.Text = "Home"
            Form1.btnVS.Text = "Visual Style"
            Form1.btnHMEconfig.Text = "Home Page"
            Form1.btnLNG.Text = "Language"
            Form1.btnUPD.Text = "Check for Updates"
            Form1.btnGO.Text = "Go"
            Form1.btnSRC.Text = "Search"
            Form1.status.Text = "G-Web 2008 started up successfully"
            Form1.tab.Text = "Home"
            Form1.RibbonBar.ExitButton.Text = "Exit"
            Form1.RibbonBar.OptionsButton.Text = "About G-Web 2008"

        Else

            ' Any saved value other than exactly "en" is treated as Portuguese when the dialog
            ' loads again.
            My.Settings.lang = "pt"
            Form1.Open1.Text = "Abrir"
            Form1.save1.Text = "Guardar"
            Form1.print.Text = "Imprimir"
            Form1.ie.Text = "Abrir o Internet Explorer"
            Form1.RadMenuItem1.Text = "Configurar Página"
            Form1.ribNAV.Text = "Navegação"
            Form1.ribSTS.Text = "Sites de Interesse"
            Form1.ribCUST.Text = "Personalização"
            Form1.ribHLP.Text = "Recursos"
            Form1.btnBCK.Text = "Retroceder"
            Form1.btnFW.Text = "Avançar"
            Form1.btnRF.Text = "Actualizar"
            Form1.btnSTP.Text = "Parar"
            Form1.btnHME.Text = "Home Page"
            Form1.btnVS.Text = "Estilo Visual"
            Form1.btnHMEconfig.Text = "Home Page"
            Form1.btnLNG.Text = "Idioma"
            Form1.btnUPD.Text = "Verificar Actualizações"
            Form1.btnGO.Text = "Ir para"
            Form1.btnSRC.Text = "Procurar"
            Form1.status.Text = "O G-Web 2008 foi inicializado correctamente."
            Form1.tab.Text = "Início"
            Form1.RibbonBar.ExitButton.Text = "Sair"
            Form1.RibbonBar.OptionsButton.Text = "Sobre o G-Web 2008"

        End If

        Me.Close()
    End Sub

    Private Sub lang_select_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only the exact string "Blue" gets ControlDefault; any other theme value, including an
        ' unset one, gets Office2007Black.
        If My.Settings.theme = "Blue" Then
            Me.RadButton1.ThemeName = "ControlDefault"
        Else
            Me.RadButton1.ThemeName = "Office2007Black"
        End If

        ' The comparison is case sensitive, so a value such as "EN" checks the Portuguese button.
        If My.Settings.lang = "en" Then
            RadioButton2.Checked = True
        Else
            RadioButton1.Checked = True
        End If

    End Sub
End Class
