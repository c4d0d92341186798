<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDirCompte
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Textemail2Dir = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Textemail1Dir = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextNomDir = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextCréateur = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextPass2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Creation = New System.Windows.Forms.Button()
        Me.TextPass1 = New System.Windows.Forms.TextBox()
        Me.TextCompte = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Textemail2Dir)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Textemail1Dir)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextNomDir)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextCréateur)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextPass2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Creation)
        Me.GroupBox2.Controls.Add(Me.TextPass1)
        Me.GroupBox2.Controls.Add(Me.TextCompte)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 286)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Compte de diffusion des messages"
        '
        'Textemail2Dir
        '
        Me.Textemail2Dir.Location = New System.Drawing.Point(205, 120)
        Me.Textemail2Dir.MaxLength = 40
        Me.Textemail2Dir.Name = "Textemail2Dir"
        Me.Textemail2Dir.Size = New System.Drawing.Size(200, 22)
        Me.Textemail2Dir.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 14)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Confirmer l'adresse e-mail :"
        '
        'Textemail1Dir
        '
        Me.Textemail1Dir.Location = New System.Drawing.Point(205, 92)
        Me.Textemail1Dir.MaxLength = 40
        Me.Textemail1Dir.Name = "Textemail1Dir"
        Me.Textemail1Dir.Size = New System.Drawing.Size(200, 22)
        Me.Textemail1Dir.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 14)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Adresse e-mail du directeur:"
        '
        'TextNomDir
        '
        Me.TextNomDir.Location = New System.Drawing.Point(205, 64)
        Me.TextNomDir.MaxLength = 40
        Me.TextNomDir.Name = "TextNomDir"
        Me.TextNomDir.Size = New System.Drawing.Size(200, 22)
        Me.TextNomDir.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(189, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Nom du directeur communiquer :"
        '
        'TextCréateur
        '
        Me.TextCréateur.BackColor = System.Drawing.Color.White
        Me.TextCréateur.Location = New System.Drawing.Point(205, 21)
        Me.TextCréateur.MaxLength = 40
        Me.TextCréateur.Name = "TextCréateur"
        Me.TextCréateur.ReadOnly = True
        Me.TextCréateur.Size = New System.Drawing.Size(200, 22)
        Me.TextCréateur.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 14)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Créateur :"
        '
        'TextPass2
        '
        Me.TextPass2.Location = New System.Drawing.Point(205, 219)
        Me.TextPass2.MaxLength = 40
        Me.TextPass2.Name = "TextPass2"
        Me.TextPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.TextPass2.Size = New System.Drawing.Size(200, 22)
        Me.TextPass2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 14)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Confirmation :"
        '
        'Creation
        '
        Me.Creation.Location = New System.Drawing.Point(265, 252)
        Me.Creation.Name = "Creation"
        Me.Creation.Size = New System.Drawing.Size(140, 22)
        Me.Creation.TabIndex = 7
        Me.Creation.Text = "Créé un compte"
        Me.Creation.UseVisualStyleBackColor = True
        '
        'TextPass1
        '
        Me.TextPass1.Location = New System.Drawing.Point(205, 191)
        Me.TextPass1.MaxLength = 40
        Me.TextPass1.Name = "TextPass1"
        Me.TextPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.TextPass1.Size = New System.Drawing.Size(200, 22)
        Me.TextPass1.TabIndex = 5
        '
        'TextCompte
        '
        Me.TextCompte.Location = New System.Drawing.Point(205, 163)
        Me.TextCompte.MaxLength = 40
        Me.TextCompte.Name = "TextCompte"
        Me.TextCompte.Size = New System.Drawing.Size(200, 22)
        Me.TextCompte.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 194)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mot de passe :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nom du compte de messagerie :"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(430, 300)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(442, 312)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'MessageDirCompte
        '
        Me.AcceptButton = Me.Creation
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(442, 312)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "MessageDirCompte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouveau compte de messagerie"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextPass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Creation As System.Windows.Forms.Button
    Friend WithEvents TextPass1 As System.Windows.Forms.TextBox
    Friend WithEvents TextCompte As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Textemail1Dir As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextNomDir As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextCréateur As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Textemail2Dir As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
