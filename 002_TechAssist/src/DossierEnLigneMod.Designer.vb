<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DossierEnLigneMod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DossierEnLigneMod))
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelResume = New System.Windows.Forms.Label()
        Me.TextResume = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextNote = New System.Windows.Forms.TextBox()
        Me.ButtonNote = New System.Windows.Forms.Button()
        Me.ButtonEnregistrer = New System.Windows.Forms.Button()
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
        Me.TextNom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextNom.Location = New System.Drawing.Point(169, 14)
        Me.TextNom.MaxLength = 30
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(300, 22)
        Me.TextNom.TabIndex = 0
        '
        'LabelResume
        '
        Me.LabelResume.Location = New System.Drawing.Point(13, 41)
        Me.LabelResume.Name = "LabelResume"
        Me.LabelResume.Size = New System.Drawing.Size(150, 22)
        Me.LabelResume.TabIndex = 11
        Me.LabelResume.Text = "Résumé :"
        Me.LabelResume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextResume
        '
        Me.TextResume.BackColor = System.Drawing.Color.White
        Me.TextResume.Location = New System.Drawing.Point(13, 66)
        Me.TextResume.Multiline = True
        Me.TextResume.Name = "TextResume"
        Me.TextResume.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextResume.Size = New System.Drawing.Size(456, 80)
        Me.TextResume.TabIndex = 1
        '
        'LabelNote
        '
        Me.LabelNote.Location = New System.Drawing.Point(13, 152)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(150, 22)
        Me.LabelNote.TabIndex = 12
        Me.LabelNote.Text = "Notes :"
        Me.LabelNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNote
        '
        Me.TextNote.BackColor = System.Drawing.Color.White
        Me.TextNote.Location = New System.Drawing.Point(13, 177)
        Me.TextNote.Multiline = True
        Me.TextNote.Name = "TextNote"
        Me.TextNote.ReadOnly = True
        Me.TextNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNote.Size = New System.Drawing.Size(456, 220)
        Me.TextNote.TabIndex = 2
        '
        'ButtonNote
        '
        Me.ButtonNote.Location = New System.Drawing.Point(13, 403)
        Me.ButtonNote.Name = "ButtonNote"
        Me.ButtonNote.Size = New System.Drawing.Size(150, 22)
        Me.ButtonNote.TabIndex = 3
        Me.ButtonNote.Text = "Ajouter une note"
        Me.ButtonNote.UseVisualStyleBackColor = True
        '
        'ButtonEnregistrer
        '
        Me.ButtonEnregistrer.Location = New System.Drawing.Point(319, 403)
        Me.ButtonEnregistrer.Name = "ButtonEnregistrer"
        Me.ButtonEnregistrer.Size = New System.Drawing.Size(150, 22)
        Me.ButtonEnregistrer.TabIndex = 4
        Me.ButtonEnregistrer.Text = "Enregistrer"
        Me.ButtonEnregistrer.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(470, 426)
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(482, 438)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'DossierEnLigneMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 438)
        Me.Controls.Add(Me.ButtonEnregistrer)
        Me.Controls.Add(Me.ButtonNote)
        Me.Controls.Add(Me.TextNote)
        Me.Controls.Add(Me.LabelNote)
        Me.Controls.Add(Me.TextResume)
        Me.Controls.Add(Me.LabelResume)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DossierEnLigneMod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dossier en ligne"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelNom As Label
    Friend WithEvents TextNom As TextBox
    Friend WithEvents LabelResume As Label
    Friend WithEvents TextResume As TextBox
    Friend WithEvents LabelNote As Label
    Public WithEvents TextNote As TextBox
    Friend WithEvents ButtonNote As Button
    Friend WithEvents ButtonEnregistrer As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
