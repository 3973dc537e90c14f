''' <summary>
''' Help dialog opened by the window's Aide1 button; no members declared here.
''' </summary>
Public Class DialogAide1

End Class
