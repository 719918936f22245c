Imports gweb2008.My

Public Class ProgramTests
    <Fact>
    Public Sub LaunchInternetExplorerHidesTheWindowUntilItEnds()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   MySettings.Default.balloon = "1"
                   ' With balloon "1" the click is expected to hide the window and show gwtray
                   ' with its balloon title, while ieproc holds the started process.
                   form.ie.PerformClick()
                   Assert.False(form.Visible)
                   Assert.True(form.gwtray.Visible)
                   Assert.Equal("G-Web 2008 was minimized", form.gwtray.BalloonTipTitle)
                   form.ieproc.Kill()
                   ' Ending the process must bring the window back on its own, with gwtray hidden
                   ' again.
                   WaitFor(Function() form.Visible)
                   Assert.False(form.gwtray.Visible)
                   MySettings.Default.balloon = "0"
                   ' With balloon "0" the window stays visible while the process runs.
                   form.ie.PerformClick()
                   Assert.True(form.Visible)
                   Assert.False(form.ieproc.HasExited)
                   form.ieproc.Kill()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTrayMenuBringsTheWindowBack()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   MySettings.Default.balloon = "1"
                   form.ie.PerformClick()
                   form.showgw.PerformClick()
                   Assert.True(form.Visible)
                   Assert.False(form.gwtray.Visible)
                   form.ieproc.Kill()
               End Sub)
    End Sub

    <Fact>
    Public Sub InternetExplorerThatCannotStartShowsAnErrorAndKeepsTheWindow()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   MySettings.Default.balloon = "1"
                   ' Launching from Root is expected to fail, and the message caption is
                   ' Portuguese even under lang "en"; Finally restores the directory so later
                   ' launches work.
                   Environment.CurrentDirectory = Root
                   Try
                       Assert.Equal("Erro Desconhecido", Answer(Sub() form.ie.PerformClick()))
                   Finally
                       Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                   End Try
                   Assert.True(form.Visible)
                   Assert.False(form.gwtray.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarOpensItsPageInInternetExplorer()
        Ui.Run(Sub()
                   Dim form As Form1 = Start()
                   form.btnDOC.PerformClick()
                   ' /proc cmdline separates arguments with NUL characters, so after the
                   ' replacement the line ends in a space; it is polled until IEXPLORE.exe shows
                   ' up.
                   Dim commandLine As Func(Of String) = Function() IO.File.ReadAllText("/proc/" & form.ieproc.Id & "/cmdline").Replace(vbNullChar, " ")
                   WaitFor(Function() commandLine().Contains("IEXPLORE.exe"))
                   Assert.EndsWith("IEXPLORE.exe http://toolbar.example/ ", commandLine())
                   form.ieproc.Kill()
               End Sub)
    End Sub
End Class
