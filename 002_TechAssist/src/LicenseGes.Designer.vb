<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseGes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseGes))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListLicense = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextRenouvellement = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextLicense = New System.Windows.Forms.TextBox()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.TextDateActivation = New System.Windows.Forms.TextBox()
        Me.TextJoursRestant = New System.Windows.Forms.TextBox()
        Me.LabelUserActive = New System.Windows.Forms.Label()
        Me.LabelJourRestant = New System.Windows.Forms.Label()
        Me.TextCreation = New System.Windows.Forms.TextBox()
        Me.LabelLic = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboTypeCompte = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextJoursActivation = New System.Windows.Forms.TextBox()
        Me.LabelJourActivation = New System.Windows.Forms.Label()
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.TextMail = New System.Windows.Forms.TextBox()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.TextUser = New System.Windows.Forms.TextBox()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CompagnieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjouterUneCompagnieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfficherLesInformationsDeLaCompagnieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierLesInformationsDeLaCompagnieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLaCompagnieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrégistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoriséUnRenouvellementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RéactiverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AjouterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RéinitialiserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListLoading = New System.Windows.Forms.Timer(Me.components)
        Me.GroupCompagnie = New System.Windows.Forms.GroupBox()
        Me.ListCompagnie = New System.Windows.Forms.ListBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.GroupCompagnie.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListLicense)
        Me.GroupBox1.Location = New System.Drawing.Point(231, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 297)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Liste des license"
        '
        'ListLicense
        '
        Me.ListLicense.FormattingEnabled = True
        Me.ListLicense.ItemHeight = 14
        Me.ListLicense.Location = New System.Drawing.Point(6, 21)
        Me.ListLicense.Name = "ListLicense"
        Me.ListLicense.Size = New System.Drawing.Size(200, 270)
        Me.ListLicense.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextRenouvellement)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextLicense)
        Me.GroupBox2.Controls.Add(Me.LabelLicense)
        Me.GroupBox2.Controls.Add(Me.TextDateActivation)
        Me.GroupBox2.Controls.Add(Me.TextJoursRestant)
        Me.GroupBox2.Controls.Add(Me.LabelUserActive)
        Me.GroupBox2.Controls.Add(Me.LabelJourRestant)
        Me.GroupBox2.Controls.Add(Me.TextCreation)
        Me.GroupBox2.Controls.Add(Me.LabelLic)
        Me.GroupBox2.Location = New System.Drawing.Point(717, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(262, 297)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informations"
        '
        'TextRenouvellement
        '
        Me.TextRenouvellement.BackColor = System.Drawing.Color.White
        Me.TextRenouvellement.Location = New System.Drawing.Point(6, 263)
        Me.TextRenouvellement.MaxLength = 100
        Me.TextRenouvellement.Name = "TextRenouvellement"
        Me.TextRenouvellement.ReadOnly = True
        Me.TextRenouvellement.Size = New System.Drawing.Size(250, 22)
        Me.TextRenouvellement.TabIndex = 13
        Me.TextRenouvellement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 22)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Renouvellement :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextLicense
        '
        Me.TextLicense.BackColor = System.Drawing.Color.White
        Me.TextLicense.Location = New System.Drawing.Point(6, 43)
        Me.TextLicense.MaxLength = 100
        Me.TextLicense.Name = "TextLicense"
        Me.TextLicense.ReadOnly = True
        Me.TextLicense.Size = New System.Drawing.Size(250, 22)
        Me.TextLicense.TabIndex = 11
        Me.TextLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLicense
        '
        Me.LabelLicense.Location = New System.Drawing.Point(6, 18)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(200, 22)
        Me.LabelLicense.TabIndex = 10
        Me.LabelLicense.Text = "License :"
        Me.LabelLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextDateActivation
        '
        Me.TextDateActivation.BackColor = System.Drawing.Color.White
        Me.TextDateActivation.Location = New System.Drawing.Point(6, 208)
        Me.TextDateActivation.MaxLength = 100
        Me.TextDateActivation.Name = "TextDateActivation"
        Me.TextDateActivation.ReadOnly = True
        Me.TextDateActivation.Size = New System.Drawing.Size(250, 22)
        Me.TextDateActivation.TabIndex = 7
        Me.TextDateActivation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextJoursRestant
        '
        Me.TextJoursRestant.BackColor = System.Drawing.Color.White
        Me.TextJoursRestant.Location = New System.Drawing.Point(6, 153)
        Me.TextJoursRestant.MaxLength = 100
        Me.TextJoursRestant.Name = "TextJoursRestant"
        Me.TextJoursRestant.ReadOnly = True
        Me.TextJoursRestant.Size = New System.Drawing.Size(250, 22)
        Me.TextJoursRestant.TabIndex = 9
        Me.TextJoursRestant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelUserActive
        '
        Me.LabelUserActive.Location = New System.Drawing.Point(6, 183)
        Me.LabelUserActive.Name = "LabelUserActive"
        Me.LabelUserActive.Size = New System.Drawing.Size(200, 22)
        Me.LabelUserActive.TabIndex = 6
        Me.LabelUserActive.Text = "License activé par l'utilisateur le :"
        Me.LabelUserActive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelJourRestant
        '
        Me.LabelJourRestant.Location = New System.Drawing.Point(6, 128)
        Me.LabelJourRestant.Name = "LabelJourRestant"
        Me.LabelJourRestant.Size = New System.Drawing.Size(219, 22)
        Me.LabelJourRestant.TabIndex = 8
        Me.LabelJourRestant.Text = "Nombre de jour d'activation restant :"
        Me.LabelJourRestant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCreation
        '
        Me.TextCreation.BackColor = System.Drawing.Color.White
        Me.TextCreation.Location = New System.Drawing.Point(6, 98)
        Me.TextCreation.MaxLength = 100
        Me.TextCreation.Name = "TextCreation"
        Me.TextCreation.ReadOnly = True
        Me.TextCreation.Size = New System.Drawing.Size(250, 22)
        Me.TextCreation.TabIndex = 7
        Me.TextCreation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLic
        '
        Me.LabelLic.Location = New System.Drawing.Point(6, 73)
        Me.LabelLic.Name = "LabelLic"
        Me.LabelLic.Size = New System.Drawing.Size(200, 22)
        Me.LabelLic.TabIndex = 6
        Me.LabelLic.Text = "License émise le :"
        Me.LabelLic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboTypeCompte)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TextJoursActivation)
        Me.GroupBox3.Controls.Add(Me.LabelJourActivation)
        Me.GroupBox3.Controls.Add(Me.TextCompagnie)
        Me.GroupBox3.Controls.Add(Me.LabelCompagnie)
        Me.GroupBox3.Controls.Add(Me.TextMail)
        Me.GroupBox3.Controls.Add(Me.LabelMail)
        Me.GroupBox3.Controls.Add(Me.TextUser)
        Me.GroupBox3.Controls.Add(Me.LabelNom)
        Me.GroupBox3.Location = New System.Drawing.Point(449, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 297)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Description"
        '
        'ComboTypeCompte
        '
        Me.ComboTypeCompte.BackColor = System.Drawing.Color.White
        Me.ComboTypeCompte.Enabled = False
        Me.ComboTypeCompte.FormattingEnabled = True
        Me.ComboTypeCompte.Items.AddRange(New Object() {"Utilisateur", "Administrateur", "Super Administrateur"})
        Me.ComboTypeCompte.Location = New System.Drawing.Point(6, 153)
        Me.ComboTypeCompte.Name = "ComboTypeCompte"
        Me.ComboTypeCompte.Size = New System.Drawing.Size(250, 22)
        Me.ComboTypeCompte.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Type de compte :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextJoursActivation
        '
        Me.TextJoursActivation.BackColor = System.Drawing.Color.White
        Me.TextJoursActivation.Location = New System.Drawing.Point(6, 208)
        Me.TextJoursActivation.MaxLength = 4
        Me.TextJoursActivation.Name = "TextJoursActivation"
        Me.TextJoursActivation.ReadOnly = True
        Me.TextJoursActivation.Size = New System.Drawing.Size(250, 22)
        Me.TextJoursActivation.TabIndex = 5
        '
        'LabelJourActivation
        '
        Me.LabelJourActivation.Location = New System.Drawing.Point(6, 183)
        Me.LabelJourActivation.Name = "LabelJourActivation"
        Me.LabelJourActivation.Size = New System.Drawing.Size(200, 22)
        Me.LabelJourActivation.TabIndex = 16
        Me.LabelJourActivation.Text = "Nombre de jour d'activation :"
        Me.LabelJourActivation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.White
        Me.TextCompagnie.Location = New System.Drawing.Point(6, 263)
        Me.TextCompagnie.MaxLength = 100
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.ReadOnly = True
        Me.TextCompagnie.Size = New System.Drawing.Size(250, 22)
        Me.TextCompagnie.TabIndex = 4
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(6, 238)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(200, 22)
        Me.LabelCompagnie.TabIndex = 14
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextMail
        '
        Me.TextMail.BackColor = System.Drawing.Color.White
        Me.TextMail.Location = New System.Drawing.Point(6, 98)
        Me.TextMail.MaxLength = 100
        Me.TextMail.Name = "TextMail"
        Me.TextMail.ReadOnly = True
        Me.TextMail.Size = New System.Drawing.Size(250, 22)
        Me.TextMail.TabIndex = 3
        '
        'LabelMail
        '
        Me.LabelMail.Location = New System.Drawing.Point(6, 73)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(200, 22)
        Me.LabelMail.TabIndex = 12
        Me.LabelMail.Text = "Adresse email de l'utilisateur :"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextUser
        '
        Me.TextUser.BackColor = System.Drawing.Color.White
        Me.TextUser.Location = New System.Drawing.Point(6, 43)
        Me.TextUser.MaxLength = 100
        Me.TextUser.Name = "TextUser"
        Me.TextUser.ReadOnly = True
        Me.TextUser.Size = New System.Drawing.Size(250, 22)
        Me.TextUser.TabIndex = 2
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(6, 18)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(200, 22)
        Me.LabelNom.TabIndex = 10
        Me.LabelNom.Text = "Nom de l'utilisateur :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompagnieToolStripMenuItem, Me.LicenseToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(992, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CompagnieToolStripMenuItem
        '
        Me.CompagnieToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjouterUneCompagnieToolStripMenuItem, Me.AfficherLesInformationsDeLaCompagnieToolStripMenuItem, Me.ModifierLesInformationsDeLaCompagnieToolStripMenuItem, Me.SupprimerLaCompagnieToolStripMenuItem})
        Me.CompagnieToolStripMenuItem.Name = "CompagnieToolStripMenuItem"
        Me.CompagnieToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.CompagnieToolStripMenuItem.Text = "Compagnie"
        '
        'AjouterUneCompagnieToolStripMenuItem
        '
        Me.AjouterUneCompagnieToolStripMenuItem.Name = "AjouterUneCompagnieToolStripMenuItem"
        Me.AjouterUneCompagnieToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.AjouterUneCompagnieToolStripMenuItem.Text = "Ajouter une compagnie"
        '
        'AfficherLesInformationsDeLaCompagnieToolStripMenuItem
        '
        Me.AfficherLesInformationsDeLaCompagnieToolStripMenuItem.Name = "AfficherLesInformationsDeLaCompagnieToolStripMenuItem"
        Me.AfficherLesInformationsDeLaCompagnieToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.AfficherLesInformationsDeLaCompagnieToolStripMenuItem.Text = "Afficher les informations de la compagnie"
        '
        'ModifierLesInformationsDeLaCompagnieToolStripMenuItem
        '
        Me.ModifierLesInformationsDeLaCompagnieToolStripMenuItem.Name = "ModifierLesInformationsDeLaCompagnieToolStripMenuItem"
        Me.ModifierLesInformationsDeLaCompagnieToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ModifierLesInformationsDeLaCompagnieToolStripMenuItem.Text = "Modifier les informations de la compagnie"
        '
        'SupprimerLaCompagnieToolStripMenuItem
        '
        Me.SupprimerLaCompagnieToolStripMenuItem.Name = "SupprimerLaCompagnieToolStripMenuItem"
        Me.SupprimerLaCompagnieToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.SupprimerLaCompagnieToolStripMenuItem.Text = "Supprimer la compagnie"
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnrégistrerToolStripMenuItem, Me.SupprimerToolStripMenuItem, Me.AutoriséUnRenouvellementToolStripMenuItem, Me.RéactiverToolStripMenuItem, Me.ToolStripSeparator1, Me.AjouterToolStripMenuItem, Me.ModifierToolStripMenuItem, Me.RéinitialiserToolStripMenuItem})
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.LicenseToolStripMenuItem.Text = "License"
        '
        'EnrégistrerToolStripMenuItem
        '
        Me.EnrégistrerToolStripMenuItem.Enabled = False
        Me.EnrégistrerToolStripMenuItem.Name = "EnrégistrerToolStripMenuItem"
        Me.EnrégistrerToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.EnrégistrerToolStripMenuItem.Text = "Enrégistrer"
        '
        'SupprimerToolStripMenuItem
        '
        Me.SupprimerToolStripMenuItem.Enabled = False
        Me.SupprimerToolStripMenuItem.Name = "SupprimerToolStripMenuItem"
        Me.SupprimerToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.SupprimerToolStripMenuItem.Text = "Supprimer"
        '
        'AutoriséUnRenouvellementToolStripMenuItem
        '
        Me.AutoriséUnRenouvellementToolStripMenuItem.Enabled = False
        Me.AutoriséUnRenouvellementToolStripMenuItem.Name = "AutoriséUnRenouvellementToolStripMenuItem"
        Me.AutoriséUnRenouvellementToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.AutoriséUnRenouvellementToolStripMenuItem.Text = "Autoriser un renouvellement"
        '
        'RéactiverToolStripMenuItem
        '
        Me.RéactiverToolStripMenuItem.Enabled = False
        Me.RéactiverToolStripMenuItem.Name = "RéactiverToolStripMenuItem"
        Me.RéactiverToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RéactiverToolStripMenuItem.Text = "Réactiver"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(227, 6)
        '
        'AjouterToolStripMenuItem
        '
        Me.AjouterToolStripMenuItem.Name = "AjouterToolStripMenuItem"
        Me.AjouterToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.AjouterToolStripMenuItem.Text = "Ajouter"
        '
        'ModifierToolStripMenuItem
        '
        Me.ModifierToolStripMenuItem.Name = "ModifierToolStripMenuItem"
        Me.ModifierToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ModifierToolStripMenuItem.Text = "Modifier"
        '
        'RéinitialiserToolStripMenuItem
        '
        Me.RéinitialiserToolStripMenuItem.Enabled = False
        Me.RéinitialiserToolStripMenuItem.Name = "RéinitialiserToolStripMenuItem"
        Me.RéinitialiserToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RéinitialiserToolStripMenuItem.Text = "Annuller"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 346)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip.Size = New System.Drawing.Size(992, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 9
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolStripStatus
        '
        Me.ToolStripStatus.Name = "ToolStripStatus"
        Me.ToolStripStatus.Size = New System.Drawing.Size(977, 17)
        Me.ToolStripStatus.Spring = True
        Me.ToolStripStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListLoading
        '
        Me.ListLoading.Enabled = True
        Me.ListLoading.Interval = 500
        '
        'GroupCompagnie
        '
        Me.GroupCompagnie.Controls.Add(Me.ListCompagnie)
        Me.GroupCompagnie.Location = New System.Drawing.Point(13, 37)
        Me.GroupCompagnie.Name = "GroupCompagnie"
        Me.GroupCompagnie.Size = New System.Drawing.Size(212, 297)
        Me.GroupCompagnie.TabIndex = 10
        Me.GroupCompagnie.TabStop = False
        Me.GroupCompagnie.Text = "Liste des Compagnies"
        '
        'ListCompagnie
        '
        Me.ListCompagnie.FormattingEnabled = True
        Me.ListCompagnie.ItemHeight = 14
        Me.ListCompagnie.Location = New System.Drawing.Point(6, 21)
        Me.ListCompagnie.Name = "ListCompagnie"
        Me.ListCompagnie.Size = New System.Drawing.Size(200, 270)
        Me.ListCompagnie.Sorted = True
        Me.ListCompagnie.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(980, 310)
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(992, 322)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'LicenseGes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(992, 368)
        Me.Controls.Add(Me.GroupCompagnie)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseGes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des licenses"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.GroupCompagnie.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListLicense As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextDateActivation As System.Windows.Forms.TextBox
    Friend WithEvents TextJoursRestant As System.Windows.Forms.TextBox
    Friend WithEvents LabelUserActive As System.Windows.Forms.Label
    Friend WithEvents LabelJourRestant As System.Windows.Forms.Label
    Friend WithEvents TextCreation As System.Windows.Forms.TextBox
    Friend WithEvents LabelLic As System.Windows.Forms.Label
    Friend WithEvents TextLicense As System.Windows.Forms.TextBox
    Friend WithEvents LabelLicense As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextJoursActivation As System.Windows.Forms.TextBox
    Friend WithEvents LabelJourActivation As System.Windows.Forms.Label
    Friend WithEvents TextCompagnie As System.Windows.Forms.TextBox
    Friend WithEvents LabelCompagnie As System.Windows.Forms.Label
    Friend WithEvents TextMail As System.Windows.Forms.TextBox
    Friend WithEvents LabelMail As System.Windows.Forms.Label
    Friend WithEvents TextUser As System.Windows.Forms.TextBox
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnrégistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AjouterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RéactiverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RéinitialiserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextRenouvellement As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AutoriséUnRenouvellementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCompagnie As System.Windows.Forms.GroupBox
    Friend WithEvents ListCompagnie As System.Windows.Forms.ListBox
    Friend WithEvents ComboTypeCompte As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CompagnieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjouterUneCompagnieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLaCompagnieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfficherLesInformationsDeLaCompagnieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ListLoading As System.Windows.Forms.Timer
    Friend WithEvents ModifierLesInformationsDeLaCompagnieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
