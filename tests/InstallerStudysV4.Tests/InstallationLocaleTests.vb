' Installation depuis une archive .zip déjà sur l'ordinateur, automatique ou à la demande, et les règles de Word 2007.
Public Class InstallationLocaleTests

    ''' <summary>
    ''' Opens a fresh window and checks each named radio button, with RechercheLocale always checked
    ''' last so the local search is selected.
    ''' </summary>
    Private Shared Function FenetreLocale(ByVal ParamArray choix As String()) As Form
        Dim fenetre = OuvrirFenetre()
        For Each nom In choix.Concat({"RechercheLocale"})
            Controle(Of RadioButton)(fenetre, nom).Checked = True
        Next
        Return fenetre
    End Function

    <Fact>
    Public Sub InstallationLocaleAutomatique()
        Dim source = NouveauDossier()
        FaireZip(source, "studys_primaire2016gr", "studys_primaire2016GR.dotm")
        Dim fenetre = FenetreLocale("EnfantPrimaireGR")

        ' The queue answers the single folder chooser with the folder holding the zip; that
        ' chooser has no name, so it appears as "" in the result.
        Dim vues = Cliquer(Controle(Of Button)(fenetre, "Installer"), New Queue(Of String)({source}))

        Assert.Equal({"", "DialogMessage3", "DialogMessage9"}, vues)
        ' FaireZip wrote the version name into Classe.cls and the template's own name into the
        ' template, so these reads prove which file landed where.
        Assert.Equal("studys_primaire2016gr", File.ReadAllText(DossierMicrosoft("Templates", "StudysPlus", "Classe.cls")))
        Assert.Equal("studys_primaire2016GR.dotm", File.ReadAllText(DossierMicrosoft("Word", "STARTUP", "studys_template.dotm")))
        ' The folder extracted next to the zip must be removed after installing.
        Assert.False(Directory.Exists(Path.Combine(source, "studys_primaire2016gr")))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub InstallationALaDemandeAvecRaccourci()
        Dim source = NouveauDossier()
        Dim destination = NouveauDossier()
        FaireZip(source, "studys_college2010svgr2", "studys_college2010SVGR2.dotm")
        Dim bureau = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim raccourci = Path.Combine(bureau, "studys_college2010SVGR2.lnk")
        Directory.CreateDirectory(bureau)
        File.Delete(raccourci)
        Dim fenetre = FenetreLocale("Word2010", "Demande", "CollegeSVGR2")

        ' Two choosers open here: the first gets the zip's folder and the second the destination,
        ' hence the two "" entries.
        Dim vues = Cliquer(Controle(Of Button)(fenetre, "Installer"), New Queue(Of String)({source, destination}))

        Assert.Equal({"", "", "DialogMessage3", "DialogMessage9"}, vues)
        Assert.True(File.Exists(Path.Combine(destination, "StudysPlus", "Classe.cls")))
        Assert.True(File.Exists(Path.Combine(destination, "studys_college2010SVGR2.dotm")))
        ' The desktop shortcut must point at the template inside the chosen destination.
        Assert.Contains(destination + "\studys_college2010SVGR2.dotm", File.ReadAllText(raccourci))
        ' On-demand installation puts nothing in Word's STARTUP folder.
        Assert.False(File.Exists(DossierMicrosoft("Word", "STARTUP", "studys_template.dotm")))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub Word2007AvecSyntheseVocale1EstRefuse()
        Dim fenetre = FenetreLocale("Word2007", "CollegeSVGR1")

        ' No folder queue is given, because the refusal comes before any folder is asked for.
        Dim vues = Cliquer(Controle(Of Button)(fenetre, "Installer"))

        Assert.Equal({"Il n'y a pas de version avec cette synthèse vocale pour Word 2007. Arrêt de l'installation"}, vues)
        ' Nothing may be created under a relative "C:" directory in the fresh working folder.
        Assert.False(Directory.Exists("C:"))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub Word2007InstalleStudysPlusSurC()
        Dim source = NouveauDossier()
        FaireZip(source, "studys_adaptateur2007gr", "studys_adaptateur2007GR.dotm")
        Dim fenetre = FenetreLocale("Word2007", "AdaptateurGR")

        Cliquer(Controle(Of Button)(fenetre, "Installer"), New Queue(Of String)({source}))

        ' For Word 2007, StudysPlus goes under "C:" instead of the profile's Templates folder,
        ' while the template still goes to STARTUP.
        Assert.True(File.Exists(Path.Combine("C:", "StudysPlus", "Classe.cls")))
        Assert.False(Directory.Exists(DossierMicrosoft("Templates", "StudysPlus")))
        Assert.True(File.Exists(DossierMicrosoft("Word", "STARTUP", "studys_template.dotm")))
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub AnnulerLeChoixDuDossierArreteLInstallation()
        Dim fenetre = FenetreLocale("EnfantPrimaireGR")

        ' Nothing in the queue makes the chooser press Cancel, and that must stop the install
        ' after one message.
        Dim vues = Cliquer(Controle(Of Button)(fenetre, "Installer"), New Queue(Of String)({Nothing}))

        Assert.Equal({"", "Arrêt de l'installation"}, vues)
        Assert.False(Directory.Exists("C:"))
        fenetre.Close()
    End Sub

End Class
