' Stand-in for System.Diagnostics.Process.Start(String) under Mono, which fails here for web
' addresses and document files even with xdg-open installed. Only Start(String): it hands the name
' to xdg-open (Debian's xdg-utils, the desktop's handler), a file as the path it names on this
' machine. Outside Mono it hands on to the framework's own Process.Start.
Public Class Process

    Public Shared Function Start(ByVal fileName As String) As Diagnostics.Process
        If Type.GetType("Mono.Runtime") Is Nothing Then Return Diagnostics.Process.Start(fileName)
        If Not fileName.Contains("://") Then fileName = fileName.Replace("\", "/")
        Dim info As New ProcessStartInfo("xdg-open", """" & fileName & """")
        info.UseShellExecute = False
        Return Diagnostics.Process.Start(info)
    End Function

End Class
