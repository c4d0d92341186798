<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModFiches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timers are components, not controls, so disposing the form's controls does not release them.
    ''' Something else, such as this container, has to dispose them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is a plain Private array with no WithEvents, so it raises no events and is not a
    ''' designer control. It holds the digits the number boxes accept, as in GestionFiches.
    ''' </summary>
    Private ClavierNum() As Char = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
    Friend WithEvents ComboACAnneeImport As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboACVersion As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACAnnee As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACMarque As System.Windows.Forms.ComboBox
    Friend WithEvents ComboACModele As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' From here on the types use short names, which compile only while System.Windows.Forms is
    ''' imported, either at project level or in this file.
    ''' </summary>
    Friend WithEvents BoutonACEnr As Button
    Friend WithEvents BoutonACSuppGrandeur As Button
    Friend WithEvents BoutonACImport As Button
    Friend WithEvents TextACMax As TextBox
    Friend WithEvents TextACMin As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ComboACHuile As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboAcFrigo As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextACVersion As TextBox
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' Like the other timers, this one ticks on the UI thread and needs disposing with the form's
    ''' components.
    ''' </summary>
    Friend WithEvents ControlBoutonAC As Timer
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
