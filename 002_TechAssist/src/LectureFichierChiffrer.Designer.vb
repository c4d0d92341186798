<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LectureFichierChiffrer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LectureFichierChiffrer))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnrégistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrégistrerSousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiffrageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiffrerLeTexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DéchiffrerLeTexteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxInput = New System.Windows.Forms.GroupBox()
        Me.TextInput = New System.Windows.Forms.TextBox()
        Me.GroupBoxOutput = New System.Windows.Forms.GroupBox()
        Me.TextOutput = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxInput.SuspendLayout()
        Me.GroupBoxOutput.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.ChiffrageToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirToolStripMenuItem, Me.ToolStripSeparator1, Me.EnrégistrerToolStripMenuItem, Me.EnrégistrerSousToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OuvrirToolStripMenuItem.Text = "Ouvrir un fichier chiffrer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(198, 6)
        '
        'EnrégistrerToolStripMenuItem
        '
        Me.EnrégistrerToolStripMenuItem.Enabled = False
        Me.EnrégistrerToolStripMenuItem.Name = "EnrégistrerToolStripMenuItem"
        Me.EnrégistrerToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EnrégistrerToolStripMenuItem.Text = "Enrégistrer"
        '
        'EnrégistrerSousToolStripMenuItem
        '
        Me.EnrégistrerSousToolStripMenuItem.Name = "EnrégistrerSousToolStripMenuItem"
        Me.EnrégistrerSousToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EnrégistrerSousToolStripMenuItem.Text = "Enrégistrer sous"
        '
        'ChiffrageToolStripMenuItem
        '
        Me.ChiffrageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChiffrerLeTexteToolStripMenuItem, Me.DéchiffrerLeTexteToolStripMenuItem})
        Me.ChiffrageToolStripMenuItem.Name = "ChiffrageToolStripMenuItem"
        Me.ChiffrageToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.ChiffrageToolStripMenuItem.Text = "Chiffrage"
        '
        'ChiffrerLeTexteToolStripMenuItem
        '
        Me.ChiffrerLeTexteToolStripMenuItem.Name = "ChiffrerLeTexteToolStripMenuItem"
        Me.ChiffrerLeTexteToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ChiffrerLeTexteToolStripMenuItem.Text = "Chiffrer le texte"
        '
        'DéchiffrerLeTexteToolStripMenuItem
        '
        Me.DéchiffrerLeTexteToolStripMenuItem.Name = "DéchiffrerLeTexteToolStripMenuItem"
        Me.DéchiffrerLeTexteToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.DéchiffrerLeTexteToolStripMenuItem.Text = "Déchiffrer le texte"
        '
        'GroupBoxInput
        '
        Me.GroupBoxInput.Controls.Add(Me.TextInput)
        Me.GroupBoxInput.Location = New System.Drawing.Point(13, 37)
        Me.GroupBoxInput.Name = "GroupBoxInput"
        Me.GroupBoxInput.Size = New System.Drawing.Size(785, 606)
        Me.GroupBoxInput.TabIndex = 2
        Me.GroupBoxInput.TabStop = False
        Me.GroupBoxInput.Text = "Texte source"
        '
        'TextInput
        '
        Me.TextInput.Location = New System.Drawing.Point(5, 21)
        Me.TextInput.Multiline = True
        Me.TextInput.Name = "TextInput"
        Me.TextInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextInput.Size = New System.Drawing.Size(774, 579)
        Me.TextInput.TabIndex = 1
        '
        'GroupBoxOutput
        '
        Me.GroupBoxOutput.Controls.Add(Me.TextOutput)
        Me.GroupBoxOutput.Location = New System.Drawing.Point(804, 37)
        Me.GroupBoxOutput.Name = "GroupBoxOutput"
        Me.GroupBoxOutput.Size = New System.Drawing.Size(190, 606)
        Me.GroupBoxOutput.TabIndex = 3
        Me.GroupBoxOutput.TabStop = False
        Me.GroupBoxOutput.Text = "Texte chiffré"
        '
        'TextOutput
        '
        Me.TextOutput.BackColor = System.Drawing.Color.White
        Me.TextOutput.Location = New System.Drawing.Point(5, 21)
        Me.TextOutput.Multiline = True
        Me.TextOutput.Name = "TextOutput"
        Me.TextOutput.ReadOnly = True
        Me.TextOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextOutput.Size = New System.Drawing.Size(179, 579)
        Me.TextOutput.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(996, 619)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1008, 631)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'LectureFichierChiffrer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 656)
        Me.Controls.Add(Me.GroupBoxOutput)
        Me.Controls.Add(Me.GroupBoxInput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LectureFichierChiffrer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chiffrage"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxInput.ResumeLayout(False)
        Me.GroupBoxInput.PerformLayout()
        Me.GroupBoxOutput.ResumeLayout(False)
        Me.GroupBoxOutput.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents GroupBoxInput As GroupBox
    Friend WithEvents TextInput As TextBox
    Friend WithEvents GroupBoxOutput As GroupBox
    Friend WithEvents TextOutput As TextBox
    Friend WithEvents FichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OuvrirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents EnrégistrerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnrégistrerSousToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChiffrageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChiffrerLeTexteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DéchiffrerLeTexteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
