''' <summary>
''' Edits the homepage setting. On load it writes its labels in English when lang is "en" and in
''' Portuguese otherwise, and themes both buttons from the theme setting. The check box is ticked
''' only when homepage holds "ie"; in that case the text box stays empty, and otherwise it shows the
''' stored address. The first button stores "ie" when the box is ticked, or else the typed text as
''' it is (an empty one included), and then closes. The second button closes without touching the
''' setting.
''' </summary>
Public Class hmesets
    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        ' "ie" is the value that Form1 sends to the browser's own home page.
        If RadCheckBox1.IsChecked = True Then
            My.Settings.homepage = "ie"
        Else
            My.Settings.homepage = TextBox1.Text
        End If

        Me.Close()
    End Sub

    Private Sub RadButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton2.Click
        Me.Close()
    End Sub

    Private Sub hmesets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.lang = "en" Then
            Me.Text = "Home Page settings"
            Label1.Text = "Type the address of the page that G-Web 2008 opens first."
            RadCheckBox1.Text = "Use the home page of Internet Explorer."
            RadButton2.Text = "Cancel"
        Else
            Me.Text = "Definições da Home Page"
            Label1.Text = "Escreva o endereço da página que o G-Web 2008 abre primeiro."
            RadCheckBox1.Text = "Usar a home page do Internet Explorer."
            RadButton2.Text = "Cancelar"
        End If

        Dim buttonTheme As String = If(My.Settings.theme = "Blue", "ControlDefault", "Office2007Black")
        RadButton1.ThemeName = buttonTheme
        RadButton2.ThemeName = buttonTheme

        RadCheckBox1.IsChecked = (My.Settings.homepage = "ie")
        TextBox1.Text = If(RadCheckBox1.IsChecked, "", My.Settings.homepage)
    End Sub
End Class
