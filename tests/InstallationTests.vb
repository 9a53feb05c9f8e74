' Demande le serveur des paquets de stubs/serveur_modeles.sh, et ADRESSE_MODELES qui pointe sur lui.
Public Class InstallationTests
    Inherits EssaiFenetre

    'un dossier qui contient le paquet déjà téléchargé
    Private Function DossierLocal(paquet As String) As String
        ' Downloads the package into Téléchargements under the test folder, the folder later
        ' handed to the chooser.
        Dim local = Directory.CreateDirectory(Path.Combine(dossier, "Téléchargements")).FullName
        Using client As New Net.WebClient()
            ' The package name and .zip follow ADRESSE_MODELES directly, with no separator added.
            client.DownloadFile(Environment.GetEnvironmentVariable("ADRESSE_MODELES") & paquet & ".zip", Path.Combine(local, paquet & ".zip"))
        End Using
        Return local
    End Function

    <Fact>
    Public Sub InstallationDepuisInternet()
        fenetre.CollegeGR.PerformClick()
        ' Utilisateur answers each dialog with OK and Cliquer returns their names in the order
        ' they opened.
        Assert.Equal({"DialogMessage2", "DialogMessage3", "DialogMessage9"}, Cliquer(fenetre.Installer))
        ' The served model holds its own name as text, so reading the fixed STARTUP file shows
        ' which model was copied there.
        Assert.Equal("studys_college2016GR.dotm" & vbLf, File.ReadAllText(Microsoft("Word", "STARTUP", "studys_template.dotm")))
        Assert.True(File.Exists(Microsoft("Templates", "StudysPlus", "StudysPlus.txt")))
        ' No Temp folder may remain under the test folder once the installation ends.
        Assert.Empty(Directory.GetDirectories(dossier, "Temp", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub LeClasseurImposeLeLancementAutomatique()
        ' Demande is chosen first to show that picking Classeur still forces automatic launch.
        fenetre.Demande.PerformClick()
        fenetre.Classeur.PerformClick()
        Cliquer(fenetre.Installer)
        Assert.True(fenetre.Automatique.Checked)
        Assert.True(File.Exists(Microsoft("Word", "STARTUP", "classeur.dotm")))
        Assert.False(Directory.Exists(Microsoft("Templates", "StudysPlus")))
    End Sub

    <Fact>
    Public Sub UnPaquetAbsentDuServeurArreteLInstallation()
        ' With no model picked, the requested package is missing on the server and the download
        ' failure is the only message.
        Assert.Equal({"Impossible de télécharger le fichier"}, Cliquer(fenetre.Installer))
        Assert.False(Directory.Exists(Microsoft()))
    End Sub

    <Fact>
    Public Sub InstallationEnLocale()
        Dim local = DossierLocal("studys_primaire_windows")
        fenetre.RechercheLocale.PerformClick()
        fenetre.EnfantPrimaireGR.PerformClick()
        ' The single queued folder answers the folder chooser; in local mode DialogMessage2 does
        ' not appear.
        Assert.Equal({"DialogMessage3", "DialogMessage9"}, Cliquer(fenetre.Installer, local))
        Assert.Equal("studys_primaire2016GR.dotm" & vbLf, File.ReadAllText(Microsoft("Word", "STARTUP", "studys_template.dotm")))
        Assert.True(File.Exists(Microsoft("Templates", "StudysPlus", "StudysPlus.txt")))
        Assert.False(Directory.Exists(Path.Combine(local, "studys_primaire_windows")))
    End Sub

    <Fact>
    Public Sub InstallationALaDemandeAvecUnRaccourci()
        Dim destination = Directory.CreateDirectory(Path.Combine(dossier, "Studys")).FullName
        ' The desktop may be missing in the test profile, so it is created for the shortcut.
        Dim bureau = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)).FullName
        Dim raccourci = Path.Combine(bureau, "studys_college2016GR.lnk")
        fenetre.Demande.PerformClick()
        fenetre.CollegeGR.PerformClick()
        Try
            Cliquer(fenetre.Installer, destination)
            Assert.True(File.Exists(Path.Combine(destination, "StudysPlus", "StudysPlus.txt")))
            ' The shortcut stub stores its target as plain text, here the model in the chosen
            ' folder.
            Assert.Equal(destination & "\studys_college2016GR.dotm", File.ReadAllText(raccourci))
            Assert.True(File.Exists(Path.Combine(destination, "studys_college2016GR.dotm")))
        Finally
            ' The desktop lies outside the test folder, so the shortcut is deleted here even when
            ' an assertion fails.
            File.Delete(raccourci)
        End Try
    End Sub

    <Fact>
    Public Sub UnChoixDeDossierAnnuleArreteLInstallation()
        fenetre.RechercheLocale.PerformClick()
        fenetre.CollegeGR.PerformClick()
        ' No folder is queued, so Utilisateur cancels the chooser, and only the stop message
        ' appears.
        Assert.Equal({"Arrêt de l'installation"}, Cliquer(fenetre.Installer))
        Assert.False(Directory.Exists(Microsoft()))
    End Sub

    <Fact>
    Public Sub UneArchiveEndommageeArreteLInstallation()
        Dim local = Directory.CreateDirectory(Path.Combine(dossier, "Téléchargements")).FullName
        File.WriteAllText(Path.Combine(local, "studys_college_windows.zip"), "endommagé")
        fenetre.RechercheLocale.PerformClick()
        fenetre.CollegeGR.PerformClick()
        Dim vues = Cliquer(fenetre.Installer, local)
        Assert.StartsWith("Erreur lors de l'extraction de l'archive .zip", Assert.Single(vues))
        Assert.False(Directory.Exists(Microsoft()))
    End Sub
End Class
