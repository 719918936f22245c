''' <summary>
''' A settings dialog for visual style preferences: transparency, the notification balloon and the
''' ribbon theme. On load it translates its labels (English when the language setting is "en",
''' Portuguese otherwise) and fills its controls from the saved settings. RadButton1 writes the
''' control states back to settings and applies the chosen theme to Form1's ribbon bar. RadButton2
''' closes without writing anything.
''' </summary>
Public Class visualsets
    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        'transparências
        If RadCheckBox2.IsChecked = True Then
            ' Flags are stored as the strings "1" and "0", and the load handler tests for "1".
            My.Settings.transp = "1"
        Else
            My.Settings.transp = "0"
        End If

        'balão
        If RadCheckBox1.IsChecked = True Then
            My.Settings.balloon = "1"
        Else
            My.Settings.balloon = "0"
        End If

        ' Only these three names are mapped. Any other list text leaves both the stored theme and
        ' the ribbon theme unchanged.
        If ListBox1.Text = "Blue" Then
            My.Settings.theme = "Blue"
            Form1.RibbonBar.ThemeName = "ControlDefault"
        End If

        If ListBox1.Text = "Black" Then
            My.Settings.theme = "Black"
            Form1.RibbonBar.ThemeName = "Office2007Black"
        End If

        If ListBox1.Text = "Silver" Then
            My.Settings.theme = "Silver"
            Form1.RibbonBar.ThemeName = "Office2007Silver"

        End If

        Me.Close()
    End Sub

    Private Sub RadButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton2.Click
        Me.Close()
    End Sub

    Private Sub visualsets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.lang = "en" Then
            Me.Text = "Visual Style settings"
            Label1.Text = "These settings will improve the visual style of G-Web 2008."
            RadCheckBox2.Text = "Enable transparency effects"
            RadCheckBox1.Text = "Show notification in the taskbar."
            TabPage1.Text = "General"
            RadButton2.Text = "Cancel"
            TabPage2.Text = "Themes"
            Label2.Text = "Themes make G-Web 2008 more attractive."
            Label3.Text = "Choose:"

        Else
            Me.Text = "Definições de Estilo Visual"
            Label1.Text = "As definições de estilo visual ajudam a personalizar o G-Web 2008."
            RadCheckBox2.Text = "Activar transparências nas caixas de diálogo."
            RadCheckBox1.Text = "Exibir balão de notificação quando abrir o Internet Explorer."
            TabPage1.Text = "Geral"
            RadButton2.Text = "Cancelar"
            TabPage2.Text = "Temas"
            Label2.Text = "Existem temas para tornar o G-Web 2008 mais atractivo."
            Label3.Text = "Escolha:"
        End If

        ' Black and Silver both fall into the Else branch, so every non-Blue theme gives the
        ' buttons the Office2007Black style.
        If My.Settings.theme = "Blue" Then
            RadButton1.ThemeName = "ControlDefault"
            RadButton2.ThemeName = "ControlDefault"
        Else
            RadButton1.ThemeName = "Office2007Black"
            RadButton2.ThemeName = "Office2007Black"
        End If

        ' A "1" makes the dialog 85% opaque.
        If My.Settings.transp = "1" Then
            Me.Opacity = 0.85
        Else
            Me.Opacity = 1.0
        End If

        ' This only ever checks the box. Unlike the balloon flag below, an unchecked state comes
        ' from the designer default.
        If My.Settings.transp = "1" Then
            RadCheckBox2.IsChecked = True
        End If

        If My.Settings.balloon = "1" Then
            RadCheckBox1.IsChecked = True
        Else
            RadCheckBox1.IsChecked = False
        End If


        ' This selects the saved theme by its text, so pressing RadButton1 without changing
        ' anything reapplies the same theme.
        ListBox1.Text = My.Settings.theme
    End Sub
End Class
