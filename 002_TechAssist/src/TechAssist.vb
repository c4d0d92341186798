' Declares the form class TechAssist and the control fields its code uses to reach the user
' interface: menu items, status labels, tab pages, an embedded web browser with navigation buttons
' and progress bars, combo boxes, grid columns, picture boxes and two timers. Every control field
' is Friend WithEvents, so code anywhere in the assembly can reach it. Any method with a Handles
' clause on a field is attached to whatever instance that field currently holds. The
' System.IO.File and System.Math imports let the class call shared members of those classes, such
' as Exists or Round, without qualifying them, and System.Data.OleDb brings the OLE DB data types
' into scope.
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing, so any call to Dispose on it needs a Nothing check first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Its type is a single ToolStripStatusLabel, not a StatusStrip, so it holds one Text and Image
    ''' rather than a collection of items.
    ''' </summary>
    Friend WithEvents StatusStripRenneVan As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Holding grid columns as fields lets code address a column by reference instead of by index
    ''' or name string. The order of these fields does not set the order in which columns appear;
    ''' each column's DisplayIndex does.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HuileMoteurTypeInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HuileMoteurInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoutonHuileTransATLink As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuLienInfostream As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLienTIS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLienToyota As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StripStatusBDVER As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents IMGBande As System.Windows.Forms.PictureBox
    Friend WithEvents IMGHuile As System.Windows.Forms.PictureBox
    Friend WithEvents IMGPneu As System.Windows.Forms.PictureBox
    Friend WithEvents AdministrateurToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGestionFiches As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuModFiches As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGestionTSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPrepExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEnoyerServeur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabMenuTIS As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Navigation is asynchronous: Navigate returns before the page has loaded, so printing or
    ''' reading the document has to wait for DocumentCompleted. The control also needs its thread to
    ''' be a single-threaded apartment.
    ''' </summary>
    Friend WithEvents WebTIS As System.Windows.Forms.WebBrowser
    Friend WithEvents BoutonTisNavigateur As System.Windows.Forms.Button
    Friend WithEvents BoutonTisImprimer As System.Windows.Forms.Button
    Friend WithEvents BoutonTisBack As System.Windows.Forms.Button
    ''' <summary>
    ''' Value must stay between Minimum and Maximum or setting it throws
    ''' ArgumentOutOfRangeException. With the default range of 0 to 100, assigning 120 throws.
    ''' </summary>
    Friend WithEvents TisProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupPneuTemp As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BoutonPneuInfoReinitialise As System.Windows.Forms.Button
    Friend WithEvents BoutonPneuInfoCalculer As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BoutonTisActualiser As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread and only while Enabled is True, so its
    ''' handler can change controls directly. Interval is in milliseconds and must be at least 1;
    ''' for example, 5000 gives about one Tick every five seconds.
    ''' </summary>
    Friend WithEvents Reinitialise As System.Windows.Forms.Timer
    Friend WithEvents BoutonTSBSelection As System.Windows.Forms.Button
    ''' <summary>
    ''' With AllowUserToAddRows at its default of True, the last row is the blank new-row
    ''' placeholder, so Rows.Count is one higher than the number of data rows.
    ''' </summary>
    Friend WithEvents GridTSB As System.Windows.Forms.DataGridView
    Friend WithEvents BoutonTisLink As System.Windows.Forms.Button
    ''' <summary>
    ''' Ticks arrive through the message loop, like Reinitialise's, so a long Tick handler delays
    ''' repainting and other events on the form.
    ''' </summary>
    Friend WithEvents LinkActive As System.Windows.Forms.Timer
    Friend WithEvents GroupAccueilMDD As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAccueilMDD3 As System.Windows.Forms.Label
    Friend WithEvents LabelAccueilMDD2 As System.Windows.Forms.Label
    Friend WithEvents EnrégistrerTechAssistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StripStatusLicense As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ParamêtreTechAssistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabMenuAC As System.Windows.Forms.TabPage
    Friend WithEvents IMGAC As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Until an entry is chosen, each combo reports a SelectedIndex of -1 and a SelectedItem of
    ''' Nothing. Changing Items or DataSource can raise SelectedIndexChanged, so handlers that chain
    ''' these four boxes must handle the empty case.
    ''' </summary>
    Friend WithEvents ComboACVersion As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACAnnee As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACMarque As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACModele As System.Windows.Forms.ComboBox
    Friend WithEvents TabAC As System.Windows.Forms.TabControl
    Friend WithEvents TabACInfo As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabRenneVanProductions As System.Windows.Forms.TabPage
    Friend WithEvents ButtonTTPNext As System.Windows.Forms.Button
    Friend WithEvents ButtonTTPActualise As System.Windows.Forms.Button
    ''' <summary>
    ''' Has the same Minimum-to-Maximum rule for Value as TisProgress.
    ''' </summary>
    Friend WithEvents TTPProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonTTPBack As System.Windows.Forms.Button
    Friend WithEvents ButtonTTPPrint As System.Windows.Forms.Button
    Friend WithEvents ContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenneVanProductionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrisDeMatérielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopieDeSauvegardeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBDSauvegarde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBDRestauration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLienTTP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabMenuInfoGen As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A page is shown only by selecting it in this TabControl, and setting Visible on a TabPage
    ''' does not hide its tab.
    ''' </summary>
    Friend WithEvents TabInfoGen As System.Windows.Forms.TabControl
    Friend WithEvents TabInfoGenProductions As System.Windows.Forms.TabPage
    Friend WithEvents TabInfoGenAbreviation As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxLexiqueRecherche As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonLexiqueRecherche As System.Windows.Forms.Button
    Friend WithEvents TextLexiqueRecherche As System.Windows.Forms.TextBox
    Friend WithEvents TabInfoGenEPB As System.Windows.Forms.TabPage

End Class
