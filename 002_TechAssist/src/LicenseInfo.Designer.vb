<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LicenseInfo
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextKey4 = New System.Windows.Forms.TextBox()
        Me.TextKey3 = New System.Windows.Forms.TextBox()
        Me.TextKey2 = New System.Windows.Forms.TextBox()
        Me.TextKey1 = New System.Windows.Forms.TextBox()
        Me.TextCompagnie = New System.Windows.Forms.TextBox()
        Me.TextUser = New System.Windows.Forms.TextBox()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.LabelCompagnie = New System.Windows.Forms.Label()
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.TextExp = New System.Windows.Forms.TextBox()
        Me.LabelRestant = New System.Windows.Forms.Label()
        Me.BoutonRenew = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(248, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 14)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(165, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 14)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(82, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 14)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "-"
        '
        'TextKey4
        '
        Me.TextKey4.BackColor = System.Drawing.Color.White
        Me.TextKey4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextKey4.Location = New System.Drawing.Point(265, 152)
        Me.TextKey4.MaxLength = 5
        Me.TextKey4.Name = "TextKey4"
        Me.TextKey4.ReadOnly = True
        Me.TextKey4.Size = New System.Drawing.Size(60, 22)
        Me.TextKey4.TabIndex = 20
        Me.TextKey4.TabStop = False
        Me.TextKey4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey3
        '
        Me.TextKey3.BackColor = System.Drawing.Color.White
        Me.TextKey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextKey3.Location = New System.Drawing.Point(182, 152)
        Me.TextKey3.MaxLength = 5
        Me.TextKey3.Name = "TextKey3"
        Me.TextKey3.ReadOnly = True
        Me.TextKey3.Size = New System.Drawing.Size(60, 22)
        Me.TextKey3.TabIndex = 19
        Me.TextKey3.TabStop = False
        Me.TextKey3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey2
        '
        Me.TextKey2.BackColor = System.Drawing.Color.White
        Me.TextKey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextKey2.Location = New System.Drawing.Point(99, 152)
        Me.TextKey2.MaxLength = 5
        Me.TextKey2.Name = "TextKey2"
        Me.TextKey2.ReadOnly = True
        Me.TextKey2.Size = New System.Drawing.Size(60, 22)
        Me.TextKey2.TabIndex = 18
        Me.TextKey2.TabStop = False
        Me.TextKey2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextKey1
        '
        Me.TextKey1.BackColor = System.Drawing.Color.White
        Me.TextKey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextKey1.Location = New System.Drawing.Point(16, 152)
        Me.TextKey1.MaxLength = 5
        Me.TextKey1.Name = "TextKey1"
        Me.TextKey1.ReadOnly = True
        Me.TextKey1.Size = New System.Drawing.Size(60, 22)
        Me.TextKey1.TabIndex = 17
        Me.TextKey1.TabStop = False
        Me.TextKey1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextCompagnie
        '
        Me.TextCompagnie.BackColor = System.Drawing.Color.White
        Me.TextCompagnie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextCompagnie.Location = New System.Drawing.Point(16, 95)
        Me.TextCompagnie.Name = "TextCompagnie"
        Me.TextCompagnie.ReadOnly = True
        Me.TextCompagnie.Size = New System.Drawing.Size(312, 22)
        Me.TextCompagnie.TabIndex = 16
        Me.TextCompagnie.TabStop = False
        '
        'TextUser
        '
        Me.TextUser.BackColor = System.Drawing.Color.White
        Me.TextUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextUser.Location = New System.Drawing.Point(16, 38)
        Me.TextUser.Name = "TextUser"
        Me.TextUser.ReadOnly = True
        Me.TextUser.Size = New System.Drawing.Size(312, 22)
        Me.TextUser.TabIndex = 15
        Me.TextUser.TabStop = False
        '
        'LabelLicense
        '
        Me.LabelLicense.Location = New System.Drawing.Point(13, 127)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(300, 22)
        Me.LabelLicense.TabIndex = 14
        Me.LabelLicense.Text = "License :"
        Me.LabelLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompagnie
        '
        Me.LabelCompagnie.Location = New System.Drawing.Point(13, 70)
        Me.LabelCompagnie.Name = "LabelCompagnie"
        Me.LabelCompagnie.Size = New System.Drawing.Size(300, 22)
        Me.LabelCompagnie.TabIndex = 13
        Me.LabelCompagnie.Text = "Nom de la compagnie :"
        Me.LabelCompagnie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNom
        '
        Me.LabelNom.Location = New System.Drawing.Point(13, 13)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(300, 22)
        Me.LabelNom.TabIndex = 12
        Me.LabelNom.Text = "Nom de l'utilisateur :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextExp
        '
        Me.TextExp.BackColor = System.Drawing.Color.White
        Me.TextExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextExp.Location = New System.Drawing.Point(16, 212)
        Me.TextExp.Name = "TextExp"
        Me.TextExp.ReadOnly = True
        Me.TextExp.Size = New System.Drawing.Size(312, 22)
        Me.TextExp.TabIndex = 25
        Me.TextExp.TabStop = False
        '
        'LabelRestant
        '
        Me.LabelRestant.Location = New System.Drawing.Point(16, 187)
        Me.LabelRestant.Name = "LabelRestant"
        Me.LabelRestant.Size = New System.Drawing.Size(300, 22)
        Me.LabelRestant.TabIndex = 24
        Me.LabelRestant.Text = "Jours restant :"
        Me.LabelRestant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoutonRenew
        '
        Me.BoutonRenew.Location = New System.Drawing.Point(16, 250)
        Me.BoutonRenew.Name = "BoutonRenew"
        Me.BoutonRenew.Size = New System.Drawing.Size(312, 22)
        Me.BoutonRenew.TabIndex = 26
        Me.BoutonRenew.Text = "Demander un renouvellement de la license"
        Me.BoutonRenew.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(333, 276)
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(345, 288)
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'LicenseInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(345, 288)
        Me.Controls.Add(Me.BoutonRenew)
        Me.Controls.Add(Me.TextExp)
        Me.Controls.Add(Me.LabelRestant)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextKey4)
        Me.Controls.Add(Me.TextKey3)
        Me.Controls.Add(Me.TextKey2)
        Me.Controls.Add(Me.TextKey1)
        Me.Controls.Add(Me.TextCompagnie)
        Me.Controls.Add(Me.TextUser)
        Me.Controls.Add(Me.LabelLicense)
        Me.Controls.Add(Me.LabelCompagnie)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License TechAssit"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextKey4 As TextBox
    Friend WithEvents TextKey3 As TextBox
    Friend WithEvents TextKey2 As TextBox
    Friend WithEvents TextKey1 As TextBox
    Friend WithEvents TextCompagnie As TextBox
    Friend WithEvents TextUser As TextBox
    Friend WithEvents LabelLicense As Label
    Friend WithEvents LabelCompagnie As Label
    Friend WithEvents LabelNom As Label
    Friend WithEvents TextExp As TextBox
    Friend WithEvents LabelRestant As Label
    Friend WithEvents BoutonRenew As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
