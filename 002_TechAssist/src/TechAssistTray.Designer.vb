<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechAssistTray
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TechAssistTray))
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerMessage = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUpdateAPP = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "TechAssist"
        Me.NotifyIcon.Visible = True
        '
        'TimerMessage
        '
        Me.TimerMessage.Interval = 300000
        '
        'TimerUpdateAPP
        '
        Me.TimerUpdateAPP.Interval = 3600000
        '
        'TechAssistTray
        '
        Me.ClientSize = New System.Drawing.Size(120, 40)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TechAssistTray"
        Me.ShowInTaskbar = False
        Me.Text = "TechAssistTray"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Public WithEvents TimerMessage As System.Windows.Forms.Timer
    Public WithEvents TimerUpdateAPP As System.Windows.Forms.Timer
End Class
