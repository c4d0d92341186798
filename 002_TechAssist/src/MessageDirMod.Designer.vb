<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDirMod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageDirMod))
        Me.InfoDirecteur = New System.Windows.Forms.GroupBox()
        Me.TextPass2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextEmail2Dir = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextPass1 = New System.Windows.Forms.TextBox()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.TextEmail1Dir = New System.Windows.Forms.TextBox()
        Me.LabelEmailDir = New System.Windows.Forms.Label()
        Me.TextNomDir = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextUser = New System.Windows.Forms.TextBox()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.TextCreation = New System.Windows.Forms.TextBox()
        Me.LabelJourActivation = New System.Windows.Forms.Label()
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.TextCompte = New System.Windows.Forms.TextBox()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.ButtonEnr = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.InfoDirecteur.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoDirecteur
        '
        Me.InfoDirecteur.Controls.Add(Me.TextPass2)
        Me.InfoDirecteur.Controls.Add(Me.Label3)
        Me.InfoDirecteur.Controls.Add(Me.TextEmail2Dir)
        Me.InfoDirecteur.Controls.Add(Me.Label1)
        Me.InfoDirecteur.Controls.Add(Me.TextPass1)
        Me.InfoDirecteur.Controls.Add(Me.LabelMail)
        Me.InfoDirecteur.Controls.Add(Me.TextEmail1Dir)
        Me.InfoDirecteur.Controls.Add(Me.LabelEmailDir)
        Me.InfoDirecteur.Controls.Add(Me.TextNomDir)
        Me.InfoDirecteur.Controls.Add(Me.Label2)
        Me.InfoDirecteur.Location = New System.Drawing.Point(13, 13)
        Me.InfoDirecteur.Name = "InfoDirecteur"
        Me.InfoDirecteur.Size = New System.Drawing.Size(262, 307)
        Me.InfoDirecteur.TabIndex = 17
        Me.InfoDirecteur.TabStop = False
        Me.InfoDirecteur.Text = "Informations modifiables :"
        '
        'TextPass2
        '
        Me.TextPass2.BackColor = System.Drawing.Color.LightYellow
        Me.TextPass2.Location = New System.Drawing.Point(6, 278)
        Me.TextPass2.MaxLength = 50
        Me.TextPass2.Name = "TextPass2"
        Me.TextPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.TextPass2.Size = New System.Drawing.Size(250, 22)
        Me.TextPass2.TabIndex = 5
        Me.TextPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 22)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Confirmer le mot de passe :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEmail2Dir
        '
        Me.TextEmail2Dir.BackColor = System.Drawing.Color.LightYellow
        Me.TextEmail2Dir.Location = New System.Drawing.Point(6, 163)
        Me.TextEmail2Dir.Name = "TextEmail2Dir"
        Me.TextEmail2Dir.Size = New System.Drawing.Size(250, 22)
        Me.TextEmail2Dir.TabIndex = 3
        Me.TextEmail2Dir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 22)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Confirmer le e-mail :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextPass1
        '
        Me.TextPass1.BackColor = System.Drawing.Color.LightYellow
        Me.TextPass1.Location = New System.Drawing.Point(6, 218)
        Me.TextPass1.MaxLength = 50
        Me.TextPass1.Name = "TextPass1"
        Me.TextPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.TextPass1.Size = New System.Drawing.Size(250, 22)
        Me.TextPass1.TabIndex = 4
        Me.TextPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelMail
        '
        Me.LabelMail.Location = New System.Drawing.Point(6, 193)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(200, 22)
        Me.LabelMail.TabIndex = 15
        Me.LabelMail.Text = "Mot de passe du compte :"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEmail1Dir
        '
        Me.TextEmail1Dir.BackColor = System.Drawing.Color.LightYellow
        Me.TextEmail1Dir.Location = New System.Drawing.Point(6, 103)
        Me.TextEmail1Dir.Name = "TextEmail1Dir"
        Me.TextEmail1Dir.Size = New System.Drawing.Size(250, 22)
        Me.TextEmail1Dir.TabIndex = 2
        Me.TextEmail1Dir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelEmailDir
        '
        Me.LabelEmailDir.Location = New System.Drawing.Point(6, 78)
        Me.LabelEmailDir.Name = "LabelEmailDir"
        Me.LabelEmailDir.Size = New System.Drawing.Size(200, 22)
        Me.LabelEmailDir.TabIndex = 12
        Me.LabelEmailDir.Text = "E-mail du directeur:"
        Me.LabelEmailDir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNomDir
        '
        Me.TextNomDir.BackColor = System.Drawing.Color.LightYellow
        Me.TextNomDir.Location = New System.Drawing.Point(6, 43)
        Me.TextNomDir.Name = "TextNomDir"
        Me.TextNomDir.Size = New System.Drawing.Size(250, 22)
        Me.TextNomDir.TabIndex = 1
        Me.TextNomDir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 22)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Nom du directeur :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextUser)
        Me.GroupBox3.Controls.Add(Me.LabelLicense)
        Me.GroupBox3.Controls.Add(Me.TextCreation)
        Me.GroupBox3.Controls.Add(Me.LabelJourActivation)
        Me.GroupBox3.Controls.Add(Me.TextCompagnie)
        Me.GroupBox3.Controls.Add(Me.LabelCompagnie)
        Me.GroupBox3.Controls.Add(Me.TextCompte)
        Me.GroupBox3.Controls.Add(Me.LabelNom)
        Me.GroupBox3.Location = New System.Drawing.Point(281, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 248)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Description"
        '
        'TextUser
        '
        Me.TextUser.BackColor = System.Drawing.Color.MistyRose
        Me.TextUser.Location = New System.Drawing.Point(6, 103)
        Me.TextUser.Name = "TextUser"
        Me.TextUser.ReadOnly = True
        Me.TextUser.Size = New System.Drawing.Size(250, 22)
        Me.TextUser.TabIndex = 18
        Me.TextUser.TabStop = False
        Me.TextUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLicense
        '
        Me.LabelLicense.Location = New System.Drawing.Point(6, 78)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(200, 22)
        Me.LabelLicense.TabIndex = 17
        Me.LabelLicense.Text = "Nom du créateur du compte :"
        Me.LabelLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCreation
        '
        Me.TextCreation.BackColor = System.Drawing.Color.MistyRose
        Me.TextCreation.Location = New System.Drawing.Point(6, 218)
        Me.TextCreation.MaxLength = 3
        Me.TextCreation.Name = "TextCreation"
        Me.TextCreation.ReadOnly = True
        Me.TextCreation.Size = New System.Drawing.Size(250, 22)
        Me.TextCreation.TabIndex = 5
        Me.TextCreation.TabStop = False
        Me.TextCreation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelJourActivation
        '
        Me.LabelJourActivation.Location = New System.Drawing.Point(6, 193)
        Me.LabelJourActivation.Name = "LabelJourActivation"
        Me.LabelJourActivation.Size = New System.Drawing.Size(200, 22)
        Me.LabelJourActivation.TabIndex = 16
        Me.LabelJourActivation.Text = "Compte créé le :"
        Me.LabelJourActivation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.MistyRose
        Me.TextCompagnie.Location = New System.Drawing.Point(6, 163)
        Me.TextCompagnie.MaxLength = 50
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.ReadOnly = True
        Me.TextCompagnie.Size = New System.Drawing.Size(250, 22)
        Me.TextCompagnie.TabIndex = 4
        Me.TextCompagnie.TabStop = False
        Me.TextCompagnie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(6, 138)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(200, 22)
        Me.LabelCompagnie.TabIndex = 14
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompte
        '
        Me.TextCompte.BackColor = System.Drawing.Color.MistyRose
        Me.TextCompte.Location = New System.Drawing.Point(6, 43)
        Me.TextCompte.MaxLength = 50
        Me.TextCompte.Name = "TextCompte"
        Me.TextCompte.ReadOnly = True
        Me.TextCompte.Size = New System.Drawing.Size(250, 22)
        Me.TextCompte.TabIndex = 2
        Me.TextCompte.TabStop = False
        Me.TextCompte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(6, 18)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(200, 22)
        Me.LabelNom.TabIndex = 10
        Me.LabelNom.Text = "Nom du compte :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Location = New System.Drawing.Point(281, 267)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(262, 22)
        Me.BoutonAnnuler.TabIndex = 6
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = True
        '
        'ButtonEnr
        '
        Me.ButtonEnr.Location = New System.Drawing.Point(281, 298)
        Me.ButtonEnr.Name = "ButtonEnr"
        Me.ButtonEnr.Size = New System.Drawing.Size(262, 22)
        Me.ButtonEnr.TabIndex = 7
        Me.ButtonEnr.Text = "Enregistrer"
        Me.ButtonEnr.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(545, 320)
        Me.PictureBox2.TabIndex = 19
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(557, 332)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'MessageDirMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(557, 333)
        Me.Controls.Add(Me.ButtonEnr)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.InfoDirecteur)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageDirMod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier le compte de messagerie"
        Me.InfoDirecteur.ResumeLayout(False)
        Me.InfoDirecteur.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoDirecteur As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelMail As System.Windows.Forms.Label
    Friend WithEvents LabelEmailDir As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelLicense As System.Windows.Forms.Label
    Friend WithEvents LabelJourActivation As System.Windows.Forms.Label
    Friend WithEvents LabelCompagnie As System.Windows.Forms.Label
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents ButtonEnr As System.Windows.Forms.Button
    Public WithEvents TextPass2 As System.Windows.Forms.TextBox
    Public WithEvents TextEmail2Dir As System.Windows.Forms.TextBox
    Public WithEvents TextPass1 As System.Windows.Forms.TextBox
    Public WithEvents TextEmail1Dir As System.Windows.Forms.TextBox
    Public WithEvents TextNomDir As System.Windows.Forms.TextBox
    Public WithEvents TextUser As System.Windows.Forms.TextBox
    Public WithEvents TextCreation As System.Windows.Forms.TextBox
    Public WithEvents TextCompagnie As System.Windows.Forms.TextBox
    Public WithEvents TextCompte As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
