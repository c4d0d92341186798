<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseDem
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
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.TextExpéditeur = New System.Windows.Forms.TextBox()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.TextMessage = New System.Windows.Forms.TextBox()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.BoutonEnvoyé = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.White
        Me.TextCompagnie.Location = New System.Drawing.Point(13, 93)
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.Size = New System.Drawing.Size(300, 22)
        Me.TextCompagnie.TabIndex = 1
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(13, 38)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(300, 22)
        Me.TextNom.TabIndex = 0
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(13, 68)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(300, 22)
        Me.LabelCompagnie.TabIndex = 6
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(13, 13)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(300, 22)
        Me.LabelNom.TabIndex = 5
        Me.LabelNom.Text = "Nom complet :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextExpéditeur
        '
        Me.TextExpéditeur.BackColor = System.Drawing.Color.White
        Me.TextExpéditeur.Location = New System.Drawing.Point(13, 149)
        Me.TextExpéditeur.Name = "TextExpéditeur"
        Me.TextExpéditeur.Size = New System.Drawing.Size(300, 22)
        Me.TextExpéditeur.TabIndex = 2
        '
        'LabelMail
        '
        Me.LabelMail.Location = New System.Drawing.Point(13, 124)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(300, 22)
        Me.LabelMail.TabIndex = 9
        Me.LabelMail.Text = "Adresse de messagerie :"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextMessage
        '
        Me.TextMessage.BackColor = System.Drawing.Color.White
        Me.TextMessage.Location = New System.Drawing.Point(13, 208)
        Me.TextMessage.Multiline = True
        Me.TextMessage.Name = "TextMessage"
        Me.TextMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMessage.Size = New System.Drawing.Size(300, 150)
        Me.TextMessage.TabIndex = 3
        '
        'LabelMessage
        '
        Me.LabelMessage.Location = New System.Drawing.Point(13, 183)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(300, 22)
        Me.LabelMessage.TabIndex = 11
        Me.LabelMessage.Text = "Message :"
        Me.LabelMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnvoyé
        '
        Me.BoutonEnvoyé.Location = New System.Drawing.Point(13, 369)
        Me.BoutonEnvoyé.Name = "BoutonEnvoyé"
        Me.BoutonEnvoyé.Size = New System.Drawing.Size(300, 22)
        Me.BoutonEnvoyé.TabIndex = 4
        Me.BoutonEnvoyé.Text = "Envoyer la demmande de license"
        Me.BoutonEnvoyé.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(315, 392)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(327, 404)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'LicenseDem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(327, 404)
        Me.Controls.Add(Me.BoutonEnvoyé)
        Me.Controls.Add(Me.TextMessage)
        Me.Controls.Add(Me.LabelMessage)
        Me.Controls.Add(Me.TextExpéditeur)
        Me.Controls.Add(Me.LabelMail)
        Me.Controls.Add(Me.TextCompagnie)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelCompagnie)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "LicenseDem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demande de license"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextCompagnie As TextBox
    Friend WithEvents TextNom As TextBox
    Friend WithEvents LabelCompagnie As Label
    Friend WithEvents LabelNom As Label
    Friend WithEvents TextExpéditeur As TextBox
    Friend WithEvents LabelMail As Label
    Friend WithEvents TextMessage As TextBox
    Friend WithEvents LabelMessage As Label
    Friend WithEvents BoutonEnvoyé As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
