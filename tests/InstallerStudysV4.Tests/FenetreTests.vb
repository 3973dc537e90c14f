' La fenêtre, ses ressources et ses boutons d'aide, d'à propos et de fermeture.
Public Class FenetreTests

    <Fact>
    Public Sub LaFenetreChargeSesImagesSonIconeEtLaNote()
        Dim fenetre = OuvrirFenetre()

        For Each aide In {"Aide1", "Aide2", "Aide3", "Aide4"}
            ' Each of the four help buttons must carry an image.
            Assert.NotNull(Controle(Of Button)(fenetre, aide).Image)
        Next
        Assert.NotNull(Controle(Of PictureBox)(fenetre, "PictureBox1").Image)
        ' A new Form keeps the default icon, so NotSame shows the window sets its own.
        Assert.NotSame(New Form().Icon, fenetre.Icon)
        Assert.Contains("synthèse vocale 1", Controle(Of Label)(fenetre, "Label4").Text)
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub ChaqueBoutonAideOuvreSonAide()
        Dim fenetre = OuvrirFenetre()

        For i = 1 To 4
            ' Clicking AideN must open exactly one modal box named DialogAideN, e.g. i = 3 expects
            ' {"DialogAide3"}.
            Assert.Equal({"DialogAide" & i}, Cliquer(Controle(Of Button)(fenetre, "Aide" & i)))
        Next
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub LImageOuvreLAProposAvecLeNomEtLaVersion()
        Dim fenetre = OuvrirFenetre()
        Dim textes As New List(Of String)

        ' The callback collects the Text of every control on each box while it is still open,
        ' before Cliquer answers it.
        Dim vues = Cliquer(Controle(Of PictureBox)(fenetre, "PictureBox1"),
                           aChaqueBoite:=Sub(b) textes.AddRange(b.Controls.Cast(Of Control)().Select(Function(c) c.Text)))

        ' The expected version comes from the window's assembly, not from a fixed string.
        Dim assemblage = GetType(Global.InstallerStudysV4.InstallerStudysV4).Assembly.GetName()
        Assert.Equal({"AboutBoxStudys"}, vues)
        Assert.Contains("Installer Studys", textes)
        Assert.Contains("Version " & assemblage.Version.ToString(), textes)
        fenetre.Close()
    End Sub

    <Fact>
    Public Sub FermerFermeLaFenetre()
        Dim fenetre = OuvrirFenetre()

        Controle(Of Button)(fenetre, "Fermer").PerformClick()

        ' Closing a shown non-modal form disposes it, so IsDisposed proves that Fermer closed the
        ' window.
        Assert.True(fenetre.IsDisposed)
    End Sub

End Class
