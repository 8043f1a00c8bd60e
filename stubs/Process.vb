''' <summary>
''' Stand-in for System.Diagnostics.Process.Start(url), not part of PAYDOS: Debian's Mono 6.8 finds
''' xdg-open for a URL but never runs it and throws "Cannot find the specified file". Compiled into
''' PAYDOS only off Windows, where Form1's Process.Start binds here; it runs xdg-open itself.
''' </summary>
Friend Class Process
    Public Shared Function Start(ByVal url As String) As Diagnostics.Process
        Return Diagnostics.Process.Start("xdg-open", url)
    End Function
End Class
