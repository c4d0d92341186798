Option Explicit On
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Math




Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates


Imports System.xml.xpath

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

#Region "FORM DESIGNER"
    ''' <summary>
    ''' This field is Public, so other assemblies can reach it. Narrowing it to Friend would hide it
    ''' from them. The other Public WithEvents fields here carry the same rule.
    ''' </summary>
    Public WithEvents GestionDeLicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Public WithEvents GestionDesComptesDeMessagerieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents WebMESTA As System.Windows.Forms.WebBrowser
    Friend WithEvents TabFenlaRel As System.Windows.Forms.TabPage
    Friend WithEvents FenlaRelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DirecteurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents GridProduct As System.Windows.Forms.DataGridView
#End Region

End Class
