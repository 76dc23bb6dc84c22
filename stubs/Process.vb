' Stand-in for Process.Start with a URL, built into the program on non-Windows builds only. Under
' Mono 6.8 here, System.Diagnostics.Process.Start("http://...") always throws Win32Exception "Cannot
' find the specified file". In the program's root namespace, Form1's call binds to this class first;
' it hands the URL to xdg-open, which opens the default browser, or the command in $BROWSER where set.
Friend Class Process

    Public Shared Sub Start(url As String)
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdg-open", """" & url & """") With {.UseShellExecute = False})
    End Sub
End Class
