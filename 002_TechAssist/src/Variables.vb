''' <summary>
''' Every field is shared by all forms for the whole run and starts at its type default: 0, Nothing,
''' False or Date.MinValue. This module never resets them, so code that reuses a field must clear it
''' first.
''' </summary>
Module Variables



    '####Section Menu Démarrage####

    'Section Activation
    Public LicNom As String
    Public LicType As String
    Public LicCompagnie As String
    Public LicClef As String
    Public LicDateActReg As String
    ''' <summary>
    ''' LicDateAct and LicDateExp hold Date.MinValue until assigned, so an unset expiry compares
    ''' earlier than any real date.
    ''' </summary>
    Public LicDateAct As Date
    Public LicDateExp As Date
    Public LicExpiration As String
    Public LicMesExpiration As String
    ''' <summary>
    ''' Whole numbers only; assigning a fractional value rounds it, so 2.5 becomes 2.
    ''' </summary>
    Public LicDure As Integer
    Public LicRenew As Integer
    Public LicRenewAutorisation As Integer
    'Gestion licence
    Public GesLicRenew As String
    Public GesLicDateAct As Date
    Public GesLicDateExp As Date
    Public GesLicExpiration As String
    Public GesLicDure As Integer
    Public GesLicType As Integer
    'Part01' Informations DEL
    Public DELDossierNom As String
    Public DELDossierCreateur As String


    Public ResetApp As Integer
    Public Message As String


    Public TempDate As Integer
    Public ADMIN As Integer
    'Variable server stats ####################################################################################################
    Public ServeurStats As Integer
    'Variable server stats ####################################################################################################
    Public TISStats As Integer

    'Section var emplacement
    Public MotDePasse As String

    'Variable TS Build####
    Public Ligne As Integer  'Ligne du fichier texte
    ''' <summary>
    ''' Scratch text shared by every routine; any other caller may overwrite it, so never rely on a
    ''' value surviving across calls.
    ''' </summary>
    Public Temp As String 'Text temp du fichier texte
    Public Temp2 As String ' text temp du fichier texte
    Public Temp3 As String ' texte temp du fichier texte

    Public TempNum1 As Double
    Public TempNum2 As Double
    'variable Techservice Bulletin####
    Public TSBMod As String 'Variable avec les modèles TSB

    Public Link1 As String
    Public Link2 As String
    Public LinkG As String

    'variable de Formue 

    Public Pression As Double

    'Variable Directeur######



    'Variable du message de Directeur
    Public MessageDirActivation As Boolean
    Public MessageDirConnectCompte As String
    Public MessageDirNomContact As String
    Public MessageDirEmailContact As String
    Public MessageDirExpiration As String
    Public MessageDirOld As String
    Public MessageDirNew As String
    Public MessageDirShort As String
    '#############################################
    'Variable  'Info vehicule########
    '############################################

    Public MesDecompte As Integer

    'Variable Entretien#########
    Public ImprimerPage As Integer

    'Variable pour les impressions des entretiens #########################################################################################################################
    Public Decryption As String
    ''' <summary>
    ''' These counters keep their last value after a print job; set them back before starting
    ''' another.
    ''' </summary>
    Public ImpPage As Integer  'Variable pour ajouter une nouvelle page sur impression
    Public ImpPneusCount As Integer   ' Variable permettant d'écrire la bonne pression des pneus selon le bon ordre

    Public LigneTemp As Integer
    Public SectionTemp As Integer

    Public ImpPosY As Integer

    'Variable pour savoir le nombre de section a imprimer (Part01 - Section Code test)
    Public ImpHuileMoteur As Boolean
    Public ImpHuileTrans As Boolean
    Public ImpHuileBT As Boolean
    Public ImpHuileDiff As Boolean
    Public ImpPneus As Boolean
    Public ImpPneusCon As Boolean
    Public ImpAC As Boolean
    Public ImpCount As Integer
    Public ImpSecCount As Integer

    '###############################################
    '#Variable BD Update ##################################################################################
    '###############################################

    'Var version

    'Versionage complet
    Public VersionTA As String
    'Partie 01 du ta
    Public VersionTASplit1 As String
    'Partie 02 du ta
    Public VersionTASplit2 As String
    'Partie 03 du ta
    Public VersionTASplit3 As String

    'Branche BD
    'Versionage complet
    Public VersionBD As String
    'Partie 01 de la bd
    Public VersionBDSplit1 As String
    'Partie 02 de la bd
    Public VersionBDSplit2 As String
    'Partie 03 de la bd
    Public VersionBDSplit3 As String

    'Branche commun
    Public VersionType As String
    Public VersionName As String
    Public VersionBDExp As String

    ''' <summary>
    ''' Versions are kept as strings, so any ordering comparison on them is textual: "1.10" sorts
    ''' before "1.9".
    ''' </summary>
    Public VersionTACheck As String
    Public VersionBDCheck As String
    Public BDStat As Integer

    Public FichesMod As String
    Public VersionBDDate As String

    'Var vérifcation des nouvelles versions des apps
    Public VersionTANEW As String
    Public VersionBDNEW As String

    'Var survey de la grille avec les fichiers
    Public FilesCount As String
    ''' <summary>
    ''' Counts are strings; convert them before arithmetic, because + on two strings joins them: "2"
    ''' + "3" gives "23".
    ''' </summary>
    Public TSBCount As String
    Public ModeleCount As String

    Public FilesCountExp As String
    Public ModeleCountExp As String

    Public PrepVersionErreur As String

    Public ErreurUP As String
    Public ErreurDown As String
    'Section Modèle####
    'Info des pneus
    Public PneuAL As Double 'Section Gauche Pneu Avant
    ''' <summary>
    ''' Tyre values stay 0.0 until loaded, which cannot be told apart from a real zero.
    ''' </summary>
    Public PneuAF As Double 'Section Centre Pneu Avant
    Public PneuAR As Double 'Section Droit Pneu Avant

    Public PneuBL As Double 'Section Gauche Pneu Arrière
    Public PneuBF As Double 'Section Centre Pneu Arrière
    Public PneuBR As Double 'Section Droit Pneu Arrière

    'Section Pression des pneux
    Public PneuACir As Double 'Pression de gonflement (CIR) Pneu Avant
    Public PneuBCir As Double 'Pression de gonflement (CIR) Pneu Arrière
    Public PneuDCir As Double 'Pression de gonflement (CIR) Pneu DR

    Public PneuAHau As Double 'Hauteur de la Pneu Avant
    Public PneuBHau As Double 'Hauteur de la Pneu Arrière
    Public PneuDHau As Double 'Hauteur de la Pneu DR

    Public PneuAFlanc As Double 'Hauteur du Flanc (Flanc) Pneu Avant
    Public PneuBFlanc As Double 'Hauteur du Flanc (Flanc) Pneu Arrière
    Public PneuDFlanc As Double 'Hauteur du Flanc (Flanc) Pneu DR

    Public PneuARev As Double 'Revolution par milles (TK) Pneu Avant
    Public PneuBRev As Double 'Revolution par milles (TK) Pneu Arrière
    Public PneuDRev As Double 'Revolution par milles (TK) Pneu DR

    Public PneuAVit As Double 'Vitesse de pointe Pneu Avant
    Public PneuBVit As Double 'Vitesse de pointe Pneu Arrière
    Public PneuDVit As Double 'Vitesse de pointe pneu DR

    Public Marque As String
    Public Modele As String
    Public Annee As String
    Public AnneeSource As String










    Public VersionSource As String
    Public Version As String

    Public VersionN As Integer

    Public AnneeDepart As Integer
    Public AnneeFin As Integer

    Public Pneu As String

    Public ACVersion As String

    Public PneuBoutonStat As Integer

    Public ACBoutonStat As Integer

    Public FicheBoutonStat As Integer

    Public keyP As Integer

    Public TAGUEN As String
    ''' <summary>
    ''' These have no As clause, so both are Object and every use of them is late-bound.
    ''' </summary>
    Public TAGUEC
    Public TAGUES

    Public TAGUE As String

End Module
