Imports System.Net
Imports System.IO
Imports System.IO.Compression
Imports IWshRuntimeLibrary

Public Class InstallerStudysV4


    'ATTENTION LES TELECHARGEMENTS S'ADAPTENT SELON LES URL DU SITE DE TELECHARGEMENT
    '/!\ BIEN PREVOIR DE REFAIRE LES VERSIONS .zip RESPECTIVES POUR CHAQUE DOSSIER /!\

    Dim fichierTelecharge As Boolean
    Dim fileCompleted As Boolean


    Private Sub Installer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Installer.Click

        '============================================================================================
        '                DOSSIER FICHIERS DES VERSIONS
        '============================================================================================

        'TRAITEMENT AVEC VERSION .ZIP 

        'DECLARATION VARIABLES

        Dim adresse, depot As String

        'WORD 2007 WORD 2010 ET WORD 2013
        'LES MEMES DOSSIERS POUR CES TROIS VERSIONS
        'A COMPARER POUR LES MISES A JOUR 
        'LES MISES A JOUR EST SUREMENT PLUS A REALISER POUR LA CLASSE ADAPTATEUR
        'version actuelle 23-02-2021

        Dim zipAdaptateur2007 As String = "studys_adaptateur2007gr"
        Dim exeAdaptateur2007 As String = "studys_adaptateur2007GR.dotm"
        Dim zipAdaptateur2010 As String = "studys_adaptateur2010gr"
        Dim exeAdaptateur2010 As String = "studys_adaptateur2010GR.dotm"
        Dim zipAdaptateur2016 As String = "studys_adaptateur2016gr"
        Dim exeAdaptateur2016 As String = "studys_adaptateur2016GR.dotm"

        'WORD 2007 
        'ENFANT

        'Grand caractère
        Dim zipEnfantGR2007 As String = "studys_primaire2007gr"
        Dim exeEnfantGR2007 As String = "studys_primaire2007GR.dotm"

        'WORD 2010

        'Grand caractère
        Dim zipEnfantGR2010 As String = "studys_primaire2010gr"
        Dim exeEnfantGR2010 As String = "studys_primaire2010GR.dotm"

        'WORD 2013-2016

        'Grand caractère
        Dim zipEnfantGR2016 As String = "studys_primaire2016gr"
        Dim exeEnfantGR2016 As String = "studys_primaire2016GR.dotm"

        'ENFANT
        'GRAND CARACTERE
        'SYNTHESE VOCALE 1
        'LA VERSION 1 ne fonctionne pas avec WORD 2007, donc on traite cela avec l'interface

        'WORD 2010
        Dim zipEnfantSV1_2010 As String = "studys_primaire2010svgr1"
        Dim exeEnfantSV1_2010 As String = "studys_primaire2010SVGR1.dotm"

        'WORD 2013-2016
        Dim zipEnfantSV1_2016 As String = "studys_primaire2016svgr1"
        Dim exeEnfantSV1_2016 As String = "studys_primaire2016SVGR1.dotm"

        'ENFANT
        'GRAND CARACTERE
        'SYNTHESE VOCALE 2 

        'WORD 2007

        'Synthèse vocale2
        Dim zipEnfantSV2_2007 As String = "studys_primaire2007svgr2"
        Dim exeEnfantSV2_2007 As String = "studys_primaire2007SVGR2.dotm"

        'Synthèse vocale 2

        'WORD 2010
        Dim zipEnfantSV2_2010 As String = "studys_primaire2010svgr2"
        Dim exeEnfantSV2_2010 As String = "studys_primaire2010SVGR2.dotm"

        'WORD 2013-2016
        Dim zipEnfantSV2_2016 As String = "studys_primaire2016svgr2"
        Dim exeEnfantSV2_2016 As String = "studys_primaire2016SVGR2.dotm"

        'Grand caractère
        Dim zipCollegeGR2007 As String = "studys_college2007gr"
        Dim exeCollegeGR2007 As String = "studys_college2007GR.dotm"

        'Grand caractère
        Dim zipCollegeGR2010 As String = "studys_college2010gr"
        Dim exeCollegeGR2010 As String = "studys_college2010GR.dotm"

        'Grand caractère
        Dim zipCollegeGR2016 As String = "studys_college2016gr"
        Dim exeCollegeGR2016 As String = "studys_college2016GR.dotm"


        'Synthèse vocale 1
        Dim zipCollegeSV1_2010 As String = "studys_college2010svgr1"
        Dim exeCollegeSV1_2010 As String = "studys_college2010SVGR1.dotm"
        Dim zipCollegeSV1_2016 As String = "studys_college2016svgr1"
        Dim exeCollegeSV1_2016 As String = "studys_college2016SVGR1.dotm"

        'Synthèse vocale 2 
        Dim zipCollegeSV2_2007 As String = "studys_college2007svgr2"
        Dim exeCollegeSV2_2007 As String = "studys_college2007SVGR2.dotm"

        Dim zipCollegeSV2_2010 As String = "studys_college2010svgr2"
        Dim exeCollegeSV2_2010 As String = "studys_college2010SVGR2.dotm"
        Dim zipCollegeSV2_2016 As String = "studys_college2016svgr2"
        Dim exeCollegeSV2_2016 As String = "studys_college2016SVGR2.dotm"


        'RECUPERATION ADRESSE DOSSIER DEPART

        Dim i As Integer
        Dim exeTemp As String
        Dim dossierApplication As String

        'DOSSIERS TELECHARGEMENT

        Dim adresseTelechargement As String

        adresseTelechargement = "http://www.modeles-word.example/uploads/"

        FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog

        '********************DOSSIER ENVIRONNEMENT TEMPORAIRE********************

        'Création dossier temporaire
        'Impossibilité de le faire avec system.environement.specialfolder.startmenu parce qu'il n'y a aucune autorisation 
        'on le fait dans le dossier de démarrage de l'ordinateur (le dossier d'installation)
        Dim dossierTemp, cheminTemp As String

        'Dossier rechercher de la version choisi par l'utilisateur dans les versions 
        Dim cheminDefinitif, dossierRecherche As String

        'Dossier de démarrage de Word
        Dim adresseDossierStartUp As String

        exeTemp = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)

        'détermine la position du premier \ dans exeTemp
        i = exeTemp.IndexOf("\")

        'Supprimer la partie file:\\ de exeTemp
        dossierApplication = Mid(exeTemp, i + 2, Len(exeTemp))

        dossierTemp = dossierApplication + "\Temp"

        dossierRecherche = ""

        'CREATION DOSSIER TEMPORAIRE

        If My.Computer.FileSystem.DirectoryExists(dossierTemp) = True Then

            My.Computer.FileSystem.DeleteDirectory(dossierTemp, FileIO.DeleteDirectoryOption.DeleteAllContents)

        End If

        My.Computer.FileSystem.CreateDirectory(dossierTemp)


        'choix repertoire pour utilisation de ressources modèle.

        'Dossier template
        cheminDefinitif = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Templates"
        'Dossier de démarrage de Word
        adresseDossierStartUp = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Word\STARTUP"

        'le nom de la version recherchée du modèle Studys et le nom de son modèle
        Dim versionSysteme As String = ""
        Dim versionRecherche As String = ""

        If (EnfantPrimaireGR.Checked = True) Then

            If (Word2007.Checked = True) Then

                versionSysteme = zipEnfantGR2007
                versionRecherche = exeEnfantGR2007

            End If


            If (Word2010.Checked = True) Then

                versionSysteme = zipEnfantGR2010
                versionRecherche = exeEnfantGR2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipEnfantGR2016
                versionRecherche = exeEnfantGR2016

            End If

        End If


        'ENFANT
        'GRAND CARACTERE
        'SYNTHESE VOCALE 1

        If (EnfantPrimaireSVGR1.Checked = True) Then

            If (Word2007.Checked = True) Then
                MessageBox.Show("Il n'y a pas de version avec cette synthèse vocale pour Word 2007. Arrêt de l'installation", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                supprimerRepertoire(dossierTemp)
                Exit Sub

            End If


            If (Word2010.Checked = True) Then

                versionSysteme = zipEnfantSV1_2010
                versionRecherche = exeEnfantSV1_2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipEnfantSV1_2016
                versionRecherche = exeEnfantSV1_2016

            End If

        End If

        If (EnfantPrimaireSVGR2.Checked = True) Then

            If (Word2007.Checked = True) Then

                versionSysteme = zipEnfantSV2_2007
                versionRecherche = exeEnfantSV2_2007

            End If

            If (Word2010.Checked = True) Then

                versionSysteme = zipEnfantSV2_2010
                versionRecherche = exeEnfantSV2_2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipEnfantSV2_2016
                versionRecherche = exeEnfantSV2_2016

            End If

        End If

        If (CollegeGR.Checked = True) Then

            'WORD 2007
            If (Word2007.Checked = True) Then

                versionSysteme = zipCollegeGR2007
                versionRecherche = exeCollegeGR2007

            End If

            'WOD 2010
            If (Word2010.Checked = True) Then

                versionSysteme = zipCollegeGR2010
                versionRecherche = exeCollegeGR2010

            End If

            'WORD 2013
            If (Word2013.Checked = True) Then

                versionSysteme = zipCollegeGR2016
                versionRecherche = exeCollegeGR2016

            End If

        End If

        'Collège Synthèse vocale 1

        If (CollegeSVGR1.Checked = True) Then

            If (Word2007.Checked = True) Then
                MessageBox.Show("Il n'y a pas de version avec cette synthèse vocale pour Word 2007. Arrêt de l'installation", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                supprimerRepertoire(dossierTemp)
                Exit Sub
            End If

            If (Word2010.Checked = True) Then

                versionSysteme = zipCollegeSV1_2010
                versionRecherche = exeCollegeSV1_2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipCollegeSV1_2016
                versionRecherche = exeCollegeSV1_2016

            End If


        End If

        'Collège Synthèse vocale 2


        If (CollegeSVGR2.Checked = True) Then

            If (Word2007.Checked = True) Then

                versionSysteme = zipCollegeSV2_2007
                versionRecherche = exeCollegeSV2_2007

            End If


            If (Word2010.Checked = True) Then

                versionSysteme = zipCollegeSV2_2010
                versionRecherche = exeCollegeSV2_2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipCollegeSV2_2016
                versionRecherche = exeCollegeSV2_2016

            End If


        End If

        'ADAPTATEUR

        If (AdaptateurGR.Checked = True) Then

            If (Word2007.Checked = True) Then

                versionSysteme = zipAdaptateur2007
                versionRecherche = exeAdaptateur2007

            End If

            If (Word2010.Checked = True) Then

                versionSysteme = zipAdaptateur2010
                versionRecherche = exeAdaptateur2010

            End If

            If (Word2013.Checked = True) Then

                versionSysteme = zipAdaptateur2016
                versionRecherche = exeAdaptateur2016

            End If


        End If

        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        'INDICATION DU DOSSIER DEPART DU MODELE 
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

        If RechercheLocale.Checked = True Then

            FolderBrowserDialog1.Description = "Indiquer le dossier où se trouve le modèle à installer"
            FolderBrowserDialog1.ShowNewFolderButton = False

            If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                cheminTemp = FolderBrowserDialog1.SelectedPath

                'LA VERIF
                'option supplémentaire pour empêcher la suppression du dossier StudysPlus grace à la variable cheminTemp et système Temp

                If (cheminTemp = "") Then

                    supprimerRepertoire(dossierTemp)
                    MessageBox.Show("Arrêt de l'installation. Dossier introuvable", "Information", MessageBoxButtons.OK,
               MessageBoxIcon.Information)
                    Exit Sub

                End If


                dossierRecherche = cheminTemp + "\" + versionSysteme

            Else

                supprimerRepertoire(dossierTemp)
                MessageBox.Show("Arrêt de l'installation", "Information", MessageBoxButtons.OK,
        MessageBoxIcon.Information)
                Exit Sub

            End If

        Else

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
            'INDICATION DU DOSSIER DEPART DU MODELE POUR UN TELECHARGEMENT 
            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
            ' TELECHARGEMENT 
            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            adresse = adresseTelechargement + versionSysteme + ".zip"
            depot = dossierTemp + "\" + versionSysteme + ".zip"

            If (download(adresse, depot) = True) Then

                DialogMessage2.ShowDialog()

                'Réinitialiser la barre de progression
                ProgressBar1.Value = 0

                cheminTemp = dossierTemp

            Else

                supprimerRepertoire(dossierTemp)
                Exit Sub

            End If

        End If

        'recherche du système
        'soit dans le dossier indiqué par l'utilisateur, soit dans le dossier temporaire à la suite du téléchargement

        If (My.Computer.FileSystem.DirectoryExists(cheminTemp + "\" + versionSysteme)) Then

            supprimerRepertoire(cheminTemp + "\" + versionSysteme)

        End If

        Try

            ZipFile.ExtractToDirectory(cheminTemp + "\" + versionSysteme + ".zip", cheminTemp)


        Catch ex As Exception

            MessageBox.Show("Erreur lors de l'extraction de l'archive .zip : " + vbCrLf + ex.Message, "Erreur", MessageBoxButtons.OK,
                    MessageBoxIcon.Warning)

            supprimerRepertoire(dossierTemp)
            Exit Sub

        End Try


        'Variables destinées pour la construction des  raccourcis
        Dim adresseDemande, dossierDemande, dossierDestination As String


        If (Demande.Checked = True) Then

            FolderBrowserDialog1.Description = "Indiquer le dossier où il faut installer le modèle"
            FolderBrowserDialog1.ShowNewFolderButton = True

            If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                dossierDemande = FolderBrowserDialog1.SelectedPath

                'StudysPlus des lors sera installé dans ce dossier et cette variable sera utilisée pour installer les modèles.
                If (Word2007.Checked = True) Then

                    'on force une racine sur C 

                    dossierDestination = "C:\StudysPlus"

                Else

                    dossierDestination = dossierDemande + "\StudysPlus"

                End If

                adresseDemande = dossierDemande

            Else

                supprimerRepertoire(dossierTemp)
                Exit Sub

            End If
        Else

            adresseDemande = adresseDossierStartUp

            'StudysPlus des lors sera installé dans ce dossier et cette variable sera utilisée pour installer les modèles.
            If (Word2007.Checked = True) Then

                'on force une racine sur C 

                dossierDestination = "C:\StudysPlus"

            Else

                dossierDestination = cheminDefinitif + "\StudysPlus"

            End If


        End If

        'la gestion des erreurs, normalement il ne faudrait avoir que cette partie du programme à tester 
        Try

            'SUPPRIMER DOSSIER STUDYS SI EXISTANT
            If (My.Computer.FileSystem.DirectoryExists(dossierDestination) = True) Then
                My.Computer.FileSystem.DeleteDirectory(dossierDestination, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)

            End If

            'CREATION DOSSIER STUDYSPLUS

            My.Computer.FileSystem.CreateDirectory(dossierDestination)

            'COPIE DES CLASSES

            My.Computer.FileSystem.CopyDirectory(cheminTemp + "\" + versionSysteme + "\StudysPlus", dossierDestination, True)

            Dim modeleDossierStartUp, modeleModelePerso, modeleExeStartUp As String

            ' COPIE DU MODELE DANS LES FICHIERS MODELES POUR EVITER DUPLICITE DES OPTIONS WORD 

            If (Automatique.Checked = True) Then

                modeleDossierStartUp = adresseDemande + "\studys_template.dotm"

                'dans fichiers Temp\fichiers de telechargement

                Try

                    If (My.Computer.FileSystem.FileExists(modeleDossierStartUp)) Then

                        My.Computer.FileSystem.DeleteFile(modeleDossierStartUp)

                    End If

                    modeleExeStartUp = cheminTemp + "\" + versionSysteme + "\" + versionRecherche
                    'Studys est en mode dossierTemp\Nom_version\classe

                    My.Computer.FileSystem.CopyFile(modeleExeStartUp, modeleDossierStartUp)
                    GoTo fin

                Catch ex As Exception

                    MessageBox.Show("Erreur lors de l'installation du modèle : " + vbCrLf + ex.Message, "Erreur", MessageBoxButtons.OK,
                    MessageBoxIcon.Warning)

                    supprimerRepertoire(dossierTemp)
                    Exit Sub

                End Try

            End If

            Dim modeleExeStartUpPerso As String

            Try


                modeleModelePerso = adresseDemande + "\" + versionRecherche
                modeleExeStartUpPerso = cheminTemp + "\" + versionSysteme + "\" + versionRecherche
                My.Computer.FileSystem.CopyFile(modeleExeStartUpPerso, modeleModelePerso, True)


                'Création du racourcis sur le bureau

                ' Create a new instance of WSH shell

                Dim MyShortcut As IWshRuntimeLibrary.IWshShortcut
                Dim MyShell As IWshRuntimeLibrary.IWshShell_Class = New IWshRuntimeLibrary.IWshShell_Class

                ' Create a shortcut on the desktop

                Dim NameLink As String

                NameLink = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)

                'récupération du nom du template pour la construction du raccourcis
                Dim nomTemplate As String

                'supprime le suffixe .dotm sur le nom de variable du dossier
                nomTemplate = versionRecherche.Substring(0, (versionRecherche.Length - 5))
                MyShortcut = MyShell.CreateShortcut(NameLink + "\" + nomTemplate + ".lnk")

                MyShortcut.TargetPath = adresseDemande + "\" + versionRecherche

                ' Save it
                MyShortcut.Save()

            Catch ex As Exception

                MessageBox.Show("Erreur lors de l'installation du modèle : " + vbCrLf + ex.Message, "Erreur", MessageBoxButtons.OK,
               MessageBoxIcon.Warning)

                supprimerRepertoire(dossierTemp)
                Exit Sub

            End Try


        Catch ex As Exception

            MsgBox("Erreur " + ex.Message)
            Exit Sub

        End Try

fin:

        DialogMessage3.ShowDialog()
        supprimerRepertoire(dossierTemp)
        supprimerRepertoire(dossierRecherche)
        DialogMessage9.ShowDialog()
        'ON FERME PAS TOUT DE SUITE POUR LAISSER L'UTILISATEUR PRENDRE CONNAISSANCE DES INFORMATIONS

    End Sub

    Private Sub supprimerRepertoire(ByVal chemin As String)

        'la verif
        If (chemin = "") Then

            Exit Sub
        End If

        Try

            If (My.Computer.FileSystem.DirectoryExists(chemin) = True) Then

                My.Computer.FileSystem.DeleteDirectory(chemin, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)

            End If

        Catch ex As Exception

            MessageBox.Show("Erreur : " + vbCrLf + ex.Message, "Erreur", MessageBoxButtons.OK,
                     MessageBoxIcon.Warning)

        End Try


    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles Fermer.Click

        Me.Close()

    End Sub

    'LES FONCTIONS DE TELECHARGEMENT

    Private Function download(ByVal adresse As String, ByVal depot As String) As Boolean

        Dim clientWeb As New WebClient

        Try

            fichierTelecharge = False
            fileCompleted = False

            AddHandler clientWeb.DownloadProgressChanged, AddressOf downloadFile_ProgressChanged
            AddHandler clientWeb.DownloadFileCompleted, AddressOf downloadFile_Completed
            clientWeb.DownloadFileAsync(New System.Uri(adresse), depot)

            While Not fileCompleted
                System.Windows.Forms.Application.DoEvents()
            End While

            If fichierTelecharge = False Then

                supprimerRepertoire(depot)
                download = False

            Else


                download = True

            End If


            clientWeb.Dispose()
            clientWeb = Nothing

        Catch ex As Exception

            MessageBox.Show("Une erreur est survenue lors du téléchargement" + vbCrLf + ex.Message, "Erreur", MessageBoxButtons.OK,
                 MessageBoxIcon.Warning)
            supprimerRepertoire(depot)
            download = False
            ProgressBar1.Value = 0
            clientWeb.Dispose()
            clientWeb = Nothing

        End Try
    End Function

    Private Sub downloadFile_ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        Try


            ProgressBar1.Value = e.ProgressPercentage

        Catch ex As Exception

            MsgBox("progresschanged")

        End Try
    End Sub

    Private Sub downloadFile_Completed(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If (e.Error IsNot Nothing) Then
            MsgBox("Impossible de télécharger le fichier")

            fichierTelecharge = False
            fileCompleted = True
            Exit Sub

        End If

        fichierTelecharge = True
        fileCompleted = True
    End Sub

    Private Sub Aide1_Click(sender As Object, e As EventArgs) Handles Aide1.Click

        DialogAide1.ShowDialog()

    End Sub

    Private Sub Aide2_Click(sender As Object, e As EventArgs) Handles Aide2.Click

        DialogAide2.ShowDialog()

    End Sub


    Private Sub Aide3_Click(sender As Object, e As EventArgs) Handles Aide3.Click

        DialogAide3.ShowDialog()

    End Sub


    Private Sub Aide4_Click(sender As Object, e As EventArgs) Handles Aide4.Click

        DialogAide4.ShowDialog()


    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        AboutBoxStudys.ShowDialog()

    End Sub

End Class
