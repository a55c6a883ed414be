''' <summary>
''' Declares the frmMain class; this declaration adds no members or behavior.
''' </summary>
Class frmMain

End Class
