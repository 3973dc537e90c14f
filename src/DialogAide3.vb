''' <summary>
''' Help dialog opened by the window's Aide3 button; no members declared here.
''' </summary>
Public Class DialogAide3

End Class
