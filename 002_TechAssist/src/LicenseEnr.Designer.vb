<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseEnr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseEnr))
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.TextKeyNom = New System.Windows.Forms.TextBox()
        Me.TextKeyCompagnie = New System.Windows.Forms.TextBox()
        Me.TextKey1 = New System.Windows.Forms.TextBox()
        Me.TextKey2 = New System.Windows.Forms.TextBox()
        Me.TextKey3 = New System.Windows.Forms.TextBox()
        Me.TextKey4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BoutonEnrégistrer = New System.Windows.Forms.Button()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.BoutonÉvaluation = New System.Windows.Forms.Button()
        Me.LabelNewLicMessage = New System.Windows.Forms.Label()
        Me.BoutonDemande = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(13, 13)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(300, 22)
        Me.LabelNom.TabIndex = 0
        Me.LabelNom.Text = "Nom de l'utilisateur inscrit pour la license :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(13, 70)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(300, 22)
        Me.LabelCompagnie.TabIndex = 1
        Me.LabelCompagnie.Text = "Nom de la compagnie inscrit pour la license :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLicense
        '
        Me.LabelLicense.Location = New System.Drawing.Point(13, 127)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(300, 22)
        Me.LabelLicense.TabIndex = 2
        Me.LabelLicense.Text = "Inscrire la license :"
        Me.LabelLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextKeyNom
        '
        Me.TextKeyNom.BackColor = System.Drawing.Color.White
        Me.TextKeyNom.Location = New System.Drawing.Point(13, 38)
        Me.TextKeyNom.Name = "TextKeyNom"
        Me.TextKeyNom.Size = New System.Drawing.Size(309, 22)
        Me.TextKeyNom.TabIndex = 0
        '
        'TextKeyCompagnie
        '
        Me.TextKeyCompagnie.BackColor = System.Drawing.Color.White
        Me.TextKeyCompagnie.Location = New System.Drawing.Point(13, 95)
        Me.TextKeyCompagnie.Name = "TextKeyCompagnie"
        Me.TextKeyCompagnie.Size = New System.Drawing.Size(309, 22)
        Me.TextKeyCompagnie.TabIndex = 1
        '
        'TextKey1
        '
        Me.TextKey1.BackColor = System.Drawing.Color.White
        Me.TextKey1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextKey1.Location = New System.Drawing.Point(13, 152)
        Me.TextKey1.MaxLength = 5
        Me.TextKey1.Name = "TextKey1"
        Me.TextKey1.Size = New System.Drawing.Size(60, 22)
        Me.TextKey1.TabIndex = 2
        Me.TextKey1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey2
        '
        Me.TextKey2.BackColor = System.Drawing.Color.White
        Me.TextKey2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextKey2.Location = New System.Drawing.Point(96, 152)
        Me.TextKey2.MaxLength = 5
        Me.TextKey2.Name = "TextKey2"
        Me.TextKey2.Size = New System.Drawing.Size(60, 22)
        Me.TextKey2.TabIndex = 3
        Me.TextKey2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey3
        '
        Me.TextKey3.BackColor = System.Drawing.Color.White
        Me.TextKey3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextKey3.Location = New System.Drawing.Point(179, 152)
        Me.TextKey3.MaxLength = 5
        Me.TextKey3.Name = "TextKey3"
        Me.TextKey3.Size = New System.Drawing.Size(60, 22)
        Me.TextKey3.TabIndex = 4
        Me.TextKey3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey4
        '
        Me.TextKey4.BackColor = System.Drawing.Color.White
        Me.TextKey4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextKey4.Location = New System.Drawing.Point(262, 152)
        Me.TextKey4.MaxLength = 5
        Me.TextKey4.Name = "TextKey4"
        Me.TextKey4.Size = New System.Drawing.Size(60, 22)
        Me.TextKey4.TabIndex = 5
        Me.TextKey4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(79, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(162, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 14)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(245, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 14)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "-"
        '
        'BoutonEnrégistrer
        '
        Me.BoutonEnrégistrer.Location = New System.Drawing.Point(172, 319)
        Me.BoutonEnrégistrer.Name = "BoutonEnrégistrer"
        Me.BoutonEnrégistrer.Size = New System.Drawing.Size(150, 22)
        Me.BoutonEnrégistrer.TabIndex = 9
        Me.BoutonEnrégistrer.Text = "Enrégistrer"
        Me.BoutonEnrégistrer.UseVisualStyleBackColor = True
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Location = New System.Drawing.Point(13, 319)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(150, 22)
        Me.BoutonAnnuler.TabIndex = 8
        Me.BoutonAnnuler.Text = "Annuler"
        Me.BoutonAnnuler.UseVisualStyleBackColor = True
        '
        'BoutonÉvaluation
        '
        Me.BoutonÉvaluation.Location = New System.Drawing.Point(13, 283)
        Me.BoutonÉvaluation.Name = "BoutonÉvaluation"
        Me.BoutonÉvaluation.Size = New System.Drawing.Size(309, 22)
        Me.BoutonÉvaluation.TabIndex = 7
        Me.BoutonÉvaluation.Text = "Obtenir une license d'évalutation 14 jours"
        Me.BoutonÉvaluation.UseVisualStyleBackColor = True
        '
        'LabelNewLicMessage
        '
        Me.LabelNewLicMessage.Location = New System.Drawing.Point(13, 202)
        Me.LabelNewLicMessage.Name = "LabelNewLicMessage"
        Me.LabelNewLicMessage.Size = New System.Drawing.Size(309, 47)
        Me.LabelNewLicMessage.TabIndex = 15
        Me.LabelNewLicMessage.Text = "Vous désirez obtenir une license ? Veuillez nous contacter en remplissant le form" &
    "ulaire de demmande de license en cliquant sur le bouton approprié!"
        Me.LabelNewLicMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonDemande
        '
        Me.BoutonDemande.Location = New System.Drawing.Point(13, 255)
        Me.BoutonDemande.Name = "BoutonDemande"
        Me.BoutonDemande.Size = New System.Drawing.Size(309, 22)
        Me.BoutonDemande.TabIndex = 6
        Me.BoutonDemande.Text = "Faire une demmande de license"
        Me.BoutonDemande.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(324, 343)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(336, 355)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'LicenseEnr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(336, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.BoutonDemande)
        Me.Controls.Add(Me.LabelNewLicMessage)
        Me.Controls.Add(Me.BoutonÉvaluation)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.BoutonEnrégistrer)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextKey4)
        Me.Controls.Add(Me.TextKey3)
        Me.Controls.Add(Me.TextKey2)
        Me.Controls.Add(Me.TextKey1)
        Me.Controls.Add(Me.TextKeyCompagnie)
        Me.Controls.Add(Me.TextKeyNom)
        Me.Controls.Add(Me.LabelLicense)
        Me.Controls.Add(Me.LabelCompagnie)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LicenseEnr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enrégistrer une license TechAssist"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents LabelCompagnie As System.Windows.Forms.Label
    Friend WithEvents LabelLicense As System.Windows.Forms.Label
    Friend WithEvents TextKeyNom As System.Windows.Forms.TextBox
    Friend WithEvents TextKeyCompagnie As System.Windows.Forms.TextBox
    Friend WithEvents TextKey1 As System.Windows.Forms.TextBox
    Friend WithEvents TextKey2 As System.Windows.Forms.TextBox
    Friend WithEvents TextKey3 As System.Windows.Forms.TextBox
    Friend WithEvents TextKey4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BoutonEnrégistrer As System.Windows.Forms.Button
    Friend WithEvents BoutonAnnuler As System.Windows.Forms.Button
    Friend WithEvents BoutonÉvaluation As System.Windows.Forms.Button
    Friend WithEvents LabelNewLicMessage As System.Windows.Forms.Label
    Friend WithEvents BoutonDemande As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
