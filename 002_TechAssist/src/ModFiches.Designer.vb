Partial Class ModFiches
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModFiches))
        Me.Reinitialise = New System.Windows.Forms.Timer(Me.components)
        Me.TabMenu = New System.Windows.Forms.TabControl()
        Me.TabGesFichesHuile = New System.Windows.Forms.TabPage()
        Me.GroupHuileRemp = New System.Windows.Forms.GroupBox()
        Me.RadioHuileRemp2 = New System.Windows.Forms.RadioButton()
        Me.RadioHuileRemp1 = New System.Windows.Forms.RadioButton()
        Me.GroupHuileInspec = New System.Windows.Forms.GroupBox()
        Me.RadioHuileInspec2 = New System.Windows.Forms.RadioButton()
        Me.RadioHuileInspec1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxHuileMenu = New System.Windows.Forms.GroupBox()
        Me.BoutonHuileReset = New System.Windows.Forms.Button()
        Me.ComboHuileAnneeImport = New System.Windows.Forms.ComboBox()
        Me.ComboHuileVersionImport = New System.Windows.Forms.ComboBox()
        Me.ComboHuileAnnee = New System.Windows.Forms.ComboBox()
        Me.LabelHuileMenu1 = New System.Windows.Forms.Label()
        Me.BoutonHuileEnr = New System.Windows.Forms.Button()
        Me.BoutonHuileImport = New System.Windows.Forms.Button()
        Me.ComboHuileVersion = New System.Windows.Forms.ComboBox()
        Me.ComboHuileMarque = New System.Windows.Forms.ComboBox()
        Me.ComboHuileModele = New System.Windows.Forms.ComboBox()
        Me.TextHuileGrade = New System.Windows.Forms.TextBox()
        Me.LabelHuile6 = New System.Windows.Forms.Label()
        Me.TextHuileLitre = New System.Windows.Forms.TextBox()
        Me.LabelHuile5 = New System.Windows.Forms.Label()
        Me.TextHuileFiltre = New System.Windows.Forms.TextBox()
        Me.LabelHuile4 = New System.Windows.Forms.Label()
        Me.TextHuileCyl = New System.Windows.Forms.TextBox()
        Me.LabelHuile3 = New System.Windows.Forms.Label()
        Me.TextHuileConfig = New System.Windows.Forms.TextBox()
        Me.LabelHuile2 = New System.Windows.Forms.Label()
        Me.TextHuileMot = New System.Windows.Forms.TextBox()
        Me.LabelHuile1 = New System.Windows.Forms.Label()
        Me.TabGesFichesTrans = New System.Windows.Forms.TabPage()
        Me.GroupBoxTransMenu = New System.Windows.Forms.GroupBox()
        Me.BoutonTransReset = New System.Windows.Forms.Button()
        Me.ComboTransAnneeImport = New System.Windows.Forms.ComboBox()
        Me.ComboTransVersionImport = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboTransAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboTransVersion = New System.Windows.Forms.ComboBox()
        Me.ComboTransMarque = New System.Windows.Forms.ComboBox()
        Me.ComboTransModele = New System.Windows.Forms.ComboBox()
        Me.BoutonTransEnr = New System.Windows.Forms.Button()
        Me.BoutonTransImport = New System.Windows.Forms.Button()
        Me.TabTrans = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBoxTransMTLitre = New System.Windows.Forms.TextBox()
        Me.LabelTransMT5 = New System.Windows.Forms.Label()
        Me.TextBoxTransMTHuileGrade = New System.Windows.Forms.TextBox()
        Me.LabelTransMT4 = New System.Windows.Forms.Label()
        Me.TextBoxTransMTHuile = New System.Windows.Forms.TextBox()
        Me.LabelTransMT3 = New System.Windows.Forms.Label()
        Me.TextBoxTransMTVit = New System.Windows.Forms.TextBox()
        Me.LabelTransMT2 = New System.Windows.Forms.Label()
        Me.TextBoxTransMTCode = New System.Windows.Forms.TextBox()
        Me.LabelTransMT1 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextTransATLink2 = New System.Windows.Forms.TextBox()
        Me.TextTransATNote = New System.Windows.Forms.TextBox()
        Me.TextTransATLink1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxATLink = New System.Windows.Forms.CheckBox()
        Me.TextTransATTempHaut = New System.Windows.Forms.TextBox()
        Me.LabelTransAT10 = New System.Windows.Forms.Label()
        Me.TextTransATTempBas = New System.Windows.Forms.TextBox()
        Me.LabelTransAT7 = New System.Windows.Forms.Label()
        Me.TextTransATRVL = New System.Windows.Forms.TextBox()
        Me.LabelTransAT8 = New System.Windows.Forms.Label()
        Me.TextTransATRPL = New System.Windows.Forms.TextBox()
        Me.LabelTransAT9 = New System.Windows.Forms.Label()
        Me.TextTransATRTCL = New System.Windows.Forms.TextBox()
        Me.LabelTransAT6 = New System.Windows.Forms.Label()
        Me.TextTransATRTL = New System.Windows.Forms.TextBox()
        Me.LabelTransAT5 = New System.Windows.Forms.Label()
        Me.TextTransATTypeHuile = New System.Windows.Forms.TextBox()
        Me.LabelTransAT4 = New System.Windows.Forms.Label()
        Me.TextTransATVit = New System.Windows.Forms.TextBox()
        Me.LabelTransAT3 = New System.Windows.Forms.Label()
        Me.TextTransATType = New System.Windows.Forms.TextBox()
        Me.LabelTransAT2 = New System.Windows.Forms.Label()
        Me.TextTransATCode = New System.Windows.Forms.TextBox()
        Me.LabelTransAT1 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBoxTransBT3 = New System.Windows.Forms.GroupBox()
        Me.TextTransBT3L = New System.Windows.Forms.TextBox()
        Me.LabelTransBT12 = New System.Windows.Forms.Label()
        Me.TextTransBT3Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransBT11 = New System.Windows.Forms.Label()
        Me.TextTransBT3Type = New System.Windows.Forms.TextBox()
        Me.LabelTransBT10 = New System.Windows.Forms.Label()
        Me.TextTransBT3Code = New System.Windows.Forms.TextBox()
        Me.LabelTransBT9 = New System.Windows.Forms.Label()
        Me.GroupBoxTransBT2 = New System.Windows.Forms.GroupBox()
        Me.TextTransBT2L = New System.Windows.Forms.TextBox()
        Me.LabelTransBT8 = New System.Windows.Forms.Label()
        Me.TextTransBT2Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransBT7 = New System.Windows.Forms.Label()
        Me.TextTransBT2Type = New System.Windows.Forms.TextBox()
        Me.LabelTransBT6 = New System.Windows.Forms.Label()
        Me.TextTransBT2Code = New System.Windows.Forms.TextBox()
        Me.LabelTransBT5 = New System.Windows.Forms.Label()
        Me.GroupBoxTransBT1 = New System.Windows.Forms.GroupBox()
        Me.TextTransBT1L = New System.Windows.Forms.TextBox()
        Me.LabelTransBT4 = New System.Windows.Forms.Label()
        Me.TextTransBT1Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransBT3 = New System.Windows.Forms.Label()
        Me.TextTransBT1Type = New System.Windows.Forms.TextBox()
        Me.LabelTransBT2 = New System.Windows.Forms.Label()
        Me.TextTransBT1Code = New System.Windows.Forms.TextBox()
        Me.LabelTransBT1 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBoxTransDiffAv3 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffAv3L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv12 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv3Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv11 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv3Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv10 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv3Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv9 = New System.Windows.Forms.Label()
        Me.GroupBoxTransDiffAv2 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffAv2L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv8 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv2Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv7 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv2Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv6 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv2Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv5 = New System.Windows.Forms.Label()
        Me.GroupBoxTransDiffAv1 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffAv1L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv4 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv1Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv3 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv1Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv2 = New System.Windows.Forms.Label()
        Me.TextTransDiffAv1Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffAv1 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffArr3L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr12 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr3Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr11 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr3Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr10 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr3Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr9 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffArr2L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr8 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr2Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr7 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr2Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr6 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr2Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr5 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextTransDiffArr1L = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr4 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr1Grade = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr3 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr1Type = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr2 = New System.Windows.Forms.Label()
        Me.TextTransDiffArr1Code = New System.Windows.Forms.TextBox()
        Me.LabelTransDiffArr1 = New System.Windows.Forms.Label()
        Me.TabGesFichesPneus = New System.Windows.Forms.TabPage()
        Me.ComboPneuO = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelPneu3 = New System.Windows.Forms.Label()
        Me.LabelPneu2 = New System.Windows.Forms.Label()
        Me.TextPneuR = New System.Windows.Forms.TextBox()
        Me.TextPneuF = New System.Windows.Forms.TextBox()
        Me.TextPneuPressionArr = New System.Windows.Forms.TextBox()
        Me.LabelPneu6 = New System.Windows.Forms.Label()
        Me.TextPneuPressionAv = New System.Windows.Forms.TextBox()
        Me.LabelPneu5 = New System.Windows.Forms.Label()
        Me.TextPneuICV = New System.Windows.Forms.TextBox()
        Me.LabelPneu4 = New System.Windows.Forms.Label()
        Me.TextPneuL = New System.Windows.Forms.TextBox()
        Me.LabelPneu1 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.BoutonPneuReset = New System.Windows.Forms.Button()
        Me.ComboPneuAnneeImport = New System.Windows.Forms.ComboBox()
        Me.LabelPneuMenu1 = New System.Windows.Forms.Label()
        Me.ComboPneuGrandeur = New System.Windows.Forms.ComboBox()
        Me.ComboPneuAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboPneuMarque = New System.Windows.Forms.ComboBox()
        Me.ComboPneuModele = New System.Windows.Forms.ComboBox()
        Me.BoutonPneuEnr = New System.Windows.Forms.Button()
        Me.BoutonPneuSuppGrandeur = New System.Windows.Forms.Button()
        Me.BoutonPneuImport = New System.Windows.Forms.Button()
        Me.TabGesFichesAC = New System.Windows.Forms.TabPage()
        Me.TextACVersion = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextACMax = New System.Windows.Forms.TextBox()
        Me.TextACMin = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboACHuile = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboAcFrigo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BoutonACReset = New System.Windows.Forms.Button()
        Me.ComboACAnneeImport = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboACVersion = New System.Windows.Forms.ComboBox()
        Me.ComboACAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboACMarque = New System.Windows.Forms.ComboBox()
        Me.ComboACModele = New System.Windows.Forms.ComboBox()
        Me.BoutonACEnr = New System.Windows.Forms.Button()
        Me.BoutonACSuppGrandeur = New System.Windows.Forms.Button()
        Me.BoutonACImport = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionModèleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlBoutonPneu = New System.Windows.Forms.Timer(Me.components)
        Me.ControlBoutonHuile = New System.Windows.Forms.Timer(Me.components)
        Me.ControlBoutonAC = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabMenu.SuspendLayout()
        Me.TabGesFichesHuile.SuspendLayout()
        Me.GroupHuileRemp.SuspendLayout()
        Me.GroupHuileInspec.SuspendLayout()
        Me.GroupBoxHuileMenu.SuspendLayout()
        Me.TabGesFichesTrans.SuspendLayout()
        Me.GroupBoxTransMenu.SuspendLayout()
        Me.TabTrans.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBoxTransBT3.SuspendLayout()
        Me.GroupBoxTransBT2.SuspendLayout()
        Me.GroupBoxTransBT1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBoxTransDiffAv3.SuspendLayout()
        Me.GroupBoxTransDiffAv2.SuspendLayout()
        Me.GroupBoxTransDiffAv1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabGesFichesPneus.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabGesFichesAC.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Reinitialise
        '
        Me.Reinitialise.Enabled = True
        Me.Reinitialise.Interval = 1
        '
        'TabMenu
        '
        Me.TabMenu.Controls.Add(Me.TabGesFichesHuile)
        Me.TabMenu.Controls.Add(Me.TabGesFichesTrans)
        Me.TabMenu.Controls.Add(Me.TabGesFichesPneus)
        Me.TabMenu.Controls.Add(Me.TabGesFichesAC)
        Me.TabMenu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMenu.ItemSize = New System.Drawing.Size(81, 21)
        Me.TabMenu.Location = New System.Drawing.Point(13, 37)
        Me.TabMenu.Name = "TabMenu"
        Me.TabMenu.SelectedIndex = 0
        Me.TabMenu.Size = New System.Drawing.Size(836, 518)
        Me.TabMenu.TabIndex = 1
        '
        'TabGesFichesHuile
        '
        Me.TabGesFichesHuile.Controls.Add(Me.GroupHuileRemp)
        Me.TabGesFichesHuile.Controls.Add(Me.GroupHuileInspec)
        Me.TabGesFichesHuile.Controls.Add(Me.GroupBoxHuileMenu)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileGrade)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile6)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileLitre)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile5)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileFiltre)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile4)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileCyl)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile3)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileConfig)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile2)
        Me.TabGesFichesHuile.Controls.Add(Me.TextHuileMot)
        Me.TabGesFichesHuile.Controls.Add(Me.LabelHuile1)
        Me.TabGesFichesHuile.Location = New System.Drawing.Point(4, 25)
        Me.TabGesFichesHuile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabGesFichesHuile.Name = "TabGesFichesHuile"
        Me.TabGesFichesHuile.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabGesFichesHuile.Size = New System.Drawing.Size(828, 489)
        Me.TabGesFichesHuile.TabIndex = 0
        Me.TabGesFichesHuile.Text = "Huile Moteur"
        Me.TabGesFichesHuile.UseVisualStyleBackColor = True
        '
        'GroupHuileRemp
        '
        Me.GroupHuileRemp.Controls.Add(Me.RadioHuileRemp2)
        Me.GroupHuileRemp.Controls.Add(Me.RadioHuileRemp1)
        Me.GroupHuileRemp.Location = New System.Drawing.Point(343, 321)
        Me.GroupHuileRemp.Name = "GroupHuileRemp"
        Me.GroupHuileRemp.Size = New System.Drawing.Size(343, 58)
        Me.GroupHuileRemp.TabIndex = 9
        Me.GroupHuileRemp.TabStop = False
        Me.GroupHuileRemp.Text = "Fréquence de remplacement (km / mois) :"
        '
        'RadioHuileRemp2
        '
        Me.RadioHuileRemp2.AutoSize = True
        Me.RadioHuileRemp2.Location = New System.Drawing.Point(179, 24)
        Me.RadioHuileRemp2.Name = "RadioHuileRemp2"
        Me.RadioHuileRemp2.Size = New System.Drawing.Size(139, 18)
        Me.RadioHuileRemp2.TabIndex = 2
        Me.RadioHuileRemp2.TabStop = True
        Me.RadioHuileRemp2.Text = "12 Mois / 16 000 Km"
        Me.RadioHuileRemp2.UseVisualStyleBackColor = True
        '
        'RadioHuileRemp1
        '
        Me.RadioHuileRemp1.AutoSize = True
        Me.RadioHuileRemp1.Location = New System.Drawing.Point(31, 24)
        Me.RadioHuileRemp1.Name = "RadioHuileRemp1"
        Me.RadioHuileRemp1.Size = New System.Drawing.Size(125, 18)
        Me.RadioHuileRemp1.TabIndex = 1
        Me.RadioHuileRemp1.TabStop = True
        Me.RadioHuileRemp1.Text = "6 Mois / 8 000 Km"
        Me.RadioHuileRemp1.UseVisualStyleBackColor = True
        '
        'GroupHuileInspec
        '
        Me.GroupHuileInspec.Controls.Add(Me.RadioHuileInspec2)
        Me.GroupHuileInspec.Controls.Add(Me.RadioHuileInspec1)
        Me.GroupHuileInspec.Location = New System.Drawing.Point(343, 257)
        Me.GroupHuileInspec.Name = "GroupHuileInspec"
        Me.GroupHuileInspec.Size = New System.Drawing.Size(343, 58)
        Me.GroupHuileInspec.TabIndex = 8
        Me.GroupHuileInspec.TabStop = False
        Me.GroupHuileInspec.Text = "Fréquence d'inspection (km / mois) :"
        '
        'RadioHuileInspec2
        '
        Me.RadioHuileInspec2.AutoSize = True
        Me.RadioHuileInspec2.Location = New System.Drawing.Point(179, 24)
        Me.RadioHuileInspec2.Name = "RadioHuileInspec2"
        Me.RadioHuileInspec2.Size = New System.Drawing.Size(139, 18)
        Me.RadioHuileInspec2.TabIndex = 2
        Me.RadioHuileInspec2.TabStop = True
        Me.RadioHuileInspec2.Text = "12 Mois / 16 000 Km"
        Me.RadioHuileInspec2.UseVisualStyleBackColor = True
        '
        'RadioHuileInspec1
        '
        Me.RadioHuileInspec1.AutoSize = True
        Me.RadioHuileInspec1.Location = New System.Drawing.Point(31, 24)
        Me.RadioHuileInspec1.Name = "RadioHuileInspec1"
        Me.RadioHuileInspec1.Size = New System.Drawing.Size(125, 18)
        Me.RadioHuileInspec1.TabIndex = 1
        Me.RadioHuileInspec1.TabStop = True
        Me.RadioHuileInspec1.Text = "6 Mois / 8 000 Km"
        Me.RadioHuileInspec1.UseVisualStyleBackColor = True
        '
        'GroupBoxHuileMenu
        '
        Me.GroupBoxHuileMenu.Controls.Add(Me.BoutonHuileReset)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileAnneeImport)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileVersionImport)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileAnnee)
        Me.GroupBoxHuileMenu.Controls.Add(Me.LabelHuileMenu1)
        Me.GroupBoxHuileMenu.Controls.Add(Me.BoutonHuileEnr)
        Me.GroupBoxHuileMenu.Controls.Add(Me.BoutonHuileImport)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileVersion)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileMarque)
        Me.GroupBoxHuileMenu.Controls.Add(Me.ComboHuileModele)
        Me.GroupBoxHuileMenu.Location = New System.Drawing.Point(8, 7)
        Me.GroupBoxHuileMenu.Name = "GroupBoxHuileMenu"
        Me.GroupBoxHuileMenu.Size = New System.Drawing.Size(194, 475)
        Me.GroupBoxHuileMenu.TabIndex = 1
        Me.GroupBoxHuileMenu.TabStop = False
        Me.GroupBoxHuileMenu.Text = "Menu"
        '
        'BoutonHuileReset
        '
        Me.BoutonHuileReset.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonHuileReset.Location = New System.Drawing.Point(7, 376)
        Me.BoutonHuileReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonHuileReset.Name = "BoutonHuileReset"
        Me.BoutonHuileReset.Size = New System.Drawing.Size(180, 25)
        Me.BoutonHuileReset.TabIndex = 40
        Me.BoutonHuileReset.Text = "Réinitialiser"
        Me.BoutonHuileReset.UseVisualStyleBackColor = True
        '
        'ComboHuileAnneeImport
        '
        Me.ComboHuileAnneeImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileAnneeImport.FormattingEnabled = True
        Me.ComboHuileAnneeImport.Location = New System.Drawing.Point(7, 286)
        Me.ComboHuileAnneeImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileAnneeImport.Name = "ComboHuileAnneeImport"
        Me.ComboHuileAnneeImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileAnneeImport.TabIndex = 34
        Me.ComboHuileAnneeImport.Text = "Année"
        '
        'ComboHuileVersionImport
        '
        Me.ComboHuileVersionImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileVersionImport.FormattingEnabled = True
        Me.ComboHuileVersionImport.Location = New System.Drawing.Point(7, 316)
        Me.ComboHuileVersionImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileVersionImport.Name = "ComboHuileVersionImport"
        Me.ComboHuileVersionImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileVersionImport.TabIndex = 35
        Me.ComboHuileVersionImport.Text = "Version"
        '
        'ComboHuileAnnee
        '
        Me.ComboHuileAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileAnnee.FormattingEnabled = True
        Me.ComboHuileAnnee.Location = New System.Drawing.Point(7, 82)
        Me.ComboHuileAnnee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileAnnee.Name = "ComboHuileAnnee"
        Me.ComboHuileAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileAnnee.TabIndex = 3
        Me.ComboHuileAnnee.Text = "Année"
        '
        'LabelHuileMenu1
        '
        Me.LabelHuileMenu1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHuileMenu1.Location = New System.Drawing.Point(6, 246)
        Me.LabelHuileMenu1.Name = "LabelHuileMenu1"
        Me.LabelHuileMenu1.Size = New System.Drawing.Size(180, 34)
        Me.LabelHuileMenu1.TabIndex = 33
        Me.LabelHuileMenu1.Text = "Sélectionner une fiche à importer :"
        '
        'BoutonHuileEnr
        '
        Me.BoutonHuileEnr.Enabled = False
        Me.BoutonHuileEnr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonHuileEnr.Location = New System.Drawing.Point(7, 442)
        Me.BoutonHuileEnr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonHuileEnr.Name = "BoutonHuileEnr"
        Me.BoutonHuileEnr.Size = New System.Drawing.Size(180, 25)
        Me.BoutonHuileEnr.TabIndex = 7
        Me.BoutonHuileEnr.Text = "Enrégistrer la fiche"
        Me.BoutonHuileEnr.UseVisualStyleBackColor = True
        '
        'BoutonHuileImport
        '
        Me.BoutonHuileImport.Enabled = False
        Me.BoutonHuileImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonHuileImport.Location = New System.Drawing.Point(7, 409)
        Me.BoutonHuileImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonHuileImport.Name = "BoutonHuileImport"
        Me.BoutonHuileImport.Size = New System.Drawing.Size(180, 25)
        Me.BoutonHuileImport.TabIndex = 6
        Me.BoutonHuileImport.Text = "Importer une fiche"
        Me.BoutonHuileImport.UseVisualStyleBackColor = True
        '
        'ComboHuileVersion
        '
        Me.ComboHuileVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileVersion.FormattingEnabled = True
        Me.ComboHuileVersion.Location = New System.Drawing.Point(7, 112)
        Me.ComboHuileVersion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileVersion.Name = "ComboHuileVersion"
        Me.ComboHuileVersion.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileVersion.TabIndex = 4
        Me.ComboHuileVersion.Text = "Version"
        '
        'ComboHuileMarque
        '
        Me.ComboHuileMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileMarque.FormattingEnabled = True
        Me.ComboHuileMarque.Location = New System.Drawing.Point(7, 22)
        Me.ComboHuileMarque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileMarque.Name = "ComboHuileMarque"
        Me.ComboHuileMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileMarque.TabIndex = 1
        Me.ComboHuileMarque.Text = "Marque"
        '
        'ComboHuileModele
        '
        Me.ComboHuileModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHuileModele.FormattingEnabled = True
        Me.ComboHuileModele.Location = New System.Drawing.Point(7, 52)
        Me.ComboHuileModele.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboHuileModele.Name = "ComboHuileModele"
        Me.ComboHuileModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileModele.TabIndex = 2
        Me.ComboHuileModele.Text = "Modèle"
        '
        'TextHuileGrade
        '
        Me.TextHuileGrade.Location = New System.Drawing.Point(536, 229)
        Me.TextHuileGrade.Name = "TextHuileGrade"
        Me.TextHuileGrade.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileGrade.TabIndex = 7
        Me.TextHuileGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile6
        '
        Me.LabelHuile6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile6.Location = New System.Drawing.Point(337, 229)
        Me.LabelHuile6.Name = "LabelHuile6"
        Me.LabelHuile6.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile6.TabIndex = 10
        Me.LabelHuile6.Text = "Grade d'huile :"
        Me.LabelHuile6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextHuileLitre
        '
        Me.TextHuileLitre.Location = New System.Drawing.Point(536, 201)
        Me.TextHuileLitre.Name = "TextHuileLitre"
        Me.TextHuileLitre.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileLitre.TabIndex = 6
        Me.TextHuileLitre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile5
        '
        Me.LabelHuile5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile5.Location = New System.Drawing.Point(337, 201)
        Me.LabelHuile5.Name = "LabelHuile5"
        Me.LabelHuile5.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile5.TabIndex = 8
        Me.LabelHuile5.Text = "Quantité d'huile (L) :"
        Me.LabelHuile5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextHuileFiltre
        '
        Me.TextHuileFiltre.Location = New System.Drawing.Point(536, 173)
        Me.TextHuileFiltre.Name = "TextHuileFiltre"
        Me.TextHuileFiltre.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileFiltre.TabIndex = 5
        Me.TextHuileFiltre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile4
        '
        Me.LabelHuile4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile4.Location = New System.Drawing.Point(337, 173)
        Me.LabelHuile4.Name = "LabelHuile4"
        Me.LabelHuile4.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile4.TabIndex = 6
        Me.LabelHuile4.Text = "Filtre à huile :"
        Me.LabelHuile4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextHuileCyl
        '
        Me.TextHuileCyl.Location = New System.Drawing.Point(536, 145)
        Me.TextHuileCyl.Name = "TextHuileCyl"
        Me.TextHuileCyl.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileCyl.TabIndex = 4
        Me.TextHuileCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile3
        '
        Me.LabelHuile3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile3.Location = New System.Drawing.Point(337, 145)
        Me.LabelHuile3.Name = "LabelHuile3"
        Me.LabelHuile3.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile3.TabIndex = 4
        Me.LabelHuile3.Text = "Cylindré :"
        Me.LabelHuile3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextHuileConfig
        '
        Me.TextHuileConfig.Location = New System.Drawing.Point(536, 117)
        Me.TextHuileConfig.Name = "TextHuileConfig"
        Me.TextHuileConfig.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileConfig.TabIndex = 3
        Me.TextHuileConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile2
        '
        Me.LabelHuile2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile2.Location = New System.Drawing.Point(337, 117)
        Me.LabelHuile2.Name = "LabelHuile2"
        Me.LabelHuile2.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile2.TabIndex = 2
        Me.LabelHuile2.Text = "Configuration :"
        Me.LabelHuile2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextHuileMot
        '
        Me.TextHuileMot.Location = New System.Drawing.Point(536, 89)
        Me.TextHuileMot.Name = "TextHuileMot"
        Me.TextHuileMot.Size = New System.Drawing.Size(150, 22)
        Me.TextHuileMot.TabIndex = 2
        Me.TextHuileMot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHuile1
        '
        Me.LabelHuile1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHuile1.Location = New System.Drawing.Point(337, 89)
        Me.LabelHuile1.Name = "LabelHuile1"
        Me.LabelHuile1.Size = New System.Drawing.Size(193, 22)
        Me.LabelHuile1.TabIndex = 0
        Me.LabelHuile1.Text = "Nom du  moteur :"
        Me.LabelHuile1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabGesFichesTrans
        '
        Me.TabGesFichesTrans.Controls.Add(Me.GroupBoxTransMenu)
        Me.TabGesFichesTrans.Controls.Add(Me.TabTrans)
        Me.TabGesFichesTrans.Location = New System.Drawing.Point(4, 25)
        Me.TabGesFichesTrans.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabGesFichesTrans.Name = "TabGesFichesTrans"
        Me.TabGesFichesTrans.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabGesFichesTrans.Size = New System.Drawing.Size(828, 489)
        Me.TabGesFichesTrans.TabIndex = 1
        Me.TabGesFichesTrans.Text = "Transmission"
        Me.TabGesFichesTrans.UseVisualStyleBackColor = True
        '
        'GroupBoxTransMenu
        '
        Me.GroupBoxTransMenu.Controls.Add(Me.BoutonTransReset)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransAnneeImport)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransVersionImport)
        Me.GroupBoxTransMenu.Controls.Add(Me.Label1)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransAnnee)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransVersion)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransMarque)
        Me.GroupBoxTransMenu.Controls.Add(Me.ComboTransModele)
        Me.GroupBoxTransMenu.Controls.Add(Me.BoutonTransEnr)
        Me.GroupBoxTransMenu.Controls.Add(Me.BoutonTransImport)
        Me.GroupBoxTransMenu.Location = New System.Drawing.Point(8, 7)
        Me.GroupBoxTransMenu.Name = "GroupBoxTransMenu"
        Me.GroupBoxTransMenu.Size = New System.Drawing.Size(194, 475)
        Me.GroupBoxTransMenu.TabIndex = 1
        Me.GroupBoxTransMenu.TabStop = False
        Me.GroupBoxTransMenu.Text = "Menu"
        '
        'BoutonTransReset
        '
        Me.BoutonTransReset.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonTransReset.Location = New System.Drawing.Point(7, 376)
        Me.BoutonTransReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonTransReset.Name = "BoutonTransReset"
        Me.BoutonTransReset.Size = New System.Drawing.Size(180, 25)
        Me.BoutonTransReset.TabIndex = 39
        Me.BoutonTransReset.Text = "Réinitialiser"
        Me.BoutonTransReset.UseVisualStyleBackColor = True
        '
        'ComboTransAnneeImport
        '
        Me.ComboTransAnneeImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransAnneeImport.FormattingEnabled = True
        Me.ComboTransAnneeImport.Location = New System.Drawing.Point(7, 286)
        Me.ComboTransAnneeImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransAnneeImport.Name = "ComboTransAnneeImport"
        Me.ComboTransAnneeImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransAnneeImport.TabIndex = 37
        Me.ComboTransAnneeImport.Text = "Année"
        '
        'ComboTransVersionImport
        '
        Me.ComboTransVersionImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransVersionImport.FormattingEnabled = True
        Me.ComboTransVersionImport.Location = New System.Drawing.Point(7, 316)
        Me.ComboTransVersionImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransVersionImport.Name = "ComboTransVersionImport"
        Me.ComboTransVersionImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransVersionImport.TabIndex = 38
        Me.ComboTransVersionImport.Text = "Version"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 246)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 34)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Sélectionner une fiche à importer :"
        '
        'ComboTransAnnee
        '
        Me.ComboTransAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransAnnee.FormattingEnabled = True
        Me.ComboTransAnnee.Location = New System.Drawing.Point(7, 82)
        Me.ComboTransAnnee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransAnnee.Name = "ComboTransAnnee"
        Me.ComboTransAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransAnnee.TabIndex = 3
        Me.ComboTransAnnee.Text = "Année"
        '
        'ComboTransVersion
        '
        Me.ComboTransVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransVersion.FormattingEnabled = True
        Me.ComboTransVersion.Location = New System.Drawing.Point(7, 112)
        Me.ComboTransVersion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransVersion.Name = "ComboTransVersion"
        Me.ComboTransVersion.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransVersion.TabIndex = 4
        Me.ComboTransVersion.Text = "Version"
        '
        'ComboTransMarque
        '
        Me.ComboTransMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransMarque.FormattingEnabled = True
        Me.ComboTransMarque.Location = New System.Drawing.Point(7, 22)
        Me.ComboTransMarque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransMarque.Name = "ComboTransMarque"
        Me.ComboTransMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransMarque.TabIndex = 1
        Me.ComboTransMarque.Text = "Marque"
        '
        'ComboTransModele
        '
        Me.ComboTransModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTransModele.FormattingEnabled = True
        Me.ComboTransModele.Location = New System.Drawing.Point(7, 52)
        Me.ComboTransModele.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboTransModele.Name = "ComboTransModele"
        Me.ComboTransModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboTransModele.TabIndex = 2
        Me.ComboTransModele.Text = "Modèle"
        '
        'BoutonTransEnr
        '
        Me.BoutonTransEnr.Enabled = False
        Me.BoutonTransEnr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonTransEnr.Location = New System.Drawing.Point(7, 442)
        Me.BoutonTransEnr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonTransEnr.Name = "BoutonTransEnr"
        Me.BoutonTransEnr.Size = New System.Drawing.Size(180, 25)
        Me.BoutonTransEnr.TabIndex = 7
        Me.BoutonTransEnr.Text = "Enrégistrer la fiche"
        Me.BoutonTransEnr.UseVisualStyleBackColor = True
        '
        'BoutonTransImport
        '
        Me.BoutonTransImport.Enabled = False
        Me.BoutonTransImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonTransImport.Location = New System.Drawing.Point(7, 409)
        Me.BoutonTransImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonTransImport.Name = "BoutonTransImport"
        Me.BoutonTransImport.Size = New System.Drawing.Size(180, 25)
        Me.BoutonTransImport.TabIndex = 6
        Me.BoutonTransImport.Text = "Importer une fiche"
        Me.BoutonTransImport.UseVisualStyleBackColor = True
        '
        'TabTrans
        '
        Me.TabTrans.Controls.Add(Me.TabPage4)
        Me.TabTrans.Controls.Add(Me.TabPage5)
        Me.TabTrans.Controls.Add(Me.TabPage6)
        Me.TabTrans.Controls.Add(Me.TabPage7)
        Me.TabTrans.Controls.Add(Me.TabPage8)
        Me.TabTrans.ItemSize = New System.Drawing.Size(42, 21)
        Me.TabTrans.Location = New System.Drawing.Point(208, 3)
        Me.TabTrans.Name = "TabTrans"
        Me.TabTrans.SelectedIndex = 0
        Me.TabTrans.Size = New System.Drawing.Size(622, 486)
        Me.TabTrans.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBoxTransMTLitre)
        Me.TabPage4.Controls.Add(Me.LabelTransMT5)
        Me.TabPage4.Controls.Add(Me.TextBoxTransMTHuileGrade)
        Me.TabPage4.Controls.Add(Me.LabelTransMT4)
        Me.TabPage4.Controls.Add(Me.TextBoxTransMTHuile)
        Me.TabPage4.Controls.Add(Me.LabelTransMT3)
        Me.TabPage4.Controls.Add(Me.TextBoxTransMTVit)
        Me.TabPage4.Controls.Add(Me.LabelTransMT2)
        Me.TabPage4.Controls.Add(Me.TextBoxTransMTCode)
        Me.TabPage4.Controls.Add(Me.LabelTransMT1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(614, 457)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "M / T"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBoxTransMTLitre
        '
        Me.TextBoxTransMTLitre.Location = New System.Drawing.Point(302, 264)
        Me.TextBoxTransMTLitre.Name = "TextBoxTransMTLitre"
        Me.TextBoxTransMTLitre.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxTransMTLitre.TabIndex = 5
        Me.TextBoxTransMTLitre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransMT5
        '
        Me.LabelTransMT5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransMT5.Location = New System.Drawing.Point(146, 264)
        Me.LabelTransMT5.Name = "LabelTransMT5"
        Me.LabelTransMT5.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransMT5.TabIndex = 26
        Me.LabelTransMT5.Text = "Quantité d'huile (L) :"
        Me.LabelTransMT5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxTransMTHuileGrade
        '
        Me.TextBoxTransMTHuileGrade.Location = New System.Drawing.Point(302, 236)
        Me.TextBoxTransMTHuileGrade.Name = "TextBoxTransMTHuileGrade"
        Me.TextBoxTransMTHuileGrade.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxTransMTHuileGrade.TabIndex = 4
        Me.TextBoxTransMTHuileGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransMT4
        '
        Me.LabelTransMT4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransMT4.Location = New System.Drawing.Point(146, 236)
        Me.LabelTransMT4.Name = "LabelTransMT4"
        Me.LabelTransMT4.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransMT4.TabIndex = 24
        Me.LabelTransMT4.Text = "Grade d'huile :"
        Me.LabelTransMT4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxTransMTHuile
        '
        Me.TextBoxTransMTHuile.Location = New System.Drawing.Point(302, 208)
        Me.TextBoxTransMTHuile.Name = "TextBoxTransMTHuile"
        Me.TextBoxTransMTHuile.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxTransMTHuile.TabIndex = 3
        Me.TextBoxTransMTHuile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransMT3
        '
        Me.LabelTransMT3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransMT3.Location = New System.Drawing.Point(146, 208)
        Me.LabelTransMT3.Name = "LabelTransMT3"
        Me.LabelTransMT3.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransMT3.TabIndex = 22
        Me.LabelTransMT3.Text = "Type d'huile :"
        Me.LabelTransMT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxTransMTVit
        '
        Me.TextBoxTransMTVit.Location = New System.Drawing.Point(302, 180)
        Me.TextBoxTransMTVit.Name = "TextBoxTransMTVit"
        Me.TextBoxTransMTVit.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxTransMTVit.TabIndex = 2
        Me.TextBoxTransMTVit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransMT2
        '
        Me.LabelTransMT2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransMT2.Location = New System.Drawing.Point(146, 180)
        Me.LabelTransMT2.Name = "LabelTransMT2"
        Me.LabelTransMT2.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransMT2.TabIndex = 20
        Me.LabelTransMT2.Text = "Nombre de vitesse :"
        Me.LabelTransMT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxTransMTCode
        '
        Me.TextBoxTransMTCode.Location = New System.Drawing.Point(302, 152)
        Me.TextBoxTransMTCode.Name = "TextBoxTransMTCode"
        Me.TextBoxTransMTCode.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxTransMTCode.TabIndex = 1
        Me.TextBoxTransMTCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransMT1
        '
        Me.LabelTransMT1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransMT1.Location = New System.Drawing.Point(146, 152)
        Me.LabelTransMT1.Name = "LabelTransMT1"
        Me.LabelTransMT1.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransMT1.TabIndex = 18
        Me.LabelTransMT1.Text = "Code de transmission :"
        Me.LabelTransMT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextTransATLink2)
        Me.TabPage5.Controls.Add(Me.TextTransATNote)
        Me.TabPage5.Controls.Add(Me.TextTransATLink1)
        Me.TabPage5.Controls.Add(Me.CheckBoxATLink)
        Me.TabPage5.Controls.Add(Me.TextTransATTempHaut)
        Me.TabPage5.Controls.Add(Me.LabelTransAT10)
        Me.TabPage5.Controls.Add(Me.TextTransATTempBas)
        Me.TabPage5.Controls.Add(Me.LabelTransAT7)
        Me.TabPage5.Controls.Add(Me.TextTransATRVL)
        Me.TabPage5.Controls.Add(Me.LabelTransAT8)
        Me.TabPage5.Controls.Add(Me.TextTransATRPL)
        Me.TabPage5.Controls.Add(Me.LabelTransAT9)
        Me.TabPage5.Controls.Add(Me.TextTransATRTCL)
        Me.TabPage5.Controls.Add(Me.LabelTransAT6)
        Me.TabPage5.Controls.Add(Me.TextTransATRTL)
        Me.TabPage5.Controls.Add(Me.LabelTransAT5)
        Me.TabPage5.Controls.Add(Me.TextTransATTypeHuile)
        Me.TabPage5.Controls.Add(Me.LabelTransAT4)
        Me.TabPage5.Controls.Add(Me.TextTransATVit)
        Me.TabPage5.Controls.Add(Me.LabelTransAT3)
        Me.TabPage5.Controls.Add(Me.TextTransATType)
        Me.TabPage5.Controls.Add(Me.LabelTransAT2)
        Me.TabPage5.Controls.Add(Me.TextTransATCode)
        Me.TabPage5.Controls.Add(Me.LabelTransAT1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(614, 457)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "A / T"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextTransATLink2
        '
        Me.TextTransATLink2.Location = New System.Drawing.Point(28, 334)
        Me.TextTransATLink2.Name = "TextTransATLink2"
        Me.TextTransATLink2.Size = New System.Drawing.Size(563, 22)
        Me.TextTransATLink2.TabIndex = 13
        Me.TextTransATLink2.Text = "http://"
        '
        'TextTransATNote
        '
        Me.TextTransATNote.Location = New System.Drawing.Point(28, 362)
        Me.TextTransATNote.Multiline = True
        Me.TextTransATNote.Name = "TextTransATNote"
        Me.TextTransATNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextTransATNote.Size = New System.Drawing.Size(563, 91)
        Me.TextTransATNote.TabIndex = 14
        Me.TextTransATNote.Text = "Note :"
        '
        'TextTransATLink1
        '
        Me.TextTransATLink1.Location = New System.Drawing.Point(28, 306)
        Me.TextTransATLink1.Name = "TextTransATLink1"
        Me.TextTransATLink1.Size = New System.Drawing.Size(563, 22)
        Me.TextTransATLink1.TabIndex = 12
        Me.TextTransATLink1.Text = "http://"
        '
        'CheckBoxATLink
        '
        Me.CheckBoxATLink.AutoSize = True
        Me.CheckBoxATLink.Location = New System.Drawing.Point(28, 286)
        Me.CheckBoxATLink.Name = "CheckBoxATLink"
        Me.CheckBoxATLink.Size = New System.Drawing.Size(106, 18)
        Me.CheckBoxATLink.TabIndex = 11
        Me.CheckBoxATLink.Text = "Lien direct TIS"
        Me.CheckBoxATLink.UseVisualStyleBackColor = True
        '
        'TextTransATTempHaut
        '
        Me.TextTransATTempHaut.Location = New System.Drawing.Point(440, 257)
        Me.TextTransATTempHaut.Name = "TextTransATTempHaut"
        Me.TextTransATTempHaut.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATTempHaut.TabIndex = 10
        Me.TextTransATTempHaut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT10
        '
        Me.LabelTransAT10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT10.Location = New System.Drawing.Point(21, 257)
        Me.LabelTransAT10.Name = "LabelTransAT10"
        Me.LabelTransAT10.Size = New System.Drawing.Size(413, 22)
        Me.LabelTransAT10.TabIndex = 36
        Me.LabelTransAT10.Text = "Température d'ajustement maximum (C):"
        Me.LabelTransAT10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATTempBas
        '
        Me.TextTransATTempBas.Location = New System.Drawing.Point(440, 229)
        Me.TextTransATTempBas.Name = "TextTransATTempBas"
        Me.TextTransATTempBas.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATTempBas.TabIndex = 9
        Me.TextTransATTempBas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT7
        '
        Me.LabelTransAT7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT7.Location = New System.Drawing.Point(21, 173)
        Me.LabelTransAT7.Name = "LabelTransAT7"
        Me.LabelTransAT7.Size = New System.Drawing.Size(413, 22)
        Me.LabelTransAT7.TabIndex = 34
        Me.LabelTransAT7.Text = "Remplacement de la panne (L) :"
        Me.LabelTransAT7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATRVL
        '
        Me.TextTransATRVL.Location = New System.Drawing.Point(440, 201)
        Me.TextTransATRVL.Name = "TextTransATRVL"
        Me.TextTransATRVL.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATRVL.TabIndex = 8
        Me.TextTransATRVL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT8
        '
        Me.LabelTransAT8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT8.Location = New System.Drawing.Point(21, 201)
        Me.LabelTransAT8.Name = "LabelTransAT8"
        Me.LabelTransAT8.Size = New System.Drawing.Size(413, 22)
        Me.LabelTransAT8.TabIndex = 32
        Me.LabelTransAT8.Text = "Remplacement de l'ensemble de valve (L) :"
        Me.LabelTransAT8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATRPL
        '
        Me.TextTransATRPL.Location = New System.Drawing.Point(440, 173)
        Me.TextTransATRPL.Name = "TextTransATRPL"
        Me.TextTransATRPL.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATRPL.TabIndex = 7
        Me.TextTransATRPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT9
        '
        Me.LabelTransAT9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT9.Location = New System.Drawing.Point(21, 229)
        Me.LabelTransAT9.Name = "LabelTransAT9"
        Me.LabelTransAT9.Size = New System.Drawing.Size(413, 22)
        Me.LabelTransAT9.TabIndex = 30
        Me.LabelTransAT9.Text = "Température d'ajustement minimum (C):"
        Me.LabelTransAT9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATRTCL
        '
        Me.TextTransATRTCL.Location = New System.Drawing.Point(440, 145)
        Me.TextTransATRTCL.Name = "TextTransATRTCL"
        Me.TextTransATRTCL.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATRTCL.TabIndex = 6
        Me.TextTransATRTCL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT6
        '
        Me.LabelTransAT6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT6.Location = New System.Drawing.Point(6, 145)
        Me.LabelTransAT6.Name = "LabelTransAT6"
        Me.LabelTransAT6.Size = New System.Drawing.Size(428, 22)
        Me.LabelTransAT6.TabIndex = 28
        Me.LabelTransAT6.Text = "Remplacement du convertisseur de couple (L) :"
        Me.LabelTransAT6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATRTL
        '
        Me.TextTransATRTL.Location = New System.Drawing.Point(440, 117)
        Me.TextTransATRTL.Name = "TextTransATRTL"
        Me.TextTransATRTL.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATRTL.TabIndex = 5
        Me.TextTransATRTL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT5
        '
        Me.LabelTransAT5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT5.Location = New System.Drawing.Point(24, 117)
        Me.LabelTransAT5.Name = "LabelTransAT5"
        Me.LabelTransAT5.Size = New System.Drawing.Size(410, 22)
        Me.LabelTransAT5.TabIndex = 26
        Me.LabelTransAT5.Text = "Capacité total de la transmission (L) :"
        Me.LabelTransAT5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATTypeHuile
        '
        Me.TextTransATTypeHuile.Location = New System.Drawing.Point(440, 89)
        Me.TextTransATTypeHuile.Name = "TextTransATTypeHuile"
        Me.TextTransATTypeHuile.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATTypeHuile.TabIndex = 4
        Me.TextTransATTypeHuile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT4
        '
        Me.LabelTransAT4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT4.Location = New System.Drawing.Point(24, 89)
        Me.LabelTransAT4.Name = "LabelTransAT4"
        Me.LabelTransAT4.Size = New System.Drawing.Size(410, 22)
        Me.LabelTransAT4.TabIndex = 24
        Me.LabelTransAT4.Text = "Type d'huile :"
        Me.LabelTransAT4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATVit
        '
        Me.TextTransATVit.Location = New System.Drawing.Point(440, 61)
        Me.TextTransATVit.Name = "TextTransATVit"
        Me.TextTransATVit.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATVit.TabIndex = 3
        Me.TextTransATVit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT3
        '
        Me.LabelTransAT3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT3.Location = New System.Drawing.Point(24, 61)
        Me.LabelTransAT3.Name = "LabelTransAT3"
        Me.LabelTransAT3.Size = New System.Drawing.Size(410, 22)
        Me.LabelTransAT3.TabIndex = 22
        Me.LabelTransAT3.Text = "Nombre de vitesse :"
        Me.LabelTransAT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATType
        '
        Me.TextTransATType.Location = New System.Drawing.Point(440, 33)
        Me.TextTransATType.Name = "TextTransATType"
        Me.TextTransATType.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATType.TabIndex = 2
        Me.TextTransATType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT2
        '
        Me.LabelTransAT2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT2.Location = New System.Drawing.Point(24, 33)
        Me.LabelTransAT2.Name = "LabelTransAT2"
        Me.LabelTransAT2.Size = New System.Drawing.Size(410, 22)
        Me.LabelTransAT2.TabIndex = 20
        Me.LabelTransAT2.Text = "Type de transmission :"
        Me.LabelTransAT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransATCode
        '
        Me.TextTransATCode.Location = New System.Drawing.Point(440, 5)
        Me.TextTransATCode.Name = "TextTransATCode"
        Me.TextTransATCode.Size = New System.Drawing.Size(150, 22)
        Me.TextTransATCode.TabIndex = 1
        Me.TextTransATCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransAT1
        '
        Me.LabelTransAT1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransAT1.Location = New System.Drawing.Point(24, 5)
        Me.LabelTransAT1.Name = "LabelTransAT1"
        Me.LabelTransAT1.Size = New System.Drawing.Size(410, 22)
        Me.LabelTransAT1.TabIndex = 18
        Me.LabelTransAT1.Text = "Code de transmission :"
        Me.LabelTransAT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBoxTransBT3)
        Me.TabPage6.Controls.Add(Me.GroupBoxTransBT2)
        Me.TabPage6.Controls.Add(Me.GroupBoxTransBT1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(614, 457)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Boitier de transfert"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBoxTransBT3
        '
        Me.GroupBoxTransBT3.Controls.Add(Me.TextTransBT3L)
        Me.GroupBoxTransBT3.Controls.Add(Me.LabelTransBT12)
        Me.GroupBoxTransBT3.Controls.Add(Me.TextTransBT3Grade)
        Me.GroupBoxTransBT3.Controls.Add(Me.LabelTransBT11)
        Me.GroupBoxTransBT3.Controls.Add(Me.TextTransBT3Type)
        Me.GroupBoxTransBT3.Controls.Add(Me.LabelTransBT10)
        Me.GroupBoxTransBT3.Controls.Add(Me.TextTransBT3Code)
        Me.GroupBoxTransBT3.Controls.Add(Me.LabelTransBT9)
        Me.GroupBoxTransBT3.Location = New System.Drawing.Point(77, 305)
        Me.GroupBoxTransBT3.Name = "GroupBoxTransBT3"
        Me.GroupBoxTransBT3.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransBT3.TabIndex = 3
        Me.GroupBoxTransBT3.TabStop = False
        Me.GroupBoxTransBT3.Text = "Boitier de transfert 3"
        '
        'TextTransBT3L
        '
        Me.TextTransBT3L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransBT3L.Name = "TextTransBT3L"
        Me.TextTransBT3L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT3L.TabIndex = 4
        Me.TextTransBT3L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT12
        '
        Me.LabelTransBT12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT12.Location = New System.Drawing.Point(68, 104)
        Me.LabelTransBT12.Name = "LabelTransBT12"
        Me.LabelTransBT12.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT12.TabIndex = 40
        Me.LabelTransBT12.Text = "Quantité d'huile (L) :"
        Me.LabelTransBT12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT3Grade
        '
        Me.TextTransBT3Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransBT3Grade.Name = "TextTransBT3Grade"
        Me.TextTransBT3Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT3Grade.TabIndex = 3
        Me.TextTransBT3Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT11
        '
        Me.LabelTransBT11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT11.Location = New System.Drawing.Point(68, 76)
        Me.LabelTransBT11.Name = "LabelTransBT11"
        Me.LabelTransBT11.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT11.TabIndex = 38
        Me.LabelTransBT11.Text = "Grade d'huile :"
        Me.LabelTransBT11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT3Type
        '
        Me.TextTransBT3Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransBT3Type.Name = "TextTransBT3Type"
        Me.TextTransBT3Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT3Type.TabIndex = 2
        Me.TextTransBT3Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT10
        '
        Me.LabelTransBT10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT10.Location = New System.Drawing.Point(68, 48)
        Me.LabelTransBT10.Name = "LabelTransBT10"
        Me.LabelTransBT10.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT10.TabIndex = 36
        Me.LabelTransBT10.Text = "Type :"
        Me.LabelTransBT10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT3Code
        '
        Me.TextTransBT3Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransBT3Code.Name = "TextTransBT3Code"
        Me.TextTransBT3Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT3Code.TabIndex = 1
        Me.TextTransBT3Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT9
        '
        Me.LabelTransBT9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT9.Location = New System.Drawing.Point(68, 20)
        Me.LabelTransBT9.Name = "LabelTransBT9"
        Me.LabelTransBT9.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT9.TabIndex = 34
        Me.LabelTransBT9.Text = "Code :"
        Me.LabelTransBT9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxTransBT2
        '
        Me.GroupBoxTransBT2.Controls.Add(Me.TextTransBT2L)
        Me.GroupBoxTransBT2.Controls.Add(Me.LabelTransBT8)
        Me.GroupBoxTransBT2.Controls.Add(Me.TextTransBT2Grade)
        Me.GroupBoxTransBT2.Controls.Add(Me.LabelTransBT7)
        Me.GroupBoxTransBT2.Controls.Add(Me.TextTransBT2Type)
        Me.GroupBoxTransBT2.Controls.Add(Me.LabelTransBT6)
        Me.GroupBoxTransBT2.Controls.Add(Me.TextTransBT2Code)
        Me.GroupBoxTransBT2.Controls.Add(Me.LabelTransBT5)
        Me.GroupBoxTransBT2.Location = New System.Drawing.Point(77, 158)
        Me.GroupBoxTransBT2.Name = "GroupBoxTransBT2"
        Me.GroupBoxTransBT2.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransBT2.TabIndex = 2
        Me.GroupBoxTransBT2.TabStop = False
        Me.GroupBoxTransBT2.Text = "Boitier de transfert 2"
        '
        'TextTransBT2L
        '
        Me.TextTransBT2L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransBT2L.Name = "TextTransBT2L"
        Me.TextTransBT2L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT2L.TabIndex = 4
        Me.TextTransBT2L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT8
        '
        Me.LabelTransBT8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT8.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransBT8.Name = "LabelTransBT8"
        Me.LabelTransBT8.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT8.TabIndex = 40
        Me.LabelTransBT8.Text = "Quantité d'huile (L) :"
        Me.LabelTransBT8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT2Grade
        '
        Me.TextTransBT2Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransBT2Grade.Name = "TextTransBT2Grade"
        Me.TextTransBT2Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT2Grade.TabIndex = 3
        Me.TextTransBT2Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT7
        '
        Me.LabelTransBT7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT7.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransBT7.Name = "LabelTransBT7"
        Me.LabelTransBT7.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT7.TabIndex = 38
        Me.LabelTransBT7.Text = "Grade d'huile :"
        Me.LabelTransBT7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT2Type
        '
        Me.TextTransBT2Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransBT2Type.Name = "TextTransBT2Type"
        Me.TextTransBT2Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT2Type.TabIndex = 2
        Me.TextTransBT2Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT6
        '
        Me.LabelTransBT6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT6.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransBT6.Name = "LabelTransBT6"
        Me.LabelTransBT6.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT6.TabIndex = 36
        Me.LabelTransBT6.Text = "Type :"
        Me.LabelTransBT6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT2Code
        '
        Me.TextTransBT2Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransBT2Code.Name = "TextTransBT2Code"
        Me.TextTransBT2Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT2Code.TabIndex = 1
        Me.TextTransBT2Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT5
        '
        Me.LabelTransBT5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT5.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransBT5.Name = "LabelTransBT5"
        Me.LabelTransBT5.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT5.TabIndex = 34
        Me.LabelTransBT5.Text = "Code :"
        Me.LabelTransBT5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxTransBT1
        '
        Me.GroupBoxTransBT1.Controls.Add(Me.TextTransBT1L)
        Me.GroupBoxTransBT1.Controls.Add(Me.LabelTransBT4)
        Me.GroupBoxTransBT1.Controls.Add(Me.TextTransBT1Grade)
        Me.GroupBoxTransBT1.Controls.Add(Me.LabelTransBT3)
        Me.GroupBoxTransBT1.Controls.Add(Me.TextTransBT1Type)
        Me.GroupBoxTransBT1.Controls.Add(Me.LabelTransBT2)
        Me.GroupBoxTransBT1.Controls.Add(Me.TextTransBT1Code)
        Me.GroupBoxTransBT1.Controls.Add(Me.LabelTransBT1)
        Me.GroupBoxTransBT1.Location = New System.Drawing.Point(77, 10)
        Me.GroupBoxTransBT1.Name = "GroupBoxTransBT1"
        Me.GroupBoxTransBT1.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransBT1.TabIndex = 1
        Me.GroupBoxTransBT1.TabStop = False
        Me.GroupBoxTransBT1.Text = "Boitier de transfert 1"
        '
        'TextTransBT1L
        '
        Me.TextTransBT1L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransBT1L.Name = "TextTransBT1L"
        Me.TextTransBT1L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT1L.TabIndex = 4
        Me.TextTransBT1L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT4
        '
        Me.LabelTransBT4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT4.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransBT4.Name = "LabelTransBT4"
        Me.LabelTransBT4.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT4.TabIndex = 40
        Me.LabelTransBT4.Text = "Quantité d'huile (L) :"
        Me.LabelTransBT4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT1Grade
        '
        Me.TextTransBT1Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransBT1Grade.Name = "TextTransBT1Grade"
        Me.TextTransBT1Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT1Grade.TabIndex = 3
        Me.TextTransBT1Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT3
        '
        Me.LabelTransBT3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT3.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransBT3.Name = "LabelTransBT3"
        Me.LabelTransBT3.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT3.TabIndex = 38
        Me.LabelTransBT3.Text = "Grade d'huile :"
        Me.LabelTransBT3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT1Type
        '
        Me.TextTransBT1Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransBT1Type.Name = "TextTransBT1Type"
        Me.TextTransBT1Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT1Type.TabIndex = 2
        Me.TextTransBT1Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT2
        '
        Me.LabelTransBT2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT2.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransBT2.Name = "LabelTransBT2"
        Me.LabelTransBT2.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT2.TabIndex = 36
        Me.LabelTransBT2.Text = "Type :"
        Me.LabelTransBT2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransBT1Code
        '
        Me.TextTransBT1Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransBT1Code.Name = "TextTransBT1Code"
        Me.TextTransBT1Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransBT1Code.TabIndex = 1
        Me.TextTransBT1Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransBT1
        '
        Me.LabelTransBT1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransBT1.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransBT1.Name = "LabelTransBT1"
        Me.LabelTransBT1.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransBT1.TabIndex = 34
        Me.LabelTransBT1.Text = "Code :"
        Me.LabelTransBT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBoxTransDiffAv3)
        Me.TabPage7.Controls.Add(Me.GroupBoxTransDiffAv2)
        Me.TabPage7.Controls.Add(Me.GroupBoxTransDiffAv1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(614, 457)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Différentiel avant"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBoxTransDiffAv3
        '
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.TextTransDiffAv3L)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.LabelTransDiffAv12)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.TextTransDiffAv3Grade)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.LabelTransDiffAv11)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.TextTransDiffAv3Type)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.LabelTransDiffAv10)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.TextTransDiffAv3Code)
        Me.GroupBoxTransDiffAv3.Controls.Add(Me.LabelTransDiffAv9)
        Me.GroupBoxTransDiffAv3.Location = New System.Drawing.Point(77, 305)
        Me.GroupBoxTransDiffAv3.Name = "GroupBoxTransDiffAv3"
        Me.GroupBoxTransDiffAv3.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransDiffAv3.TabIndex = 3
        Me.GroupBoxTransDiffAv3.TabStop = False
        Me.GroupBoxTransDiffAv3.Text = "Différentiel 3"
        '
        'TextTransDiffAv3L
        '
        Me.TextTransDiffAv3L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffAv3L.Name = "TextTransDiffAv3L"
        Me.TextTransDiffAv3L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv3L.TabIndex = 4
        Me.TextTransDiffAv3L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv12
        '
        Me.LabelTransDiffAv12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv12.Location = New System.Drawing.Point(68, 104)
        Me.LabelTransDiffAv12.Name = "LabelTransDiffAv12"
        Me.LabelTransDiffAv12.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv12.TabIndex = 40
        Me.LabelTransDiffAv12.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffAv12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv3Grade
        '
        Me.TextTransDiffAv3Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffAv3Grade.Name = "TextTransDiffAv3Grade"
        Me.TextTransDiffAv3Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv3Grade.TabIndex = 3
        Me.TextTransDiffAv3Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv11
        '
        Me.LabelTransDiffAv11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv11.Location = New System.Drawing.Point(68, 76)
        Me.LabelTransDiffAv11.Name = "LabelTransDiffAv11"
        Me.LabelTransDiffAv11.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv11.TabIndex = 38
        Me.LabelTransDiffAv11.Text = "Grade d'huile :"
        Me.LabelTransDiffAv11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv3Type
        '
        Me.TextTransDiffAv3Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffAv3Type.Name = "TextTransDiffAv3Type"
        Me.TextTransDiffAv3Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv3Type.TabIndex = 2
        Me.TextTransDiffAv3Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv10
        '
        Me.LabelTransDiffAv10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv10.Location = New System.Drawing.Point(68, 48)
        Me.LabelTransDiffAv10.Name = "LabelTransDiffAv10"
        Me.LabelTransDiffAv10.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv10.TabIndex = 36
        Me.LabelTransDiffAv10.Text = "Type :"
        Me.LabelTransDiffAv10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv3Code
        '
        Me.TextTransDiffAv3Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffAv3Code.Name = "TextTransDiffAv3Code"
        Me.TextTransDiffAv3Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv3Code.TabIndex = 1
        Me.TextTransDiffAv3Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv9
        '
        Me.LabelTransDiffAv9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv9.Location = New System.Drawing.Point(68, 20)
        Me.LabelTransDiffAv9.Name = "LabelTransDiffAv9"
        Me.LabelTransDiffAv9.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv9.TabIndex = 34
        Me.LabelTransDiffAv9.Text = "Code :"
        Me.LabelTransDiffAv9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxTransDiffAv2
        '
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.TextTransDiffAv2L)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.LabelTransDiffAv8)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.TextTransDiffAv2Grade)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.LabelTransDiffAv7)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.TextTransDiffAv2Type)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.LabelTransDiffAv6)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.TextTransDiffAv2Code)
        Me.GroupBoxTransDiffAv2.Controls.Add(Me.LabelTransDiffAv5)
        Me.GroupBoxTransDiffAv2.Location = New System.Drawing.Point(77, 158)
        Me.GroupBoxTransDiffAv2.Name = "GroupBoxTransDiffAv2"
        Me.GroupBoxTransDiffAv2.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransDiffAv2.TabIndex = 2
        Me.GroupBoxTransDiffAv2.TabStop = False
        Me.GroupBoxTransDiffAv2.Text = "Différentiel 2"
        '
        'TextTransDiffAv2L
        '
        Me.TextTransDiffAv2L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffAv2L.Name = "TextTransDiffAv2L"
        Me.TextTransDiffAv2L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv2L.TabIndex = 4
        Me.TextTransDiffAv2L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv8
        '
        Me.LabelTransDiffAv8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv8.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransDiffAv8.Name = "LabelTransDiffAv8"
        Me.LabelTransDiffAv8.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv8.TabIndex = 40
        Me.LabelTransDiffAv8.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffAv8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv2Grade
        '
        Me.TextTransDiffAv2Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffAv2Grade.Name = "TextTransDiffAv2Grade"
        Me.TextTransDiffAv2Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv2Grade.TabIndex = 3
        Me.TextTransDiffAv2Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv7
        '
        Me.LabelTransDiffAv7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv7.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransDiffAv7.Name = "LabelTransDiffAv7"
        Me.LabelTransDiffAv7.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv7.TabIndex = 38
        Me.LabelTransDiffAv7.Text = "Grade d'huile :"
        Me.LabelTransDiffAv7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv2Type
        '
        Me.TextTransDiffAv2Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffAv2Type.Name = "TextTransDiffAv2Type"
        Me.TextTransDiffAv2Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv2Type.TabIndex = 2
        Me.TextTransDiffAv2Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv6
        '
        Me.LabelTransDiffAv6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv6.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransDiffAv6.Name = "LabelTransDiffAv6"
        Me.LabelTransDiffAv6.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv6.TabIndex = 36
        Me.LabelTransDiffAv6.Text = "Type :"
        Me.LabelTransDiffAv6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv2Code
        '
        Me.TextTransDiffAv2Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffAv2Code.Name = "TextTransDiffAv2Code"
        Me.TextTransDiffAv2Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv2Code.TabIndex = 1
        Me.TextTransDiffAv2Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv5
        '
        Me.LabelTransDiffAv5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv5.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransDiffAv5.Name = "LabelTransDiffAv5"
        Me.LabelTransDiffAv5.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv5.TabIndex = 34
        Me.LabelTransDiffAv5.Text = "Code :"
        Me.LabelTransDiffAv5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxTransDiffAv1
        '
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.TextTransDiffAv1L)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.LabelTransDiffAv4)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.TextTransDiffAv1Grade)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.LabelTransDiffAv3)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.TextTransDiffAv1Type)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.LabelTransDiffAv2)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.TextTransDiffAv1Code)
        Me.GroupBoxTransDiffAv1.Controls.Add(Me.LabelTransDiffAv1)
        Me.GroupBoxTransDiffAv1.Location = New System.Drawing.Point(77, 10)
        Me.GroupBoxTransDiffAv1.Name = "GroupBoxTransDiffAv1"
        Me.GroupBoxTransDiffAv1.Size = New System.Drawing.Size(464, 142)
        Me.GroupBoxTransDiffAv1.TabIndex = 1
        Me.GroupBoxTransDiffAv1.TabStop = False
        Me.GroupBoxTransDiffAv1.Text = "Différentiel 1"
        '
        'TextTransDiffAv1L
        '
        Me.TextTransDiffAv1L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffAv1L.Name = "TextTransDiffAv1L"
        Me.TextTransDiffAv1L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv1L.TabIndex = 4
        Me.TextTransDiffAv1L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv4
        '
        Me.LabelTransDiffAv4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv4.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransDiffAv4.Name = "LabelTransDiffAv4"
        Me.LabelTransDiffAv4.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv4.TabIndex = 40
        Me.LabelTransDiffAv4.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffAv4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv1Grade
        '
        Me.TextTransDiffAv1Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffAv1Grade.Name = "TextTransDiffAv1Grade"
        Me.TextTransDiffAv1Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv1Grade.TabIndex = 3
        Me.TextTransDiffAv1Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv3
        '
        Me.LabelTransDiffAv3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv3.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransDiffAv3.Name = "LabelTransDiffAv3"
        Me.LabelTransDiffAv3.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv3.TabIndex = 38
        Me.LabelTransDiffAv3.Text = "Grade d'huile :"
        Me.LabelTransDiffAv3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv1Type
        '
        Me.TextTransDiffAv1Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffAv1Type.Name = "TextTransDiffAv1Type"
        Me.TextTransDiffAv1Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv1Type.TabIndex = 2
        Me.TextTransDiffAv1Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv2
        '
        Me.LabelTransDiffAv2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv2.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransDiffAv2.Name = "LabelTransDiffAv2"
        Me.LabelTransDiffAv2.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv2.TabIndex = 36
        Me.LabelTransDiffAv2.Text = "Type :"
        Me.LabelTransDiffAv2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffAv1Code
        '
        Me.TextTransDiffAv1Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffAv1Code.Name = "TextTransDiffAv1Code"
        Me.TextTransDiffAv1Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffAv1Code.TabIndex = 1
        Me.TextTransDiffAv1Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffAv1
        '
        Me.LabelTransDiffAv1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffAv1.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransDiffAv1.Name = "LabelTransDiffAv1"
        Me.LabelTransDiffAv1.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffAv1.TabIndex = 34
        Me.LabelTransDiffAv1.Text = "Code :"
        Me.LabelTransDiffAv1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox7)
        Me.TabPage8.Controls.Add(Me.GroupBox8)
        Me.TabPage8.Controls.Add(Me.GroupBox9)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(614, 457)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Différentiel arrière"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextTransDiffArr3L)
        Me.GroupBox7.Controls.Add(Me.LabelTransDiffArr12)
        Me.GroupBox7.Controls.Add(Me.TextTransDiffArr3Grade)
        Me.GroupBox7.Controls.Add(Me.LabelTransDiffArr11)
        Me.GroupBox7.Controls.Add(Me.TextTransDiffArr3Type)
        Me.GroupBox7.Controls.Add(Me.LabelTransDiffArr10)
        Me.GroupBox7.Controls.Add(Me.TextTransDiffArr3Code)
        Me.GroupBox7.Controls.Add(Me.LabelTransDiffArr9)
        Me.GroupBox7.Location = New System.Drawing.Point(77, 305)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(464, 142)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Différentiel 3"
        '
        'TextTransDiffArr3L
        '
        Me.TextTransDiffArr3L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffArr3L.Name = "TextTransDiffArr3L"
        Me.TextTransDiffArr3L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr3L.TabIndex = 4
        Me.TextTransDiffArr3L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr12
        '
        Me.LabelTransDiffArr12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr12.Location = New System.Drawing.Point(68, 104)
        Me.LabelTransDiffArr12.Name = "LabelTransDiffArr12"
        Me.LabelTransDiffArr12.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr12.TabIndex = 40
        Me.LabelTransDiffArr12.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffArr12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr3Grade
        '
        Me.TextTransDiffArr3Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffArr3Grade.Name = "TextTransDiffArr3Grade"
        Me.TextTransDiffArr3Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr3Grade.TabIndex = 3
        Me.TextTransDiffArr3Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr11
        '
        Me.LabelTransDiffArr11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr11.Location = New System.Drawing.Point(68, 76)
        Me.LabelTransDiffArr11.Name = "LabelTransDiffArr11"
        Me.LabelTransDiffArr11.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr11.TabIndex = 38
        Me.LabelTransDiffArr11.Text = "Grade d'huile :"
        Me.LabelTransDiffArr11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr3Type
        '
        Me.TextTransDiffArr3Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffArr3Type.Name = "TextTransDiffArr3Type"
        Me.TextTransDiffArr3Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr3Type.TabIndex = 2
        Me.TextTransDiffArr3Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr10
        '
        Me.LabelTransDiffArr10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr10.Location = New System.Drawing.Point(68, 48)
        Me.LabelTransDiffArr10.Name = "LabelTransDiffArr10"
        Me.LabelTransDiffArr10.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr10.TabIndex = 36
        Me.LabelTransDiffArr10.Text = "Type :"
        Me.LabelTransDiffArr10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr3Code
        '
        Me.TextTransDiffArr3Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffArr3Code.Name = "TextTransDiffArr3Code"
        Me.TextTransDiffArr3Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr3Code.TabIndex = 1
        Me.TextTransDiffArr3Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr9
        '
        Me.LabelTransDiffArr9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr9.Location = New System.Drawing.Point(68, 20)
        Me.LabelTransDiffArr9.Name = "LabelTransDiffArr9"
        Me.LabelTransDiffArr9.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr9.TabIndex = 34
        Me.LabelTransDiffArr9.Text = "Code :"
        Me.LabelTransDiffArr9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextTransDiffArr2L)
        Me.GroupBox8.Controls.Add(Me.LabelTransDiffArr8)
        Me.GroupBox8.Controls.Add(Me.TextTransDiffArr2Grade)
        Me.GroupBox8.Controls.Add(Me.LabelTransDiffArr7)
        Me.GroupBox8.Controls.Add(Me.TextTransDiffArr2Type)
        Me.GroupBox8.Controls.Add(Me.LabelTransDiffArr6)
        Me.GroupBox8.Controls.Add(Me.TextTransDiffArr2Code)
        Me.GroupBox8.Controls.Add(Me.LabelTransDiffArr5)
        Me.GroupBox8.Location = New System.Drawing.Point(77, 158)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(464, 142)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Différentiel 2"
        '
        'TextTransDiffArr2L
        '
        Me.TextTransDiffArr2L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffArr2L.Name = "TextTransDiffArr2L"
        Me.TextTransDiffArr2L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr2L.TabIndex = 4
        Me.TextTransDiffArr2L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr8
        '
        Me.LabelTransDiffArr8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr8.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransDiffArr8.Name = "LabelTransDiffArr8"
        Me.LabelTransDiffArr8.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr8.TabIndex = 40
        Me.LabelTransDiffArr8.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffArr8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr2Grade
        '
        Me.TextTransDiffArr2Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffArr2Grade.Name = "TextTransDiffArr2Grade"
        Me.TextTransDiffArr2Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr2Grade.TabIndex = 3
        Me.TextTransDiffArr2Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr7
        '
        Me.LabelTransDiffArr7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr7.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransDiffArr7.Name = "LabelTransDiffArr7"
        Me.LabelTransDiffArr7.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr7.TabIndex = 38
        Me.LabelTransDiffArr7.Text = "Grade d'huile :"
        Me.LabelTransDiffArr7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr2Type
        '
        Me.TextTransDiffArr2Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffArr2Type.Name = "TextTransDiffArr2Type"
        Me.TextTransDiffArr2Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr2Type.TabIndex = 2
        Me.TextTransDiffArr2Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr6
        '
        Me.LabelTransDiffArr6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr6.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransDiffArr6.Name = "LabelTransDiffArr6"
        Me.LabelTransDiffArr6.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr6.TabIndex = 36
        Me.LabelTransDiffArr6.Text = "Type :"
        Me.LabelTransDiffArr6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr2Code
        '
        Me.TextTransDiffArr2Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffArr2Code.Name = "TextTransDiffArr2Code"
        Me.TextTransDiffArr2Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr2Code.TabIndex = 1
        Me.TextTransDiffArr2Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr5
        '
        Me.LabelTransDiffArr5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr5.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransDiffArr5.Name = "LabelTransDiffArr5"
        Me.LabelTransDiffArr5.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr5.TabIndex = 34
        Me.LabelTransDiffArr5.Text = "Code :"
        Me.LabelTransDiffArr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextTransDiffArr1L)
        Me.GroupBox9.Controls.Add(Me.LabelTransDiffArr4)
        Me.GroupBox9.Controls.Add(Me.TextTransDiffArr1Grade)
        Me.GroupBox9.Controls.Add(Me.LabelTransDiffArr3)
        Me.GroupBox9.Controls.Add(Me.TextTransDiffArr1Type)
        Me.GroupBox9.Controls.Add(Me.LabelTransDiffArr2)
        Me.GroupBox9.Controls.Add(Me.TextTransDiffArr1Code)
        Me.GroupBox9.Controls.Add(Me.LabelTransDiffArr1)
        Me.GroupBox9.Location = New System.Drawing.Point(77, 10)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(464, 142)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Différentiel 1"
        '
        'TextTransDiffArr1L
        '
        Me.TextTransDiffArr1L.Location = New System.Drawing.Point(224, 105)
        Me.TextTransDiffArr1L.Name = "TextTransDiffArr1L"
        Me.TextTransDiffArr1L.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr1L.TabIndex = 4
        Me.TextTransDiffArr1L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr4
        '
        Me.LabelTransDiffArr4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr4.Location = New System.Drawing.Point(68, 105)
        Me.LabelTransDiffArr4.Name = "LabelTransDiffArr4"
        Me.LabelTransDiffArr4.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr4.TabIndex = 40
        Me.LabelTransDiffArr4.Text = "Quantité d'huile (L) :"
        Me.LabelTransDiffArr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr1Grade
        '
        Me.TextTransDiffArr1Grade.Location = New System.Drawing.Point(224, 77)
        Me.TextTransDiffArr1Grade.Name = "TextTransDiffArr1Grade"
        Me.TextTransDiffArr1Grade.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr1Grade.TabIndex = 3
        Me.TextTransDiffArr1Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr3
        '
        Me.LabelTransDiffArr3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr3.Location = New System.Drawing.Point(68, 77)
        Me.LabelTransDiffArr3.Name = "LabelTransDiffArr3"
        Me.LabelTransDiffArr3.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr3.TabIndex = 38
        Me.LabelTransDiffArr3.Text = "Grade d'huile :"
        Me.LabelTransDiffArr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr1Type
        '
        Me.TextTransDiffArr1Type.Location = New System.Drawing.Point(224, 49)
        Me.TextTransDiffArr1Type.Name = "TextTransDiffArr1Type"
        Me.TextTransDiffArr1Type.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr1Type.TabIndex = 2
        Me.TextTransDiffArr1Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr2
        '
        Me.LabelTransDiffArr2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr2.Location = New System.Drawing.Point(68, 49)
        Me.LabelTransDiffArr2.Name = "LabelTransDiffArr2"
        Me.LabelTransDiffArr2.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr2.TabIndex = 36
        Me.LabelTransDiffArr2.Text = "Type :"
        Me.LabelTransDiffArr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextTransDiffArr1Code
        '
        Me.TextTransDiffArr1Code.Location = New System.Drawing.Point(224, 21)
        Me.TextTransDiffArr1Code.Name = "TextTransDiffArr1Code"
        Me.TextTransDiffArr1Code.Size = New System.Drawing.Size(150, 22)
        Me.TextTransDiffArr1Code.TabIndex = 1
        Me.TextTransDiffArr1Code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTransDiffArr1
        '
        Me.LabelTransDiffArr1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTransDiffArr1.Location = New System.Drawing.Point(68, 21)
        Me.LabelTransDiffArr1.Name = "LabelTransDiffArr1"
        Me.LabelTransDiffArr1.Size = New System.Drawing.Size(150, 22)
        Me.LabelTransDiffArr1.TabIndex = 34
        Me.LabelTransDiffArr1.Text = "Code :"
        Me.LabelTransDiffArr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabGesFichesPneus
        '
        Me.TabGesFichesPneus.Controls.Add(Me.ComboPneuO)
        Me.TabGesFichesPneus.Controls.Add(Me.Label2)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu3)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu2)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuR)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuF)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuPressionArr)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu6)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuPressionAv)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu5)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuICV)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu4)
        Me.TabGesFichesPneus.Controls.Add(Me.TextPneuL)
        Me.TabGesFichesPneus.Controls.Add(Me.LabelPneu1)
        Me.TabGesFichesPneus.Controls.Add(Me.GroupBox12)
        Me.TabGesFichesPneus.Location = New System.Drawing.Point(4, 25)
        Me.TabGesFichesPneus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabGesFichesPneus.Name = "TabGesFichesPneus"
        Me.TabGesFichesPneus.Size = New System.Drawing.Size(828, 489)
        Me.TabGesFichesPneus.TabIndex = 2
        Me.TabGesFichesPneus.Text = "Pneu"
        Me.TabGesFichesPneus.UseVisualStyleBackColor = True
        '
        'ComboPneuO
        '
        Me.ComboPneuO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuO.FormattingEnabled = True
        Me.ComboPneuO.Location = New System.Drawing.Point(525, 206)
        Me.ComboPneuO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuO.Name = "ComboPneuO"
        Me.ComboPneuO.Size = New System.Drawing.Size(150, 22)
        Me.ComboPneuO.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(270, 206)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 22)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Complément à la grandeur ( Optionnel ) :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPneu3
        '
        Me.LabelPneu3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu3.Location = New System.Drawing.Point(622, 178)
        Me.LabelPneu3.Name = "LabelPneu3"
        Me.LabelPneu3.Size = New System.Drawing.Size(12, 22)
        Me.LabelPneu3.TabIndex = 31
        Me.LabelPneu3.Text = "R"
        Me.LabelPneu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPneu2
        '
        Me.LabelPneu2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu2.Location = New System.Drawing.Point(568, 178)
        Me.LabelPneu2.Name = "LabelPneu2"
        Me.LabelPneu2.Size = New System.Drawing.Size(12, 22)
        Me.LabelPneu2.TabIndex = 30
        Me.LabelPneu2.Text = "/"
        Me.LabelPneu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextPneuR
        '
        Me.TextPneuR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuR.Location = New System.Drawing.Point(635, 178)
        Me.TextPneuR.MaxLength = 2
        Me.TextPneuR.Name = "TextPneuR"
        Me.TextPneuR.Size = New System.Drawing.Size(40, 22)
        Me.TextPneuR.TabIndex = 4
        Me.TextPneuR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPneuF
        '
        Me.TextPneuF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuF.Location = New System.Drawing.Point(581, 178)
        Me.TextPneuF.MaxLength = 2
        Me.TextPneuF.Name = "TextPneuF"
        Me.TextPneuF.Size = New System.Drawing.Size(40, 22)
        Me.TextPneuF.TabIndex = 3
        Me.TextPneuF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPneuPressionArr
        '
        Me.TextPneuPressionArr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuPressionArr.Location = New System.Drawing.Point(525, 290)
        Me.TextPneuPressionArr.MaxLength = 2
        Me.TextPneuPressionArr.Name = "TextPneuPressionArr"
        Me.TextPneuPressionArr.Size = New System.Drawing.Size(150, 22)
        Me.TextPneuPressionArr.TabIndex = 8
        Me.TextPneuPressionArr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPneu6
        '
        Me.LabelPneu6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu6.Location = New System.Drawing.Point(326, 290)
        Me.LabelPneu6.Name = "LabelPneu6"
        Me.LabelPneu6.Size = New System.Drawing.Size(193, 22)
        Me.LabelPneu6.TabIndex = 26
        Me.LabelPneu6.Text = "Pression des pneus arrière :"
        Me.LabelPneu6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPneuPressionAv
        '
        Me.TextPneuPressionAv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuPressionAv.Location = New System.Drawing.Point(525, 262)
        Me.TextPneuPressionAv.MaxLength = 2
        Me.TextPneuPressionAv.Name = "TextPneuPressionAv"
        Me.TextPneuPressionAv.Size = New System.Drawing.Size(150, 22)
        Me.TextPneuPressionAv.TabIndex = 7
        Me.TextPneuPressionAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPneu5
        '
        Me.LabelPneu5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu5.Location = New System.Drawing.Point(326, 262)
        Me.LabelPneu5.Name = "LabelPneu5"
        Me.LabelPneu5.Size = New System.Drawing.Size(193, 22)
        Me.LabelPneu5.TabIndex = 24
        Me.LabelPneu5.Text = "Pression des pneus avant :"
        Me.LabelPneu5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPneuICV
        '
        Me.TextPneuICV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuICV.Location = New System.Drawing.Point(525, 234)
        Me.TextPneuICV.MaxLength = 4
        Me.TextPneuICV.Name = "TextPneuICV"
        Me.TextPneuICV.Size = New System.Drawing.Size(150, 22)
        Me.TextPneuICV.TabIndex = 6
        Me.TextPneuICV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPneu4
        '
        Me.LabelPneu4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu4.Location = New System.Drawing.Point(326, 234)
        Me.LabelPneu4.Name = "LabelPneu4"
        Me.LabelPneu4.Size = New System.Drawing.Size(193, 22)
        Me.LabelPneu4.TabIndex = 22
        Me.LabelPneu4.Text = "Indice de charge / vitesse :"
        Me.LabelPneu4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPneuL
        '
        Me.TextPneuL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextPneuL.Location = New System.Drawing.Point(525, 178)
        Me.TextPneuL.MaxLength = 3
        Me.TextPneuL.Name = "TextPneuL"
        Me.TextPneuL.Size = New System.Drawing.Size(40, 22)
        Me.TextPneuL.TabIndex = 2
        Me.TextPneuL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPneu1
        '
        Me.LabelPneu1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelPneu1.Location = New System.Drawing.Point(324, 177)
        Me.LabelPneu1.Name = "LabelPneu1"
        Me.LabelPneu1.Size = New System.Drawing.Size(195, 22)
        Me.LabelPneu1.TabIndex = 20
        Me.LabelPneu1.Text = "Grandeur du pneu :"
        Me.LabelPneu1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.BoutonPneuReset)
        Me.GroupBox12.Controls.Add(Me.ComboPneuAnneeImport)
        Me.GroupBox12.Controls.Add(Me.LabelPneuMenu1)
        Me.GroupBox12.Controls.Add(Me.ComboPneuGrandeur)
        Me.GroupBox12.Controls.Add(Me.ComboPneuAnnee)
        Me.GroupBox12.Controls.Add(Me.ComboPneuMarque)
        Me.GroupBox12.Controls.Add(Me.ComboPneuModele)
        Me.GroupBox12.Controls.Add(Me.BoutonPneuEnr)
        Me.GroupBox12.Controls.Add(Me.BoutonPneuSuppGrandeur)
        Me.GroupBox12.Controls.Add(Me.BoutonPneuImport)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(194, 475)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Menu"
        '
        'BoutonPneuReset
        '
        Me.BoutonPneuReset.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonPneuReset.Location = New System.Drawing.Point(8, 343)
        Me.BoutonPneuReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonPneuReset.Name = "BoutonPneuReset"
        Me.BoutonPneuReset.Size = New System.Drawing.Size(180, 25)
        Me.BoutonPneuReset.TabIndex = 41
        Me.BoutonPneuReset.Text = "Réinitialiser"
        Me.BoutonPneuReset.UseVisualStyleBackColor = True
        '
        'ComboPneuAnneeImport
        '
        Me.ComboPneuAnneeImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuAnneeImport.FormattingEnabled = True
        Me.ComboPneuAnneeImport.Location = New System.Drawing.Point(7, 285)
        Me.ComboPneuAnneeImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuAnneeImport.Name = "ComboPneuAnneeImport"
        Me.ComboPneuAnneeImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuAnneeImport.TabIndex = 40
        Me.ComboPneuAnneeImport.Text = "Année"
        '
        'LabelPneuMenu1
        '
        Me.LabelPneuMenu1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPneuMenu1.Location = New System.Drawing.Point(7, 263)
        Me.LabelPneuMenu1.Name = "LabelPneuMenu1"
        Me.LabelPneuMenu1.Size = New System.Drawing.Size(180, 18)
        Me.LabelPneuMenu1.TabIndex = 39
        Me.LabelPneuMenu1.Text = "Sélectionner l'année à importer :"
        '
        'ComboPneuGrandeur
        '
        Me.ComboPneuGrandeur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuGrandeur.FormattingEnabled = True
        Me.ComboPneuGrandeur.Location = New System.Drawing.Point(7, 112)
        Me.ComboPneuGrandeur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuGrandeur.Name = "ComboPneuGrandeur"
        Me.ComboPneuGrandeur.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuGrandeur.Sorted = True
        Me.ComboPneuGrandeur.TabIndex = 4
        Me.ComboPneuGrandeur.Text = "Grandeur"
        '
        'ComboPneuAnnee
        '
        Me.ComboPneuAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuAnnee.FormattingEnabled = True
        Me.ComboPneuAnnee.Location = New System.Drawing.Point(7, 82)
        Me.ComboPneuAnnee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuAnnee.Name = "ComboPneuAnnee"
        Me.ComboPneuAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuAnnee.TabIndex = 3
        Me.ComboPneuAnnee.Text = "Année"
        '
        'ComboPneuMarque
        '
        Me.ComboPneuMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuMarque.FormattingEnabled = True
        Me.ComboPneuMarque.Location = New System.Drawing.Point(7, 22)
        Me.ComboPneuMarque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuMarque.Name = "ComboPneuMarque"
        Me.ComboPneuMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuMarque.TabIndex = 1
        Me.ComboPneuMarque.Text = "Marque"
        '
        'ComboPneuModele
        '
        Me.ComboPneuModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPneuModele.FormattingEnabled = True
        Me.ComboPneuModele.Location = New System.Drawing.Point(7, 52)
        Me.ComboPneuModele.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboPneuModele.Name = "ComboPneuModele"
        Me.ComboPneuModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuModele.TabIndex = 2
        Me.ComboPneuModele.Text = "Modèle"
        '
        'BoutonPneuEnr
        '
        Me.BoutonPneuEnr.Enabled = False
        Me.BoutonPneuEnr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonPneuEnr.Location = New System.Drawing.Point(7, 409)
        Me.BoutonPneuEnr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonPneuEnr.Name = "BoutonPneuEnr"
        Me.BoutonPneuEnr.Size = New System.Drawing.Size(180, 25)
        Me.BoutonPneuEnr.TabIndex = 7
        Me.BoutonPneuEnr.Text = "Enrégistrer une grandeur"
        Me.BoutonPneuEnr.UseVisualStyleBackColor = True
        '
        'BoutonPneuSuppGrandeur
        '
        Me.BoutonPneuSuppGrandeur.Enabled = False
        Me.BoutonPneuSuppGrandeur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonPneuSuppGrandeur.Location = New System.Drawing.Point(7, 442)
        Me.BoutonPneuSuppGrandeur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonPneuSuppGrandeur.Name = "BoutonPneuSuppGrandeur"
        Me.BoutonPneuSuppGrandeur.Size = New System.Drawing.Size(180, 25)
        Me.BoutonPneuSuppGrandeur.TabIndex = 8
        Me.BoutonPneuSuppGrandeur.Text = "Supprimer une grandeur"
        Me.BoutonPneuSuppGrandeur.UseVisualStyleBackColor = True
        '
        'BoutonPneuImport
        '
        Me.BoutonPneuImport.Enabled = False
        Me.BoutonPneuImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonPneuImport.Location = New System.Drawing.Point(7, 376)
        Me.BoutonPneuImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonPneuImport.Name = "BoutonPneuImport"
        Me.BoutonPneuImport.Size = New System.Drawing.Size(180, 25)
        Me.BoutonPneuImport.TabIndex = 6
        Me.BoutonPneuImport.Text = "Importer une année"
        Me.BoutonPneuImport.UseVisualStyleBackColor = True
        '
        'TabGesFichesAC
        '
        Me.TabGesFichesAC.Controls.Add(Me.TextACVersion)
        Me.TabGesFichesAC.Controls.Add(Me.Label8)
        Me.TabGesFichesAC.Controls.Add(Me.TextACMax)
        Me.TabGesFichesAC.Controls.Add(Me.TextACMin)
        Me.TabGesFichesAC.Controls.Add(Me.Label7)
        Me.TabGesFichesAC.Controls.Add(Me.Label6)
        Me.TabGesFichesAC.Controls.Add(Me.ComboACHuile)
        Me.TabGesFichesAC.Controls.Add(Me.Label5)
        Me.TabGesFichesAC.Controls.Add(Me.ComboAcFrigo)
        Me.TabGesFichesAC.Controls.Add(Me.Label4)
        Me.TabGesFichesAC.Controls.Add(Me.GroupBox1)
        Me.TabGesFichesAC.Location = New System.Drawing.Point(4, 25)
        Me.TabGesFichesAC.Name = "TabGesFichesAC"
        Me.TabGesFichesAC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGesFichesAC.Size = New System.Drawing.Size(828, 489)
        Me.TabGesFichesAC.TabIndex = 3
        Me.TabGesFichesAC.Text = "A / C"
        Me.TabGesFichesAC.UseVisualStyleBackColor = True
        '
        'TextACVersion
        '
        Me.TextACVersion.Location = New System.Drawing.Point(525, 178)
        Me.TextACVersion.Name = "TextACVersion"
        Me.TextACVersion.Size = New System.Drawing.Size(150, 22)
        Me.TextACVersion.TabIndex = 2
        Me.TextACVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(326, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(193, 22)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Nom de la version :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextACMax
        '
        Me.TextACMax.Location = New System.Drawing.Point(525, 290)
        Me.TextACMax.Name = "TextACMax"
        Me.TextACMax.Size = New System.Drawing.Size(150, 22)
        Me.TextACMax.TabIndex = 6
        Me.TextACMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextACMin
        '
        Me.TextACMin.Location = New System.Drawing.Point(525, 262)
        Me.TextACMin.Name = "TextACMin"
        Me.TextACMin.Size = New System.Drawing.Size(150, 22)
        Me.TextACMin.TabIndex = 5
        Me.TextACMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(326, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(193, 22)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Quantité maximum en gramme :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(326, 261)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(193, 22)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Quantité minimum en gramme :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboACHuile
        '
        Me.ComboACHuile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACHuile.FormattingEnabled = True
        Me.ComboACHuile.Items.AddRange(New Object() {"ND-Oil 8", "ND-Oil 11", "ND-Oil 12", "RL-897", "PS-D1", "VC100YF"})
        Me.ComboACHuile.Location = New System.Drawing.Point(525, 234)
        Me.ComboACHuile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACHuile.Name = "ComboACHuile"
        Me.ComboACHuile.Size = New System.Drawing.Size(150, 22)
        Me.ComboACHuile.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(326, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(193, 22)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Type d'huile :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboAcFrigo
        '
        Me.ComboAcFrigo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAcFrigo.FormattingEnabled = True
        Me.ComboAcFrigo.Items.AddRange(New Object() {"R134a (HFC-134a)", "R1234yf (HFO-1234yf)"})
        Me.ComboAcFrigo.Location = New System.Drawing.Point(525, 206)
        Me.ComboAcFrigo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboAcFrigo.Name = "ComboAcFrigo"
        Me.ComboAcFrigo.Size = New System.Drawing.Size(150, 22)
        Me.ComboAcFrigo.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(326, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(193, 22)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Type de frigorigène :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BoutonACReset)
        Me.GroupBox1.Controls.Add(Me.ComboACAnneeImport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboACVersion)
        Me.GroupBox1.Controls.Add(Me.ComboACAnnee)
        Me.GroupBox1.Controls.Add(Me.ComboACMarque)
        Me.GroupBox1.Controls.Add(Me.ComboACModele)
        Me.GroupBox1.Controls.Add(Me.BoutonACEnr)
        Me.GroupBox1.Controls.Add(Me.BoutonACSuppGrandeur)
        Me.GroupBox1.Controls.Add(Me.BoutonACImport)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 475)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menu"
        '
        'BoutonACReset
        '
        Me.BoutonACReset.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonACReset.Location = New System.Drawing.Point(8, 343)
        Me.BoutonACReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonACReset.Name = "BoutonACReset"
        Me.BoutonACReset.Size = New System.Drawing.Size(180, 25)
        Me.BoutonACReset.TabIndex = 6
        Me.BoutonACReset.Text = "Réinitialiser"
        Me.BoutonACReset.UseVisualStyleBackColor = True
        '
        'ComboACAnneeImport
        '
        Me.ComboACAnneeImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACAnneeImport.FormattingEnabled = True
        Me.ComboACAnneeImport.Location = New System.Drawing.Point(7, 285)
        Me.ComboACAnneeImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACAnneeImport.Name = "ComboACAnneeImport"
        Me.ComboACAnneeImport.Size = New System.Drawing.Size(180, 22)
        Me.ComboACAnneeImport.TabIndex = 5
        Me.ComboACAnneeImport.Text = "Année"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 263)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 18)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Sélectionner l'année à importer :"
        '
        'ComboACVersion
        '
        Me.ComboACVersion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACVersion.FormattingEnabled = True
        Me.ComboACVersion.Location = New System.Drawing.Point(7, 112)
        Me.ComboACVersion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACVersion.Name = "ComboACVersion"
        Me.ComboACVersion.Size = New System.Drawing.Size(180, 22)
        Me.ComboACVersion.Sorted = True
        Me.ComboACVersion.TabIndex = 4
        Me.ComboACVersion.Text = "Version"
        '
        'ComboACAnnee
        '
        Me.ComboACAnnee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACAnnee.FormattingEnabled = True
        Me.ComboACAnnee.Location = New System.Drawing.Point(7, 82)
        Me.ComboACAnnee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACAnnee.Name = "ComboACAnnee"
        Me.ComboACAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboACAnnee.TabIndex = 3
        Me.ComboACAnnee.Text = "Année"
        '
        'ComboACMarque
        '
        Me.ComboACMarque.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACMarque.FormattingEnabled = True
        Me.ComboACMarque.Location = New System.Drawing.Point(7, 22)
        Me.ComboACMarque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACMarque.Name = "ComboACMarque"
        Me.ComboACMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboACMarque.TabIndex = 1
        Me.ComboACMarque.Text = "Marque"
        '
        'ComboACModele
        '
        Me.ComboACModele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboACModele.FormattingEnabled = True
        Me.ComboACModele.Location = New System.Drawing.Point(7, 52)
        Me.ComboACModele.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboACModele.Name = "ComboACModele"
        Me.ComboACModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboACModele.TabIndex = 2
        Me.ComboACModele.Text = "Modèle"
        '
        'BoutonACEnr
        '
        Me.BoutonACEnr.Enabled = False
        Me.BoutonACEnr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonACEnr.Location = New System.Drawing.Point(7, 409)
        Me.BoutonACEnr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonACEnr.Name = "BoutonACEnr"
        Me.BoutonACEnr.Size = New System.Drawing.Size(180, 25)
        Me.BoutonACEnr.TabIndex = 8
        Me.BoutonACEnr.Text = "Enrégistrer une version"
        Me.BoutonACEnr.UseVisualStyleBackColor = True
        '
        'BoutonACSuppGrandeur
        '
        Me.BoutonACSuppGrandeur.Enabled = False
        Me.BoutonACSuppGrandeur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonACSuppGrandeur.Location = New System.Drawing.Point(7, 442)
        Me.BoutonACSuppGrandeur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonACSuppGrandeur.Name = "BoutonACSuppGrandeur"
        Me.BoutonACSuppGrandeur.Size = New System.Drawing.Size(180, 25)
        Me.BoutonACSuppGrandeur.TabIndex = 9
        Me.BoutonACSuppGrandeur.Text = "Supprimer une version"
        Me.BoutonACSuppGrandeur.UseVisualStyleBackColor = True
        '
        'BoutonACImport
        '
        Me.BoutonACImport.Enabled = False
        Me.BoutonACImport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonACImport.Location = New System.Drawing.Point(7, 376)
        Me.BoutonACImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BoutonACImport.Name = "BoutonACImport"
        Me.BoutonACImport.Size = New System.Drawing.Size(180, 25)
        Me.BoutonACImport.TabIndex = 7
        Me.BoutonACImport.Text = "Importer une année"
        Me.BoutonACImport.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(860, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GestionModèleToolStripMenuItem, Me.AnnulerToolStripMenuItem})
        Me.FichierToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'GestionModèleToolStripMenuItem
        '
        Me.GestionModèleToolStripMenuItem.Name = "GestionModèleToolStripMenuItem"
        Me.GestionModèleToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GestionModèleToolStripMenuItem.Text = "Gestion des modèles"
        '
        'AnnulerToolStripMenuItem
        '
        Me.AnnulerToolStripMenuItem.Name = "AnnulerToolStripMenuItem"
        Me.AnnulerToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AnnulerToolStripMenuItem.Text = "Retour à TechAssit"
        '
        'ControlBoutonPneu
        '
        Me.ControlBoutonPneu.Interval = 1
        '
        'ControlBoutonHuile
        '
        Me.ControlBoutonHuile.Interval = 1
        '
        'ControlBoutonAC
        '
        Me.ControlBoutonAC.Interval = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(848, 531)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(860, 543)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'ModFiches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(860, 567)
        Me.Controls.Add(Me.TabMenu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "ModFiches"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification des fiches"
        Me.TabMenu.ResumeLayout(False)
        Me.TabGesFichesHuile.ResumeLayout(False)
        Me.TabGesFichesHuile.PerformLayout()
        Me.GroupHuileRemp.ResumeLayout(False)
        Me.GroupHuileRemp.PerformLayout()
        Me.GroupHuileInspec.ResumeLayout(False)
        Me.GroupHuileInspec.PerformLayout()
        Me.GroupBoxHuileMenu.ResumeLayout(False)
        Me.TabGesFichesTrans.ResumeLayout(False)
        Me.GroupBoxTransMenu.ResumeLayout(False)
        Me.TabTrans.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBoxTransBT3.ResumeLayout(False)
        Me.GroupBoxTransBT3.PerformLayout()
        Me.GroupBoxTransBT2.ResumeLayout(False)
        Me.GroupBoxTransBT2.PerformLayout()
        Me.GroupBoxTransBT1.ResumeLayout(False)
        Me.GroupBoxTransBT1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBoxTransDiffAv3.ResumeLayout(False)
        Me.GroupBoxTransDiffAv3.PerformLayout()
        Me.GroupBoxTransDiffAv2.ResumeLayout(False)
        Me.GroupBoxTransDiffAv2.PerformLayout()
        Me.GroupBoxTransDiffAv1.ResumeLayout(False)
        Me.GroupBoxTransDiffAv1.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabGesFichesPneus.ResumeLayout(False)
        Me.TabGesFichesPneus.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.TabGesFichesAC.ResumeLayout(False)
        Me.TabGesFichesAC.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
