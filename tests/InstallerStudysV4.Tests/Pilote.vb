Imports System.IO.Compression
Imports System.Reflection
Imports System.Threading

' Aides des tests : la fenêtre comme le programme la crée, les boîtes modales auxquelles répond l'utilisateur,
' et les archives de versions que les tests fabriquent.
Public Module Pilote

    Public Function NouveauDossier() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "studys-" + Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Chaque installation part d'un dossier de travail neuf (voir ../shared/mono-notes.md), avec un profil
    ' (ApplicationData, que Mono lit dans XDG_CONFIG_HOME) qui n'est pas C:\Users\<nom de connexion>.
    Public Function OuvrirFenetre() As Global.InstallerStudysV4.InstallerStudysV4
        Environment.CurrentDirectory = NouveauDossier()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Environment.CurrentDirectory, "profil"))
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim fenetre As New Global.InstallerStudysV4.InstallerStudysV4()
        fenetre.Show()
        Return fenetre
    End Function

    Public Function Controle(Of T As Control)(ByVal fenetre As Form, ByVal nom As String) As T
        Return CType(fenetre.Controls.Find(nom, True)(0), T)
    End Function

    ' Dossier Microsoft du profil de l'utilisateur.
    Public Function DossierMicrosoft(ByVal ParamArray parties As String()) As String
        Dim debut As String() = {Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft"}
        Return Path.Combine(debut.Concat(parties).ToArray())
    End Function

    ' <dossier>\<version>.zip contenant <version>\StudysPlus\Classe.cls et <version>\<modele>.
    Public Sub FaireZip(ByVal dossier As String, ByVal version As String, ByVal modele As String)
        Dim contenu As String = Path.Combine(NouveauDossier(), version)
        Directory.CreateDirectory(Path.Combine(contenu, "StudysPlus"))
        File.WriteAllText(Path.Combine(contenu, "StudysPlus", "Classe.cls"), version)
        File.WriteAllText(Path.Combine(contenu, modele), modele)
        ZipFile.CreateFromDirectory(contenu, Path.Combine(dossier, version + ".zip"), CompressionLevel.Fastest, True)
    End Sub

    ' Clique sur la cible, puis répond à chaque boîte modale qui s'ouvre : au choix de dossier, le suivant de la file
    ' (Nothing : Annuler), aux autres OK. Rend le nom de chaque boîte vue, ou son texte pour un message.
    Public Function Cliquer(ByVal cible As Control, Optional ByVal dossiers As Queue(Of String) = Nothing,
                            Optional ByVal aChaqueBoite As Action(Of Form) = Nothing) As List(Of String)
        Dim vues As New List(Of String)
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                For Each boite As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not boite.Modal OrElse Not boite.Visible Then Continue For
                    minuterie.Stop()
                    Dim message As FieldInfo = boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    vues.Add(If(message Is Nothing, boite.Name, CStr(message.GetValue(boite))))
                    aChaqueBoite?.Invoke(boite)
                    If boite.GetType().Name = "DialogForm" Then
                        ChoisirDossier(boite, dossiers.Dequeue())
                    ElseIf boite.AcceptButton IsNot Nothing Then
                        boite.AcceptButton.PerformClick()
                    Else
                        boite.Close()
                    End If
                    minuterie.Start()
                Next
            End Sub
        minuterie.Start()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cible, {EventArgs.Empty})
        minuterie.Dispose()
        Return vues
    End Function

    ' Dans l'arbre du choix de dossier de Mono, déplie My Computer puis chaque dossier jusqu'au chemin, et valide.
    Private Sub ChoisirDossier(ByVal boite As Form, ByVal chemin As String)
        Dim boutons = boite.Controls.OfType(Of Button)()
        If chemin Is Nothing Then
            boutons.First(Function(b) b.Text = "Cancel").PerformClick()
            Return
        End If
        Dim arbre As TreeView = boite.Controls.OfType(Of TreeView)().First()
        Dim noeud As TreeNode = arbre.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Tag.ToString() = "MyComputer://")
        Do Until noeud.Tag.ToString() = chemin
            noeud.Expand()
            noeud = noeud.Nodes.Cast(Of TreeNode)().First(Function(n) n.Tag.ToString() = "/" OrElse n.Tag.ToString() = chemin OrElse chemin.StartsWith(n.Tag.ToString() + "/"))
        Loop
        arbre.SelectedNode = noeud
        boutons.First(Function(b) b.Text = "OK").PerformClick()
    End Sub

End Module
