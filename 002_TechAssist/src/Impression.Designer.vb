<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Impression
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
        Me.GroupImpression = New System.Windows.Forms.GroupBox()
        Me.CheckAC = New System.Windows.Forms.CheckBox()
        Me.CheckPneusCon = New System.Windows.Forms.CheckBox()
        Me.CheckPneus = New System.Windows.Forms.CheckBox()
        Me.CheckHuileDiff = New System.Windows.Forms.CheckBox()
        Me.CheckHuileTC = New System.Windows.Forms.CheckBox()
        Me.CheckHuileTrans = New System.Windows.Forms.CheckBox()
        Me.CheckHuileMoteur = New System.Windows.Forms.CheckBox()
        Me.BoutonAnnuler = New System.Windows.Forms.Button()
        Me.BoutonImprimer = New System.Windows.Forms.Button()
        Me.ImpressionParam = New System.Windows.Forms.PrintDialog()
        Me.ImpressionFiche = New System.Drawing.Printing.PrintDocument()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupImpression.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupImpression
        '
        Me.GroupImpression.Controls.Add(Me.CheckAC)
        Me.GroupImpression.Controls.Add(Me.CheckPneusCon)
        Me.GroupImpression.Controls.Add(Me.CheckPneus)
        Me.GroupImpression.Controls.Add(Me.CheckHuileDiff)
        Me.GroupImpression.Controls.Add(Me.CheckHuileTC)
        Me.GroupImpression.Controls.Add(Me.CheckHuileTrans)
        Me.GroupImpression.Controls.Add(Me.CheckHuileMoteur)
        Me.GroupImpression.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupImpression.Location = New System.Drawing.Point(13, 13)
        Me.GroupImpression.Name = "GroupImpression"
        Me.GroupImpression.Size = New System.Drawing.Size(200, 201)
        Me.GroupImpression.TabIndex = 0
        Me.GroupImpression.TabStop = False
        Me.GroupImpression.Text = "Éléments à imprimer"
        '
        'CheckAC
        '
        Me.CheckAC.AutoSize = True
        Me.CheckAC.Enabled = False
        Me.CheckAC.Location = New System.Drawing.Point(18, 170)
        Me.CheckAC.Name = "CheckAC"
        Me.CheckAC.Size = New System.Drawing.Size(54, 18)
        Me.CheckAC.TabIndex = 6
        Me.CheckAC.Text = "A / C"
        Me.CheckAC.UseVisualStyleBackColor = True
        '
        'CheckPneusCon
        '
        Me.CheckPneusCon.AutoSize = True
        Me.CheckPneusCon.Enabled = False
        Me.CheckPneusCon.Location = New System.Drawing.Point(18, 146)
        Me.CheckPneusCon.Name = "CheckPneusCon"
        Me.CheckPneusCon.Size = New System.Drawing.Size(140, 18)
        Me.CheckPneusCon.TabIndex = 5
        Me.CheckPneusCon.Text = "Conversion de pneus"
        Me.CheckPneusCon.UseVisualStyleBackColor = True
        '
        'CheckPneus
        '
        Me.CheckPneus.AutoSize = True
        Me.CheckPneus.Enabled = False
        Me.CheckPneus.Location = New System.Drawing.Point(18, 122)
        Me.CheckPneus.Name = "CheckPneus"
        Me.CheckPneus.Size = New System.Drawing.Size(59, 18)
        Me.CheckPneus.TabIndex = 4
        Me.CheckPneus.Text = "Pneus"
        Me.CheckPneus.UseVisualStyleBackColor = True
        '
        'CheckHuileDiff
        '
        Me.CheckHuileDiff.AutoSize = True
        Me.CheckHuileDiff.Enabled = False
        Me.CheckHuileDiff.Location = New System.Drawing.Point(18, 98)
        Me.CheckHuileDiff.Name = "CheckHuileDiff"
        Me.CheckHuileDiff.Size = New System.Drawing.Size(124, 18)
        Me.CheckHuileDiff.TabIndex = 3
        Me.CheckHuileDiff.Text = "Huile à différentiel"
        Me.CheckHuileDiff.UseVisualStyleBackColor = True
        '
        'CheckHuileTC
        '
        Me.CheckHuileTC.AutoSize = True
        Me.CheckHuileTC.Enabled = False
        Me.CheckHuileTC.Location = New System.Drawing.Point(18, 74)
        Me.CheckHuileTC.Name = "CheckHuileTC"
        Me.CheckHuileTC.Size = New System.Drawing.Size(169, 18)
        Me.CheckHuileTC.TabIndex = 2
        Me.CheckHuileTC.Text = "Huile à boitier de transfert"
        Me.CheckHuileTC.UseVisualStyleBackColor = True
        '
        'CheckHuileTrans
        '
        Me.CheckHuileTrans.AutoSize = True
        Me.CheckHuileTrans.Enabled = False
        Me.CheckHuileTrans.Location = New System.Drawing.Point(18, 50)
        Me.CheckHuileTrans.Name = "CheckHuileTrans"
        Me.CheckHuileTrans.Size = New System.Drawing.Size(131, 18)
        Me.CheckHuileTrans.TabIndex = 1
        Me.CheckHuileTrans.Text = "Huile à transmission"
        Me.CheckHuileTrans.UseVisualStyleBackColor = True
        '
        'CheckHuileMoteur
        '
        Me.CheckHuileMoteur.AutoSize = True
        Me.CheckHuileMoteur.Enabled = False
        Me.CheckHuileMoteur.Location = New System.Drawing.Point(18, 26)
        Me.CheckHuileMoteur.Name = "CheckHuileMoteur"
        Me.CheckHuileMoteur.Size = New System.Drawing.Size(106, 18)
        Me.CheckHuileMoteur.TabIndex = 0
        Me.CheckHuileMoteur.Text = "Huile à moteur"
        Me.CheckHuileMoteur.UseVisualStyleBackColor = True
        '
        'BoutonAnnuler
        '
        Me.BoutonAnnuler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnnuler.Location = New System.Drawing.Point(13, 230)
        Me.BoutonAnnuler.Name = "BoutonAnnuler"
        Me.BoutonAnnuler.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnnuler.TabIndex = 1
        Me.BoutonAnnuler.Text = "Annuller"
        Me.BoutonAnnuler.UseVisualStyleBackColor = True
        '
        'BoutonImprimer
        '
        Me.BoutonImprimer.Enabled = False
        Me.BoutonImprimer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonImprimer.Location = New System.Drawing.Point(13, 260)
        Me.BoutonImprimer.Name = "BoutonImprimer"
        Me.BoutonImprimer.Size = New System.Drawing.Size(200, 24)
        Me.BoutonImprimer.TabIndex = 2
        Me.BoutonImprimer.Text = "Imprimer"
        Me.BoutonImprimer.UseVisualStyleBackColor = True
        '
        'ImpressionParam
        '
        Me.ImpressionParam.AllowSomePages = True
        Me.ImpressionParam.Document = Me.ImpressionFiche
        '
        'ImpressionFiche
        '
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(214, 286)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 298)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Impression
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(226, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.BoutonImprimer)
        Me.Controls.Add(Me.BoutonAnnuler)
        Me.Controls.Add(Me.GroupImpression)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Impression"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impression"
        Me.GroupImpression.ResumeLayout(False)
        Me.GroupImpression.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupImpression As GroupBox
    Friend WithEvents CheckPneusCon As CheckBox
    Friend WithEvents CheckPneus As CheckBox
    Friend WithEvents CheckHuileDiff As CheckBox
    Friend WithEvents CheckHuileTC As CheckBox
    Friend WithEvents CheckHuileTrans As CheckBox
    Friend WithEvents CheckHuileMoteur As CheckBox
    Friend WithEvents BoutonAnnuler As Button
    Friend WithEvents BoutonImprimer As Button
    Friend WithEvents ImpressionParam As PrintDialog
    Friend WithEvents ImpressionFiche As Drawing.Printing.PrintDocument
    Friend WithEvents CheckAC As CheckBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
