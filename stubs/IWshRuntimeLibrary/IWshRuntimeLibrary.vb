' Stand-in for the Windows Script Host object library (IWshRuntimeLibrary), a COM library
' that this machine doesn't have: only the members that InstallerStudysV5 calls.
' Save writes the shortcut file at its path, holding the target path as plain text.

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
