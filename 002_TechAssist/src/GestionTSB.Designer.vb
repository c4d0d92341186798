<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionTSB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionTSB))
        Me.GroupListe = New System.Windows.Forms.GroupBox()
        Me.ListTSB = New System.Windows.Forms.ListBox()
        Me.GroupBulletin = New System.Windows.Forms.GroupBox()
        Me.LabelNumero = New System.Windows.Forms.Label()
        Me.TextTSBNumero = New System.Windows.Forms.TextBox()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.ComboTSBType = New System.Windows.Forms.ComboBox()
        Me.LabelModele = New System.Windows.Forms.Label()
        Me.TextTSBModele = New System.Windows.Forms.TextBox()
        Me.LabelAnnee = New System.Windows.Forms.Label()
        Me.TextTSBAnnee = New System.Windows.Forms.TextBox()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.TextTSBDescription = New System.Windows.Forms.TextBox()
        Me.LabelDocument = New System.Windows.Forms.Label()
        Me.TextTSBDocument = New System.Windows.Forms.TextBox()
        Me.BoutonTSBDocument = New System.Windows.Forms.Button()
        Me.BoutonTSBAjout = New System.Windows.Forms.Button()
        Me.BoutonTSBModif = New System.Windows.Forms.Button()
        Me.BoutonTSBSupp = New System.Windows.Forms.Button()
        Me.OpenDocument = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupListe.SuspendLayout()
        Me.GroupBulletin.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupListe
        '
        Me.GroupListe.Controls.Add(Me.ListTSB)
        Me.GroupListe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupListe.Location = New System.Drawing.Point(13, 13)
        Me.GroupListe.Name = "GroupListe"
        Me.GroupListe.Size = New System.Drawing.Size(220, 420)
        Me.GroupListe.TabIndex = 0
        Me.GroupListe.TabStop = False
        Me.GroupListe.Text = "Bulletins"
        '
        'ListTSB
        '
        Me.ListTSB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListTSB.FormattingEnabled = True
        Me.ListTSB.ItemHeight = 14
        Me.ListTSB.Location = New System.Drawing.Point(10, 22)
        Me.ListTSB.Name = "ListTSB"
        Me.ListTSB.Size = New System.Drawing.Size(200, 382)
        Me.ListTSB.Sorted = True
        Me.ListTSB.TabIndex = 0
        '
        'GroupBulletin
        '
        Me.GroupBulletin.Controls.Add(Me.LabelNumero)
        Me.GroupBulletin.Controls.Add(Me.TextTSBNumero)
        Me.GroupBulletin.Controls.Add(Me.LabelType)
        Me.GroupBulletin.Controls.Add(Me.ComboTSBType)
        Me.GroupBulletin.Controls.Add(Me.LabelModele)
        Me.GroupBulletin.Controls.Add(Me.TextTSBModele)
        Me.GroupBulletin.Controls.Add(Me.LabelAnnee)
        Me.GroupBulletin.Controls.Add(Me.TextTSBAnnee)
        Me.GroupBulletin.Controls.Add(Me.LabelDescription)
        Me.GroupBulletin.Controls.Add(Me.TextTSBDescription)
        Me.GroupBulletin.Controls.Add(Me.LabelDocument)
        Me.GroupBulletin.Controls.Add(Me.TextTSBDocument)
        Me.GroupBulletin.Controls.Add(Me.BoutonTSBDocument)
        Me.GroupBulletin.Controls.Add(Me.BoutonTSBAjout)
        Me.GroupBulletin.Controls.Add(Me.BoutonTSBModif)
        Me.GroupBulletin.Controls.Add(Me.BoutonTSBSupp)
        Me.GroupBulletin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBulletin.Location = New System.Drawing.Point(239, 13)
        Me.GroupBulletin.Name = "GroupBulletin"
        Me.GroupBulletin.Size = New System.Drawing.Size(448, 420)
        Me.GroupBulletin.TabIndex = 1
        Me.GroupBulletin.TabStop = False
        Me.GroupBulletin.Text = "Bulletin"
        '
        'LabelNumero
        '
        Me.LabelNumero.Location = New System.Drawing.Point(10, 25)
        Me.LabelNumero.Name = "LabelNumero"
        Me.LabelNumero.Size = New System.Drawing.Size(150, 20)
        Me.LabelNumero.TabIndex = 10
        Me.LabelNumero.Text = "Numéro du bulletin :"
        '
        'TextTSBNumero
        '
        Me.TextTSBNumero.Location = New System.Drawing.Point(165, 22)
        Me.TextTSBNumero.Name = "TextTSBNumero"
        Me.TextTSBNumero.Size = New System.Drawing.Size(270, 22)
        Me.TextTSBNumero.TabIndex = 0
        '
        'LabelType
        '
        Me.LabelType.Location = New System.Drawing.Point(10, 55)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(150, 20)
        Me.LabelType.TabIndex = 11
        Me.LabelType.Text = "Type :"
        '
        'ComboTSBType
        '
        Me.ComboTSBType.FormattingEnabled = True
        Me.ComboTSBType.Items.AddRange(New Object() {"TSB", "TT"})
        Me.ComboTSBType.Location = New System.Drawing.Point(165, 52)
        Me.ComboTSBType.Name = "ComboTSBType"
        Me.ComboTSBType.Size = New System.Drawing.Size(270, 22)
        Me.ComboTSBType.TabIndex = 1
        '
        'LabelModele
        '
        Me.LabelModele.Location = New System.Drawing.Point(10, 85)
        Me.LabelModele.Name = "LabelModele"
        Me.LabelModele.Size = New System.Drawing.Size(150, 20)
        Me.LabelModele.TabIndex = 12
        Me.LabelModele.Text = "Modèle :"
        '
        'TextTSBModele
        '
        Me.TextTSBModele.Location = New System.Drawing.Point(165, 82)
        Me.TextTSBModele.Name = "TextTSBModele"
        Me.TextTSBModele.Size = New System.Drawing.Size(270, 22)
        Me.TextTSBModele.TabIndex = 2
        '
        'LabelAnnee
        '
        Me.LabelAnnee.Location = New System.Drawing.Point(10, 115)
        Me.LabelAnnee.Name = "LabelAnnee"
        Me.LabelAnnee.Size = New System.Drawing.Size(150, 20)
        Me.LabelAnnee.TabIndex = 13
        Me.LabelAnnee.Text = "Année :"
        '
        'TextTSBAnnee
        '
        Me.TextTSBAnnee.Location = New System.Drawing.Point(165, 112)
        Me.TextTSBAnnee.Name = "TextTSBAnnee"
        Me.TextTSBAnnee.Size = New System.Drawing.Size(270, 22)
        Me.TextTSBAnnee.TabIndex = 3
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(10, 145)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(150, 20)
        Me.LabelDescription.TabIndex = 14
        Me.LabelDescription.Text = "Description :"
        '
        'TextTSBDescription
        '
        Me.TextTSBDescription.Location = New System.Drawing.Point(165, 142)
        Me.TextTSBDescription.Name = "TextTSBDescription"
        Me.TextTSBDescription.Size = New System.Drawing.Size(270, 22)
        Me.TextTSBDescription.TabIndex = 4
        '
        'LabelDocument
        '
        Me.LabelDocument.Location = New System.Drawing.Point(10, 175)
        Me.LabelDocument.Name = "LabelDocument"
        Me.LabelDocument.Size = New System.Drawing.Size(150, 20)
        Me.LabelDocument.TabIndex = 15
        Me.LabelDocument.Text = "Document :"
        '
        'TextTSBDocument
        '
        Me.TextTSBDocument.Location = New System.Drawing.Point(165, 172)
        Me.TextTSBDocument.Name = "TextTSBDocument"
        Me.TextTSBDocument.Size = New System.Drawing.Size(190, 22)
        Me.TextTSBDocument.TabIndex = 5
        '
        'BoutonTSBDocument
        '
        Me.BoutonTSBDocument.Location = New System.Drawing.Point(360, 171)
        Me.BoutonTSBDocument.Name = "BoutonTSBDocument"
        Me.BoutonTSBDocument.Size = New System.Drawing.Size(75, 24)
        Me.BoutonTSBDocument.TabIndex = 6
        Me.BoutonTSBDocument.Text = "Parcourir"
        Me.BoutonTSBDocument.UseVisualStyleBackColor = True
        '
        'BoutonTSBAjout
        '
        Me.BoutonTSBAjout.Location = New System.Drawing.Point(10, 325)
        Me.BoutonTSBAjout.Name = "BoutonTSBAjout"
        Me.BoutonTSBAjout.Size = New System.Drawing.Size(425, 24)
        Me.BoutonTSBAjout.TabIndex = 7
        Me.BoutonTSBAjout.Text = "Ajouter le nouveau bulletin"
        Me.BoutonTSBAjout.UseVisualStyleBackColor = True
        '
        'BoutonTSBModif
        '
        Me.BoutonTSBModif.Location = New System.Drawing.Point(10, 355)
        Me.BoutonTSBModif.Name = "BoutonTSBModif"
        Me.BoutonTSBModif.Size = New System.Drawing.Size(425, 24)
        Me.BoutonTSBModif.TabIndex = 8
        Me.BoutonTSBModif.Text = "Modifier le bulletin sélectionné"
        Me.BoutonTSBModif.UseVisualStyleBackColor = True
        '
        'BoutonTSBSupp
        '
        Me.BoutonTSBSupp.Location = New System.Drawing.Point(10, 385)
        Me.BoutonTSBSupp.Name = "BoutonTSBSupp"
        Me.BoutonTSBSupp.Size = New System.Drawing.Size(425, 24)
        Me.BoutonTSBSupp.TabIndex = 9
        Me.BoutonTSBSupp.Text = "Supprimer la sélection"
        Me.BoutonTSBSupp.UseVisualStyleBackColor = True
        '
        'OpenDocument
        '
        Me.OpenDocument.Filter = "Document (*.pdf;*.htm;*.html)|*.pdf;*.htm;*.html|Tous les fichiers (*.*)|*.*"
        Me.OpenDocument.Title = "Document du bulletin"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(688, 433)
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(700, 445)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'GestionTSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 445)
        Me.Controls.Add(Me.GroupBulletin)
        Me.Controls.Add(Me.GroupListe)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GestionTSB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des bulletins de service"
        Me.GroupListe.ResumeLayout(False)
        Me.GroupBulletin.ResumeLayout(False)
        Me.GroupBulletin.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupListe As GroupBox
    Friend WithEvents ListTSB As ListBox
    Friend WithEvents GroupBulletin As GroupBox
    Friend WithEvents LabelNumero As Label
    Friend WithEvents TextTSBNumero As TextBox
    Friend WithEvents LabelType As Label
    Friend WithEvents ComboTSBType As ComboBox
    Friend WithEvents LabelModele As Label
    Friend WithEvents TextTSBModele As TextBox
    Friend WithEvents LabelAnnee As Label
    Friend WithEvents TextTSBAnnee As TextBox
    Friend WithEvents LabelDescription As Label
    Friend WithEvents TextTSBDescription As TextBox
    Friend WithEvents LabelDocument As Label
    Friend WithEvents TextTSBDocument As TextBox
    Friend WithEvents BoutonTSBDocument As Button
    Friend WithEvents BoutonTSBAjout As Button
    Friend WithEvents BoutonTSBModif As Button
    Friend WithEvents BoutonTSBSupp As Button
    Friend WithEvents OpenDocument As OpenFileDialog
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
