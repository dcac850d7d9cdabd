' Stand-in for System.Diagnostics.Process, compiled into the program (namespace main) so that the
' program's own Process.Start calls reach it. Under Mono, Process.Start of a web address throws
' Win32Exception; this hands a web address to xdg-open and anything else to the real Process.Start.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        If fileName.StartsWith("http://") Or fileName.StartsWith("https://") Then
            Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
        End If
        Return System.Diagnostics.Process.Start(fileName)
    End Function
End Class
