''' <summary>
''' Dialog shown after a version is installed, just before DialogMessage9; declares no members.
''' </summary>
Public Class DialogMessage3

End Class
