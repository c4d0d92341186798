<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportPrep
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportPrep))
        Me.GroupVersionCourrante = New System.Windows.Forms.GroupBox()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.LabelMod = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelTypeModification = New System.Windows.Forms.Label()
        Me.LabelVersionDate = New System.Windows.Forms.Label()
        Me.LabelVersionInstaller = New System.Windows.Forms.Label()
        Me.GroupNouvelleVersion = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextNVersion3 = New System.Windows.Forms.TextBox()
        Me.TextNVersion2 = New System.Windows.Forms.TextBox()
        Me.LabelServeur = New System.Windows.Forms.Label()
        Me.LabelPreparation = New System.Windows.Forms.Label()
        Me.LabelBDLock = New System.Windows.Forms.Label()
        Me.BoutonAnnulerPreparation = New System.Windows.Forms.Button()
        Me.BoutonExporter = New System.Windows.Forms.Button()
        Me.BoutonPreparer = New System.Windows.Forms.Button()
        Me.TextNVersion1 = New System.Windows.Forms.TextBox()
        Me.LabelNewVersion = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupVersionCourrante.SuspendLayout()
        Me.GroupNouvelleVersion.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupVersionCourrante
        '
        Me.GroupVersionCourrante.Controls.Add(Me.LabelDate)
        Me.GroupVersionCourrante.Controls.Add(Me.LabelMod)
        Me.GroupVersionCourrante.Controls.Add(Me.LabelVersion)
        Me.GroupVersionCourrante.Controls.Add(Me.LabelTypeModification)
        Me.GroupVersionCourrante.Controls.Add(Me.LabelVersionDate)
        Me.GroupVersionCourrante.Controls.Add(Me.LabelVersionInstaller)
        Me.GroupVersionCourrante.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupVersionCourrante.Location = New System.Drawing.Point(13, 13)
        Me.GroupVersionCourrante.Name = "GroupVersionCourrante"
        Me.GroupVersionCourrante.Size = New System.Drawing.Size(544, 87)
        Me.GroupVersionCourrante.TabIndex = 33
        Me.GroupVersionCourrante.TabStop = False
        Me.GroupVersionCourrante.Text = "Version courrante"
        '
        'LabelDate
        '
        Me.LabelDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDate.Location = New System.Drawing.Point(168, 38)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(172, 20)
        Me.LabelDate.TabIndex = 30
        Me.LabelDate.Text = "Date"
        Me.LabelDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMod
        '
        Me.LabelMod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMod.Location = New System.Drawing.Point(168, 58)
        Me.LabelMod.Name = "LabelMod"
        Me.LabelMod.Size = New System.Drawing.Size(224, 20)
        Me.LabelMod.TabIndex = 29
        Me.LabelMod.Text = "Modifié"
        Me.LabelMod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(168, 18)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(166, 20)
        Me.LabelVersion.TabIndex = 26
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTypeModification
        '
        Me.LabelTypeModification.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTypeModification.Location = New System.Drawing.Point(6, 58)
        Me.LabelTypeModification.Name = "LabelTypeModification"
        Me.LabelTypeModification.Size = New System.Drawing.Size(160, 20)
        Me.LabelTypeModification.TabIndex = 25
        Me.LabelTypeModification.Text = "Type de modification :"
        Me.LabelTypeModification.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersionDate
        '
        Me.LabelVersionDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersionDate.Location = New System.Drawing.Point(6, 38)
        Me.LabelVersionDate.Name = "LabelVersionDate"
        Me.LabelVersionDate.Size = New System.Drawing.Size(160, 20)
        Me.LabelVersionDate.TabIndex = 24
        Me.LabelVersionDate.Text = "Date de la B-D :"
        Me.LabelVersionDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersionInstaller
        '
        Me.LabelVersionInstaller.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersionInstaller.Location = New System.Drawing.Point(6, 18)
        Me.LabelVersionInstaller.Name = "LabelVersionInstaller"
        Me.LabelVersionInstaller.Size = New System.Drawing.Size(160, 20)
        Me.LabelVersionInstaller.TabIndex = 23
        Me.LabelVersionInstaller.Text = "Version installer de la B-D :"
        Me.LabelVersionInstaller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupNouvelleVersion
        '
        Me.GroupNouvelleVersion.Controls.Add(Me.Label2)
        Me.GroupNouvelleVersion.Controls.Add(Me.Label1)
        Me.GroupNouvelleVersion.Controls.Add(Me.TextNVersion3)
        Me.GroupNouvelleVersion.Controls.Add(Me.TextNVersion2)
        Me.GroupNouvelleVersion.Controls.Add(Me.LabelServeur)
        Me.GroupNouvelleVersion.Controls.Add(Me.LabelPreparation)
        Me.GroupNouvelleVersion.Controls.Add(Me.LabelBDLock)
        Me.GroupNouvelleVersion.Controls.Add(Me.BoutonAnnulerPreparation)
        Me.GroupNouvelleVersion.Controls.Add(Me.BoutonExporter)
        Me.GroupNouvelleVersion.Controls.Add(Me.BoutonPreparer)
        Me.GroupNouvelleVersion.Controls.Add(Me.TextNVersion1)
        Me.GroupNouvelleVersion.Controls.Add(Me.LabelNewVersion)
        Me.GroupNouvelleVersion.Location = New System.Drawing.Point(14, 106)
        Me.GroupNouvelleVersion.Name = "GroupNouvelleVersion"
        Me.GroupNouvelleVersion.Size = New System.Drawing.Size(544, 144)
        Me.GroupNouvelleVersion.TabIndex = 34
        Me.GroupNouvelleVersion.TabStop = False
        Me.GroupNouvelleVersion.Text = "Nouvelle version"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(217, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 22)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 22)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextNVersion3
        '
        Me.TextNVersion3.BackColor = System.Drawing.Color.White
        Me.TextNVersion3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNVersion3.Location = New System.Drawing.Point(243, 16)
        Me.TextNVersion3.Name = "TextNVersion3"
        Me.TextNVersion3.Size = New System.Drawing.Size(50, 22)
        Me.TextNVersion3.TabIndex = 47
        Me.TextNVersion3.Text = "1"
        Me.TextNVersion3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextNVersion2
        '
        Me.TextNVersion2.BackColor = System.Drawing.Color.White
        Me.TextNVersion2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNVersion2.Location = New System.Drawing.Point(161, 16)
        Me.TextNVersion2.Name = "TextNVersion2"
        Me.TextNVersion2.Size = New System.Drawing.Size(50, 22)
        Me.TextNVersion2.TabIndex = 46
        Me.TextNVersion2.Text = "0"
        Me.TextNVersion2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelServeur
        '
        Me.LabelServeur.BackColor = System.Drawing.Color.White
        Me.LabelServeur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelServeur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelServeur.Location = New System.Drawing.Point(278, 114)
        Me.LabelServeur.Name = "LabelServeur"
        Me.LabelServeur.Size = New System.Drawing.Size(260, 22)
        Me.LabelServeur.TabIndex = 45
        Me.LabelServeur.Text = "État du serveur : N / D"
        Me.LabelServeur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPreparation
        '
        Me.LabelPreparation.BackColor = System.Drawing.Color.White
        Me.LabelPreparation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPreparation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPreparation.Location = New System.Drawing.Point(278, 84)
        Me.LabelPreparation.Name = "LabelPreparation"
        Me.LabelPreparation.Size = New System.Drawing.Size(260, 22)
        Me.LabelPreparation.TabIndex = 44
        Me.LabelPreparation.Text = "Préparation non débuté"
        Me.LabelPreparation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBDLock
        '
        Me.LabelBDLock.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBDLock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBDLock.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBDLock.Location = New System.Drawing.Point(278, 53)
        Me.LabelBDLock.Name = "LabelBDLock"
        Me.LabelBDLock.Size = New System.Drawing.Size(260, 22)
        Me.LabelBDLock.TabIndex = 43
        Me.LabelBDLock.Text = "Base de données DÉVÉROUILLÉ"
        Me.LabelBDLock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoutonAnnulerPreparation
        '
        Me.BoutonAnnulerPreparation.Enabled = False
        Me.BoutonAnnulerPreparation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnulerPreparation.Location = New System.Drawing.Point(6, 82)
        Me.BoutonAnnulerPreparation.Name = "BoutonAnnulerPreparation"
        Me.BoutonAnnulerPreparation.Size = New System.Drawing.Size(260, 24)
        Me.BoutonAnnulerPreparation.TabIndex = 39
        Me.BoutonAnnulerPreparation.Text = "Annuler la préparation"
        Me.BoutonAnnulerPreparation.UseVisualStyleBackColor = True
        '
        'BoutonExporter
        '
        Me.BoutonExporter.Enabled = False
        Me.BoutonExporter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonExporter.Location = New System.Drawing.Point(6, 112)
        Me.BoutonExporter.Name = "BoutonExporter"
        Me.BoutonExporter.Size = New System.Drawing.Size(260, 24)
        Me.BoutonExporter.TabIndex = 38
        Me.BoutonExporter.Text = "Exporter les fichiers sur le serveur"
        Me.BoutonExporter.UseVisualStyleBackColor = True
        '
        'BoutonPreparer
        '
        Me.BoutonPreparer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonPreparer.Location = New System.Drawing.Point(6, 52)
        Me.BoutonPreparer.Name = "BoutonPreparer"
        Me.BoutonPreparer.Size = New System.Drawing.Size(260, 24)
        Me.BoutonPreparer.TabIndex = 37
        Me.BoutonPreparer.Text = "Préparer les fichiers"
        Me.BoutonPreparer.UseVisualStyleBackColor = True
        '
        'TextNVersion1
        '
        Me.TextNVersion1.BackColor = System.Drawing.Color.White
        Me.TextNVersion1.Enabled = False
        Me.TextNVersion1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNVersion1.Location = New System.Drawing.Point(79, 16)
        Me.TextNVersion1.Name = "TextNVersion1"
        Me.TextNVersion1.Size = New System.Drawing.Size(50, 22)
        Me.TextNVersion1.TabIndex = 34
        Me.TextNVersion1.Text = "1"
        Me.TextNVersion1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNewVersion
        '
        Me.LabelNewVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNewVersion.Location = New System.Drawing.Point(6, 16)
        Me.LabelNewVersion.Name = "LabelNewVersion"
        Me.LabelNewVersion.Size = New System.Drawing.Size(67, 22)
        Me.LabelNewVersion.TabIndex = 33
        Me.LabelNewVersion.Text = "Version :"
        Me.LabelNewVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(558, 252)
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(570, 266)
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        '
        'ExportPrep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(570, 264)
        Me.Controls.Add(Me.GroupNouvelleVersion)
        Me.Controls.Add(Me.GroupVersionCourrante)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportPrep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Préparation à l'exportation"
        Me.GroupVersionCourrante.ResumeLayout(False)
        Me.GroupNouvelleVersion.ResumeLayout(False)
        Me.GroupNouvelleVersion.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupVersionCourrante As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelVersionDate As System.Windows.Forms.Label
    Friend WithEvents LabelVersionInstaller As System.Windows.Forms.Label
    Friend WithEvents GroupNouvelleVersion As System.Windows.Forms.GroupBox
    Friend WithEvents LabelServeur As System.Windows.Forms.Label
    Friend WithEvents LabelPreparation As System.Windows.Forms.Label
    Friend WithEvents LabelBDLock As System.Windows.Forms.Label
    Friend WithEvents BoutonAnnulerPreparation As System.Windows.Forms.Button
    Friend WithEvents BoutonExporter As System.Windows.Forms.Button
    Friend WithEvents BoutonPreparer As System.Windows.Forms.Button
    Friend WithEvents TextNVersion1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelNewVersion As System.Windows.Forms.Label
    Friend WithEvents TextNVersion3 As System.Windows.Forms.TextBox
    Friend WithEvents TextNVersion2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelMod As System.Windows.Forms.Label
    Friend WithEvents LabelTypeModification As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
