''' <summary>
''' Fills the About box when it loads, with the product name and version from the assembly info. Its
''' text is English when the lang setting is "en" and Portuguese for any other value. The button's
''' theme is ControlDefault when the theme setting is "Blue" and Office2007Black otherwise, and the
''' button closes the box.
''' </summary>
Public Class about
    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        Me.Close()
    End Sub

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = My.Application.Info.ProductName
        If My.Settings.lang = "en" Then
            Me.Text = "About G-Web 2008"
            Label2.Text = String.Format("Version {0}", My.Application.Info.Version)
            Label3.Text = "A web browser with a ribbon."
        Else
            Me.Text = "Sobre o G-Web 2008"
            Label2.Text = String.Format("Versão {0}", My.Application.Info.Version)
            Label3.Text = "Um navegador da Web com friso."
        End If

        RadButton1.ThemeName = If(My.Settings.theme = "Blue", "ControlDefault", "Office2007Black")
    End Sub
End Class
