<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DossierEnLigneNote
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
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.LabelDossier = New System.Windows.Forms.Label()
        Me.TextNote = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonAouterPJ = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextNom
        '
        Me.TextNom.BackColor = System.Drawing.Color.White
        Me.TextNom.Location = New System.Drawing.Point(16, 38)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(450, 22)
        Me.TextNom.TabIndex = 29
        '
        'LabelDossier
        '
        Me.LabelDossier.Location = New System.Drawing.Point(13, 13)
        Me.LabelDossier.Name = "LabelDossier"
        Me.LabelDossier.Size = New System.Drawing.Size(125, 22)
        Me.LabelDossier.TabIndex = 30
        Me.LabelDossier.Text = "Inscrire votre nom :"
        Me.LabelDossier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextNote
        '
        Me.TextNote.BackColor = System.Drawing.Color.White
        Me.TextNote.Location = New System.Drawing.Point(16, 98)
        Me.TextNote.Multiline = True
        Me.TextNote.Name = "TextNote"
        Me.TextNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextNote.Size = New System.Drawing.Size(450, 200)
        Me.TextNote.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 22)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Note à ajouter :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(470, 331)
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(482, 343)
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'ButtonAouterPJ
        '
        Me.ButtonAouterPJ.Location = New System.Drawing.Point(316, 304)
        Me.ButtonAouterPJ.Name = "ButtonAouterPJ"
        Me.ButtonAouterPJ.Size = New System.Drawing.Size(150, 23)
        Me.ButtonAouterPJ.TabIndex = 35
        Me.ButtonAouterPJ.Text = "Ajouter"
        Me.ButtonAouterPJ.UseVisualStyleBackColor = True
        '
        'DossierEnLigneNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 343)
        Me.Controls.Add(Me.ButtonAouterPJ)
        Me.Controls.Add(Me.TextNote)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextNom)
        Me.Controls.Add(Me.LabelDossier)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DossierEnLigneNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Note"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextNom As TextBox
    Friend WithEvents LabelDossier As Label
    Friend WithEvents TextNote As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ButtonAouterPJ As Button
End Class
