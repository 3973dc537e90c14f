' Stand-in du site de téléchargement des versions (http://www.modeles-word.example), injoignable ici.
' Sert en HTTP, sur un port de cette machine, les fichiers du dossier donné en argument pour GET /uploads/<fichier>,
' avec leur longueur ; 404 pour un fichier absent. L'installateur l'atteint par le proxy (http_proxy).
' Usage : mono SiteTelechargement.exe <dossier> [port, 8080 par défaut]
Imports System.IO
Imports System.Net

Public Module SiteTelechargement

    Public Sub Main(ByVal args As String())

        Dim dossier As String = args(0)
        Dim port As String = If(args.Length > 1, args(1), "8080")
        Dim serveur As New HttpListener

        serveur.Prefixes.Add("http://*:" + port + "/")
        serveur.Start()
        Console.WriteLine("Site de téléchargement sur le port " + port + " : " + Path.GetFullPath(dossier))

        While True

            Dim contexte As HttpListenerContext = serveur.GetContext()
            Dim chemin As String = contexte.Request.Url.AbsolutePath
            Dim fichier As String = Path.Combine(dossier, Path.GetFileName(Uri.UnescapeDataString(chemin)))

            If chemin.StartsWith("/uploads/") AndAlso File.Exists(fichier) Then

                Dim contenu As Byte() = File.ReadAllBytes(fichier)
                contexte.Response.ContentType = "application/zip"
                contexte.Response.ContentLength64 = contenu.Length
                contexte.Response.OutputStream.Write(contenu, 0, contenu.Length)

            Else

                contexte.Response.StatusCode = 404

            End If

            contexte.Response.Close()

        End While

    End Sub

End Module
