<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseCompagnie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseCompagnie))
        Me.GroupCompagnie = New System.Windows.Forms.GroupBox()
        Me.TextTel = New System.Windows.Forms.TextBox()
        Me.LabelTel = New System.Windows.Forms.Label()
        Me.TextVille = New System.Windows.Forms.TextBox()
        Me.LabelVille = New System.Windows.Forms.Label()
        Me.TextAdresse = New System.Windows.Forms.TextBox()
        Me.LabelAdresse = New System.Windows.Forms.Label()
        Me.TextEmail = New System.Windows.Forms.TextBox()
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextCodePostale = New System.Windows.Forms.TextBox()
        Me.LabelCodePostale = New System.Windows.Forms.Label()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.GroupContact = New System.Windows.Forms.GroupBox()
        Me.TextContactTel = New System.Windows.Forms.TextBox()
        Me.LabelContactTel = New System.Windows.Forms.Label()
        Me.TextContactEmail = New System.Windows.Forms.TextBox()
        Me.LabelContactEmail = New System.Windows.Forms.Label()
        Me.TextContactNom = New System.Windows.Forms.TextBox()
        Me.LabelContactNom = New System.Windows.Forms.Label()
        Me.BarreMenu = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrégistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupCompagnie.SuspendLayout()
        Me.GroupContact.SuspendLayout()
        Me.BarreMenu.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupCompagnie
        '
        Me.GroupCompagnie.Controls.Add(Me.TextTel)
        Me.GroupCompagnie.Controls.Add(Me.LabelTel)
        Me.GroupCompagnie.Controls.Add(Me.TextVille)
        Me.GroupCompagnie.Controls.Add(Me.LabelVille)
        Me.GroupCompagnie.Controls.Add(Me.TextAdresse)
        Me.GroupCompagnie.Controls.Add(Me.LabelAdresse)
        Me.GroupCompagnie.Controls.Add(Me.TextEmail)
        Me.GroupCompagnie.Controls.Add(Me.LabelEmail)
        Me.GroupCompagnie.Controls.Add(Me.TextCodePostale)
        Me.GroupCompagnie.Controls.Add(Me.LabelCodePostale)
        Me.GroupCompagnie.Controls.Add(Me.TextNom)
        Me.GroupCompagnie.Controls.Add(Me.LabelNom)
        Me.GroupCompagnie.Location = New System.Drawing.Point(13, 37)
        Me.GroupCompagnie.Name = "GroupCompagnie"
        Me.GroupCompagnie.Size = New System.Drawing.Size(264, 348)
        Me.GroupCompagnie.TabIndex = 3
        Me.GroupCompagnie.TabStop = False
        Me.GroupCompagnie.Text = "Compagnie"
        '
        'TextTel
        '
        Me.TextTel.BackColor = System.Drawing.Color.White
        Me.TextTel.Location = New System.Drawing.Point(6, 318)
        Me.TextTel.MaxLength = 200
        Me.TextTel.Name = "TextTel"
        Me.TextTel.Size = New System.Drawing.Size(250, 22)
        Me.TextTel.TabIndex = 19
        '
        'LabelTel
        '
        Me.LabelTel.Location = New System.Drawing.Point(6, 293)
        Me.LabelTel.Name = "LabelTel"
        Me.LabelTel.Size = New System.Drawing.Size(200, 22)
        Me.LabelTel.TabIndex = 20
        Me.LabelTel.Text = "Téléphone :"
        Me.LabelTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextVille
        '
        Me.TextVille.BackColor = System.Drawing.Color.White
        Me.TextVille.Location = New System.Drawing.Point(6, 153)
        Me.TextVille.MaxLength = 200
        Me.TextVille.Name = "TextVille"
        Me.TextVille.Size = New System.Drawing.Size(250, 22)
        Me.TextVille.TabIndex = 18
        '
        'LabelVille
        '
        Me.LabelVille.Location = New System.Drawing.Point(3, 128)
        Me.LabelVille.Name = "LabelVille"
        Me.LabelVille.Size = New System.Drawing.Size(200, 22)
        Me.LabelVille.TabIndex = 17
        Me.LabelVille.Text = "Pays / Province / Ville :"
        Me.LabelVille.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextAdresse
        '
        Me.TextAdresse.BackColor = System.Drawing.Color.White
        Me.TextAdresse.Location = New System.Drawing.Point(6, 208)
        Me.TextAdresse.MaxLength = 200
        Me.TextAdresse.Name = "TextAdresse"
        Me.TextAdresse.Size = New System.Drawing.Size(250, 22)
        Me.TextAdresse.TabIndex = 5
        '
        'LabelAdresse
        '
        Me.LabelAdresse.Location = New System.Drawing.Point(6, 183)
        Me.LabelAdresse.Name = "LabelAdresse"
        Me.LabelAdresse.Size = New System.Drawing.Size(200, 22)
        Me.LabelAdresse.TabIndex = 16
        Me.LabelAdresse.Text = "Adresse :"
        Me.LabelAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEmail
        '
        Me.TextEmail.BackColor = System.Drawing.Color.White
        Me.TextEmail.Location = New System.Drawing.Point(6, 263)
        Me.TextEmail.MaxLength = 200
        Me.TextEmail.Name = "TextEmail"
        Me.TextEmail.Size = New System.Drawing.Size(250, 22)
        Me.TextEmail.TabIndex = 4
        '
        'LabelEmail
        '
        Me.LabelEmail.Location = New System.Drawing.Point(6, 238)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(200, 22)
        Me.LabelEmail.TabIndex = 14
        Me.LabelEmail.Text = "Adresse e-mail :"
        Me.LabelEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCodePostale
        '
        Me.TextCodePostale.BackColor = System.Drawing.Color.White
        Me.TextCodePostale.Location = New System.Drawing.Point(6, 98)
        Me.TextCodePostale.MaxLength = 200
        Me.TextCodePostale.Name = "TextCodePostale"
        Me.TextCodePostale.Size = New System.Drawing.Size(250, 22)
        Me.TextCodePostale.TabIndex = 3
        '
        'LabelCodePostale
        '
        Me.LabelCodePostale.Location = New System.Drawing.Point(6, 73)
        Me.LabelCodePostale.Name = "LabelCodePostale"
        Me.LabelCodePostale.Size = New System.Drawing.Size(200, 22)
        Me.LabelCodePostale.TabIndex = 12
        Me.LabelCodePostale.Text = "Code postale :"
        Me.LabelCodePostale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(6, 43)
        Me.TextNom.MaxLength = 200
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(250, 22)
        Me.TextNom.TabIndex = 2
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(6, 18)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(200, 22)
        Me.LabelNom.TabIndex = 10
        Me.LabelNom.Text = "Nom :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupContact
        '
        Me.GroupContact.Controls.Add(Me.TextContactTel)
        Me.GroupContact.Controls.Add(Me.LabelContactTel)
        Me.GroupContact.Controls.Add(Me.TextContactEmail)
        Me.GroupContact.Controls.Add(Me.LabelContactEmail)
        Me.GroupContact.Controls.Add(Me.TextContactNom)
        Me.GroupContact.Controls.Add(Me.LabelContactNom)
        Me.GroupContact.Location = New System.Drawing.Point(283, 37)
        Me.GroupContact.Name = "GroupContact"
        Me.GroupContact.Size = New System.Drawing.Size(262, 182)
        Me.GroupContact.TabIndex = 4
        Me.GroupContact.TabStop = False
        Me.GroupContact.Text = "Personne à contacter"
        '
        'TextContactTel
        '
        Me.TextContactTel.BackColor = System.Drawing.Color.White
        Me.TextContactTel.Location = New System.Drawing.Point(6, 153)
        Me.TextContactTel.MaxLength = 200
        Me.TextContactTel.Name = "TextContactTel"
        Me.TextContactTel.Size = New System.Drawing.Size(250, 22)
        Me.TextContactTel.TabIndex = 31
        '
        'LabelContactTel
        '
        Me.LabelContactTel.Location = New System.Drawing.Point(6, 128)
        Me.LabelContactTel.Name = "LabelContactTel"
        Me.LabelContactTel.Size = New System.Drawing.Size(200, 22)
        Me.LabelContactTel.TabIndex = 32
        Me.LabelContactTel.Text = "Téléphone / poste :"
        Me.LabelContactTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextContactEmail
        '
        Me.TextContactEmail.BackColor = System.Drawing.Color.White
        Me.TextContactEmail.Location = New System.Drawing.Point(6, 98)
        Me.TextContactEmail.MaxLength = 200
        Me.TextContactEmail.Name = "TextContactEmail"
        Me.TextContactEmail.Size = New System.Drawing.Size(250, 22)
        Me.TextContactEmail.TabIndex = 29
        '
        'LabelContactEmail
        '
        Me.LabelContactEmail.Location = New System.Drawing.Point(6, 73)
        Me.LabelContactEmail.Name = "LabelContactEmail"
        Me.LabelContactEmail.Size = New System.Drawing.Size(200, 22)
        Me.LabelContactEmail.TabIndex = 30
        Me.LabelContactEmail.Text = "Adresse e-mail :"
        Me.LabelContactEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextContactNom
        '
        Me.TextContactNom.BackColor = System.Drawing.Color.White
        Me.TextContactNom.Location = New System.Drawing.Point(6, 43)
        Me.TextContactNom.MaxLength = 200
        Me.TextContactNom.Name = "TextContactNom"
        Me.TextContactNom.Size = New System.Drawing.Size(250, 22)
        Me.TextContactNom.TabIndex = 27
        '
        'LabelContactNom
        '
        Me.LabelContactNom.Location = New System.Drawing.Point(6, 18)
        Me.LabelContactNom.Name = "LabelContactNom"
        Me.LabelContactNom.Size = New System.Drawing.Size(200, 22)
        Me.LabelContactNom.TabIndex = 28
        Me.LabelContactNom.Text = "Nom"
        Me.LabelContactNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BarreMenu
        '
        Me.BarreMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem})
        Me.BarreMenu.Location = New System.Drawing.Point(0, 0)
        Me.BarreMenu.Name = "BarreMenu"
        Me.BarreMenu.Size = New System.Drawing.Size(559, 24)
        Me.BarreMenu.TabIndex = 5
        Me.BarreMenu.Text = "Menu"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnrégistrerToolStripMenuItem, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'EnrégistrerToolStripMenuItem
        '
        Me.EnrégistrerToolStripMenuItem.Name = "EnrégistrerToolStripMenuItem"
        Me.EnrégistrerToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.EnrégistrerToolStripMenuItem.Text = "Enrégistrer"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(547, 362)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(559, 374)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'LicenseCompagnie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(559, 398)
        Me.Controls.Add(Me.GroupContact)
        Me.Controls.Add(Me.GroupCompagnie)
        Me.Controls.Add(Me.BarreMenu)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.BarreMenu
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseCompagnie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compagnie"
        Me.GroupCompagnie.ResumeLayout(False)
        Me.GroupCompagnie.PerformLayout()
        Me.GroupContact.ResumeLayout(False)
        Me.GroupContact.PerformLayout()
        Me.BarreMenu.ResumeLayout(False)
        Me.BarreMenu.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupCompagnie As System.Windows.Forms.GroupBox
    Friend WithEvents LabelVille As System.Windows.Forms.Label
    Friend WithEvents LabelAdresse As System.Windows.Forms.Label
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents LabelCodePostale As System.Windows.Forms.Label
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents LabelTel As System.Windows.Forms.Label
    Friend WithEvents GroupContact As System.Windows.Forms.GroupBox
    Friend WithEvents LabelContactTel As System.Windows.Forms.Label
    Friend WithEvents LabelContactEmail As System.Windows.Forms.Label
    Friend WithEvents LabelContactNom As System.Windows.Forms.Label
    Public WithEvents BarreMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TextAdresse As System.Windows.Forms.TextBox
    Public WithEvents TextEmail As System.Windows.Forms.TextBox
    Public WithEvents TextCodePostale As System.Windows.Forms.TextBox
    Public WithEvents TextNom As System.Windows.Forms.TextBox
    Public WithEvents TextTel As System.Windows.Forms.TextBox
    Public WithEvents TextVille As System.Windows.Forms.TextBox
    Public WithEvents TextContactTel As System.Windows.Forms.TextBox
    Public WithEvents TextContactEmail As System.Windows.Forms.TextBox
    Public WithEvents TextContactNom As System.Windows.Forms.TextBox
    Public WithEvents EnrégistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
