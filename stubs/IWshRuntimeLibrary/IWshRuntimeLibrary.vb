' Stand-in de la bibliothèque COM Windows Script Host (IWshRuntimeLibrary), absente hors de Windows.
' Seuls les membres appelés par l'installateur : CreateShortcut, TargetPath et Save.
' Save écrit le raccourci comme fichier texte (entrée de bureau de type lien) pointant vers TargetPath.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class IWshShell_Class

        Public Function CreateShortcut(ByVal chemin As String) As IWshShortcut
            Return New IWshShortcut(chemin)
        End Function

    End Class

    Public Class IWshShortcut

        Private ReadOnly cheminRaccourci As String

        Public Property TargetPath As String

        Friend Sub New(ByVal chemin As String)
            cheminRaccourci = chemin
        End Sub

        Public Sub Save()
            File.WriteAllText(cheminRaccourci, "[Desktop Entry]" & vbLf & "Type=Link" & vbLf & "URL=" & TargetPath & vbLf)
        End Sub

    End Class

End Namespace
