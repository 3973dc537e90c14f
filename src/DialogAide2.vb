''' <summary>
''' Help dialog opened by the window's Aide2 button; no members declared here.
''' </summary>
Public Class DialogAide2

End Class
