' Stand-in for System.Diagnostics.Process.Start(address) off Windows: Debian's Mono finds xdg-open
' for a shell execute but never starts it, so Form1's calls that open the site in the desktop's
' web browser end the program. Compiled into torlavia only off Windows, where it takes those calls;
' it hands the address to xdg-open, which opens it in the desktop's browser (or in BROWSER's).
Friend Class Process

    Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Dim info As New System.Diagnostics.ProcessStartInfo("xdg-open")
        info.Arguments = """" & fileName & """"
        info.UseShellExecute = False
        Return System.Diagnostics.Process.Start(info)
    End Function

End Class
