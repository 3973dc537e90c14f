''' <summary>
''' Last dialog of a successful install, following DialogMessage3; declares no members here.
''' </summary>
Public Class DialogMessage9

End Class
