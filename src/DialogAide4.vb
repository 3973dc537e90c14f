''' <summary>
''' Help dialog opened by the window's Aide4 button; no members declared here.
''' </summary>
Public Class DialogAide4

End Class
