<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessagerieGes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessagerieGes))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListMessagerie = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextCreation = New System.Windows.Forms.TextBox()
        Me.LabelJourActivation = New System.Windows.Forms.Label()
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.TextPass = New System.Windows.Forms.TextBox()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.TextCompte = New System.Windows.Forms.TextBox()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextLicense = New System.Windows.Forms.TextBox()
        Me.LabelLic = New System.Windows.Forms.Label()
        Me.TextUser = New System.Windows.Forms.TextBox()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CompteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEnregistrer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReinitialiser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuModifier = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CompteLoading = New System.Windows.Forms.Timer(Me.components)
        Me.InfoDirecteur = New System.Windows.Forms.GroupBox()
        Me.TextEmailDir = New System.Windows.Forms.TextBox()
        Me.LabelEmailDir = New System.Windows.Forms.Label()
        Me.TextNomDir = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.InfoDirecteur.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListMessagerie)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 272)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Liste des compte de messagerie"
        '
        'ListMessagerie
        '
        Me.ListMessagerie.FormattingEnabled = True
        Me.ListMessagerie.ItemHeight = 14
        Me.ListMessagerie.Location = New System.Drawing.Point(6, 23)
        Me.ListMessagerie.Name = "ListMessagerie"
        Me.ListMessagerie.Size = New System.Drawing.Size(200, 242)
        Me.ListMessagerie.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextCreation)
        Me.GroupBox3.Controls.Add(Me.LabelJourActivation)
        Me.GroupBox3.Controls.Add(Me.TextCompagnie)
        Me.GroupBox3.Controls.Add(Me.LabelCompagnie)
        Me.GroupBox3.Controls.Add(Me.TextPass)
        Me.GroupBox3.Controls.Add(Me.LabelMail)
        Me.GroupBox3.Controls.Add(Me.TextCompte)
        Me.GroupBox3.Controls.Add(Me.LabelNom)
        Me.GroupBox3.Location = New System.Drawing.Point(230, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 243)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Description"
        '
        'TextCreation
        '
        Me.TextCreation.BackColor = System.Drawing.Color.White
        Me.TextCreation.Location = New System.Drawing.Point(6, 213)
        Me.TextCreation.MaxLength = 3
        Me.TextCreation.Name = "TextCreation"
        Me.TextCreation.ReadOnly = True
        Me.TextCreation.Size = New System.Drawing.Size(250, 22)
        Me.TextCreation.TabIndex = 5
        '
        'LabelJourActivation
        '
        Me.LabelJourActivation.Location = New System.Drawing.Point(6, 188)
        Me.LabelJourActivation.Name = "LabelJourActivation"
        Me.LabelJourActivation.Size = New System.Drawing.Size(200, 22)
        Me.LabelJourActivation.TabIndex = 16
        Me.LabelJourActivation.Text = "Compte créé le :"
        Me.LabelJourActivation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.White
        Me.TextCompagnie.Location = New System.Drawing.Point(6, 158)
        Me.TextCompagnie.MaxLength = 50
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.ReadOnly = True
        Me.TextCompagnie.Size = New System.Drawing.Size(250, 22)
        Me.TextCompagnie.TabIndex = 4
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(6, 133)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(200, 22)
        Me.LabelCompagnie.TabIndex = 14
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextPass
        '
        Me.TextPass.BackColor = System.Drawing.Color.White
        Me.TextPass.Location = New System.Drawing.Point(6, 103)
        Me.TextPass.MaxLength = 50
        Me.TextPass.Name = "TextPass"
        Me.TextPass.ReadOnly = True
        Me.TextPass.Size = New System.Drawing.Size(250, 22)
        Me.TextPass.TabIndex = 3
        '
        'LabelMail
        '
        Me.LabelMail.Location = New System.Drawing.Point(6, 78)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(200, 22)
        Me.LabelMail.TabIndex = 12
        Me.LabelMail.Text = "Mot de passe du compte :"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompte
        '
        Me.TextCompte.BackColor = System.Drawing.Color.White
        Me.TextCompte.Location = New System.Drawing.Point(6, 43)
        Me.TextCompte.MaxLength = 50
        Me.TextCompte.Name = "TextCompte"
        Me.TextCompte.ReadOnly = True
        Me.TextCompte.Size = New System.Drawing.Size(250, 22)
        Me.TextCompte.TabIndex = 2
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextLicense)
        Me.GroupBox2.Controls.Add(Me.LabelLic)
        Me.GroupBox2.Controls.Add(Me.TextUser)
        Me.GroupBox2.Controls.Add(Me.LabelLicense)
        Me.GroupBox2.Location = New System.Drawing.Point(498, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(262, 133)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Information sur le créateur du compte :"
        '
        'TextLicense
        '
        Me.TextLicense.BackColor = System.Drawing.Color.White
        Me.TextLicense.Location = New System.Drawing.Point(6, 103)
        Me.TextLicense.Name = "TextLicense"
        Me.TextLicense.ReadOnly = True
        Me.TextLicense.Size = New System.Drawing.Size(250, 22)
        Me.TextLicense.TabIndex = 13
        Me.TextLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLic
        '
        Me.LabelLic.Location = New System.Drawing.Point(6, 78)
        Me.LabelLic.Name = "LabelLic"
        Me.LabelLic.Size = New System.Drawing.Size(200, 22)
        Me.LabelLic.TabIndex = 12
        Me.LabelLic.Text = "Nom du créateur (License)"
        Me.LabelLic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextUser
        '
        Me.TextUser.BackColor = System.Drawing.Color.White
        Me.TextUser.Location = New System.Drawing.Point(6, 43)
        Me.TextUser.Name = "TextUser"
        Me.TextUser.ReadOnly = True
        Me.TextUser.Size = New System.Drawing.Size(250, 22)
        Me.TextUser.TabIndex = 11
        Me.TextUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLicense
        '
        Me.LabelLicense.Location = New System.Drawing.Point(6, 18)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(200, 22)
        Me.LabelLicense.TabIndex = 10
        Me.LabelLicense.Text = "Nom :"
        Me.LabelLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompteToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(773, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CompteToolStripMenuItem
        '
        Me.CompteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuEnregistrer, Me.MenuSupprimer, Me.MenuReinitialiser, Me.ToolStripSeparator1, Me.MenuModifier})
        Me.CompteToolStripMenuItem.Name = "CompteToolStripMenuItem"
        Me.CompteToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.CompteToolStripMenuItem.Text = "Compte"
        '
        'MenuEnregistrer
        '
        Me.MenuEnregistrer.Enabled = False
        Me.MenuEnregistrer.Name = "MenuEnregistrer"
        Me.MenuEnregistrer.Size = New System.Drawing.Size(185, 22)
        Me.MenuEnregistrer.Text = "Enrégistrer"
        '
        'MenuSupprimer
        '
        Me.MenuSupprimer.Enabled = False
        Me.MenuSupprimer.Name = "MenuSupprimer"
        Me.MenuSupprimer.Size = New System.Drawing.Size(185, 22)
        Me.MenuSupprimer.Text = "Supprimer le compte"
        '
        'MenuReinitialiser
        '
        Me.MenuReinitialiser.Name = "MenuReinitialiser"
        Me.MenuReinitialiser.Size = New System.Drawing.Size(185, 22)
        Me.MenuReinitialiser.Text = "Réinitialiser"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        '
        'MenuModifier
        '
        Me.MenuModifier.Enabled = False
        Me.MenuModifier.Name = "MenuModifier"
        Me.MenuModifier.Size = New System.Drawing.Size(185, 22)
        Me.MenuModifier.Text = "Modifier le compte"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 320)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip.Size = New System.Drawing.Size(773, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 10
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolStripStatus
        '
        Me.ToolStripStatus.Name = "ToolStripStatus"
        Me.ToolStripStatus.Size = New System.Drawing.Size(758, 17)
        Me.ToolStripStatus.Spring = True
        Me.ToolStripStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CompteLoading
        '
        Me.CompteLoading.Enabled = True
        Me.CompteLoading.Interval = 500
        '
        'InfoDirecteur
        '
        Me.InfoDirecteur.Controls.Add(Me.TextEmailDir)
        Me.InfoDirecteur.Controls.Add(Me.LabelEmailDir)
        Me.InfoDirecteur.Controls.Add(Me.TextNomDir)
        Me.InfoDirecteur.Controls.Add(Me.Label2)
        Me.InfoDirecteur.Location = New System.Drawing.Point(498, 176)
        Me.InfoDirecteur.Name = "InfoDirecteur"
        Me.InfoDirecteur.Size = New System.Drawing.Size(262, 133)
        Me.InfoDirecteur.TabIndex = 14
        Me.InfoDirecteur.TabStop = False
        Me.InfoDirecteur.Text = "Directeur à contacter :"
        '
        'TextEmailDir
        '
        Me.TextEmailDir.BackColor = System.Drawing.Color.White
        Me.TextEmailDir.Location = New System.Drawing.Point(6, 103)
        Me.TextEmailDir.Name = "TextEmailDir"
        Me.TextEmailDir.ReadOnly = True
        Me.TextEmailDir.Size = New System.Drawing.Size(250, 22)
        Me.TextEmailDir.TabIndex = 13
        Me.TextEmailDir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelEmailDir
        '
        Me.LabelEmailDir.Location = New System.Drawing.Point(6, 78)
        Me.LabelEmailDir.Name = "LabelEmailDir"
        Me.LabelEmailDir.Size = New System.Drawing.Size(200, 22)
        Me.LabelEmailDir.TabIndex = 12
        Me.LabelEmailDir.Text = "E-mail :"
        Me.LabelEmailDir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNomDir
        '
        Me.TextNomDir.BackColor = System.Drawing.Color.White
        Me.TextNomDir.Location = New System.Drawing.Point(6, 43)
        Me.TextNomDir.Name = "TextNomDir"
        Me.TextNomDir.ReadOnly = True
        Me.TextNomDir.Size = New System.Drawing.Size(250, 22)
        Me.TextNomDir.TabIndex = 11
        Me.TextNomDir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 22)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Nom :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(761, 284)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(773, 296)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'MessagerieGes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(773, 342)
        Me.Controls.Add(Me.InfoDirecteur)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessagerieGes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des comptes de messagerie"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.InfoDirecteur.ResumeLayout(False)
        Me.InfoDirecteur.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ListMessagerie As ListBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextCreation As TextBox
    Friend WithEvents LabelJourActivation As Label
    Friend WithEvents TextCompagnie As TextBox
    Friend WithEvents LabelCompagnie As Label
    Friend WithEvents TextPass As TextBox
    Friend WithEvents LabelMail As Label
    Friend WithEvents TextCompte As TextBox
    Friend WithEvents LabelNom As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TextUser As TextBox
    Friend WithEvents LabelLicense As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents CompteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSupprimer As ToolStripMenuItem
    Friend WithEvents MenuModifier As ToolStripMenuItem
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents ToolStripStatus As ToolStripStatusLabel
    Friend WithEvents CompteLoading As Timer
    Friend WithEvents MenuEnregistrer As ToolStripMenuItem
    Friend WithEvents MenuReinitialiser As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TextLicense As TextBox
    Friend WithEvents LabelLic As Label
    Friend WithEvents InfoDirecteur As GroupBox
    Friend WithEvents TextEmailDir As TextBox
    Friend WithEvents LabelEmailDir As Label
    Friend WithEvents TextNomDir As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
