<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Abreviation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Abreviation))
        Me.GridAbreviation = New System.Windows.Forms.DataGridView()
        Me.DescriptionNom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionAng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionFr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupAbreviation = New System.Windows.Forms.GroupBox()
        Me.LabelAbreviation = New System.Windows.Forms.Label()
        Me.TextAbreviation = New System.Windows.Forms.TextBox()
        Me.LabelAnglais = New System.Windows.Forms.Label()
        Me.TextAnglais = New System.Windows.Forms.TextBox()
        Me.LabelFrancais = New System.Windows.Forms.Label()
        Me.TextFrancais = New System.Windows.Forms.TextBox()
        Me.BoutonAbreviationAjout = New System.Windows.Forms.Button()
        Me.BoutonAbreviationModif = New System.Windows.Forms.Button()
        Me.BoutonAbreviationSupp = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.GridAbreviation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupAbreviation.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridAbreviation
        '
        Me.GridAbreviation.AllowUserToAddRows = False
        Me.GridAbreviation.AllowUserToDeleteRows = False
        Me.GridAbreviation.AllowUserToResizeRows = False
        Me.GridAbreviation.BackgroundColor = System.Drawing.Color.White
        Me.GridAbreviation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAbreviation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DescriptionNom, Me.DescriptionAng, Me.DescriptionFr})
        Me.GridAbreviation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridAbreviation.Location = New System.Drawing.Point(13, 13)
        Me.GridAbreviation.MultiSelect = False
        Me.GridAbreviation.Name = "GridAbreviation"
        Me.GridAbreviation.ReadOnly = True
        Me.GridAbreviation.RowHeadersVisible = False
        Me.GridAbreviation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAbreviation.Size = New System.Drawing.Size(600, 420)
        Me.GridAbreviation.TabIndex = 0
        '
        'DescriptionNom
        '
        Me.DescriptionNom.HeaderText = "Nom"
        Me.DescriptionNom.Name = "DescriptionNom"
        Me.DescriptionNom.ReadOnly = True
        Me.DescriptionNom.Width = 90
        '
        'DescriptionAng
        '
        Me.DescriptionAng.HeaderText = "Description (Anglais)"
        Me.DescriptionAng.Name = "DescriptionAng"
        Me.DescriptionAng.ReadOnly = True
        Me.DescriptionAng.Width = 250
        '
        'DescriptionFr
        '
        Me.DescriptionFr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionFr.HeaderText = "Description (Français)"
        Me.DescriptionFr.Name = "DescriptionFr"
        Me.DescriptionFr.ReadOnly = True
        '
        'GroupAbreviation
        '
        Me.GroupAbreviation.Controls.Add(Me.LabelAbreviation)
        Me.GroupAbreviation.Controls.Add(Me.TextAbreviation)
        Me.GroupAbreviation.Controls.Add(Me.LabelAnglais)
        Me.GroupAbreviation.Controls.Add(Me.TextAnglais)
        Me.GroupAbreviation.Controls.Add(Me.LabelFrancais)
        Me.GroupAbreviation.Controls.Add(Me.TextFrancais)
        Me.GroupAbreviation.Controls.Add(Me.BoutonAbreviationAjout)
        Me.GroupAbreviation.Controls.Add(Me.BoutonAbreviationModif)
        Me.GroupAbreviation.Controls.Add(Me.BoutonAbreviationSupp)
        Me.GroupAbreviation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAbreviation.Location = New System.Drawing.Point(619, 13)
        Me.GroupAbreviation.Name = "GroupAbreviation"
        Me.GroupAbreviation.Size = New System.Drawing.Size(220, 420)
        Me.GroupAbreviation.TabIndex = 1
        Me.GroupAbreviation.TabStop = False
        Me.GroupAbreviation.Text = "Abréviation"
        '
        'LabelAbreviation
        '
        Me.LabelAbreviation.Location = New System.Drawing.Point(10, 25)
        Me.LabelAbreviation.Name = "LabelAbreviation"
        Me.LabelAbreviation.Size = New System.Drawing.Size(200, 20)
        Me.LabelAbreviation.TabIndex = 6
        Me.LabelAbreviation.Text = "Abréviation :"
        '
        'TextAbreviation
        '
        Me.TextAbreviation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextAbreviation.Location = New System.Drawing.Point(10, 47)
        Me.TextAbreviation.MaxLength = 30
        Me.TextAbreviation.Name = "TextAbreviation"
        Me.TextAbreviation.Size = New System.Drawing.Size(200, 22)
        Me.TextAbreviation.TabIndex = 0
        '
        'LabelAnglais
        '
        Me.LabelAnglais.Location = New System.Drawing.Point(10, 85)
        Me.LabelAnglais.Name = "LabelAnglais"
        Me.LabelAnglais.Size = New System.Drawing.Size(200, 20)
        Me.LabelAnglais.TabIndex = 7
        Me.LabelAnglais.Text = "Description (Anglais) :"
        '
        'TextAnglais
        '
        Me.TextAnglais.Location = New System.Drawing.Point(10, 107)
        Me.TextAnglais.Name = "TextAnglais"
        Me.TextAnglais.Size = New System.Drawing.Size(200, 22)
        Me.TextAnglais.TabIndex = 1
        '
        'LabelFrancais
        '
        Me.LabelFrancais.Location = New System.Drawing.Point(10, 145)
        Me.LabelFrancais.Name = "LabelFrancais"
        Me.LabelFrancais.Size = New System.Drawing.Size(200, 20)
        Me.LabelFrancais.TabIndex = 8
        Me.LabelFrancais.Text = "Description (Français) :"
        '
        'TextFrancais
        '
        Me.TextFrancais.Location = New System.Drawing.Point(10, 167)
        Me.TextFrancais.Name = "TextFrancais"
        Me.TextFrancais.Size = New System.Drawing.Size(200, 22)
        Me.TextFrancais.TabIndex = 2
        '
        'BoutonAbreviationAjout
        '
        Me.BoutonAbreviationAjout.Location = New System.Drawing.Point(10, 325)
        Me.BoutonAbreviationAjout.Name = "BoutonAbreviationAjout"
        Me.BoutonAbreviationAjout.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAbreviationAjout.TabIndex = 3
        Me.BoutonAbreviationAjout.Text = "Ajouter l'abréviation"
        Me.BoutonAbreviationAjout.UseVisualStyleBackColor = True
        '
        'BoutonAbreviationModif
        '
        Me.BoutonAbreviationModif.Location = New System.Drawing.Point(10, 355)
        Me.BoutonAbreviationModif.Name = "BoutonAbreviationModif"
        Me.BoutonAbreviationModif.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAbreviationModif.TabIndex = 4
        Me.BoutonAbreviationModif.Text = "Modifier la sélection"
        Me.BoutonAbreviationModif.UseVisualStyleBackColor = True
        '
        'BoutonAbreviationSupp
        '
        Me.BoutonAbreviationSupp.Location = New System.Drawing.Point(10, 385)
        Me.BoutonAbreviationSupp.Name = "BoutonAbreviationSupp"
        Me.BoutonAbreviationSupp.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAbreviationSupp.TabIndex = 5
        Me.BoutonAbreviationSupp.Text = "Supprimer la sélection"
        Me.BoutonAbreviationSupp.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(840, 433)
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(852, 445)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Abreviation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(852, 445)
        Me.Controls.Add(Me.GroupAbreviation)
        Me.Controls.Add(Me.GridAbreviation)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Abreviation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des abréviations"
        CType(Me.GridAbreviation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupAbreviation.ResumeLayout(False)
        Me.GroupAbreviation.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridAbreviation As DataGridView
    Friend WithEvents DescriptionNom As DataGridViewTextBoxColumn
    Friend WithEvents DescriptionAng As DataGridViewTextBoxColumn
    Friend WithEvents DescriptionFr As DataGridViewTextBoxColumn
    Friend WithEvents GroupAbreviation As GroupBox
    Friend WithEvents LabelAbreviation As Label
    Friend WithEvents TextAbreviation As TextBox
    Friend WithEvents LabelAnglais As Label
    Friend WithEvents TextAnglais As TextBox
    Friend WithEvents LabelFrancais As Label
    Friend WithEvents TextFrancais As TextBox
    Friend WithEvents BoutonAbreviationAjout As Button
    Friend WithEvents BoutonAbreviationModif As Button
    Friend WithEvents BoutonAbreviationSupp As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
