<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactDir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactDir))
        Me.LabelObjet = New System.Windows.Forms.Label()
        Me.BoutonEnvoyé = New System.Windows.Forms.Button()
        Me.TextMessage = New System.Windows.Forms.TextBox()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.TextObjet = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelObjet
        '
        Me.LabelObjet.Location = New System.Drawing.Point(12, 45)
        Me.LabelObjet.Name = "LabelObjet"
        Me.LabelObjet.Size = New System.Drawing.Size(54, 22)
        Me.LabelObjet.TabIndex = 29
        Me.LabelObjet.Text = "Objet :"
        Me.LabelObjet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnvoyé
        '
        Me.BoutonEnvoyé.Location = New System.Drawing.Point(318, 299)
        Me.BoutonEnvoyé.Name = "BoutonEnvoyé"
        Me.BoutonEnvoyé.Size = New System.Drawing.Size(150, 22)
        Me.BoutonEnvoyé.TabIndex = 4
        Me.BoutonEnvoyé.Text = "Envoyer"
        Me.BoutonEnvoyé.UseVisualStyleBackColor = True
        '
        'TextMessage
        '
        Me.TextMessage.BackColor = System.Drawing.Color.White
        Me.TextMessage.Location = New System.Drawing.Point(12, 79)
        Me.TextMessage.Multiline = True
        Me.TextMessage.Name = "TextMessage"
        Me.TextMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMessage.Size = New System.Drawing.Size(456, 214)
        Me.TextMessage.TabIndex = 3
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(72, 13)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(396, 22)
        Me.TextNom.TabIndex = 1
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(12, 12)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(54, 22)
        Me.LabelNom.TabIndex = 28
        Me.LabelNom.Text = "Nom :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextObjet
        '
        Me.TextObjet.BackColor = System.Drawing.Color.White
        Me.TextObjet.Location = New System.Drawing.Point(72, 46)
        Me.TextObjet.Name = "TextObjet"
        Me.TextObjet.Size = New System.Drawing.Size(396, 22)
        Me.TextObjet.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(468, 321)
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(480, 333)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'ContactDir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 333)
        Me.Controls.Add(Me.TextObjet)
        Me.Controls.Add(Me.LabelObjet)
        Me.Controls.Add(Me.BoutonEnvoyé)
        Me.Controls.Add(Me.TextMessage)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ContactDir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contacter"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelObjet As System.Windows.Forms.Label
    Friend WithEvents BoutonEnvoyé As System.Windows.Forms.Button
    Friend WithEvents TextMessage As System.Windows.Forms.TextBox
    Friend WithEvents TextNom As System.Windows.Forms.TextBox
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents TextObjet As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
