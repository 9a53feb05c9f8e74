Imports IWshRuntimeLibrary
Imports System.IO.Compression
Imports System.Net
Imports System.ComponentModel

''' <summary>
''' Installs a Word template picked with radio buttons. The Installer click handler chooses an
''' archive name and gets that archive in one of two ways: from a folder the user picks, or by
''' downloading it into a Temp folder beside the executable. It then unpacks the archive and copies
''' the template, and for most choices its StudysPlus folder, into the Word STARTUP and Templates
''' folders or into a folder the user picks. download starts an asynchronous WebClient transfer and
''' then loops on Application.DoEvents until the completion handler sets the two shared Boolean
''' fields, so the click handler can use it as a blocking call. supprimerRepertoire does the cleanup
''' on every exit path.
''' </summary>
Public Class InstallerStudysV5

    ''' <summary>
    ''' Runs the whole installation in order: pick the archive, get it, unpack it, copy the files.
    ''' Every failure shows a message, removes the Temp folder and returns at once, so a later step
    ''' never runs on a missing earlier result.
    ''' </summary>
    Private Sub Installer_Click(sender As Object, e As EventArgs) Handles Installer.Click
        'Créer les variables pour tous les fichiers
        Dim NomParent_classeur, NomFichier_classeur, NomParent_GR, NomFichier_GR, NomParent_classeur_GR, NomFichier_classeur_GR,
        NomParent_primaireGR, NomFichier_primaireGR, NomParent_classeur_primaireGR, NomFichier_classeur_primaireGR, NomParent_primaireSVGR, NomFichier_primaireSVGR,
        NomParent_classeur_primaireSVGR, NomFichier_classeur_primaireSVGR, NomParent_collegeGR, NomFichier_collegeGR, NomParent_classeur_collegeGR, NomFichier_classeur_collegeGR,
        NomParent_collegeSVGR, NomFichier_collegeSVGR, NomParent_classeur_collegeSVGR, NomFichier_classeur_collegeSVGR As String
        ' Each option has a pair of names. The first names both the archive (name + ".zip") and
        ' the folder it must unpack into. The second is the template file inside that folder.
        NomParent_classeur = "classeur_windows"
        NomFichier_classeur = "classeur.dotm"
        NomParent_GR = "studys_adaptateur_windows"
        NomFichier_GR = "studys_adaptateur2016GR.dotm"
        NomParent_classeur_GR = "studys_classeur_adaptateur_windows"
        NomFichier_classeur_GR = "studys_ClasseurAdaptateur2016GR.dotm"
        NomParent_primaireGR = "studys_primaire_windows"
        NomFichier_primaireGR = "studys_primaire2016GR.dotm"
        NomParent_classeur_primaireGR = "studys_classeur_primaire_windows"
        NomFichier_classeur_primaireGR = "studys_ClasseurPrimaire2016GR.dotm"
        NomParent_primaireSVGR = "studys_primairesv_windows"
        NomFichier_primaireSVGR = "studys_primaire2016SVGR.dotm"
        NomParent_classeur_primaireSVGR = "studys_classeur_primairesv_windows"
        NomFichier_classeur_primaireSVGR = "studys_ClasseurPrimaire2016SVGR.dotm"
        NomParent_collegeGR = "studys_college_windows"
        NomFichier_collegeGR = "studys_college2016GR.dotm"
        NomParent_classeur_collegeGR = "studys_classeur_college_windows"
        NomFichier_classeur_collegeGR = "studys_ClasseurCollege2016GR.dotm"
        NomParent_collegeSVGR = "studys_collegesv_windows"
        NomFichier_collegeSVGR = "studys_college2016SVGR.dotm"
        NomParent_classeur_collegeSVGR = "studys_classeur_collegesv_windows"
        NomFichier_classeur_collegeSVGR = "studys_ClasseurCollege2016SVGR.dotm"

        'adresse Web des modèles pour les versions GR (Grand format et Grand format Synthèse vocale)
        Dim adresse As String = If(Environment.GetEnvironmentVariable("ADRESSE_MODELES"), "https://studys.example/static/downloads/")

        'créer une méthode d'association avec le bouton pour la sélection du dossier
        FolderBrowserDialog1 = New FolderBrowserDialog

        ' CodeBase is a URI, so the directory found from it still carries the "file:" scheme,
        ' which the next lines strip.
        Dim repertoire As String
        'récupère le dossier de l'application
        repertoire = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)

        'récupérer le path du dossier de l'application
        'chercher la position de \\ pour obtenir la chaîne du dossier d'installation du programme
        Dim position As Integer = repertoire.IndexOf("\")
        'obtenir le dossier où est placé le programme : line est la chaîne qui contient le nom du répertoire de l'application
        Dim line As String
        ' Mid is 1-based and starts just past the first backslash. For "file:\C:\App", that
        ' backslash is at index 5, so Mid starts at character 7 and leaves "C:\App".
        line = Microsoft.VisualBasic.Strings.Mid(repertoire, (position + 2), Len(repertoire))
        ' This Temp folder always sits under the application folder. Both the downloaded zip and
        ' its unpacked files go here.
        Dim dossierTemp As String = line & "\" & "Temp"
        Dim dossierTempLocal As String = ""

        ' Any Temp folder left by an earlier run is wiped first, so an old archive or old
        ' extracted files cannot be reused.
        If My.Computer.FileSystem.DirectoryExists(dossierTemp) = True Then
            My.Computer.FileSystem.DeleteDirectory(dossierTemp, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If

        'créer un répertoire temporaire pour installer le modèle à installer
        My.Computer.FileSystem.CreateDirectory(dossierTemp)

        'Récupérer le répertoire du profil utilisateur
        Dim RepertoireUser As String

        'obtenir l'adresse du dossier à partir du dossier AppData\Roaming du profil de l'utilisateur connecté
        RepertoireUser = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Templates"
        Dim RepertoireStartup As String 'créer la variable pour l'adresse du dossier STARTUP
        ' Both folders come from the roaming AppData profile: Templates receives the StudysPlus
        ' folder and STARTUP receives the template by default.
        RepertoireStartup = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Word\STARTUP"

        'définir le fichier à installer en fonction des boutons radio choisis
        Dim FichierParent As String = "" 'créer la variable pour le dossier du fichier à installer
        ' Both names stay empty when no radio button below is checked.
        Dim FichierRecherche As String = "" 'créer la variable pour le modèle à rechercher et sélectionner

        ' The tests are independent Ifs, not ElseIf, so when more than one button is checked the
        ' last matching test sets the names.
        If Classeur.Checked = True Then
            Automatique.Checked = True 'imposer le chargement automatique du modèle car il est nécessaire pour les macros
            FichierParent = NomParent_classeur 'sélectionner le dossier du classeur
            FichierRecherche = NomFichier_classeur 'sélectionner le modèle classeur.dotm
        End If
        If EnfantPrimaireGR.Checked = True Then
            FichierParent = NomParent_primaireGR
            FichierRecherche = NomFichier_primaireGR
        End If
        If EnfantPrimaireSVGR2.Checked = True Then
            FichierParent = NomParent_primaireSVGR
            FichierRecherche = NomFichier_primaireSVGR
        End If
        If EnfantPrimaireClasseur.Checked = True Then
            FichierParent = NomParent_classeur_primaireGR
            FichierRecherche = NomFichier_classeur_primaireGR
        End If
        If EnfantPrimaireClasseurSV.Checked = True Then
            FichierParent = NomParent_classeur_primaireSVGR
            FichierRecherche = NomFichier_classeur_primaireSVGR
        End If
        If CollegeGR.Checked = True Then
            FichierParent = NomParent_collegeGR
            FichierRecherche = NomFichier_collegeGR
        End If
        If CollegeSVGR2.Checked = True Then
            FichierParent = NomParent_collegeSVGR
            FichierRecherche = NomFichier_collegeSVGR
        End If
        If CollegeClasseur.Checked = True Then
            FichierParent = NomParent_classeur_collegeGR
            FichierRecherche = NomFichier_classeur_collegeGR
        End If
        If CollegeClasseurSV.Checked = True Then
            FichierParent = NomParent_classeur_collegeSVGR
            FichierRecherche = NomFichier_classeur_collegeSVGR
        End If
        If AdaptateurGR.Checked = True Then
            FichierParent = NomParent_GR
            FichierRecherche = NomFichier_GR
        End If
        If AdaptateurClasseur.Checked = True Then
            FichierParent = NomParent_classeur_GR
            FichierRecherche = NomFichier_classeur_GR
        End If

        ' This is the folder that holds the .zip. The archive is unpacked into the same folder.
        Dim DossierTeleChargement As String 'créer la variable qui contiendra l'adresse du dossier Téléchargements
        Dim ModeleARechercher As String 'créer la variable pour définir l'adresse des fichiers à rechercher
        Dim ModeleSTARTUP As String 'créer la variable pour installer le fichier directemet dans le dossier STARTUP pour accélérer le chargement automatique

        ' In local mode the archive must already be in the chosen folder, named after
        ' FichierParent with ".zip" added.
        If RechercheLocale.Checked = True Then
            'Ajouter la recherche du fichier à sélectionner
            FolderBrowserDialog1.Description = "Indiquer le dossier où se trouve le modèle à installer"
            FolderBrowserDialog1.ShowNewFolderButton = False

            Dim resultat As DialogResult = FolderBrowserDialog1.ShowDialog()

            If (resultat = Windows.Forms.DialogResult.OK) Then
                Dim dossierSelection As String
                dossierSelection = FolderBrowserDialog1.SelectedPath
                If dossierSelection = "" Then
                    'avertissement du pb avec VB 2012 qui ne semble pas interpréter le résultat de la sélection
                    supprimerRepertoire(dossierTemp)
                    MessageBox.Show("Arrêt de l'installation. Dossier introuvable", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    DossierTeleChargement = dossierSelection
                    ' This is the folder the archive will unpack into. It is kept so it can be
                    ' removed at the end, because local mode does not use Temp for extraction.
                    dossierTempLocal = dossierSelection & "\" & FichierParent
                End If

            Else
                supprimerRepertoire(dossierTemp)
                MessageBox.Show("Arrêt de l'installation", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Else
            'recherche du fichier sur internet et téléchargement dans le dossier Temp
            Dim Adresse_modele As String = adresse & FichierParent & ".zip"
            ' The zip is saved under the same name that ExtractToDirectory reads below, so the two
            ' paths must stay in step.
            Dim Depot_modele As String = dossierTemp & "\" & FichierParent & ".zip"
            If download(Adresse_modele, Depot_modele) = True Then
                ' This message only appears after a successful download. The progress bar is reset
                ' afterwards so it starts at zero on the next run.
                DialogMessage2.ShowDialog()
                ProgressBar1.Value = 0
                DossierTeleChargement = dossierTemp
            Else
                supprimerRepertoire(dossierTemp)
                Exit Sub
            End If
        End If

        'extraire les fichiers de l'archive zip dans le dossier de téléchargement

        If My.Computer.FileSystem.DirectoryExists(DossierTeleChargement & "\" & FichierParent) = True Then
            'le dossier existe déjà, supprimer les fichiers
            supprimerRepertoire(DossierTeleChargement & "\" & FichierParent)
        End If

        Try
            ' Later steps read DossierTeleChargement\FichierParent\FichierRecherche and
            ' \StudysPlus, so the archive must unpack into a top-level folder named FichierParent.
            ' The folder left by an earlier extraction is removed just above because
            ' ExtractToDirectory fails when a target file already exists.
            ZipFile.ExtractToDirectory(DossierTeleChargement & "\" & FichierParent & ".zip", DossierTeleChargement)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'extraction de l'archive .zip : " & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            supprimerRepertoire(dossierTemp)
            Exit Sub
        End Try

        Dim modeleComplement As String
        Dim modeleDestination As String 'créer la variable pour la destination des modèles
        Dim dossierDestination As String 'créer la variable pour la destination des dossiers (complément et plugin)

        'installer les modèles
        If Demande.Checked = True Then
            'laisse le choix à l'utilisateur :
            FolderBrowserDialog1.Description = "Indiquer le dossier où il faut installer le modèle"
            ' This dialog allows new folders, unlike the source-folder dialog, so the user can
            ' create the install target.
            FolderBrowserDialog1.ShowNewFolderButton = True
            Dim resultat2 As DialogResult = FolderBrowserDialog1.ShowDialog()
            If (resultat2 = Windows.Forms.DialogResult.OK) Then
                Dim dossierSelection2 As String = FolderBrowserDialog1.SelectedPath
                ' With a chosen folder, the template and the StudysPlus folder both go into that
                ' same folder, not split between STARTUP and Templates.
                modeleComplement = dossierSelection2 & "\" & "StudysPlus"
                dossierDestination = dossierSelection2
            Else
                supprimerRepertoire(dossierTemp)
                Exit Sub
            End If
        Else
            ' By default the template goes to STARTUP and the StudysPlus folder goes under
            ' Templates.
            dossierDestination = RepertoireStartup
            modeleComplement = RepertoireUser & "\" & "StudysPlus"
        End If

        ' This outer Try mainly catches failures from the StudysPlus folder copy, which has no Try
        ' of its own. It is also the only error path that removes the local extraction folder.
        Try
            'installer les modèles et les plugins
            If Classeur.Checked = True Then
                ' The classeur template always keeps the fixed name classeur.dotm and comes
                ' without a StudysPlus folder.
                modeleDestination = dossierDestination & "\" & "classeur.dotm"

                Try
                    'installer le modèle classeur
                    If My.Computer.FileSystem.FileExists(modeleDestination) = True Then
                        ' CopyFile without the overwrite flag throws if the target exists, so an
                        ' older copy is deleted first.
                        My.Computer.FileSystem.DeleteFile(modeleDestination)
                    End If
                    ModeleARechercher = DossierTeleChargement & "\" & FichierParent & "\" & FichierRecherche
                    My.Computer.FileSystem.CopyFile(ModeleARechercher, modeleDestination)
                Catch ex As Exception
                    MessageBox.Show("Erreur lors de l'installation du modèle : " & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    supprimerRepertoire(dossierTemp)
                    Exit Sub
                End Try

            Else 'installer un modèle et son plugin

                ' The StudysPlus folder is replaced as a whole, so files from an older install do
                ' not stay mixed with the new ones.
                If My.Computer.FileSystem.DirectoryExists(modeleComplement) = True Then
                    My.Computer.FileSystem.DeleteDirectory(modeleComplement, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                My.Computer.FileSystem.CreateDirectory(modeleComplement)
                My.Computer.FileSystem.CopyDirectory(DossierTeleChargement & "\" & FichierParent & "\" & "StudysPlus", modeleComplement, True)

                ' In automatic mode every template is renamed to studys_template.dotm. Installing
                ' another option then replaces the previous one instead of adding a second
                ' template.
                If Automatique.Checked = True Then
                    'Installer le template pour lancement automatique
                    modeleDestination = dossierDestination & "\" & "studys_template.dotm"

                    Try
                        If My.Computer.FileSystem.FileExists(modeleDestination) = True Then
                            My.Computer.FileSystem.DeleteFile(modeleDestination)
                        End If
                        ModeleARechercher = DossierTeleChargement & "\" & FichierParent & "\" & FichierRecherche
                        My.Computer.FileSystem.CopyFile(ModeleARechercher, modeleDestination)
                    Catch ex As Exception
                        MessageBox.Show("Erreur lors de l'installation du modèle : " & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        supprimerRepertoire(dossierTemp)
                        Exit Sub
                    End Try
                Else

                    Try
                        'installer le template en version pofil utilisateur
                        modeleDestination = dossierDestination & "\" & FichierRecherche
                        ModeleSTARTUP = DossierTeleChargement & "\" & FichierParent & "\" & FichierRecherche
                        ' Here the template keeps its own name. The overwrite flag replaces an
                        ' existing copy without deleting it first.
                        My.Computer.FileSystem.CopyFile(ModeleSTARTUP, modeleDestination, True)

                        'Créer le raccourci sur le bureau
                        Dim wsh As New IWshShell_Class()
                        Dim Chemin As String
                        Dim cheminRaccourci As String
                        ' The shortcut lands on the current user's desktop.
                        Chemin = Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
                        ' créer l'adresse du raccourci
                        cheminRaccourci = FichierRecherche.Substring(0, FichierRecherche.Length - 5)

                        ' CreateShortcut returns a generic object, so it is cast to IWshShortcut
                        ' to set the target. Save then writes the .lnk file.
                        Dim objShortcut As IWshRuntimeLibrary.IWshShortcut = CType(wsh.CreateShortcut(Chemin & "\" & cheminRaccourci & ".lnk"), IWshRuntimeLibrary.IWshShortcut)
                        ' The shortcut points at the copy just installed, not at the extracted
                        ' file that is deleted below.
                        objShortcut.TargetPath = dossierDestination & "\" & FichierRecherche
                        objShortcut.Save()
                    Catch ex As Exception
                        MessageBox.Show("Erreur lors de l'installation du modèle : " & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        supprimerRepertoire(dossierTemp)
                        Exit Sub
                    End Try

                End If

            End If
        Catch ex As Exception
            MsgBox("Erreur " & ex.Message)
            supprimerRepertoire(dossierTemp)
            supprimerRepertoire(dossierTempLocal)
            Exit Sub
        End Try
        ' This point is only reached when every copy succeeded. The success message shows before
        ' the temporary folders are removed.
        DialogMessage3.ShowDialog()

        'suppression des fichiers temporaires
        supprimerRepertoire(dossierTemp)
        ' In download mode this path is still empty, and supprimerRepertoire skips it.
        supprimerRepertoire(dossierTempLocal)

        DialogMessage9.ShowDialog()


    End Sub

    ''' <summary>
    ''' Deletes a folder and everything in it. Every cleanup path in the click handler and in
    ''' download goes through here.
    ''' </summary>
    Private Sub supprimerRepertoire(chemin As String)
        'supprimer un répertoire
        If chemin = "" Then
            ' An empty path means there is nothing to remove. dossierTempLocal stays empty unless
            ' local mode was used.
            Exit Sub
        End If
        Try
            If My.Computer.FileSystem.DirectoryExists(chemin) = True Then
                My.Computer.FileSystem.DeleteDirectory(chemin, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        Catch ex As Exception
            ' Errors are shown but not rethrown, so a failed cleanup never stops the caller from
            ' returning normally.
            MessageBox.Show("Erreur : " & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles Fermer.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These two fields are set by downloadFile_Completed and read by download. Whether the
    ''' transfer succeeded is shown by this one.
    ''' </summary>
    Dim fichierTelecharge As Boolean
    ''' <summary>
    ''' download waits in a loop until this field is True, which marks that the transfer has ended,
    ''' whether or not it succeeded.
    ''' </summary>
    Dim fileCompleted As Boolean

    ''' <summary>
    ''' Returns True only when the completion handler reported no error. Both flags are reset before
    ''' each start so an earlier result cannot end the wait too early.
    ''' </summary>
    Private Function download(ByVal adresse As String, ByVal depot As String) As Boolean
        Dim downloader As New WebClient()
        Try
            fichierTelecharge = False
            fileCompleted = False
            AddHandler downloader.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf downloadFile_ProgressChanged)
            AddHandler downloader.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf downloadFile_Completed)
            ' The transfer runs in the background. Its progress and completion events come back
            ' through the form's message loop.
            downloader.DownloadFileAsync(New Uri(adresse), depot)
            ' DoEvents keeps pumping messages. Without it the completion handler could never run
            ' on this thread, and the loop would never end.
            While Not fileCompleted
                Application.DoEvents()
            End While
            If Not fichierTelecharge Then
                supprimerRepertoire(depot)
                download = False
            Else
                download = True
            End If
            ' The WebClient is disposed only after the completion event, so the transfer is never
            ' torn down while still running.
            downloader.Dispose()
            downloader = Nothing
        Catch ex As Exception
            MessageBox.Show("Une erreur est survenue lors du téléchargement" & vbCrLf & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            supprimerRepertoire(depot)
            download = False
            ProgressBar1.Value = 0
            downloader.Dispose()
            downloader = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Copies the percentage reported by WebClient straight into the progress bar.
    ''' </summary>
    Private Sub downloadFile_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Try
            ProgressBar1.Value = e.ProgressPercentage
        Catch ex As Exception
            MsgBox("progresschanged")
        End Try
    End Sub

    Private Sub downloadFile_Completed(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        ' A non-null Error means the transfer failed. The flag stays False so download returns
        ' False, and fileCompleted is still set so its wait loop ends.
        If Not e.Error Is Nothing Then
            MsgBox("Impossible de télécharger le fichier")
            fichierTelecharge = False
            fileCompleted = True
            Exit Sub
        End If
        ' Success sets both flags. fichierTelecharge is set first, so it is already True when the
        ' loop sees fileCompleted.
        fichierTelecharge = True
        fileCompleted = True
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
