''' <summary>
''' Dialog opened during a download install, once the progress bar reaches 100.
''' </summary>
Public Class DialogMessage2

End Class
