' Remplaçant de la bibliothèque COM Windows Script Host (IWshRuntimeLibrary), absente ici :
' seulement les membres qu'InstallerStudysV5 appelle. Save écrit le fichier du raccourci à son
' chemin, avec pour contenu le chemin de sa cible en texte simple.

Public Interface IWshShortcut
    Property TargetPath As String
    Sub Save()
End Interface

Public Class IWshShell_Class

    Public Function CreateShortcut(PathLink As String) As Object
        Return New IWshShortcut_Class(PathLink)
    End Function
End Class

Public Class IWshShortcut_Class
    Implements IWshShortcut

    Private ReadOnly cheminRaccourci As String

    Public Sub New(PathLink As String)
        cheminRaccourci = PathLink
    End Sub

    Public Property TargetPath As String Implements IWshShortcut.TargetPath

    Public Sub Save() Implements IWshShortcut.Save
        System.IO.File.WriteAllText(cheminRaccourci, TargetPath)
    End Sub
End Class
