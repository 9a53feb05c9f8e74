<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InstallerStudysV5
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InstallerStudysV5))
        Me.Installer = New System.Windows.Forms.Button()
        Me.TypeInstallation = New System.Windows.Forms.GroupBox()
        Me.Aide2 = New System.Windows.Forms.Button()
        Me.Demande = New System.Windows.Forms.RadioButton()
        Me.Automatique = New System.Windows.Forms.RadioButton()
        Me.Fermer = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.VersionModele = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CollegeSVGR2 = New System.Windows.Forms.RadioButton()
        Me.EnfantPrimaireSVGR2 = New System.Windows.Forms.RadioButton()
        Me.AdaptateurGR = New System.Windows.Forms.RadioButton()
        Me.CollegeGR = New System.Windows.Forms.RadioButton()
        Me.Aide3 = New System.Windows.Forms.Button()
        Me.EnfantPrimaireGR = New System.Windows.Forms.RadioButton()
        Me.Recherche = New System.Windows.Forms.GroupBox()
        Me.Aide4 = New System.Windows.Forms.Button()
        Me.RechercheInternet = New System.Windows.Forms.RadioButton()
        Me.RechercheLocale = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EnfantPrimaireClasseur = New System.Windows.Forms.RadioButton()
        Me.EnfantPrimaireClasseurSV = New System.Windows.Forms.RadioButton()
        Me.CollegeClasseurSV = New System.Windows.Forms.RadioButton()
        Me.CollegeClasseur = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AdaptateurClasseur = New System.Windows.Forms.RadioButton()
        Me.Classeur = New System.Windows.Forms.RadioButton()
        Me.TypeInstallation.SuspendLayout()
        Me.VersionModele.SuspendLayout()
        Me.Recherche.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Installer
        '
        Me.Installer.Location = New System.Drawing.Point(247, 432)
        Me.Installer.Name = "Installer"
        Me.Installer.Size = New System.Drawing.Size(93, 45)
        Me.Installer.TabIndex = 0
        Me.Installer.Text = "Installer"
        Me.Installer.UseVisualStyleBackColor = True
        '
        'TypeInstallation
        '
        Me.TypeInstallation.BackColor = System.Drawing.Color.MistyRose
        Me.TypeInstallation.Controls.Add(Me.Aide2)
        Me.TypeInstallation.Controls.Add(Me.Demande)
        Me.TypeInstallation.Controls.Add(Me.Automatique)
        Me.TypeInstallation.Location = New System.Drawing.Point(12, 12)
        Me.TypeInstallation.Name = "TypeInstallation"
        Me.TypeInstallation.Size = New System.Drawing.Size(609, 74)
        Me.TypeInstallation.TabIndex = 2
        Me.TypeInstallation.TabStop = False
        Me.TypeInstallation.Text = "Type d'installation"
        '
        'Aide2
        '
        Me.Aide2.Image = CType(resources.GetObject("Aide2.Image"), System.Drawing.Image)
        Me.Aide2.Location = New System.Drawing.Point(544, 11)
        Me.Aide2.Name = "Aide2"
        Me.Aide2.Size = New System.Drawing.Size(53, 53)
        Me.Aide2.TabIndex = 4
        Me.Aide2.UseVisualStyleBackColor = True
        '
        'Demande
        '
        Me.Demande.AutoSize = True
        Me.Demande.Location = New System.Drawing.Point(330, 29)
        Me.Demande.Name = "Demande"
        Me.Demande.Size = New System.Drawing.Size(195, 17)
        Me.Demande.TabIndex = 1
        Me.Demande.Text = "Lancement de Studys à la demande"
        Me.Demande.UseVisualStyleBackColor = True
        '
        'Automatique
        '
        Me.Automatique.AutoSize = True
        Me.Automatique.Checked = True
        Me.Automatique.Location = New System.Drawing.Point(6, 29)
        Me.Automatique.Name = "Automatique"
        Me.Automatique.Size = New System.Drawing.Size(301, 17)
        Me.Automatique.TabIndex = 0
        Me.Automatique.TabStop = True
        Me.Automatique.Text = "Lancement automatique de Studys au démarrage de Word"
        Me.Automatique.UseVisualStyleBackColor = True
        '
        'Fermer
        '
        Me.Fermer.Location = New System.Drawing.Point(407, 432)
        Me.Fermer.Name = "Fermer"
        Me.Fermer.Size = New System.Drawing.Size(100, 45)
        Me.Fermer.TabIndex = 3
        Me.Fermer.Text = "Fermer"
        Me.Fermer.UseVisualStyleBackColor = True
        '
        'VersionModele
        '
        Me.VersionModele.BackColor = System.Drawing.SystemColors.Info
        Me.VersionModele.Controls.Add(Me.Classeur)
        Me.VersionModele.Controls.Add(Me.AdaptateurClasseur)
        Me.VersionModele.Controls.Add(Me.Label1)
        Me.VersionModele.Controls.Add(Me.CollegeClasseurSV)
        Me.VersionModele.Controls.Add(Me.CollegeClasseur)
        Me.VersionModele.Controls.Add(Me.EnfantPrimaireClasseurSV)
        Me.VersionModele.Controls.Add(Me.EnfantPrimaireClasseur)
        Me.VersionModele.Controls.Add(Me.Label8)
        Me.VersionModele.Controls.Add(Me.Label7)
        Me.VersionModele.Controls.Add(Me.CollegeSVGR2)
        Me.VersionModele.Controls.Add(Me.EnfantPrimaireSVGR2)
        Me.VersionModele.Controls.Add(Me.AdaptateurGR)
        Me.VersionModele.Controls.Add(Me.CollegeGR)
        Me.VersionModele.Controls.Add(Me.Aide3)
        Me.VersionModele.Controls.Add(Me.EnfantPrimaireGR)
        Me.VersionModele.Location = New System.Drawing.Point(12, 92)
        Me.VersionModele.Name = "VersionModele"
        Me.VersionModele.Size = New System.Drawing.Size(609, 230)
        Me.VersionModele.TabIndex = 4
        Me.VersionModele.TabStop = False
        Me.VersionModele.Text = "Version de Studys à installer"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(529, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "_______________________________________________________________________________" & _
    "________"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(529, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "_______________________________________________________________________________" & _
    "________"
        '
        'CollegeSVGR2
        '
        Me.CollegeSVGR2.AutoSize = True
        Me.CollegeSVGR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollegeSVGR2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CollegeSVGR2.Location = New System.Drawing.Point(107, 79)
        Me.CollegeSVGR2.Name = "CollegeSVGR2"
        Me.CollegeSVGR2.Size = New System.Drawing.Size(121, 34)
        Me.CollegeSVGR2.TabIndex = 16
        Me.CollegeSVGR2.Text = "Collège " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Synthèse vocale)"
        Me.CollegeSVGR2.UseVisualStyleBackColor = True
        '
        'EnfantPrimaireSVGR2
        '
        Me.EnfantPrimaireSVGR2.AutoSize = True
        Me.EnfantPrimaireSVGR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnfantPrimaireSVGR2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnfantPrimaireSVGR2.Location = New System.Drawing.Point(107, 22)
        Me.EnfantPrimaireSVGR2.Name = "EnfantPrimaireSVGR2"
        Me.EnfantPrimaireSVGR2.Size = New System.Drawing.Size(121, 34)
        Me.EnfantPrimaireSVGR2.TabIndex = 15
        Me.EnfantPrimaireSVGR2.Text = "Primaire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Synthèse vocale)"
        Me.EnfantPrimaireSVGR2.UseVisualStyleBackColor = True
        '
        'AdaptateurGR
        '
        Me.AdaptateurGR.AutoSize = True
        Me.AdaptateurGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdaptateurGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AdaptateurGR.Location = New System.Drawing.Point(9, 138)
        Me.AdaptateurGR.Name = "AdaptateurGR"
        Me.AdaptateurGR.Size = New System.Drawing.Size(84, 19)
        Me.AdaptateurGR.TabIndex = 8
        Me.AdaptateurGR.Text = "Adaptateur"
        Me.AdaptateurGR.UseVisualStyleBackColor = True
        '
        'CollegeGR
        '
        Me.CollegeGR.AutoSize = True
        Me.CollegeGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollegeGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CollegeGR.Location = New System.Drawing.Point(9, 84)
        Me.CollegeGR.Name = "CollegeGR"
        Me.CollegeGR.Size = New System.Drawing.Size(67, 19)
        Me.CollegeGR.TabIndex = 7
        Me.CollegeGR.Text = "Collège"
        Me.CollegeGR.UseVisualStyleBackColor = True
        '
        'Aide3
        '
        Me.Aide3.Image = CType(resources.GetObject("Aide3.Image"), System.Drawing.Image)
        Me.Aide3.Location = New System.Drawing.Point(544, 60)
        Me.Aide3.Name = "Aide3"
        Me.Aide3.Size = New System.Drawing.Size(53, 53)
        Me.Aide3.TabIndex = 5
        Me.Aide3.UseVisualStyleBackColor = True
        '
        'EnfantPrimaireGR
        '
        Me.EnfantPrimaireGR.AutoSize = True
        Me.EnfantPrimaireGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnfantPrimaireGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnfantPrimaireGR.Location = New System.Drawing.Point(9, 30)
        Me.EnfantPrimaireGR.Name = "EnfantPrimaireGR"
        Me.EnfantPrimaireGR.Size = New System.Drawing.Size(72, 19)
        Me.EnfantPrimaireGR.TabIndex = 6
        Me.EnfantPrimaireGR.Text = "Primaire"
        Me.EnfantPrimaireGR.UseVisualStyleBackColor = True
        '
        'Recherche
        '
        Me.Recherche.BackColor = System.Drawing.Color.Honeydew
        Me.Recherche.Controls.Add(Me.Aide4)
        Me.Recherche.Controls.Add(Me.RechercheInternet)
        Me.Recherche.Controls.Add(Me.RechercheLocale)
        Me.Recherche.Location = New System.Drawing.Point(12, 328)
        Me.Recherche.Name = "Recherche"
        Me.Recherche.Size = New System.Drawing.Size(609, 79)
        Me.Recherche.TabIndex = 5
        Me.Recherche.TabStop = False
        Me.Recherche.Text = "Recherche des versions de Studys"
        '
        'Aide4
        '
        Me.Aide4.Image = CType(resources.GetObject("Aide4.Image"), System.Drawing.Image)
        Me.Aide4.Location = New System.Drawing.Point(544, 12)
        Me.Aide4.Name = "Aide4"
        Me.Aide4.Size = New System.Drawing.Size(53, 53)
        Me.Aide4.TabIndex = 4
        Me.Aide4.UseVisualStyleBackColor = True
        '
        'RechercheInternet
        '
        Me.RechercheInternet.AutoSize = True
        Me.RechercheInternet.Checked = True
        Me.RechercheInternet.Location = New System.Drawing.Point(9, 48)
        Me.RechercheInternet.Name = "RechercheInternet"
        Me.RechercheInternet.Size = New System.Drawing.Size(297, 17)
        Me.RechercheInternet.TabIndex = 1
        Me.RechercheInternet.TabStop = True
        Me.RechercheInternet.Text = "Sur internet (L' installateur télécharge la version à installer)"
        Me.RechercheInternet.UseVisualStyleBackColor = True
        '
        'RechercheLocale
        '
        Me.RechercheLocale.AutoSize = True
        Me.RechercheLocale.Location = New System.Drawing.Point(9, 25)
        Me.RechercheLocale.Name = "RechercheLocale"
        Me.RechercheLocale.Size = New System.Drawing.Size(352, 17)
        Me.RechercheLocale.TabIndex = 0
        Me.RechercheLocale.Text = "En locale (Vous avez déjà téléchargé la version de Studys  à installer)"
        Me.RechercheLocale.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(573, 429)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 499)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(609, 29)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 544)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "contact@studys.example"
        '
        'EnfantPrimaireClasseur
        '
        Me.EnfantPrimaireClasseur.AutoSize = True
        Me.EnfantPrimaireClasseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnfantPrimaireClasseur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnfantPrimaireClasseur.Location = New System.Drawing.Point(247, 30)
        Me.EnfantPrimaireClasseur.Name = "EnfantPrimaireClasseur"
        Me.EnfantPrimaireClasseur.Size = New System.Drawing.Size(127, 19)
        Me.EnfantPrimaireClasseur.TabIndex = 21
        Me.EnfantPrimaireClasseur.Text = "Classeur_Primaire"
        Me.EnfantPrimaireClasseur.UseVisualStyleBackColor = True
        '
        'EnfantPrimaireClasseurSV
        '
        Me.EnfantPrimaireClasseurSV.AutoSize = True
        Me.EnfantPrimaireClasseurSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnfantPrimaireClasseurSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnfantPrimaireClasseurSV.Location = New System.Drawing.Point(395, 22)
        Me.EnfantPrimaireClasseurSV.Name = "EnfantPrimaireClasseurSV"
        Me.EnfantPrimaireClasseurSV.Size = New System.Drawing.Size(130, 34)
        Me.EnfantPrimaireClasseurSV.TabIndex = 22
        Me.EnfantPrimaireClasseurSV.Text = "Classeur_Primaire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Synthèse vocale)"
        Me.EnfantPrimaireClasseurSV.UseVisualStyleBackColor = True
        '
        'CollegeClasseurSV
        '
        Me.CollegeClasseurSV.AutoSize = True
        Me.CollegeClasseurSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollegeClasseurSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CollegeClasseurSV.Location = New System.Drawing.Point(395, 81)
        Me.CollegeClasseurSV.Name = "CollegeClasseurSV"
        Me.CollegeClasseurSV.Size = New System.Drawing.Size(125, 34)
        Me.CollegeClasseurSV.TabIndex = 24
        Me.CollegeClasseurSV.Text = "Classeur_Collège " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Synthèse vocale)"
        Me.CollegeClasseurSV.UseVisualStyleBackColor = True
        '
        'CollegeClasseur
        '
        Me.CollegeClasseur.AutoSize = True
        Me.CollegeClasseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollegeClasseur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CollegeClasseur.Location = New System.Drawing.Point(247, 89)
        Me.CollegeClasseur.Name = "CollegeClasseur"
        Me.CollegeClasseur.Size = New System.Drawing.Size(122, 19)
        Me.CollegeClasseur.TabIndex = 23
        Me.CollegeClasseur.Text = "Classeur_Collège"
        Me.CollegeClasseur.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(529, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "_______________________________________________________________________________" & _
    "________"
        '
        'AdaptateurClasseur
        '
        Me.AdaptateurClasseur.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.AdaptateurClasseur.AutoSize = True
        Me.AdaptateurClasseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdaptateurClasseur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AdaptateurClasseur.Location = New System.Drawing.Point(247, 138)
        Me.AdaptateurClasseur.Name = "AdaptateurClasseur"
        Me.AdaptateurClasseur.Size = New System.Drawing.Size(139, 19)
        Me.AdaptateurClasseur.TabIndex = 26
        Me.AdaptateurClasseur.Text = "Classeur_Adaptateur"
        Me.AdaptateurClasseur.UseVisualStyleBackColor = True
        '
        'Classeur
        '
        Me.Classeur.AutoSize = True
        Me.Classeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Classeur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Classeur.Location = New System.Drawing.Point(9, 192)
        Me.Classeur.Name = "Classeur"
        Me.Classeur.Size = New System.Drawing.Size(73, 19)
        Me.Classeur.TabIndex = 27
        Me.Classeur.Text = "Classeur"
        Me.Classeur.UseVisualStyleBackColor = True
        '
        'InstallerStudysV5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 570)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Recherche)
        Me.Controls.Add(Me.VersionModele)
        Me.Controls.Add(Me.Fermer)
        Me.Controls.Add(Me.TypeInstallation)
        Me.Controls.Add(Me.Installer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "InstallerStudysV5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Installer Studys "
        Me.TypeInstallation.ResumeLayout(False)
        Me.TypeInstallation.PerformLayout()
        Me.VersionModele.ResumeLayout(False)
        Me.VersionModele.PerformLayout()
        Me.Recherche.ResumeLayout(False)
        Me.Recherche.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Installer As System.Windows.Forms.Button
    Friend WithEvents TypeInstallation As System.Windows.Forms.GroupBox
    Friend WithEvents Demande As System.Windows.Forms.RadioButton
    Friend WithEvents Automatique As System.Windows.Forms.RadioButton
    Friend WithEvents Fermer As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents VersionModele As System.Windows.Forms.GroupBox
    Friend WithEvents Recherche As System.Windows.Forms.GroupBox
    Friend WithEvents RechercheInternet As System.Windows.Forms.RadioButton
    Friend WithEvents RechercheLocale As System.Windows.Forms.RadioButton
    Friend WithEvents Aide2 As System.Windows.Forms.Button
    Friend WithEvents Aide3 As System.Windows.Forms.Button
    Friend WithEvents Aide4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents AdaptateurGR As System.Windows.Forms.RadioButton
    Friend WithEvents EnfantPrimaireGR As System.Windows.Forms.RadioButton
    Friend WithEvents CollegeGR As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CollegeSVGR2 As System.Windows.Forms.RadioButton
    Friend WithEvents EnfantPrimaireSVGR2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Classeur As System.Windows.Forms.RadioButton
    Friend WithEvents AdaptateurClasseur As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CollegeClasseurSV As System.Windows.Forms.RadioButton
    Friend WithEvents CollegeClasseur As System.Windows.Forms.RadioButton
    Friend WithEvents EnfantPrimaireClasseurSV As System.Windows.Forms.RadioButton
    Friend WithEvents EnfantPrimaireClasseur As System.Windows.Forms.RadioButton

End Class
