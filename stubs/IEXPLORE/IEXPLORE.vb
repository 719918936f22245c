' Stand-in for Internet Explorer (IEXPLORE.exe), which these machines don't have: a window whose
' title is the address given on the command line, or its own home page without one. The
' program ends when the window is closed.
Module IEXPLORE
    <STAThread()>
    Sub Main(ByVal args As String())
        Application.Run(New Form() With {.Text = If(args.Length > 0, args(0), "about:blank")})
    End Sub
End Module
