''' <summary>
''' Checks the main installer window apart from installation. One test builds the window as
''' application startup does and checks its title, images and icon; the others click on the window
''' EssaiFenetre shows, with a Utilisateur recording each dialog that opens by name and closing it.
''' </summary>
Public Class FenetreTests
    Inherits EssaiFenetre

    'le démarrage de l'application, sans sa boucle de messages
    Private Class Demarrage
        Inherits Global.InstallerStudysV5.My.MyApplication

        Public Function FenetrePrincipale() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub LeDemarrageOuvreLaFenetreAvecSesImages()
        Dim principale = CType(New Demarrage().FenetrePrincipale(), Global.InstallerStudysV5.InstallerStudysV5)
        Assert.Equal("Installer Studys ", principale.Text)
        Assert.All({principale.Aide2.Image, principale.Aide3.Image, principale.Aide4.Image, principale.PictureBox1.Image}, Sub(image) Assert.NotNull(image))
        Assert.NotNull(principale.Icon)
    End Sub

    <Fact>
    Public Sub LesBoutonsAideOuvrentLeurAide()
        ' Each Cliquer gets a fresh list, so concatenating keeps the order of the three clicks.
        Dim vues = Cliquer(fenetre.Aide2).Concat(Cliquer(fenetre.Aide3)).Concat(Cliquer(fenetre.Aide4))
        Assert.Equal({"DialogAide2", "DialogAide3", "DialogAide4"}, vues)
    End Sub

    <Fact>
    Public Sub UnClicSurLImageOuvreAPropos()
        Using utilisateur As New Utilisateur(fenetre, {})
            ' PictureBox has no PerformClick, so the protected OnClick is invoked by reflection.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fenetre.PictureBox1, {EventArgs.Empty})
            Assert.Equal({"AboutBoxStudys"}, utilisateur.Vues)
        End Using
        ' Label1 was filled by the about box's Load handler.
        Assert.StartsWith("Installer Studys" & vbCrLf & "Version 5.0.0", Global.InstallerStudysV5.My.MyProject.Forms.AboutBoxStudys.Label1.Text)
    End Sub

    <Fact>
    Public Sub FermerFermeLaFenetre()
        fenetre.Fermer.PerformClick()
        Assert.True(fenetre.IsDisposed)
    End Sub
End Class
