Imports gweb2008.My

Public Class StartTests
    <Fact>
    Public Sub StartShowsRibbonAddressBarAndStatusThenTheHomePage()
        Serve("http://homepage.example/portal.htm", "<html><head><title>Portal</title></head></html>")
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   Assert.True(form.RibbonBar.Visible AndAlso form.ToolStrip1.Visible AndAlso form.statusstrip.Visible)
                   Assert.Equal("Browsing", form.ribNAV.Text)
                   Assert.Equal("G-Web 2008 - Portal", form.Text)
                   Console.WriteLine(form.txtURL.Bounds.ToString() & form.txtURL.Visible & form.txtURL.Placement.ToString())
                   Dim dump As Action(Of Control, String) = Nothing
                   dump = Sub(c, ind)
                              Console.WriteLine(ind & c.GetType().Name & c.Bounds.ToString() & c.Text & c.BackColor.ToString())
                              If TypeOf c Is ToolStrip Then
                                  For Each it As ToolStripItem In CType(c, ToolStrip).Items
                                      Console.WriteLine(ind & "  *" & it.Text & it.Bounds.ToString() & it.Placement.ToString())
                                  Next
                              End If
                              For Each cc As Control In c.Controls
                                  dump(cc, ind & "  ")
                              Next
                          End Sub
                   Console.WriteLine("ctl " & form.txtURL.Control.Bounds.ToString() & " pref " & form.txtURL.GetPreferredSize(Drawing.Size.Empty).ToString() & " auto " & form.txtURL.AutoSize & " strip " & form.ToolStrip1.Bounds.ToString() & form.ToolStrip1.AutoSize & " panel " & form.ToolStripContainer1.TopToolStripPanel.Bounds.ToString())
               End Sub)
    End Sub
End Class
