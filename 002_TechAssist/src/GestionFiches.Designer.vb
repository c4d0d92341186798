<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestionFiches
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionFiches))
        Me.GroupModele = New System.Windows.Forms.GroupBox()
        Me.BoutonModeleModif = New System.Windows.Forms.Button()
        Me.BoutonModeleDeselect = New System.Windows.Forms.Button()
        Me.LabelSelectMarque = New System.Windows.Forms.Label()
        Me.LabelModele = New System.Windows.Forms.Label()
        Me.BoutonModeleSelect = New System.Windows.Forms.Button()
        Me.TextModele = New System.Windows.Forms.TextBox()
        Me.BoutonModeleSupp = New System.Windows.Forms.Button()
        Me.BoutonModeleAjout = New System.Windows.Forms.Button()
        Me.ListModele = New System.Windows.Forms.ListBox()
        Me.GroupAnnee = New System.Windows.Forms.GroupBox()
        Me.BoutonAnneeModif = New System.Windows.Forms.Button()
        Me.BoutonAnneeDeselect = New System.Windows.Forms.Button()
        Me.LabelSelectModele = New System.Windows.Forms.Label()
        Me.BoutonAnneeSelect = New System.Windows.Forms.Button()
        Me.LabelAnnee2 = New System.Windows.Forms.Label()
        Me.TextAnneeFin = New System.Windows.Forms.TextBox()
        Me.LabelAnne1 = New System.Windows.Forms.Label()
        Me.TextAnneeDepart = New System.Windows.Forms.TextBox()
        Me.BoutonAnneeSupp = New System.Windows.Forms.Button()
        Me.BoutonAnneeAjouter = New System.Windows.Forms.Button()
        Me.ListAnnee = New System.Windows.Forms.ListBox()
        Me.GroupVersion = New System.Windows.Forms.GroupBox()
        Me.BoutonVersionModif = New System.Windows.Forms.Button()
        Me.BoutonVersionCharger = New System.Windows.Forms.Button()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelSelectAnnee = New System.Windows.Forms.Label()
        Me.BoutonVersionDeselect = New System.Windows.Forms.Button()
        Me.TextVersion = New System.Windows.Forms.TextBox()
        Me.BoutonVersionSupp = New System.Windows.Forms.Button()
        Me.BoutonVersionAjout = New System.Windows.Forms.Button()
        Me.ListVersion = New System.Windows.Forms.ListBox()
        Me.GroupMarque = New System.Windows.Forms.GroupBox()
        Me.BoutonMarqueModif = New System.Windows.Forms.Button()
        Me.LabelMarque = New System.Windows.Forms.Label()
        Me.BoutonMarqueSelect = New System.Windows.Forms.Button()
        Me.TextMarque = New System.Windows.Forms.TextBox()
        Me.BoutonMarqueSupp = New System.Windows.Forms.Button()
        Me.BoutonMarqueAjout = New System.Windows.Forms.Button()
        Me.ListMarque = New System.Windows.Forms.ListBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupModele.SuspendLayout()
        Me.GroupAnnee.SuspendLayout()
        Me.GroupVersion.SuspendLayout()
        Me.GroupMarque.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupModele
        '
        Me.GroupModele.Controls.Add(Me.BoutonModeleModif)
        Me.GroupModele.Controls.Add(Me.BoutonModeleDeselect)
        Me.GroupModele.Controls.Add(Me.LabelSelectMarque)
        Me.GroupModele.Controls.Add(Me.LabelModele)
        Me.GroupModele.Controls.Add(Me.BoutonModeleSelect)
        Me.GroupModele.Controls.Add(Me.TextModele)
        Me.GroupModele.Controls.Add(Me.BoutonModeleSupp)
        Me.GroupModele.Controls.Add(Me.BoutonModeleAjout)
        Me.GroupModele.Controls.Add(Me.ListModele)
        Me.GroupModele.Enabled = False
        Me.GroupModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupModele.Location = New System.Drawing.Point(239, 13)
        Me.GroupModele.Name = "GroupModele"
        Me.GroupModele.Size = New System.Drawing.Size(220, 420)
        Me.GroupModele.TabIndex = 8
        Me.GroupModele.TabStop = False
        Me.GroupModele.Text = "Modèle"
        '
        'BoutonModeleModif
        '
        Me.BoutonModeleModif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModeleModif.Location = New System.Drawing.Point(10, 295)
        Me.BoutonModeleModif.Name = "BoutonModeleModif"
        Me.BoutonModeleModif.Size = New System.Drawing.Size(200, 24)
        Me.BoutonModeleModif.TabIndex = 22
        Me.BoutonModeleModif.Text = "Modifier le nom du Modele"
        Me.BoutonModeleModif.UseVisualStyleBackColor = True
        '
        'BoutonModeleDeselect
        '
        Me.BoutonModeleDeselect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModeleDeselect.Location = New System.Drawing.Point(10, 385)
        Me.BoutonModeleDeselect.Name = "BoutonModeleDeselect"
        Me.BoutonModeleDeselect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonModeleDeselect.TabIndex = 21
        Me.BoutonModeleDeselect.Text = "Désélectionner la marque"
        Me.BoutonModeleDeselect.UseVisualStyleBackColor = True
        '
        'LabelSelectMarque
        '
        Me.LabelSelectMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectMarque.Location = New System.Drawing.Point(10, 20)
        Me.LabelSelectMarque.Name = "LabelSelectMarque"
        Me.LabelSelectMarque.Size = New System.Drawing.Size(200, 20)
        Me.LabelSelectMarque.TabIndex = 20
        Me.LabelSelectMarque.Text = "Marque :"
        '
        'LabelModele
        '
        Me.LabelModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModele.Location = New System.Drawing.Point(10, 207)
        Me.LabelModele.Name = "LabelModele"
        Me.LabelModele.Size = New System.Drawing.Size(200, 20)
        Me.LabelModele.TabIndex = 14
        Me.LabelModele.Text = "Inscrire un modèle :"
        '
        'BoutonModeleSelect
        '
        Me.BoutonModeleSelect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModeleSelect.Location = New System.Drawing.Point(10, 355)
        Me.BoutonModeleSelect.Name = "BoutonModeleSelect"
        Me.BoutonModeleSelect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonModeleSelect.TabIndex = 13
        Me.BoutonModeleSelect.Text = "Sélectionner le modèle"
        Me.BoutonModeleSelect.UseVisualStyleBackColor = True
        '
        'TextModele
        '
        Me.TextModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextModele.Location = New System.Drawing.Point(10, 229)
        Me.TextModele.Name = "TextModele"
        Me.TextModele.Size = New System.Drawing.Size(200, 22)
        Me.TextModele.TabIndex = 11
        '
        'BoutonModeleSupp
        '
        Me.BoutonModeleSupp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModeleSupp.Location = New System.Drawing.Point(10, 325)
        Me.BoutonModeleSupp.Name = "BoutonModeleSupp"
        Me.BoutonModeleSupp.Size = New System.Drawing.Size(200, 24)
        Me.BoutonModeleSupp.TabIndex = 10
        Me.BoutonModeleSupp.Text = "Supprimer la sélection"
        Me.BoutonModeleSupp.UseVisualStyleBackColor = True
        '
        'BoutonModeleAjout
        '
        Me.BoutonModeleAjout.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonModeleAjout.Location = New System.Drawing.Point(10, 265)
        Me.BoutonModeleAjout.Name = "BoutonModeleAjout"
        Me.BoutonModeleAjout.Size = New System.Drawing.Size(200, 24)
        Me.BoutonModeleAjout.TabIndex = 9
        Me.BoutonModeleAjout.Text = "Ajouter le nouveau modèle"
        Me.BoutonModeleAjout.UseVisualStyleBackColor = True
        '
        'ListModele
        '
        Me.ListModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListModele.FormattingEnabled = True
        Me.ListModele.ItemHeight = 14
        Me.ListModele.Location = New System.Drawing.Point(10, 43)
        Me.ListModele.Name = "ListModele"
        Me.ListModele.Size = New System.Drawing.Size(200, 144)
        Me.ListModele.Sorted = True
        Me.ListModele.TabIndex = 8
        '
        'GroupAnnee
        '
        Me.GroupAnnee.Controls.Add(Me.BoutonAnneeModif)
        Me.GroupAnnee.Controls.Add(Me.BoutonAnneeDeselect)
        Me.GroupAnnee.Controls.Add(Me.LabelSelectModele)
        Me.GroupAnnee.Controls.Add(Me.BoutonAnneeSelect)
        Me.GroupAnnee.Controls.Add(Me.LabelAnnee2)
        Me.GroupAnnee.Controls.Add(Me.TextAnneeFin)
        Me.GroupAnnee.Controls.Add(Me.LabelAnne1)
        Me.GroupAnnee.Controls.Add(Me.TextAnneeDepart)
        Me.GroupAnnee.Controls.Add(Me.BoutonAnneeSupp)
        Me.GroupAnnee.Controls.Add(Me.BoutonAnneeAjouter)
        Me.GroupAnnee.Controls.Add(Me.ListAnnee)
        Me.GroupAnnee.Enabled = False
        Me.GroupAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAnnee.Location = New System.Drawing.Point(465, 13)
        Me.GroupAnnee.Name = "GroupAnnee"
        Me.GroupAnnee.Size = New System.Drawing.Size(220, 420)
        Me.GroupAnnee.TabIndex = 15
        Me.GroupAnnee.TabStop = False
        Me.GroupAnnee.Text = "Année"
        '
        'BoutonAnneeModif
        '
        Me.BoutonAnneeModif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnneeModif.Location = New System.Drawing.Point(10, 297)
        Me.BoutonAnneeModif.Name = "BoutonAnneeModif"
        Me.BoutonAnneeModif.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnneeModif.TabIndex = 23
        Me.BoutonAnneeModif.Text = "Modifier le chiffre de l'année"
        Me.BoutonAnneeModif.UseVisualStyleBackColor = True
        '
        'BoutonAnneeDeselect
        '
        Me.BoutonAnneeDeselect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnneeDeselect.Location = New System.Drawing.Point(10, 386)
        Me.BoutonAnneeDeselect.Name = "BoutonAnneeDeselect"
        Me.BoutonAnneeDeselect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnneeDeselect.TabIndex = 20
        Me.BoutonAnneeDeselect.Text = "Désélectionner le modèle"
        Me.BoutonAnneeDeselect.UseVisualStyleBackColor = True
        '
        'LabelSelectModele
        '
        Me.LabelSelectModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectModele.Location = New System.Drawing.Point(10, 20)
        Me.LabelSelectModele.Name = "LabelSelectModele"
        Me.LabelSelectModele.Size = New System.Drawing.Size(200, 20)
        Me.LabelSelectModele.TabIndex = 19
        Me.LabelSelectModele.Text = "Modèle :"
        '
        'BoutonAnneeSelect
        '
        Me.BoutonAnneeSelect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnneeSelect.Location = New System.Drawing.Point(10, 357)
        Me.BoutonAnneeSelect.Name = "BoutonAnneeSelect"
        Me.BoutonAnneeSelect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnneeSelect.TabIndex = 18
        Me.BoutonAnneeSelect.Text = "Sélectionner l'année"
        Me.BoutonAnneeSelect.UseVisualStyleBackColor = True
        '
        'LabelAnnee2
        '
        Me.LabelAnnee2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnnee2.Location = New System.Drawing.Point(96, 229)
        Me.LabelAnnee2.Name = "LabelAnnee2"
        Me.LabelAnnee2.Size = New System.Drawing.Size(28, 20)
        Me.LabelAnnee2.TabIndex = 17
        Me.LabelAnnee2.Text = "à"
        Me.LabelAnnee2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextAnneeFin
        '
        Me.TextAnneeFin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextAnneeFin.Location = New System.Drawing.Point(130, 229)
        Me.TextAnneeFin.Name = "TextAnneeFin"
        Me.TextAnneeFin.Size = New System.Drawing.Size(80, 22)
        Me.TextAnneeFin.TabIndex = 15
        '
        'LabelAnne1
        '
        Me.LabelAnne1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnne1.Location = New System.Drawing.Point(10, 196)
        Me.LabelAnne1.Name = "LabelAnne1"
        Me.LabelAnne1.Size = New System.Drawing.Size(200, 31)
        Me.LabelAnne1.TabIndex = 14
        Me.LabelAnne1.Text = "Inscrire une série d'année ou une seul année dans la premère case :"
        '
        'TextAnneeDepart
        '
        Me.TextAnneeDepart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextAnneeDepart.Location = New System.Drawing.Point(10, 229)
        Me.TextAnneeDepart.Name = "TextAnneeDepart"
        Me.TextAnneeDepart.Size = New System.Drawing.Size(80, 22)
        Me.TextAnneeDepart.TabIndex = 11
        '
        'BoutonAnneeSupp
        '
        Me.BoutonAnneeSupp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnneeSupp.Location = New System.Drawing.Point(10, 327)
        Me.BoutonAnneeSupp.Name = "BoutonAnneeSupp"
        Me.BoutonAnneeSupp.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnneeSupp.TabIndex = 10
        Me.BoutonAnneeSupp.Text = "Supprimer la sélection"
        Me.BoutonAnneeSupp.UseVisualStyleBackColor = True
        '
        'BoutonAnneeAjouter
        '
        Me.BoutonAnneeAjouter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonAnneeAjouter.Location = New System.Drawing.Point(10, 265)
        Me.BoutonAnneeAjouter.Name = "BoutonAnneeAjouter"
        Me.BoutonAnneeAjouter.Size = New System.Drawing.Size(200, 24)
        Me.BoutonAnneeAjouter.TabIndex = 9
        Me.BoutonAnneeAjouter.Text = "Ajouter les années"
        Me.BoutonAnneeAjouter.UseVisualStyleBackColor = True
        '
        'ListAnnee
        '
        Me.ListAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListAnnee.FormattingEnabled = True
        Me.ListAnnee.ItemHeight = 14
        Me.ListAnnee.Location = New System.Drawing.Point(10, 43)
        Me.ListAnnee.Name = "ListAnnee"
        Me.ListAnnee.Size = New System.Drawing.Size(200, 144)
        Me.ListAnnee.Sorted = True
        Me.ListAnnee.TabIndex = 8
        '
        'GroupVersion
        '
        Me.GroupVersion.Controls.Add(Me.BoutonVersionModif)
        Me.GroupVersion.Controls.Add(Me.BoutonVersionCharger)
        Me.GroupVersion.Controls.Add(Me.LabelVersion)
        Me.GroupVersion.Controls.Add(Me.LabelSelectAnnee)
        Me.GroupVersion.Controls.Add(Me.BoutonVersionDeselect)
        Me.GroupVersion.Controls.Add(Me.TextVersion)
        Me.GroupVersion.Controls.Add(Me.BoutonVersionSupp)
        Me.GroupVersion.Controls.Add(Me.BoutonVersionAjout)
        Me.GroupVersion.Controls.Add(Me.ListVersion)
        Me.GroupVersion.Enabled = False
        Me.GroupVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupVersion.Location = New System.Drawing.Point(691, 13)
        Me.GroupVersion.Name = "GroupVersion"
        Me.GroupVersion.Size = New System.Drawing.Size(220, 420)
        Me.GroupVersion.TabIndex = 19
        Me.GroupVersion.TabStop = False
        Me.GroupVersion.Text = "Version"
        '
        'BoutonVersionModif
        '
        Me.BoutonVersionModif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonVersionModif.Location = New System.Drawing.Point(10, 295)
        Me.BoutonVersionModif.Name = "BoutonVersionModif"
        Me.BoutonVersionModif.Size = New System.Drawing.Size(200, 24)
        Me.BoutonVersionModif.TabIndex = 23
        Me.BoutonVersionModif.Text = "Modifier le nom de la version"
        Me.BoutonVersionModif.UseVisualStyleBackColor = True
        '
        'BoutonVersionCharger
        '
        Me.BoutonVersionCharger.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonVersionCharger.Location = New System.Drawing.Point(10, 265)
        Me.BoutonVersionCharger.Name = "BoutonVersionCharger"
        Me.BoutonVersionCharger.Size = New System.Drawing.Size(200, 24)
        Me.BoutonVersionCharger.TabIndex = 22
        Me.BoutonVersionCharger.Text = "Charger les versions d'une année"
        Me.BoutonVersionCharger.UseVisualStyleBackColor = True
        '
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(10, 196)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(200, 31)
        Me.LabelVersion.TabIndex = 21
        Me.LabelVersion.Text = "Inscrire une version ou l'année à importer :"
        '
        'LabelSelectAnnee
        '
        Me.LabelSelectAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAnnee.Location = New System.Drawing.Point(10, 20)
        Me.LabelSelectAnnee.Name = "LabelSelectAnnee"
        Me.LabelSelectAnnee.Size = New System.Drawing.Size(200, 20)
        Me.LabelSelectAnnee.TabIndex = 20
        Me.LabelSelectAnnee.Text = "Année :"
        '
        'BoutonVersionDeselect
        '
        Me.BoutonVersionDeselect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonVersionDeselect.Location = New System.Drawing.Point(10, 385)
        Me.BoutonVersionDeselect.Name = "BoutonVersionDeselect"
        Me.BoutonVersionDeselect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonVersionDeselect.TabIndex = 18
        Me.BoutonVersionDeselect.Text = "Désélectionner l'année"
        Me.BoutonVersionDeselect.UseVisualStyleBackColor = True
        '
        'TextVersion
        '
        Me.TextVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextVersion.Location = New System.Drawing.Point(10, 229)
        Me.TextVersion.Name = "TextVersion"
        Me.TextVersion.Size = New System.Drawing.Size(200, 22)
        Me.TextVersion.TabIndex = 11
        '
        'BoutonVersionSupp
        '
        Me.BoutonVersionSupp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonVersionSupp.Location = New System.Drawing.Point(10, 355)
        Me.BoutonVersionSupp.Name = "BoutonVersionSupp"
        Me.BoutonVersionSupp.Size = New System.Drawing.Size(200, 24)
        Me.BoutonVersionSupp.TabIndex = 10
        Me.BoutonVersionSupp.Text = "Supprimer la sélection"
        Me.BoutonVersionSupp.UseVisualStyleBackColor = True
        '
        'BoutonVersionAjout
        '
        Me.BoutonVersionAjout.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonVersionAjout.Location = New System.Drawing.Point(10, 325)
        Me.BoutonVersionAjout.Name = "BoutonVersionAjout"
        Me.BoutonVersionAjout.Size = New System.Drawing.Size(200, 24)
        Me.BoutonVersionAjout.TabIndex = 9
        Me.BoutonVersionAjout.Text = "Ajouter la version"
        Me.BoutonVersionAjout.UseVisualStyleBackColor = True
        '
        'ListVersion
        '
        Me.ListVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListVersion.FormattingEnabled = True
        Me.ListVersion.ItemHeight = 14
        Me.ListVersion.Location = New System.Drawing.Point(10, 43)
        Me.ListVersion.Name = "ListVersion"
        Me.ListVersion.Size = New System.Drawing.Size(200, 144)
        Me.ListVersion.Sorted = True
        Me.ListVersion.TabIndex = 8
        '
        'GroupMarque
        '
        Me.GroupMarque.Controls.Add(Me.BoutonMarqueModif)
        Me.GroupMarque.Controls.Add(Me.LabelMarque)
        Me.GroupMarque.Controls.Add(Me.BoutonMarqueSelect)
        Me.GroupMarque.Controls.Add(Me.TextMarque)
        Me.GroupMarque.Controls.Add(Me.BoutonMarqueSupp)
        Me.GroupMarque.Controls.Add(Me.BoutonMarqueAjout)
        Me.GroupMarque.Controls.Add(Me.ListMarque)
        Me.GroupMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupMarque.Location = New System.Drawing.Point(13, 13)
        Me.GroupMarque.Name = "GroupMarque"
        Me.GroupMarque.Size = New System.Drawing.Size(220, 420)
        Me.GroupMarque.TabIndex = 22
        Me.GroupMarque.TabStop = False
        Me.GroupMarque.Text = "Marque"
        '
        'BoutonMarqueModif
        '
        Me.BoutonMarqueModif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonMarqueModif.Location = New System.Drawing.Point(10, 325)
        Me.BoutonMarqueModif.Name = "BoutonMarqueModif"
        Me.BoutonMarqueModif.Size = New System.Drawing.Size(200, 24)
        Me.BoutonMarqueModif.TabIndex = 15
        Me.BoutonMarqueModif.Text = "Modifier le nom de la marque"
        Me.BoutonMarqueModif.UseVisualStyleBackColor = True
        '
        'LabelMarque
        '
        Me.LabelMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMarque.Location = New System.Drawing.Point(10, 207)
        Me.LabelMarque.Name = "LabelMarque"
        Me.LabelMarque.Size = New System.Drawing.Size(200, 20)
        Me.LabelMarque.TabIndex = 14
        Me.LabelMarque.Text = "Inscrire une marque :"
        '
        'BoutonMarqueSelect
        '
        Me.BoutonMarqueSelect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonMarqueSelect.Location = New System.Drawing.Point(10, 385)
        Me.BoutonMarqueSelect.Name = "BoutonMarqueSelect"
        Me.BoutonMarqueSelect.Size = New System.Drawing.Size(200, 24)
        Me.BoutonMarqueSelect.TabIndex = 13
        Me.BoutonMarqueSelect.Text = "Sélectionner la marque"
        Me.BoutonMarqueSelect.UseVisualStyleBackColor = True
        '
        'TextMarque
        '
        Me.TextMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMarque.Location = New System.Drawing.Point(10, 229)
        Me.TextMarque.Name = "TextMarque"
        Me.TextMarque.Size = New System.Drawing.Size(200, 22)
        Me.TextMarque.TabIndex = 11
        '
        'BoutonMarqueSupp
        '
        Me.BoutonMarqueSupp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonMarqueSupp.Location = New System.Drawing.Point(10, 355)
        Me.BoutonMarqueSupp.Name = "BoutonMarqueSupp"
        Me.BoutonMarqueSupp.Size = New System.Drawing.Size(200, 24)
        Me.BoutonMarqueSupp.TabIndex = 10
        Me.BoutonMarqueSupp.Text = "Supprimer la sélection"
        Me.BoutonMarqueSupp.UseVisualStyleBackColor = True
        '
        'BoutonMarqueAjout
        '
        Me.BoutonMarqueAjout.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonMarqueAjout.Location = New System.Drawing.Point(10, 295)
        Me.BoutonMarqueAjout.Name = "BoutonMarqueAjout"
        Me.BoutonMarqueAjout.Size = New System.Drawing.Size(200, 24)
        Me.BoutonMarqueAjout.TabIndex = 9
        Me.BoutonMarqueAjout.Text = "Ajouter la nouvelle marque"
        Me.BoutonMarqueAjout.UseVisualStyleBackColor = True
        '
        'ListMarque
        '
        Me.ListMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListMarque.FormattingEnabled = True
        Me.ListMarque.ItemHeight = 14
        Me.ListMarque.Location = New System.Drawing.Point(10, 43)
        Me.ListMarque.Name = "ListMarque"
        Me.ListMarque.Size = New System.Drawing.Size(200, 144)
        Me.ListMarque.Sorted = True
        Me.ListMarque.TabIndex = 8
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(912, 433)
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(924, 445)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'GestionFiches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(924, 445)
        Me.Controls.Add(Me.GroupMarque)
        Me.Controls.Add(Me.GroupVersion)
        Me.Controls.Add(Me.GroupAnnee)
        Me.Controls.Add(Me.GroupModele)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GestionFiches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des modèles"
        Me.GroupModele.ResumeLayout(False)
        Me.GroupModele.PerformLayout()
        Me.GroupAnnee.ResumeLayout(False)
        Me.GroupAnnee.PerformLayout()
        Me.GroupVersion.ResumeLayout(False)
        Me.GroupVersion.PerformLayout()
        Me.GroupMarque.ResumeLayout(False)
        Me.GroupMarque.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupModele As GroupBox
    Friend WithEvents BoutonModeleSelect As Button
    Friend WithEvents TextModele As TextBox
    Friend WithEvents BoutonModeleSupp As Button
    Friend WithEvents BoutonModeleAjout As Button
    Friend WithEvents ListModele As ListBox
    Friend WithEvents LabelModele As Label
    Friend WithEvents GroupAnnee As GroupBox
    Friend WithEvents LabelAnne1 As Label
    Friend WithEvents TextAnneeDepart As TextBox
    Friend WithEvents BoutonAnneeSupp As Button
    Friend WithEvents BoutonAnneeAjouter As Button
    Friend WithEvents ListAnnee As ListBox
    Friend WithEvents BoutonAnneeSelect As Button
    Friend WithEvents GroupVersion As GroupBox
    Friend WithEvents TextVersion As TextBox
    Friend WithEvents BoutonVersionSupp As Button
    Friend WithEvents BoutonVersionAjout As Button
    Friend WithEvents ListVersion As ListBox
    Friend WithEvents BoutonModeleDeselect As Button
    Friend WithEvents LabelSelectMarque As Label
    Friend WithEvents BoutonAnneeDeselect As Button
    Friend WithEvents LabelSelectModele As Label
    Friend WithEvents LabelAnnee2 As Label
    Friend WithEvents TextAnneeFin As TextBox
    Friend WithEvents LabelSelectAnnee As Label
    Friend WithEvents GroupMarque As GroupBox
    Friend WithEvents LabelMarque As Label
    Friend WithEvents BoutonMarqueSelect As Button
    Friend WithEvents TextMarque As TextBox
    Friend WithEvents BoutonMarqueSupp As Button
    Friend WithEvents BoutonMarqueAjout As Button
    Friend WithEvents ListMarque As ListBox
    Friend WithEvents BoutonVersionCharger As Button
    Friend WithEvents LabelVersion As Label
    Friend WithEvents BoutonVersionDeselect As Button
    Friend WithEvents BoutonModeleModif As Button
    Friend WithEvents BoutonAnneeModif As Button
    Friend WithEvents BoutonVersionModif As Button
    Friend WithEvents BoutonMarqueModif As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
