Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabInfoGenHV As System.Windows.Forms.TabPage
    Friend WithEvents TabInfoGenTrans As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents [Type] As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Année As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionNom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionAng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionFr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelInfoGen As System.Windows.Forms.Label
    Friend WithEvents TabMenuDEL As TabPage
    Friend WithEvents GroupBoxDEL As GroupBox
    Friend WithEvents TextDELRecherche As TextBox
    Public WithEvents GridDEL As DataGridView
    Friend WithEvents BoutonDELNouveau As Button
    Friend WithEvents BoutonDELRecherche As Button
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewLinkColumn
    Friend WithEvents ButtonActualise As Button
    Friend WithEvents LabelAFTAContenue As Label
    Friend WithEvents LabelAFTATitre As Label
    Friend WithEvents LabelFAMETitre As Label
    Friend WithEvents LabelFAMEContenue As Label
    Friend WithEvents LabelCMHTitre As Label
    Friend WithEvents LabelCMHContenue As Label
    Friend WithEvents ImageAFTA As PictureBox
    Friend WithEvents GestionDeFichierCryptéToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IMGBack As PictureBox
    Friend WithEvents AbréviationsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ButtonTTPHome As Button
End Class
