Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle doit être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StripStatusTAVER = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripStatusBDVER = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripStatusLicense = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStripRenneVan = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AdministrateurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopieDeSauvegardeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBDSauvegarde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBDRestauration = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiseAJourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDeDonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogicielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenneVanProductionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirecteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrisDeMatérielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ERAAntiLogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÉxécutionAux5MintesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÉxécutionAux10MintesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÉxécutionAux15MintesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssistantDeCampagneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrateurToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConnection = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMessageDesDirecteurs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMessageTechAssit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGestionBD = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbréviationsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGestionFiches = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuModFiches = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGestionTSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPrepExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEnoyerServeur = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDeLicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDesComptesDeMessagerieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamêtreTechAssistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDeFichierCryptéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÀProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrégistrerTechAssistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationsSurLaBaseDeDonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuLienTTP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuLienTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLienInfostream = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLienTIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLienToyota = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabMenu = New System.Windows.Forms.TabControl()
        Me.TabMenuAccueil = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.WebMESTA = New System.Windows.Forms.WebBrowser()
        Me.GroupAccueilIG = New System.Windows.Forms.GroupBox()
        Me.BoutonAccueilInfoActualiser = New System.Windows.Forms.Button()
        Me.LabelAccueilBDDispResult = New System.Windows.Forms.Label()
        Me.LabelAccueilBDDisp = New System.Windows.Forms.Label()
        Me.LabelAccueilTADispResult = New System.Windows.Forms.Label()
        Me.LabelAccueilTADisp = New System.Windows.Forms.Label()
        Me.LabelAccueilConnServResult = New System.Windows.Forms.Label()
        Me.LabelAccueilConnTISResult = New System.Windows.Forms.Label()
        Me.LabelAccueilConnServ = New System.Windows.Forms.Label()
        Me.LabelAccueilConnTIS = New System.Windows.Forms.Label()
        Me.GroupAccueilMDD = New System.Windows.Forms.GroupBox()
        Me.IMGAccueilDirMes = New System.Windows.Forms.PictureBox()
        Me.TextAccueilMDDMessage = New System.Windows.Forms.TextBox()
        Me.LabelAccueilMDDObjet = New System.Windows.Forms.Label()
        Me.LabelAccueilMDDDate = New System.Windows.Forms.Label()
        Me.LabelAccueilMDDDe = New System.Windows.Forms.Label()
        Me.LabelAccueilMDD3 = New System.Windows.Forms.Label()
        Me.LabelAccueilMDD2 = New System.Windows.Forms.Label()
        Me.LabelAccueilMDD1 = New System.Windows.Forms.Label()
        Me.TabMenuAC = New System.Windows.Forms.TabPage()
        Me.TabAC = New System.Windows.Forms.TabControl()
        Me.TabACInfo = New System.Windows.Forms.TabPage()
        Me.GridACLivre = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridACOnce = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridACGramme = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridACInfo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMGAC = New System.Windows.Forms.PictureBox()
        Me.ComboACVersion = New System.Windows.Forms.ComboBox()
        Me.ComboACAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboACMarque = New System.Windows.Forms.ComboBox()
        Me.ComboACModele = New System.Windows.Forms.ComboBox()
        Me.TabMenuHuile = New System.Windows.Forms.TabPage()
        Me.IMGHuile = New System.Windows.Forms.PictureBox()
        Me.ComboHuileVersion = New System.Windows.Forms.ComboBox()
        Me.TabHuile = New System.Windows.Forms.TabControl()
        Me.TabHuileMoteur = New System.Windows.Forms.TabPage()
        Me.GridHuileMoteur = New System.Windows.Forms.DataGridView()
        Me.HuileMoteurTypeInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HuileMoteurInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabHuileTA = New System.Windows.Forms.TabPage()
        Me.TextTransATNote = New System.Windows.Forms.TextBox()
        Me.BoutonHuileTransATLink = New System.Windows.Forms.Button()
        Me.GridHuileTransAuto = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabHuileTM = New System.Windows.Forms.TabPage()
        Me.GridHuileTransManu = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabHuileBT = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GridHuileTC3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GridHuileTC2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridHuileTC1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabHuileDiffAv = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffAv3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffAv2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffAv1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabHuileDiffAr = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffArr3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffArr2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GridHuileDiffArr1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboHuileAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboHuileMarque = New System.Windows.Forms.ComboBox()
        Me.ComboHuileModele = New System.Windows.Forms.ComboBox()
        Me.TabMenuPneus = New System.Windows.Forms.TabPage()
        Me.IMGPneu = New System.Windows.Forms.PictureBox()
        Me.ComboPneuGrandeur = New System.Windows.Forms.ComboBox()
        Me.TabPneu = New System.Windows.Forms.TabControl()
        Me.TabPneuInfo = New System.Windows.Forms.TabPage()
        Me.GroupPneuTemp = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextPneuInfoPressionArr = New System.Windows.Forms.TextBox()
        Me.TextPneuInfoPressionAv = New System.Windows.Forms.TextBox()
        Me.BoutonPneuInfoReinitialise = New System.Windows.Forms.Button()
        Me.BoutonPneuInfoCalculer = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextPneuInfoTempExt = New System.Windows.Forms.TextBox()
        Me.TextPneuInfoTempAmb = New System.Windows.Forms.TextBox()
        Me.RadioPneuInfoChaud = New System.Windows.Forms.RadioButton()
        Me.RadioPneuInfoTiede = New System.Windows.Forms.RadioButton()
        Me.RadioPneuInfoFroid = New System.Windows.Forms.RadioButton()
        Me.GridPneuInfo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPneuConvert = New System.Windows.Forms.TabPage()
        Me.LabelPneuResult = New System.Windows.Forms.Label()
        Me.BoutPneuCalculer = New System.Windows.Forms.Button()
        Me.BoutPneuReinitial = New System.Windows.Forms.Button()
        Me.GridPneuConvert = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Info2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Différence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxNouvPneu = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboPneuDimRemp = New System.Windows.Forms.ComboBox()
        Me.ComboPneuRatioRemp = New System.Windows.Forms.ComboBox()
        Me.ComboPneuLargRemp = New System.Windows.Forms.ComboBox()
        Me.GroupBoxPneuOEM = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboPneuDimOEM = New System.Windows.Forms.ComboBox()
        Me.ComboPneuRatioOEM = New System.Windows.Forms.ComboBox()
        Me.ComboPneuLargOEM = New System.Windows.Forms.ComboBox()
        Me.TabPneuCharge = New System.Windows.Forms.TabPage()
        Me.IDC127 = New System.Windows.Forms.Label()
        Me.IDC126 = New System.Windows.Forms.Label()
        Me.IDC125 = New System.Windows.Forms.Label()
        Me.IDC124 = New System.Windows.Forms.Label()
        Me.IDC123 = New System.Windows.Forms.Label()
        Me.IDC122 = New System.Windows.Forms.Label()
        Me.IDC121 = New System.Windows.Forms.Label()
        Me.IDC79 = New System.Windows.Forms.Label()
        Me.IDC78 = New System.Windows.Forms.Label()
        Me.IDC77 = New System.Windows.Forms.Label()
        Me.IDC76 = New System.Windows.Forms.Label()
        Me.IDC75 = New System.Windows.Forms.Label()
        Me.IDC74 = New System.Windows.Forms.Label()
        Me.IDC73 = New System.Windows.Forms.Label()
        Me.IDC72 = New System.Windows.Forms.Label()
        Me.IDC71 = New System.Windows.Forms.Label()
        Me.IDC70 = New System.Windows.Forms.Label()
        Me.IDC69 = New System.Windows.Forms.Label()
        Me.IDC68 = New System.Windows.Forms.Label()
        Me.IDC67 = New System.Windows.Forms.Label()
        Me.IDC66 = New System.Windows.Forms.Label()
        Me.IDC65 = New System.Windows.Forms.Label()
        Me.IDC64 = New System.Windows.Forms.Label()
        Me.IDC120 = New System.Windows.Forms.Label()
        Me.IDC119 = New System.Windows.Forms.Label()
        Me.IDC118 = New System.Windows.Forms.Label()
        Me.IDC117 = New System.Windows.Forms.Label()
        Me.IDC116 = New System.Windows.Forms.Label()
        Me.IDC115 = New System.Windows.Forms.Label()
        Me.IDC114 = New System.Windows.Forms.Label()
        Me.IDC113 = New System.Windows.Forms.Label()
        Me.IDC98 = New System.Windows.Forms.Label()
        Me.IDC112 = New System.Windows.Forms.Label()
        Me.IDC111 = New System.Windows.Forms.Label()
        Me.IDC110 = New System.Windows.Forms.Label()
        Me.IDC109 = New System.Windows.Forms.Label()
        Me.IDC108 = New System.Windows.Forms.Label()
        Me.IDC107 = New System.Windows.Forms.Label()
        Me.IDC106 = New System.Windows.Forms.Label()
        Me.IDC105 = New System.Windows.Forms.Label()
        Me.IDC104 = New System.Windows.Forms.Label()
        Me.IDC103 = New System.Windows.Forms.Label()
        Me.IDC102 = New System.Windows.Forms.Label()
        Me.IDC101 = New System.Windows.Forms.Label()
        Me.IDC100 = New System.Windows.Forms.Label()
        Me.IDC99 = New System.Windows.Forms.Label()
        Me.IDC97 = New System.Windows.Forms.Label()
        Me.IDC96 = New System.Windows.Forms.Label()
        Me.IDC95 = New System.Windows.Forms.Label()
        Me.IDC94 = New System.Windows.Forms.Label()
        Me.IDC93 = New System.Windows.Forms.Label()
        Me.IDC92 = New System.Windows.Forms.Label()
        Me.IDC91 = New System.Windows.Forms.Label()
        Me.IDC90 = New System.Windows.Forms.Label()
        Me.IDC89 = New System.Windows.Forms.Label()
        Me.IDC88 = New System.Windows.Forms.Label()
        Me.IDC87 = New System.Windows.Forms.Label()
        Me.IDC86 = New System.Windows.Forms.Label()
        Me.IDC85 = New System.Windows.Forms.Label()
        Me.IDC84 = New System.Windows.Forms.Label()
        Me.IDC83 = New System.Windows.Forms.Label()
        Me.IDC82 = New System.Windows.Forms.Label()
        Me.IDC81 = New System.Windows.Forms.Label()
        Me.IDC80 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPneuVitesse = New System.Windows.Forms.TabPage()
        Me.IDVK = New System.Windows.Forms.Label()
        Me.IDVQ = New System.Windows.Forms.Label()
        Me.IDVH = New System.Windows.Forms.Label()
        Me.IDVY = New System.Windows.Forms.Label()
        Me.IDVW = New System.Windows.Forms.Label()
        Me.IDVZR = New System.Windows.Forms.Label()
        Me.IDVV = New System.Windows.Forms.Label()
        Me.IDVU = New System.Windows.Forms.Label()
        Me.IDVT = New System.Windows.Forms.Label()
        Me.IDVS = New System.Windows.Forms.Label()
        Me.IDVR = New System.Windows.Forms.Label()
        Me.IDVP = New System.Windows.Forms.Label()
        Me.IDVN = New System.Windows.Forms.Label()
        Me.IDVM = New System.Windows.Forms.Label()
        Me.IDVL = New System.Windows.Forms.Label()
        Me.ComboPneuAnnee = New System.Windows.Forms.ComboBox()
        Me.ComboPneuMarque = New System.Windows.Forms.ComboBox()
        Me.ComboPneuModele = New System.Windows.Forms.ComboBox()
        Me.TabMenuPDF = New System.Windows.Forms.TabPage()
        Me.BoutonTSBSelection = New System.Windows.Forms.Button()
        Me.GridTSB = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Année = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabMenuInfoGen = New System.Windows.Forms.TabPage()
        Me.TabInfoGen = New System.Windows.Forms.TabControl()
        Me.TabInfoGenAbreviation = New System.Windows.Forms.TabPage()
        Me.GroupBoxLexiqueRecherche = New System.Windows.Forms.GroupBox()
        Me.LabelInfoGen = New System.Windows.Forms.Label()
        Me.ButtonLexiqueRecherche = New System.Windows.Forms.Button()
        Me.TextLexiqueRecherche = New System.Windows.Forms.TextBox()
        Me.GridAbreviation = New System.Windows.Forms.DataGridView()
        Me.DescriptionNom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionAng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionFr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabInfoGenTrans = New System.Windows.Forms.TabPage()
        Me.ImageAFTA = New System.Windows.Forms.PictureBox()
        Me.LabelAFTATitre = New System.Windows.Forms.Label()
        Me.LabelAFTAContenue = New System.Windows.Forms.Label()
        Me.TabInfoGenEPB = New System.Windows.Forms.TabPage()
        Me.LabelFAMETitre = New System.Windows.Forms.Label()
        Me.LabelFAMEContenue = New System.Windows.Forms.Label()
        Me.TabInfoGenHV = New System.Windows.Forms.TabPage()
        Me.LabelCMHTitre = New System.Windows.Forms.Label()
        Me.LabelCMHContenue = New System.Windows.Forms.Label()
        Me.TabInfoGenProductions = New System.Windows.Forms.TabPage()
        Me.GridProduct = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabMenuDEL = New System.Windows.Forms.TabPage()
        Me.GroupBoxDEL = New System.Windows.Forms.GroupBox()
        Me.ButtonActualise = New System.Windows.Forms.Button()
        Me.BoutonDELNouveau = New System.Windows.Forms.Button()
        Me.BoutonDELRecherche = New System.Windows.Forms.Button()
        Me.TextDELRecherche = New System.Windows.Forms.TextBox()
        Me.GridDEL = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TabMenuTIS = New System.Windows.Forms.TabPage()
        Me.BoutonTisLink = New System.Windows.Forms.Button()
        Me.BoutonTisActualiser = New System.Windows.Forms.Button()
        Me.TisProgress = New System.Windows.Forms.ProgressBar()
        Me.BoutonTisBack = New System.Windows.Forms.Button()
        Me.BoutonTisImprimer = New System.Windows.Forms.Button()
        Me.BoutonTisNavigateur = New System.Windows.Forms.Button()
        Me.WebTIS = New System.Windows.Forms.WebBrowser()
        Me.TabRenneVanProductions = New System.Windows.Forms.TabPage()
        Me.ButtonTTPHome = New System.Windows.Forms.Button()
        Me.ButtonTTPNext = New System.Windows.Forms.Button()
        Me.ButtonTTPActualise = New System.Windows.Forms.Button()
        Me.TTPProgress = New System.Windows.Forms.ProgressBar()
        Me.ButtonTTPBack = New System.Windows.Forms.Button()
        Me.ButtonTTPPrint = New System.Windows.Forms.Button()
        Me.WebTTP = New System.Windows.Forms.WebBrowser()
        Me.IMGBande = New System.Windows.Forms.PictureBox()
        Me.Reinitialise = New System.Windows.Forms.Timer(Me.components)
        Me.LinkActive = New System.Windows.Forms.Timer(Me.components)
        Me.DirMessageFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLoadMesDir = New System.Windows.Forms.Timer(Me.components)
        Me.IMGBack = New System.Windows.Forms.PictureBox()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabMenu.SuspendLayout()
        Me.TabMenuAccueil.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupAccueilIG.SuspendLayout()
        Me.GroupAccueilMDD.SuspendLayout()
        CType(Me.IMGAccueilDirMes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuAC.SuspendLayout()
        Me.TabAC.SuspendLayout()
        Me.TabACInfo.SuspendLayout()
        CType(Me.GridACLivre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridACOnce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridACGramme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridACInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMGAC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuHuile.SuspendLayout()
        CType(Me.IMGHuile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuile.SuspendLayout()
        Me.TabHuileMoteur.SuspendLayout()
        CType(Me.GridHuileMoteur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuileTA.SuspendLayout()
        CType(Me.GridHuileTransAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuileTM.SuspendLayout()
        CType(Me.GridHuileTransManu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuileBT.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GridHuileTC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridHuileTC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridHuileTC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuileDiffAv.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridHuileDiffAv3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridHuileDiffAv2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.GridHuileDiffAv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHuileDiffAr.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridHuileDiffArr3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridHuileDiffArr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.GridHuileDiffArr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuPneus.SuspendLayout()
        CType(Me.IMGPneu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPneu.SuspendLayout()
        Me.TabPneuInfo.SuspendLayout()
        Me.GroupPneuTemp.SuspendLayout()
        CType(Me.GridPneuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPneuConvert.SuspendLayout()
        CType(Me.GridPneuConvert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxNouvPneu.SuspendLayout()
        Me.GroupBoxPneuOEM.SuspendLayout()
        Me.TabPneuCharge.SuspendLayout()
        Me.TabPneuVitesse.SuspendLayout()
        Me.TabMenuPDF.SuspendLayout()
        CType(Me.GridTSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuInfoGen.SuspendLayout()
        Me.TabInfoGen.SuspendLayout()
        Me.TabInfoGenAbreviation.SuspendLayout()
        Me.GroupBoxLexiqueRecherche.SuspendLayout()
        CType(Me.GridAbreviation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInfoGenTrans.SuspendLayout()
        CType(Me.ImageAFTA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInfoGenEPB.SuspendLayout()
        Me.TabInfoGenHV.SuspendLayout()
        Me.TabInfoGenProductions.SuspendLayout()
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuDEL.SuspendLayout()
        Me.GroupBoxDEL.SuspendLayout()
        CType(Me.GridDEL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenuTIS.SuspendLayout()
        Me.TabRenneVanProductions.SuspendLayout()
        CType(Me.IMGBande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMGBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.AutoSize = False
        Me.StatusStrip.BackColor = System.Drawing.Color.FloralWhite
        Me.StatusStrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StripStatusTAVER, Me.StripStatusBDVER, Me.StripStatusLicense, Me.StatusStripRenneVan})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip.Size = New System.Drawing.Size(936, 18)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 0
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'StripStatusTAVER
        '
        Me.StripStatusTAVER.AutoSize = False
        Me.StripStatusTAVER.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StripStatusTAVER.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StripStatusTAVER.Margin = New System.Windows.Forms.Padding(15, 3, 0, 2)
        Me.StripStatusTAVER.Name = "StripStatusTAVER"
        Me.StripStatusTAVER.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.StripStatusTAVER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StripStatusTAVER.Size = New System.Drawing.Size(177, 13)
        Me.StripStatusTAVER.Text = "TechAssit : 0.0.0"
        Me.StripStatusTAVER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StripStatusBDVER
        '
        Me.StripStatusBDVER.AutoSize = False
        Me.StripStatusBDVER.Name = "StripStatusBDVER"
        Me.StripStatusBDVER.Size = New System.Drawing.Size(272, 13)
        Me.StripStatusBDVER.Text = "Base de données : 0.0.0"
        '
        'StripStatusLicense
        '
        Me.StripStatusLicense.AutoSize = False
        Me.StripStatusLicense.Name = "StripStatusLicense"
        Me.StripStatusLicense.Size = New System.Drawing.Size(272, 13)
        Me.StripStatusLicense.Text = "License : Évaluation 10 Jours restant"
        '
        'StatusStripRenneVan
        '
        Me.StatusStripRenneVan.BackColor = System.Drawing.Color.FloralWhite
        Me.StatusStripRenneVan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusStripRenneVan.Name = "StatusStripRenneVan"
        Me.StatusStripRenneVan.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.StatusStripRenneVan.Size = New System.Drawing.Size(154, 13)
        Me.StatusStripRenneVan.Spring = True
        Me.StatusStripRenneVan.Text = "RenneVan Productions"
        Me.StatusStripRenneVan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FloralWhite
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdministrateurToolStripMenuItem, Me.ContactToolStripMenuItem, Me.OutilsToolStripMenuItem, Me.AdministrateurToolStripMenuItem1, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(936, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AdministrateurToolStripMenuItem
        '
        Me.AdministrateurToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimerToolStripMenuItem, Me.CopieDeSauvegardeToolStripMenuItem1, Me.MiseAJourToolStripMenuItem, Me.ToolStripSeparator2, Me.QuitterToolStripMenuItem})
        Me.AdministrateurToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdministrateurToolStripMenuItem.Name = "AdministrateurToolStripMenuItem"
        Me.AdministrateurToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.AdministrateurToolStripMenuItem.Text = "Fichier"
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ImprimerToolStripMenuItem.Text = "Imprimer"
        '
        'CopieDeSauvegardeToolStripMenuItem1
        '
        Me.CopieDeSauvegardeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuBDSauvegarde, Me.MenuBDRestauration})
        Me.CopieDeSauvegardeToolStripMenuItem1.Name = "CopieDeSauvegardeToolStripMenuItem1"
        Me.CopieDeSauvegardeToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.CopieDeSauvegardeToolStripMenuItem1.Text = "Copie de sauvegarde"
        '
        'MenuBDSauvegarde
        '
        Me.MenuBDSauvegarde.Name = "MenuBDSauvegarde"
        Me.MenuBDSauvegarde.Size = New System.Drawing.Size(263, 22)
        Me.MenuBDSauvegarde.Text = "Créer un sauvegarde de la B-D"
        '
        'MenuBDRestauration
        '
        Me.MenuBDRestauration.Name = "MenuBDRestauration"
        Me.MenuBDRestauration.Size = New System.Drawing.Size(263, 22)
        Me.MenuBDRestauration.Text = "Restaurer un sauvegarde de la B-D"
        '
        'MiseAJourToolStripMenuItem
        '
        Me.MiseAJourToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaseDeDonnéesToolStripMenuItem, Me.LogicielToolStripMenuItem})
        Me.MiseAJourToolStripMenuItem.Name = "MiseAJourToolStripMenuItem"
        Me.MiseAJourToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.MiseAJourToolStripMenuItem.Text = "Mise à jour"
        '
        'BaseDeDonnéesToolStripMenuItem
        '
        Me.BaseDeDonnéesToolStripMenuItem.Name = "BaseDeDonnéesToolStripMenuItem"
        Me.BaseDeDonnéesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BaseDeDonnéesToolStripMenuItem.Text = "Base de données"
        '
        'LogicielToolStripMenuItem
        '
        Me.LogicielToolStripMenuItem.Name = "LogicielToolStripMenuItem"
        Me.LogicielToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.LogicielToolStripMenuItem.Text = "Logiciel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(185, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'ContactToolStripMenuItem
        '
        Me.ContactToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenneVanProductionsToolStripMenuItem, Me.DirecteurToolStripMenuItem})
        Me.ContactToolStripMenuItem.Name = "ContactToolStripMenuItem"
        Me.ContactToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.ContactToolStripMenuItem.Text = "Contact"
        '
        'RenneVanProductionsToolStripMenuItem
        '
        Me.RenneVanProductionsToolStripMenuItem.Name = "RenneVanProductionsToolStripMenuItem"
        Me.RenneVanProductionsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RenneVanProductionsToolStripMenuItem.Text = "RenneVan Productions"
        '
        'DirecteurToolStripMenuItem
        '
        Me.DirecteurToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrisDeMatérielToolStripMenuItem, Me.MessageToolStripMenuItem})
        Me.DirecteurToolStripMenuItem.Name = "DirecteurToolStripMenuItem"
        Me.DirecteurToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DirecteurToolStripMenuItem.Text = "Directeur"
        '
        'BrisDeMatérielToolStripMenuItem
        '
        Me.BrisDeMatérielToolStripMenuItem.Name = "BrisDeMatérielToolStripMenuItem"
        Me.BrisDeMatérielToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.BrisDeMatérielToolStripMenuItem.Text = "Bris de matériel"
        '
        'MessageToolStripMenuItem
        '
        Me.MessageToolStripMenuItem.Name = "MessageToolStripMenuItem"
        Me.MessageToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MessageToolStripMenuItem.Text = "Message"
        '
        'OutilsToolStripMenuItem
        '
        Me.OutilsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ERAAntiLogoutToolStripMenuItem, Me.AssistantDeCampagneToolStripMenuItem})
        Me.OutilsToolStripMenuItem.Name = "OutilsToolStripMenuItem"
        Me.OutilsToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.OutilsToolStripMenuItem.Text = "Outils"
        '
        'ERAAntiLogoutToolStripMenuItem
        '
        Me.ERAAntiLogoutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÉxécutionAux5MintesToolStripMenuItem, Me.ÉxécutionAux10MintesToolStripMenuItem, Me.ÉxécutionAux15MintesToolStripMenuItem})
        Me.ERAAntiLogoutToolStripMenuItem.Name = "ERAAntiLogoutToolStripMenuItem"
        Me.ERAAntiLogoutToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ERAAntiLogoutToolStripMenuItem.Text = "Activer ERA Anti-Logout"
        '
        'ÉxécutionAux5MintesToolStripMenuItem
        '
        Me.ÉxécutionAux5MintesToolStripMenuItem.Enabled = False
        Me.ÉxécutionAux5MintesToolStripMenuItem.Name = "ÉxécutionAux5MintesToolStripMenuItem"
        Me.ÉxécutionAux5MintesToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ÉxécutionAux5MintesToolStripMenuItem.Text = "Éxécution aux 5 mintes"
        '
        'ÉxécutionAux10MintesToolStripMenuItem
        '
        Me.ÉxécutionAux10MintesToolStripMenuItem.Checked = True
        Me.ÉxécutionAux10MintesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ÉxécutionAux10MintesToolStripMenuItem.Enabled = False
        Me.ÉxécutionAux10MintesToolStripMenuItem.Name = "ÉxécutionAux10MintesToolStripMenuItem"
        Me.ÉxécutionAux10MintesToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ÉxécutionAux10MintesToolStripMenuItem.Text = "Éxécution aux 10 mintes"
        '
        'ÉxécutionAux15MintesToolStripMenuItem
        '
        Me.ÉxécutionAux15MintesToolStripMenuItem.Enabled = False
        Me.ÉxécutionAux15MintesToolStripMenuItem.Name = "ÉxécutionAux15MintesToolStripMenuItem"
        Me.ÉxécutionAux15MintesToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ÉxécutionAux15MintesToolStripMenuItem.Text = "Éxécution aux 15 mintes"
        '
        'AssistantDeCampagneToolStripMenuItem
        '
        Me.AssistantDeCampagneToolStripMenuItem.AutoToolTip = True
        Me.AssistantDeCampagneToolStripMenuItem.Name = "AssistantDeCampagneToolStripMenuItem"
        Me.AssistantDeCampagneToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AssistantDeCampagneToolStripMenuItem.Text = "Assistant de campagne"
        Me.AssistantDeCampagneToolStripMenuItem.ToolTipText = "Utile pour les campagnes de coussin gonflable"
        '
        'AdministrateurToolStripMenuItem1
        '
        Me.AdministrateurToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConnection, Me.MenuMessageDesDirecteurs, Me.MenuMessageTechAssit, Me.MenuGestionBD, Me.MenuExport, Me.GestionDeLicenseToolStripMenuItem, Me.GestionDesComptesDeMessagerieToolStripMenuItem, Me.ParamêtreTechAssistToolStripMenuItem, Me.GestionDeFichierCryptéToolStripMenuItem})
        Me.AdministrateurToolStripMenuItem1.Name = "AdministrateurToolStripMenuItem1"
        Me.AdministrateurToolStripMenuItem1.Size = New System.Drawing.Size(104, 20)
        Me.AdministrateurToolStripMenuItem1.Text = "Administrateur"
        '
        'MenuConnection
        '
        Me.MenuConnection.Name = "MenuConnection"
        Me.MenuConnection.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MenuConnection.ShowShortcutKeys = False
        Me.MenuConnection.Size = New System.Drawing.Size(282, 22)
        Me.MenuConnection.Text = "Connection"
        '
        'MenuMessageDesDirecteurs
        '
        Me.MenuMessageDesDirecteurs.Enabled = False
        Me.MenuMessageDesDirecteurs.Name = "MenuMessageDesDirecteurs"
        Me.MenuMessageDesDirecteurs.Size = New System.Drawing.Size(282, 22)
        Me.MenuMessageDesDirecteurs.Text = "Message des Directeurs"
        Me.MenuMessageDesDirecteurs.Visible = False
        '
        'MenuMessageTechAssit
        '
        Me.MenuMessageTechAssit.Enabled = False
        Me.MenuMessageTechAssit.Name = "MenuMessageTechAssit"
        Me.MenuMessageTechAssit.Size = New System.Drawing.Size(282, 22)
        Me.MenuMessageTechAssit.Text = "Message TechAssist"
        Me.MenuMessageTechAssit.Visible = False
        '
        'MenuGestionBD
        '
        Me.MenuGestionBD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbréviationsToolStripMenuItem1, Me.ToolStripSeparator5, Me.MenuGestionFiches, Me.MenuModFiches, Me.ToolStripSeparator4, Me.MenuGestionTSB})
        Me.MenuGestionBD.Enabled = False
        Me.MenuGestionBD.Name = "MenuGestionBD"
        Me.MenuGestionBD.Size = New System.Drawing.Size(282, 22)
        Me.MenuGestionBD.Text = "Gestion de la base de données"
        Me.MenuGestionBD.Visible = False
        '
        'AbréviationsToolStripMenuItem1
        '
        Me.AbréviationsToolStripMenuItem1.Name = "AbréviationsToolStripMenuItem1"
        Me.AbréviationsToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.AbréviationsToolStripMenuItem1.Text = "Abréviations"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(180, 6)
        '
        'MenuGestionFiches
        '
        Me.MenuGestionFiches.Name = "MenuGestionFiches"
        Me.MenuGestionFiches.Size = New System.Drawing.Size(183, 22)
        Me.MenuGestionFiches.Text = "Gestion des fiches"
        '
        'MenuModFiches
        '
        Me.MenuModFiches.Name = "MenuModFiches"
        Me.MenuModFiches.Size = New System.Drawing.Size(183, 22)
        Me.MenuModFiches.Text = "Modifier des fiches"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
        '
        'MenuGestionTSB
        '
        Me.MenuGestionTSB.Name = "MenuGestionTSB"
        Me.MenuGestionTSB.Size = New System.Drawing.Size(183, 22)
        Me.MenuGestionTSB.Text = "Gestion TSB/TT"
        '
        'MenuExport
        '
        Me.MenuExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPrepExport, Me.MenuEnoyerServeur})
        Me.MenuExport.Enabled = False
        Me.MenuExport.Name = "MenuExport"
        Me.MenuExport.Size = New System.Drawing.Size(282, 22)
        Me.MenuExport.Text = "Exporter la base de données"
        Me.MenuExport.Visible = False
        '
        'MenuPrepExport
        '
        Me.MenuPrepExport.Name = "MenuPrepExport"
        Me.MenuPrepExport.Size = New System.Drawing.Size(246, 22)
        Me.MenuPrepExport.Text = "Préparation pour l'exportation"
        '
        'MenuEnoyerServeur
        '
        Me.MenuEnoyerServeur.Name = "MenuEnoyerServeur"
        Me.MenuEnoyerServeur.Size = New System.Drawing.Size(246, 22)
        Me.MenuEnoyerServeur.Text = "Envoyer au serveur"
        '
        'GestionDeLicenseToolStripMenuItem
        '
        Me.GestionDeLicenseToolStripMenuItem.Enabled = False
        Me.GestionDeLicenseToolStripMenuItem.Name = "GestionDeLicenseToolStripMenuItem"
        Me.GestionDeLicenseToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.GestionDeLicenseToolStripMenuItem.Text = "Gestion de License"
        Me.GestionDeLicenseToolStripMenuItem.Visible = False
        '
        'GestionDesComptesDeMessagerieToolStripMenuItem
        '
        Me.GestionDesComptesDeMessagerieToolStripMenuItem.Enabled = False
        Me.GestionDesComptesDeMessagerieToolStripMenuItem.Name = "GestionDesComptesDeMessagerieToolStripMenuItem"
        Me.GestionDesComptesDeMessagerieToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.GestionDesComptesDeMessagerieToolStripMenuItem.Text = "Gestion des comptes de messagerie"
        Me.GestionDesComptesDeMessagerieToolStripMenuItem.Visible = False
        '
        'ParamêtreTechAssistToolStripMenuItem
        '
        Me.ParamêtreTechAssistToolStripMenuItem.Enabled = False
        Me.ParamêtreTechAssistToolStripMenuItem.Name = "ParamêtreTechAssistToolStripMenuItem"
        Me.ParamêtreTechAssistToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.ParamêtreTechAssistToolStripMenuItem.Text = "Paramêtre TechAssist"
        Me.ParamêtreTechAssistToolStripMenuItem.Visible = False
        '
        'GestionDeFichierCryptéToolStripMenuItem
        '
        Me.GestionDeFichierCryptéToolStripMenuItem.Enabled = False
        Me.GestionDeFichierCryptéToolStripMenuItem.Name = "GestionDeFichierCryptéToolStripMenuItem"
        Me.GestionDeFichierCryptéToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.GestionDeFichierCryptéToolStripMenuItem.Text = "Gestion de fichier chiffrer"
        Me.GestionDeFichierCryptéToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÀProposToolStripMenuItem, Me.EnrégistrerTechAssistToolStripMenuItem, Me.LicenseToolStripMenuItem, Me.InformationsSurLaBaseDeDonnéesToolStripMenuItem, Me.ToolStripSeparator3, Me.MenuLienTTP, Me.ToolStripSeparator1, Me.MenuLienTC, Me.MenuLienInfostream, Me.MenuLienTIS, Me.MenuLienToyota})
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(25, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'ÀProposToolStripMenuItem
        '
        Me.ÀProposToolStripMenuItem.Name = "ÀProposToolStripMenuItem"
        Me.ÀProposToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ÀProposToolStripMenuItem.Text = "À propos"
        '
        'EnrégistrerTechAssistToolStripMenuItem
        '
        Me.EnrégistrerTechAssistToolStripMenuItem.Name = "EnrégistrerTechAssistToolStripMenuItem"
        Me.EnrégistrerTechAssistToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.EnrégistrerTechAssistToolStripMenuItem.Text = "Enregistrer TechAssist"
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.LicenseToolStripMenuItem.Text = "Informations sur la license"
        '
        'InformationsSurLaBaseDeDonnéesToolStripMenuItem
        '
        Me.InformationsSurLaBaseDeDonnéesToolStripMenuItem.Name = "InformationsSurLaBaseDeDonnéesToolStripMenuItem"
        Me.InformationsSurLaBaseDeDonnéesToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.InformationsSurLaBaseDeDonnéesToolStripMenuItem.Text = "Informations sur la base de données"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(269, 6)
        '
        'MenuLienTTP
        '
        Me.MenuLienTTP.Name = "MenuLienTTP"
        Me.MenuLienTTP.Size = New System.Drawing.Size(272, 22)
        Me.MenuLienTTP.Text = "RenneVan Productions"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(269, 6)
        '
        'MenuLienTC
        '
        Me.MenuLienTC.Name = "MenuLienTC"
        Me.MenuLienTC.Size = New System.Drawing.Size(272, 22)
        Me.MenuLienTC.Text = "Evnelio Toyota"
        '
        'MenuLienInfostream
        '
        Me.MenuLienInfostream.Name = "MenuLienInfostream"
        Me.MenuLienInfostream.Size = New System.Drawing.Size(272, 22)
        Me.MenuLienInfostream.Text = "Infostream"
        '
        'MenuLienTIS
        '
        Me.MenuLienTIS.Name = "MenuLienTIS"
        Me.MenuLienTIS.Size = New System.Drawing.Size(272, 22)
        Me.MenuLienTIS.Text = "TIS"
        '
        'MenuLienToyota
        '
        Me.MenuLienToyota.Name = "MenuLienToyota"
        Me.MenuLienToyota.Size = New System.Drawing.Size(272, 22)
        Me.MenuLienToyota.Text = "Toyota"
        '
        'TabMenu
        '
        Me.TabMenu.Controls.Add(Me.TabMenuAccueil)
        Me.TabMenu.Controls.Add(Me.TabMenuAC)
        Me.TabMenu.Controls.Add(Me.TabMenuHuile)
        Me.TabMenu.Controls.Add(Me.TabMenuPneus)
        Me.TabMenu.Controls.Add(Me.TabMenuPDF)
        Me.TabMenu.Controls.Add(Me.TabMenuInfoGen)
        Me.TabMenu.Controls.Add(Me.TabMenuDEL)
        Me.TabMenu.Controls.Add(Me.TabMenuTIS)
        Me.TabMenu.Controls.Add(Me.TabRenneVanProductions)
        Me.TabMenu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMenu.ItemSize = New System.Drawing.Size(130, 21)
        Me.TabMenu.Location = New System.Drawing.Point(25, 134)
        Me.TabMenu.Multiline = True
        Me.TabMenu.Name = "TabMenu"
        Me.TabMenu.Padding = New System.Drawing.Point(10, 4)
        Me.TabMenu.SelectedIndex = 0
        Me.TabMenu.Size = New System.Drawing.Size(885, 550)
        Me.TabMenu.TabIndex = 7
        '
        'TabMenuAccueil
        '
        Me.TabMenuAccueil.Controls.Add(Me.GroupBox15)
        Me.TabMenuAccueil.Controls.Add(Me.GroupAccueilIG)
        Me.TabMenuAccueil.Controls.Add(Me.GroupAccueilMDD)
        Me.TabMenuAccueil.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuAccueil.Name = "TabMenuAccueil"
        Me.TabMenuAccueil.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMenuAccueil.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuAccueil.TabIndex = 4
        Me.TabMenuAccueil.Text = "Accueil"
        Me.TabMenuAccueil.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.WebMESTA)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 238)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(865, 280)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Message de TechAssist"
        '
        'WebMESTA
        '
        Me.WebMESTA.Location = New System.Drawing.Point(9, 16)
        Me.WebMESTA.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebMESTA.Name = "WebMESTA"
        Me.WebMESTA.Size = New System.Drawing.Size(850, 258)
        Me.WebMESTA.TabIndex = 9
        Me.WebMESTA.Url = New System.Uri("", System.UriKind.Relative)
        '
        'GroupAccueilIG
        '
        Me.GroupAccueilIG.Controls.Add(Me.BoutonAccueilInfoActualiser)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilBDDispResult)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilBDDisp)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilTADispResult)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilTADisp)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilConnServResult)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilConnTISResult)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilConnServ)
        Me.GroupAccueilIG.Controls.Add(Me.LabelAccueilConnTIS)
        Me.GroupAccueilIG.Location = New System.Drawing.Point(591, 6)
        Me.GroupAccueilIG.Name = "GroupAccueilIG"
        Me.GroupAccueilIG.Size = New System.Drawing.Size(280, 226)
        Me.GroupAccueilIG.TabIndex = 2
        Me.GroupAccueilIG.TabStop = False
        Me.GroupAccueilIG.Text = "Informations générales"
        '
        'BoutonAccueilInfoActualiser
        '
        Me.BoutonAccueilInfoActualiser.Location = New System.Drawing.Point(68, 198)
        Me.BoutonAccueilInfoActualiser.Name = "BoutonAccueilInfoActualiser"
        Me.BoutonAccueilInfoActualiser.Size = New System.Drawing.Size(150, 22)
        Me.BoutonAccueilInfoActualiser.TabIndex = 10
        Me.BoutonAccueilInfoActualiser.Text = "Actualiser"
        Me.BoutonAccueilInfoActualiser.UseVisualStyleBackColor = True
        '
        'LabelAccueilBDDispResult
        '
        Me.LabelAccueilBDDispResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAccueilBDDispResult.Location = New System.Drawing.Point(6, 173)
        Me.LabelAccueilBDDispResult.Name = "LabelAccueilBDDispResult"
        Me.LabelAccueilBDDispResult.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilBDDispResult.TabIndex = 9
        Me.LabelAccueilBDDispResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAccueilBDDisp
        '
        Me.LabelAccueilBDDisp.Location = New System.Drawing.Point(6, 153)
        Me.LabelAccueilBDDisp.Name = "LabelAccueilBDDisp"
        Me.LabelAccueilBDDisp.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilBDDisp.TabIndex = 8
        Me.LabelAccueilBDDisp.Text = "Version de la base de données disponible :"
        Me.LabelAccueilBDDisp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilTADispResult
        '
        Me.LabelAccueilTADispResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAccueilTADispResult.Location = New System.Drawing.Point(6, 128)
        Me.LabelAccueilTADispResult.Name = "LabelAccueilTADispResult"
        Me.LabelAccueilTADispResult.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilTADispResult.TabIndex = 7
        Me.LabelAccueilTADispResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAccueilTADisp
        '
        Me.LabelAccueilTADisp.Location = New System.Drawing.Point(6, 108)
        Me.LabelAccueilTADisp.Name = "LabelAccueilTADisp"
        Me.LabelAccueilTADisp.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilTADisp.TabIndex = 6
        Me.LabelAccueilTADisp.Text = "Version de TechAssit disponible :"
        Me.LabelAccueilTADisp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilConnServResult
        '
        Me.LabelAccueilConnServResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAccueilConnServResult.Location = New System.Drawing.Point(6, 83)
        Me.LabelAccueilConnServResult.Name = "LabelAccueilConnServResult"
        Me.LabelAccueilConnServResult.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilConnServResult.TabIndex = 5
        Me.LabelAccueilConnServResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAccueilConnTISResult
        '
        Me.LabelAccueilConnTISResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAccueilConnTISResult.Location = New System.Drawing.Point(6, 38)
        Me.LabelAccueilConnTISResult.Name = "LabelAccueilConnTISResult"
        Me.LabelAccueilConnTISResult.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilConnTISResult.TabIndex = 4
        Me.LabelAccueilConnTISResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAccueilConnServ
        '
        Me.LabelAccueilConnServ.Location = New System.Drawing.Point(6, 63)
        Me.LabelAccueilConnServ.Name = "LabelAccueilConnServ"
        Me.LabelAccueilConnServ.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilConnServ.TabIndex = 3
        Me.LabelAccueilConnServ.Text = "Connection à RenneVan Production :"
        Me.LabelAccueilConnServ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilConnTIS
        '
        Me.LabelAccueilConnTIS.Location = New System.Drawing.Point(6, 18)
        Me.LabelAccueilConnTIS.Name = "LabelAccueilConnTIS"
        Me.LabelAccueilConnTIS.Size = New System.Drawing.Size(268, 20)
        Me.LabelAccueilConnTIS.TabIndex = 2
        Me.LabelAccueilConnTIS.Text = "Connection à TIS :"
        Me.LabelAccueilConnTIS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupAccueilMDD
        '
        Me.GroupAccueilMDD.Controls.Add(Me.IMGAccueilDirMes)
        Me.GroupAccueilMDD.Controls.Add(Me.TextAccueilMDDMessage)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDDObjet)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDDDate)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDDDe)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDD3)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDD2)
        Me.GroupAccueilMDD.Controls.Add(Me.LabelAccueilMDD1)
        Me.GroupAccueilMDD.Location = New System.Drawing.Point(6, 6)
        Me.GroupAccueilMDD.Name = "GroupAccueilMDD"
        Me.GroupAccueilMDD.Size = New System.Drawing.Size(570, 226)
        Me.GroupAccueilMDD.TabIndex = 1
        Me.GroupAccueilMDD.TabStop = False
        Me.GroupAccueilMDD.Text = "Message des directeurs"
        '
        'IMGAccueilDirMes
        '
        Me.IMGAccueilDirMes.Location = New System.Drawing.Point(494, 14)
        Me.IMGAccueilDirMes.Name = "IMGAccueilDirMes"
        Me.IMGAccueilDirMes.Size = New System.Drawing.Size(70, 60)
        Me.IMGAccueilDirMes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGAccueilDirMes.TabIndex = 8
        Me.IMGAccueilDirMes.TabStop = False
        Me.IMGAccueilDirMes.Visible = False
        '
        'TextAccueilMDDMessage
        '
        Me.TextAccueilMDDMessage.BackColor = System.Drawing.Color.White
        Me.TextAccueilMDDMessage.Location = New System.Drawing.Point(6, 82)
        Me.TextAccueilMDDMessage.Multiline = True
        Me.TextAccueilMDDMessage.Name = "TextAccueilMDDMessage"
        Me.TextAccueilMDDMessage.ReadOnly = True
        Me.TextAccueilMDDMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextAccueilMDDMessage.Size = New System.Drawing.Size(558, 138)
        Me.TextAccueilMDDMessage.TabIndex = 7
        '
        'LabelAccueilMDDObjet
        '
        Me.LabelAccueilMDDObjet.Location = New System.Drawing.Point(62, 58)
        Me.LabelAccueilMDDObjet.Name = "LabelAccueilMDDObjet"
        Me.LabelAccueilMDDObjet.Size = New System.Drawing.Size(400, 20)
        Me.LabelAccueilMDDObjet.TabIndex = 6
        Me.LabelAccueilMDDObjet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilMDDDate
        '
        Me.LabelAccueilMDDDate.Location = New System.Drawing.Point(62, 38)
        Me.LabelAccueilMDDDate.Name = "LabelAccueilMDDDate"
        Me.LabelAccueilMDDDate.Size = New System.Drawing.Size(400, 20)
        Me.LabelAccueilMDDDate.TabIndex = 5
        Me.LabelAccueilMDDDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilMDDDe
        '
        Me.LabelAccueilMDDDe.Location = New System.Drawing.Point(62, 18)
        Me.LabelAccueilMDDDe.Name = "LabelAccueilMDDDe"
        Me.LabelAccueilMDDDe.Size = New System.Drawing.Size(400, 20)
        Me.LabelAccueilMDDDe.TabIndex = 4
        Me.LabelAccueilMDDDe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilMDD3
        '
        Me.LabelAccueilMDD3.Location = New System.Drawing.Point(6, 58)
        Me.LabelAccueilMDD3.Name = "LabelAccueilMDD3"
        Me.LabelAccueilMDD3.Size = New System.Drawing.Size(50, 20)
        Me.LabelAccueilMDD3.TabIndex = 3
        Me.LabelAccueilMDD3.Text = "Objet :"
        Me.LabelAccueilMDD3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilMDD2
        '
        Me.LabelAccueilMDD2.Location = New System.Drawing.Point(6, 38)
        Me.LabelAccueilMDD2.Name = "LabelAccueilMDD2"
        Me.LabelAccueilMDD2.Size = New System.Drawing.Size(50, 20)
        Me.LabelAccueilMDD2.TabIndex = 2
        Me.LabelAccueilMDD2.Text = "Date :"
        Me.LabelAccueilMDD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAccueilMDD1
        '
        Me.LabelAccueilMDD1.Location = New System.Drawing.Point(6, 18)
        Me.LabelAccueilMDD1.Name = "LabelAccueilMDD1"
        Me.LabelAccueilMDD1.Size = New System.Drawing.Size(50, 20)
        Me.LabelAccueilMDD1.TabIndex = 1
        Me.LabelAccueilMDD1.Text = "De :"
        Me.LabelAccueilMDD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabMenuAC
        '
        Me.TabMenuAC.Controls.Add(Me.TabAC)
        Me.TabMenuAC.Controls.Add(Me.IMGAC)
        Me.TabMenuAC.Controls.Add(Me.ComboACVersion)
        Me.TabMenuAC.Controls.Add(Me.ComboACAnnee)
        Me.TabMenuAC.Controls.Add(Me.ComboACMarque)
        Me.TabMenuAC.Controls.Add(Me.ComboACModele)
        Me.TabMenuAC.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuAC.Name = "TabMenuAC"
        Me.TabMenuAC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMenuAC.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuAC.TabIndex = 6
        Me.TabMenuAC.Text = "A / C"
        Me.TabMenuAC.UseVisualStyleBackColor = True
        '
        'TabAC
        '
        Me.TabAC.Controls.Add(Me.TabACInfo)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
