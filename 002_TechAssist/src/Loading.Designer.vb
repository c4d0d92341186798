<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Loading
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Loading))
        Me.IMGLoading = New System.Windows.Forms.PictureBox()
        Me.LabelChargement = New System.Windows.Forms.Label()
        Me.TimerLoading = New System.Windows.Forms.Timer(Me.components)
        Me.LoadAnim = New System.Windows.Forms.Timer(Me.components)
        Me.IMGLogo = New System.Windows.Forms.PictureBox()
        Me.BackColor1 = New System.Windows.Forms.PictureBox()
        Me.BackColor2 = New System.Windows.Forms.PictureBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.IMGLoad = New System.Windows.Forms.PictureBox()
        CType(Me.IMGLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMGLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMGLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IMGLoading
        '
        Me.IMGLoading.Location = New System.Drawing.Point(10, 76)
        Me.IMGLoading.Name = "IMGLoading"
        Me.IMGLoading.Size = New System.Drawing.Size(518, 345)
        Me.IMGLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGLoading.TabIndex = 0
        Me.IMGLoading.TabStop = False
        '
        'LabelChargement
        '
        Me.LabelChargement.BackColor = System.Drawing.Color.Transparent
        Me.LabelChargement.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChargement.ForeColor = System.Drawing.Color.Silver
        Me.LabelChargement.Location = New System.Drawing.Point(10, 401)
        Me.LabelChargement.Name = "LabelChargement"
        Me.LabelChargement.Size = New System.Drawing.Size(518, 20)
        Me.LabelChargement.TabIndex = 1
        Me.LabelChargement.Text = "Chargement en cours ..."
        Me.LabelChargement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerLoading
        '
        Me.TimerLoading.Interval = 1000
        '
        'LoadAnim
        '
        Me.LoadAnim.Enabled = True
        Me.LoadAnim.Interval = 90
        '
        'IMGLogo
        '
        Me.IMGLogo.Location = New System.Drawing.Point(134, 10)
        Me.IMGLogo.Name = "IMGLogo"
        Me.IMGLogo.Size = New System.Drawing.Size(264, 64)
        Me.IMGLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGLogo.TabIndex = 3
        Me.IMGLogo.TabStop = False
        '
        'BackColor1
        '
        Me.BackColor1.BackColor = System.Drawing.Color.Maroon
        Me.BackColor1.Location = New System.Drawing.Point(0, 0)
        Me.BackColor1.Name = "BackColor1"
        Me.BackColor1.Size = New System.Drawing.Size(538, 472)
        Me.BackColor1.TabIndex = 5
        Me.BackColor1.TabStop = False
        '
        'BackColor2
        '
        Me.BackColor2.BackColor = System.Drawing.Color.Black
        Me.BackColor2.Location = New System.Drawing.Point(5, 5)
        Me.BackColor2.Name = "BackColor2"
        Me.BackColor2.Size = New System.Drawing.Size(528, 462)
        Me.BackColor2.TabIndex = 6
        Me.BackColor2.TabStop = False
        '
        'LabelVersion
        '
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.Silver
        Me.LabelVersion.Location = New System.Drawing.Point(10, 442)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(518, 20)
        Me.LabelVersion.TabIndex = 9
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMGLoad
        '
        Me.IMGLoad.BackColor = System.Drawing.Color.Transparent
        Me.IMGLoad.Location = New System.Drawing.Point(5, 402)
        Me.IMGLoad.Name = "IMGLoad"
        Me.IMGLoad.Size = New System.Drawing.Size(528, 65)
        Me.IMGLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGLoad.TabIndex = 8
        Me.IMGLoad.TabStop = False
        '
        'Loading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(538, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.IMGLogo)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelChargement)
        Me.Controls.Add(Me.IMGLoad)
        Me.Controls.Add(Me.IMGLoading)
        Me.Controls.Add(Me.BackColor2)
        Me.Controls.Add(Me.BackColor1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Loading"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOADING"
        CType(Me.IMGLoading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMGLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMGLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IMGLoading As System.Windows.Forms.PictureBox
    Friend WithEvents LabelChargement As System.Windows.Forms.Label
    Friend WithEvents TimerLoading As System.Windows.Forms.Timer
    Friend WithEvents LoadAnim As System.Windows.Forms.Timer
    Friend WithEvents IMGLogo As System.Windows.Forms.PictureBox
    Friend WithEvents BackColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents BackColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents IMGLoad As System.Windows.Forms.PictureBox
End Class
