<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contact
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contact))
        Me.BoutonEnvoyé = New System.Windows.Forms.Button()
        Me.TextMessage = New System.Windows.Forms.TextBox()
        Me.TextExpéditeur = New System.Windows.Forms.TextBox()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.LabelObjet = New System.Windows.Forms.Label()
        Me.ComboObjet = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BoutonEnvoyé
        '
        Me.BoutonEnvoyé.Location = New System.Drawing.Point(319, 355)
        Me.BoutonEnvoyé.Name = "BoutonEnvoyé"
        Me.BoutonEnvoyé.Size = New System.Drawing.Size(150, 22)
        Me.BoutonEnvoyé.TabIndex = 5
        Me.BoutonEnvoyé.Text = "Envoyer"
        Me.BoutonEnvoyé.UseVisualStyleBackColor = True
        '
        'TextMessage
        '
        Me.TextMessage.BackColor = System.Drawing.Color.White
        Me.TextMessage.Location = New System.Drawing.Point(13, 135)
        Me.TextMessage.Multiline = True
        Me.TextMessage.Name = "TextMessage"
        Me.TextMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMessage.Size = New System.Drawing.Size(456, 214)
        Me.TextMessage.TabIndex = 4
        '
        'TextExpéditeur
        '
        Me.TextExpéditeur.BackColor = System.Drawing.Color.White
        Me.TextExpéditeur.Location = New System.Drawing.Point(169, 70)
        Me.TextExpéditeur.Name = "TextExpéditeur"
        Me.TextExpéditeur.Size = New System.Drawing.Size(300, 22)
        Me.TextExpéditeur.TabIndex = 2
        '
        'LabelMail
        '
        Me.LabelMail.Location = New System.Drawing.Point(13, 69)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(150, 22)
        Me.LabelMail.TabIndex = 18
        Me.LabelMail.Text = "Adresse de messagerie :"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.White
        Me.TextCompagnie.Location = New System.Drawing.Point(169, 42)
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.ReadOnly = True
        Me.TextCompagnie.Size = New System.Drawing.Size(300, 22)
        Me.TextCompagnie.TabIndex = 1
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(169, 14)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(300, 22)
        Me.TextNom.TabIndex = 0
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(13, 41)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(150, 22)
        Me.LabelCompagnie.TabIndex = 15
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(13, 13)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(150, 22)
        Me.LabelNom.TabIndex = 14
        Me.LabelNom.Text = "Nom complet :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelObjet
        '
        Me.LabelObjet.Location = New System.Drawing.Point(13, 97)
        Me.LabelObjet.Name = "LabelObjet"
        Me.LabelObjet.Size = New System.Drawing.Size(150, 22)
        Me.LabelObjet.TabIndex = 23
        Me.LabelObjet.Text = "Objet :"
        Me.LabelObjet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboObjet
        '
        Me.ComboObjet.FormattingEnabled = True
        Me.ComboObjet.Items.AddRange(New Object() {"Autre", "Correction de la base de données", "Correction du logiciel", "Renseignement", "Suggestions"})
        Me.ComboObjet.Location = New System.Drawing.Point(169, 98)
        Me.ComboObjet.Name = "ComboObjet"
        Me.ComboObjet.Size = New System.Drawing.Size(300, 22)
        Me.ComboObjet.TabIndex = 3
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(470, 378)
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(482, 390)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'Contact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 390)
        Me.Controls.Add(Me.ComboObjet)
        Me.Controls.Add(Me.LabelObjet)
        Me.Controls.Add(Me.BoutonEnvoyé)
        Me.Controls.Add(Me.TextMessage)
        Me.Controls.Add(Me.TextExpéditeur)
        Me.Controls.Add(Me.LabelMail)
        Me.Controls.Add(Me.TextCompagnie)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelCompagnie)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Contact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents BoutonEnvoyé As Button
    Friend WithEvents TextMessage As TextBox
    Friend WithEvents TextExpéditeur As TextBox
    Friend WithEvents LabelMail As Label
    Friend WithEvents TextCompagnie As TextBox
    Friend WithEvents TextNom As TextBox
    Friend WithEvents LabelCompagnie As Label
    Friend WithEvents LabelNom As Label
    Friend WithEvents LabelObjet As Label
    Friend WithEvents ComboObjet As ComboBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
