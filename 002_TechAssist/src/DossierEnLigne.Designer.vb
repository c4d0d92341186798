<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DossierEnLigne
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DossierEnLigne))
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelCreateur = New System.Windows.Forms.Label()
        Me.TextCreateur = New System.Windows.Forms.TextBox()
        Me.LabelCree = New System.Windows.Forms.Label()
        Me.TextCree = New System.Windows.Forms.TextBox()
        Me.LabelModifie = New System.Windows.Forms.Label()
        Me.TextModifie = New System.Windows.Forms.TextBox()
        Me.LabelResume = New System.Windows.Forms.Label()
        Me.TextResume = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextNote = New System.Windows.Forms.TextBox()
        Me.ButtonModifier = New System.Windows.Forms.Button()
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
        Me.LabelNom.Size = New System.Drawing.Size(150, 22)
        Me.LabelNom.TabIndex = 10
        Me.LabelNom.Text = "Dossier :"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(169, 14)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.ReadOnly = True
        Me.TextNom.Size = New System.Drawing.Size(300, 22)
        Me.TextNom.TabIndex = 0
        '
        'LabelCreateur
        '
        Me.LabelCreateur.Location = New System.Drawing.Point(13, 41)
        Me.LabelCreateur.Name = "LabelCreateur"
        Me.LabelCreateur.Size = New System.Drawing.Size(150, 22)
        Me.LabelCreateur.TabIndex = 11
        Me.LabelCreateur.Text = "Créé par :"
        Me.LabelCreateur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCreateur
        '
        Me.TextCreateur.BackColor = System.Drawing.Color.White
        Me.TextCreateur.Location = New System.Drawing.Point(169, 42)
        Me.TextCreateur.Name = "TextCreateur"
        Me.TextCreateur.ReadOnly = True
        Me.TextCreateur.Size = New System.Drawing.Size(300, 22)
        Me.TextCreateur.TabIndex = 1
        '
        'LabelCree
        '
        Me.LabelCree.Location = New System.Drawing.Point(13, 69)
        Me.LabelCree.Name = "LabelCree"
        Me.LabelCree.Size = New System.Drawing.Size(150, 22)
        Me.LabelCree.TabIndex = 12
        Me.LabelCree.Text = "Créé le :"
        Me.LabelCree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextCree
        '
        Me.TextCree.BackColor = System.Drawing.Color.White
        Me.TextCree.Location = New System.Drawing.Point(169, 70)
        Me.TextCree.Name = "TextCree"
        Me.TextCree.ReadOnly = True
        Me.TextCree.Size = New System.Drawing.Size(300, 22)
        Me.TextCree.TabIndex = 2
        '
        'LabelModifie
        '
        Me.LabelModifie.Location = New System.Drawing.Point(13, 97)
        Me.LabelModifie.Name = "LabelModifie"
        Me.LabelModifie.Size = New System.Drawing.Size(150, 22)
        Me.LabelModifie.TabIndex = 13
        Me.LabelModifie.Text = "Modifié le :"
        Me.LabelModifie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextModifie
        '
        Me.TextModifie.BackColor = System.Drawing.Color.White
        Me.TextModifie.Location = New System.Drawing.Point(169, 98)
        Me.TextModifie.Name = "TextModifie"
        Me.TextModifie.ReadOnly = True
        Me.TextModifie.Size = New System.Drawing.Size(300, 22)
        Me.TextModifie.TabIndex = 3
        '
        'LabelResume
        '
        Me.LabelResume.Location = New System.Drawing.Point(13, 125)
        Me.LabelResume.Name = "LabelResume"
        Me.LabelResume.Size = New System.Drawing.Size(150, 22)
        Me.LabelResume.TabIndex = 14
        Me.LabelResume.Text = "Résumé :"
        Me.LabelResume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextResume
        '
        Me.TextResume.BackColor = System.Drawing.Color.White
        Me.TextResume.Location = New System.Drawing.Point(13, 150)
        Me.TextResume.Multiline = True
        Me.TextResume.Name = "TextResume"
        Me.TextResume.ReadOnly = True
        Me.TextResume.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextResume.Size = New System.Drawing.Size(456, 80)
        Me.TextResume.TabIndex = 4
        '
        'LabelNote
        '
        Me.LabelNote.Location = New System.Drawing.Point(13, 236)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(150, 22)
        Me.LabelNote.TabIndex = 15
        Me.LabelNote.Text = "Notes :"
        Me.LabelNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNote
        '
        Me.TextNote.BackColor = System.Drawing.Color.White
        Me.TextNote.Location = New System.Drawing.Point(13, 261)
        Me.TextNote.Multiline = True
        Me.TextNote.Name = "TextNote"
        Me.TextNote.ReadOnly = True
        Me.TextNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNote.Size = New System.Drawing.Size(456, 220)
        Me.TextNote.TabIndex = 5
        '
        'ButtonModifier
        '
        Me.ButtonModifier.Location = New System.Drawing.Point(319, 487)
        Me.ButtonModifier.Name = "ButtonModifier"
        Me.ButtonModifier.Size = New System.Drawing.Size(150, 22)
        Me.ButtonModifier.TabIndex = 6
        Me.ButtonModifier.Text = "Modifier"
        Me.ButtonModifier.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(470, 510)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(482, 522)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'DossierEnLigne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 522)
        Me.Controls.Add(Me.ButtonModifier)
        Me.Controls.Add(Me.TextNote)
        Me.Controls.Add(Me.LabelNote)
        Me.Controls.Add(Me.TextResume)
        Me.Controls.Add(Me.LabelResume)
        Me.Controls.Add(Me.TextModifie)
        Me.Controls.Add(Me.LabelModifie)
        Me.Controls.Add(Me.TextCree)
        Me.Controls.Add(Me.LabelCree)
        Me.Controls.Add(Me.TextCreateur)
        Me.Controls.Add(Me.LabelCreateur)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DossierEnLigne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dossier en ligne"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelNom As Label
    Friend WithEvents TextNom As TextBox
    Friend WithEvents LabelCreateur As Label
    Friend WithEvents TextCreateur As TextBox
    Friend WithEvents LabelCree As Label
    Friend WithEvents TextCree As TextBox
    Friend WithEvents LabelModifie As Label
    Friend WithEvents TextModifie As TextBox
    Friend WithEvents LabelResume As Label
    Friend WithEvents TextResume As TextBox
    Friend WithEvents LabelNote As Label
    Friend WithEvents TextNote As TextBox
    Friend WithEvents ButtonModifier As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
