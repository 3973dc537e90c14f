Imports System.Net

' Installation depuis le site : le stand-in du site tourne sur un port libre de la boucle locale et le proxy le désigne,
' comme http_proxy pour le programme. Les tests mettent dans son dossier les fichiers qu'il sert.
Public Class Site

    ''' <summary>
    ''' Folder that the site serves files from; the tests put their zips in it.
    ''' </summary>
    Public ReadOnly Dossier As String = NouveauDossier()

    Public Sub New()
        ' Binding port 0 lets the system pick a free loopback port, which is released at once so
        ' the site can take it.
        Dim libre As New Sockets.TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim port As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        ' The site runs on a background thread, so its endless loop does not keep the test process
        ' alive.
        Dim serveur As New Threading.Thread(Sub() Global.SiteTelechargement.SiteTelechargement.Main({Dossier, port.ToString()})) With {.IsBackground = True}
        serveur.Start()
        ' Polls up to 100 times at 50 ms apart, about 5 s in all, until the port accepts a
        ' connection.
        For essai = 1 To 100
            Try
                Using New Sockets.TcpClient("127.0.0.1", port) : End Using
                Exit For
            Catch ex As Sockets.SocketException
                Threading.Thread.Sleep(50)
            End Try
        Next
        ' Every later web request in the process goes through the site as its proxy, so the
        ' program's download reaches it.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

End Class

''' <summary>
''' All tests in this class share one Site through the xUnit class fixture.
''' </summary>
Public Class TelechargementTests
    Implements IClassFixture(Of Site)

    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    ''' <summary>
    ''' Selects the version's radio button and clicks Installer, with no folder queue because a
    ''' download asks for no folder.
    ''' </summary>
    Private Shared Function Installer(ByVal fenetre As Form, ByVal version As String, Optional ByVal aChaqueBoite As Action(Of Form) = Nothing) As List(Of String)
        Controle(Of RadioButton)(fenetre, version).Checked = True
        Return Cliquer(Controle(Of Button)(fenetre, "Installer"), aChaqueBoite:=aChaqueBoite)
    End Function

    <Fact>
    Public Sub TelechargementInstalleLaVersion()
        FaireZip(site.Dossier, "studys_primaire2016gr", "studys_primaire2016GR.dotm")
        Dim fenetre = OuvrirFenetre()
        Dim barre = Controle(Of ProgressBar)(fenetre, "ProgressBar1")
        Dim progression As Integer

        ' Reads the bar while DialogMessage2 is open; 100 there and 0 afterwards show that the bar
        ' filled and was then reset.
        Dim vues = Installer(fenetre, "EnfantPrimaireGR", Sub(b) If b.Name = "DialogMessage2" Then progression = barre.Value)

        Assert.Equal({"DialogMessage2", "DialogMessage3", "DialogMessage9"}, vues)
        Assert.Equal(100, progression)
        Assert.Equal(0, barre.Value)
        Assert.Equal("studys_primaire2016gr", File.ReadAllText(DossierMicrosoft("Templates", "StudysPlus", "Classe.cls")))
        Assert.Equal("studys_primaire2016GR.dotm", File.ReadAllText(DossierMicrosoft("Word", "STARTUP", "studys_template.dotm")))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub VersionAbsenteDuSite()
        Dim fenetre = OuvrirFenetre()

        ' Nothing is placed for CollegeGR, so the site returns 404 and only one message appears.
        Dim vues = Installer(fenetre, "CollegeGR")

        Assert.Equal({"Impossible de télécharger le fichier"}, vues)
        Assert.False(Directory.Exists("C:"))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub FichierServiQuiNEstPasUnZip()
        File.WriteAllText(Path.Combine(site.Dossier, "studys_adaptateur2016gr.zip"), "pas une archive")
        Dim fenetre = OuvrirFenetre()

        Dim vues = Installer(fenetre, "AdaptateurGR")

        ' The site serves the text file as application/zip, so the second box must report the
        ' extraction failure.
        Assert.Equal(2, vues.Count)
        Assert.StartsWith("Erreur lors de l'extraction de l'archive .zip", vues(1))
        Assert.False(Directory.Exists("C:"))
        fenetre.Close()
    End Sub

End Class
