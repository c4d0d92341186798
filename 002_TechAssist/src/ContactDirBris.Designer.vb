<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactDirBris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactDirBris))
        Me.TextDetail = New System.Windows.Forms.TextBox()
        Me.TextOutil = New System.Windows.Forms.TextBox()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.RadioRep = New System.Windows.Forms.RadioButton()
        Me.RadioNRep = New System.Windows.Forms.RadioButton()
        Me.TextDe = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BoutonEnvoyé = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextDetail
        '
        Me.TextDetail.BackColor = System.Drawing.Color.White
        Me.TextDetail.Location = New System.Drawing.Point(15, 206)
        Me.TextDetail.Multiline = True
        Me.TextDetail.Name = "TextDetail"
        Me.TextDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextDetail.Size = New System.Drawing.Size(300, 136)
        Me.TextDetail.TabIndex = 5
        '
        'TextOutil
        '
        Me.TextOutil.BackColor = System.Drawing.Color.White
        Me.TextOutil.Location = New System.Drawing.Point(15, 102)
        Me.TextOutil.Name = "TextOutil"
        Me.TextOutil.Size = New System.Drawing.Size(300, 22)
        Me.TextOutil.TabIndex = 2
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(12, 181)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(150, 22)
        Me.LabelCompagnie.TabIndex = 23
        Me.LabelCompagnie.Text = "Description du problème :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(12, 77)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(183, 22)
        Me.LabelNom.TabIndex = 22
        Me.LabelNom.Text = "Nom de l'outil défectueux :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioRep
        '
        Me.RadioRep.AutoSize = True
        Me.RadioRep.Checked = True
        Me.RadioRep.Location = New System.Drawing.Point(40, 145)
        Me.RadioRep.Name = "RadioRep"
        Me.RadioRep.Size = New System.Drawing.Size(78, 18)
        Me.RadioRep.TabIndex = 3
        Me.RadioRep.TabStop = True
        Me.RadioRep.Text = "Réparable"
        Me.RadioRep.UseVisualStyleBackColor = True
        '
        'RadioNRep
        '
        Me.RadioNRep.AutoSize = True
        Me.RadioNRep.Location = New System.Drawing.Point(189, 145)
        Me.RadioNRep.Name = "RadioNRep"
        Me.RadioNRep.Size = New System.Drawing.Size(101, 18)
        Me.RadioNRep.TabIndex = 4
        Me.RadioNRep.Text = "Non-réparable"
        Me.RadioNRep.UseVisualStyleBackColor = True
        '
        'TextDe
        '
        Me.TextDe.BackColor = System.Drawing.Color.White
        Me.TextDe.Location = New System.Drawing.Point(15, 37)
        Me.TextDe.Name = "TextDe"
        Me.TextDe.Size = New System.Drawing.Size(300, 22)
        Me.TextDe.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 22)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Message en provenance de :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonEnvoyé
        '
        Me.BoutonEnvoyé.Location = New System.Drawing.Point(165, 353)
        Me.BoutonEnvoyé.Name = "BoutonEnvoyé"
        Me.BoutonEnvoyé.Size = New System.Drawing.Size(150, 22)
        Me.BoutonEnvoyé.TabIndex = 6
        Me.BoutonEnvoyé.Text = "Envoyer"
        Me.BoutonEnvoyé.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(318, 376)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 388)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'ContactDirBris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(330, 388)
        Me.Controls.Add(Me.BoutonEnvoyé)
        Me.Controls.Add(Me.TextDe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioNRep)
        Me.Controls.Add(Me.RadioRep)
        Me.Controls.Add(Me.TextDetail)
        Me.Controls.Add(Me.TextOutil)
        Me.Controls.Add(Me.LabelCompagnie)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ContactDirBris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bris de matériel"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextDetail As System.Windows.Forms.TextBox
    Friend WithEvents TextOutil As System.Windows.Forms.TextBox
    Friend WithEvents LabelCompagnie As System.Windows.Forms.Label
    Friend WithEvents LabelNom As System.Windows.Forms.Label
    Friend WithEvents RadioRep As System.Windows.Forms.RadioButton
    Friend WithEvents RadioNRep As System.Windows.Forms.RadioButton
    Friend WithEvents TextDe As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BoutonEnvoyé As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
