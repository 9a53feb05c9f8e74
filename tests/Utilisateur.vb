<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Joue l'utilisateur devant la fenêtre : chaque boîte de dialogue ou de message qui s'ouvre est
' notée (une fenêtre par son nom, une boîte de message par son texte) et fermée par OK ; chaque
' choix de dossier reçoit le dossier suivant parmi ceux donnés, ou est annulé s'il n'y en a plus.
Friend Class Utilisateur
    Implements IDisposable

    Public ReadOnly Vues As New List(Of String)
    Private ReadOnly fenetre As Global.InstallerStudysV5.InstallerStudysV5
    Private ReadOnly dossiers As Queue(Of String)
    Private ReadOnly repondues As New HashSet(Of Form)
    Private WithEvents minuterie As New Timer With {.Interval = 100}

    Public Sub New(fenetre As Global.InstallerStudysV5.InstallerStudysV5, dossiers As String())
        Me.fenetre = fenetre
        Me.dossiers = New Queue(Of String)(dossiers)
        minuterie.Start()
    End Sub

    Private Sub minuterie_Tick(sender As Object, e As EventArgs) Handles minuterie.Tick
        repondues.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f Is fenetre OrElse Not f.Visible OrElse Not repondues.Add(f) Then Continue For
            'la boîte de message de Mono garde son texte dans msgbox_text
            Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If message IsNot Nothing Then
                Vues.Add(CStr(message.GetValue(f)))
                f.Close()
            ElseIf f.Name = "" Then 'le choix d'un dossier
                If dossiers.Count = 0 Then
                    f.Close()
                Else
                    fenetre.FolderBrowserDialog1.SelectedPath = dossiers.Dequeue()
                    f.AcceptButton.PerformClick()
                End If
            Else
                Vues.Add(f.Name)
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuterie.Dispose()
    End Sub
End Class

' La fenêtre telle que le programme l'affiche, dans un dossier à elle qui est le dossier courant,
' où arrive le dossier Temp du programme sous Mono (MONO_IOMAP=all), et qui tient aussi le dossier
' AppData\Roaming du profil (ApplicationData, que Mono lit dans XDG_CONFIG_HOME).
Public MustInherit Class EssaiFenetre
    Implements IDisposable

    Protected ReadOnly dossier As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly fenetre As New Global.InstallerStudysV5.InstallerStudysV5()
    Private ReadOnly dossierInitial As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(dossier)
        Environment.CurrentDirectory = dossier
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dossier, "Roaming"))
        fenetre.Show()
    End Sub

    'clique sur le bouton et renvoie ce que l'utilisateur a vu
    Friend Function Cliquer(bouton As Button, ParamArray dossiers() As String) As List(Of String)
        Using utilisateur As New Utilisateur(fenetre, dossiers)
            bouton.PerformClick()
            Return utilisateur.Vues
        End Using
    End Function

    'le chemin sous AppData\Roaming\Microsoft
    Protected Function Microsoft(ParamArray chemin() As String) As String
        Return Path.Combine({Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft"}.Concat(chemin).ToArray())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        fenetre.Dispose()
        Environment.CurrentDirectory = dossierInitial
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Nothing)
        'rm, car Directory.Delete de Mono ne supprime pas les dossiers dont le nom garde un \ (laissés par ZipFile)
        Process.Start("rm", "-rf " & dossier).WaitForExit()
    End Sub
End Class
