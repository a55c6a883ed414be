' Stand-in for System.Diagnostics.Process.Start(target): under Mono, Process.Start on a link
' or a document throws, so the target goes to the desktop's opener, xdg-open, with a Windows
' path's backslashes turned into slashes.
Namespace Global.System.Diagnostics

    Public Class Process
        Public Shared Sub Start(ByVal fileName As String)
            Shell("xdg-open """ & fileName.Replace("\", "/") & """", AppWinStyle.NormalFocus)
        End Sub
    End Class

End Namespace
