<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Paramêtre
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
        Me.Options = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckMessagerie = New System.Windows.Forms.CheckBox()
        Me.GroupConnect = New System.Windows.Forms.GroupBox()
        Me.BoutonNouveau = New System.Windows.Forms.Button()
        Me.BoutonConnection = New System.Windows.Forms.Button()
        Me.TextPass = New System.Windows.Forms.TextBox()
        Me.TextCompte = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabOption = New System.Windows.Forms.TabControl()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Options.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupConnect.SuspendLayout()
        Me.TabOption.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Options
        '
        Me.Options.Controls.Add(Me.GroupBox1)
        Me.Options.Location = New System.Drawing.Point(4, 23)
        Me.Options.Name = "Options"
        Me.Options.Padding = New System.Windows.Forms.Padding(3)
        Me.Options.Size = New System.Drawing.Size(379, 222)
        Me.Options.TabIndex = 0
        Me.Options.Text = "Messagerie"
        Me.Options.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckMessagerie)
        Me.GroupBox1.Controls.Add(Me.GroupConnect)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 212)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Message des directeurs"
        '
        'CheckMessagerie
        '
        Me.CheckMessagerie.AutoSize = True
        Me.CheckMessagerie.Location = New System.Drawing.Point(21, 30)
        Me.CheckMessagerie.Name = "CheckMessagerie"
        Me.CheckMessagerie.Size = New System.Drawing.Size(136, 18)
        Me.CheckMessagerie.TabIndex = 3
        Me.CheckMessagerie.Text = "Activé la messagerie"
        Me.CheckMessagerie.UseVisualStyleBackColor = True
        '
        'GroupConnect
        '
        Me.GroupConnect.Controls.Add(Me.BoutonNouveau)
        Me.GroupConnect.Controls.Add(Me.BoutonConnection)
        Me.GroupConnect.Controls.Add(Me.TextPass)
        Me.GroupConnect.Controls.Add(Me.TextCompte)
        Me.GroupConnect.Controls.Add(Me.Label2)
        Me.GroupConnect.Controls.Add(Me.Label1)
        Me.GroupConnect.Location = New System.Drawing.Point(16, 59)
        Me.GroupConnect.Name = "GroupConnect"
        Me.GroupConnect.Size = New System.Drawing.Size(336, 137)
        Me.GroupConnect.TabIndex = 2
        Me.GroupConnect.TabStop = False
        Me.GroupConnect.Text = "Compte de messagerie"
        '
        'BoutonNouveau
        '
        Me.BoutonNouveau.Location = New System.Drawing.Point(17, 97)
        Me.BoutonNouveau.Name = "BoutonNouveau"
        Me.BoutonNouveau.Size = New System.Drawing.Size(140, 22)
        Me.BoutonNouveau.TabIndex = 5
        Me.BoutonNouveau.Text = "Nouveau compte"
        Me.BoutonNouveau.UseVisualStyleBackColor = True
        '
        'BoutonConnection
        '
        Me.BoutonConnection.Location = New System.Drawing.Point(177, 97)
        Me.BoutonConnection.Name = "BoutonConnection"
        Me.BoutonConnection.Size = New System.Drawing.Size(140, 22)
        Me.BoutonConnection.TabIndex = 4
        Me.BoutonConnection.Text = "Connection"
        Me.BoutonConnection.UseVisualStyleBackColor = True
        '
        'TextPass
        '
        Me.TextPass.Location = New System.Drawing.Point(117, 60)
        Me.TextPass.MaxLength = 40
        Me.TextPass.Name = "TextPass"
        Me.TextPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.TextPass.Size = New System.Drawing.Size(200, 22)
        Me.TextPass.TabIndex = 3
        '
        'TextCompte
        '
        Me.TextCompte.Location = New System.Drawing.Point(117, 28)
        Me.TextCompte.MaxLength = 40
        Me.TextCompte.Name = "TextCompte"
        Me.TextCompte.Size = New System.Drawing.Size(200, 22)
        Me.TextCompte.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mot de passe :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Compte :"
        '
        'TabOption
        '
        Me.TabOption.Controls.Add(Me.Options)
        Me.TabOption.Location = New System.Drawing.Point(13, 13)
        Me.TabOption.Name = "TabOption"
        Me.TabOption.SelectedIndex = 0
        Me.TabOption.Size = New System.Drawing.Size(387, 249)
        Me.TabOption.TabIndex = 6
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 262)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(412, 274)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Paramêtre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(412, 274)
        Me.Controls.Add(Me.TabOption)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Paramêtre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramêtres"
        Me.Options.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupConnect.ResumeLayout(False)
        Me.GroupConnect.PerformLayout()
        Me.TabOption.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Options As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckMessagerie As System.Windows.Forms.CheckBox
    Friend WithEvents GroupConnect As System.Windows.Forms.GroupBox
    Friend WithEvents BoutonNouveau As System.Windows.Forms.Button
    Friend WithEvents BoutonConnection As System.Windows.Forms.Button
    Friend WithEvents TextPass As System.Windows.Forms.TextBox
    Friend WithEvents TextCompte As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabOption As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
