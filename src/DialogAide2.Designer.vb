<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogAide2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 180)
        Me.Label1.Text = "Lancement automatique : le modèle est copié dans le dossier STARTUP de Word sous le nom studys_template.dotm, et le dossier StudysPlus dans votre dossier Templates. Studys se charge à chaque démarrage de Word." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lancement à la demande : le modèle et StudysPlus sont installés dans le dossier que vous choisissez, et un raccourci sur le bureau ouvre le modèle." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La version Classeur s'installe toujours en lancement automatique."
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(337, 204)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(75, 23)
        Me.OK.Text = "OK"
        '
        'DialogAide2
        '
        Me.AcceptButton = Me.OK
        Me.ClientSize = New System.Drawing.Size(424, 239)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DialogAide2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aide : type d'installation"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OK As System.Windows.Forms.Button

End Class
