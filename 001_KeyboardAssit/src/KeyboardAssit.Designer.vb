<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardAssit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyboardAssit))
        Me.NOUVEAU = New System.Windows.Forms.Button
        Me.TISLOG = New System.Windows.Forms.Button
        Me.RDINFO = New System.Windows.Forms.Button
        Me.VINB = New System.Windows.Forms.Button
        Me.TISPASS = New System.Windows.Forms.Button
        Me.VINL = New System.Windows.Forms.Label
        Me.WOL = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.USER = New System.Windows.Forms.Label
        Me.BackGround = New System.Windows.Forms.PictureBox
        CType(Me.BackGround, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NOUVEAU
        '
        Me.NOUVEAU.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NOUVEAU.Location = New System.Drawing.Point(5, 5)
        Me.NOUVEAU.Name = "NOUVEAU"
        Me.NOUVEAU.Size = New System.Drawing.Size(153, 25)
        Me.NOUVEAU.TabIndex = 2
        Me.NOUVEAU.Text = "Nouveau Véhicule"
        Me.NOUVEAU.UseVisualStyleBackColor = True
        '
        'TISLOG
        '
        Me.TISLOG.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TISLOG.Location = New System.Drawing.Point(5, 36)
        Me.TISLOG.Name = "TISLOG"
        Me.TISLOG.Size = New System.Drawing.Size(153, 25)
        Me.TISLOG.TabIndex = 3
        Me.TISLOG.Text = "Connection TIS"
        Me.TISLOG.UseVisualStyleBackColor = True
        '
        'RDINFO
        '
        Me.RDINFO.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDINFO.Location = New System.Drawing.Point(5, 67)
        Me.RDINFO.Name = "RDINFO"
        Me.RDINFO.Size = New System.Drawing.Size(153, 25)
        Me.RDINFO.TabIndex = 4
        Me.RDINFO.Text = "R-D Informations"
        Me.RDINFO.UseVisualStyleBackColor = True
        '
        'VINB
        '
        Me.VINB.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VINB.Location = New System.Drawing.Point(5, 98)
        Me.VINB.Name = "VINB"
        Me.VINB.Size = New System.Drawing.Size(153, 25)
        Me.VINB.TabIndex = 5
        Me.VINB.Text = "VIN"
        Me.VINB.UseVisualStyleBackColor = True
        '
        'TISPASS
        '
        Me.TISPASS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TISPASS.Location = New System.Drawing.Point(5, 129)
        Me.TISPASS.Name = "TISPASS"
        Me.TISPASS.Size = New System.Drawing.Size(153, 25)
        Me.TISPASS.TabIndex = 6
        Me.TISPASS.Text = "TIS Pass / Kilométrage"
        Me.TISPASS.UseVisualStyleBackColor = True
        '
        'VINL
        '
        Me.VINL.BackColor = System.Drawing.Color.Transparent
        Me.VINL.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VINL.Location = New System.Drawing.Point(2, 175)
        Me.VINL.Name = "VINL"
        Me.VINL.Size = New System.Drawing.Size(160, 16)
        Me.VINL.TabIndex = 7
        Me.VINL.Text = "VIN :"
        Me.VINL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WOL
        '
        Me.WOL.BackColor = System.Drawing.Color.Transparent
        Me.WOL.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WOL.Location = New System.Drawing.Point(2, 190)
        Me.WOL.Name = "WOL"
        Me.WOL.Size = New System.Drawing.Size(160, 16)
        Me.WOL.TabIndex = 8
        Me.WOL.Text = "W-O : "
        Me.WOL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Demo Studio"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'USER
        '
        Me.USER.BackColor = System.Drawing.Color.Transparent
        Me.USER.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USER.Location = New System.Drawing.Point(2, 160)
        Me.USER.Name = "USER"
        Me.USER.Size = New System.Drawing.Size(160, 16)
        Me.USER.TabIndex = 10
        Me.USER.Text = "TIS :"
        Me.USER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackGround
        '
        Me.BackGround.Location = New System.Drawing.Point(0, 0)
        Me.BackGround.Name = "BackGround"
        Me.BackGround.Size = New System.Drawing.Size(169, 239)
        Me.BackGround.TabIndex = 11
        Me.BackGround.TabStop = False
        '
        'KeyboardAssit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(164, 237)
        Me.Controls.Add(Me.USER)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.WOL)
        Me.Controls.Add(Me.VINL)
        Me.Controls.Add(Me.TISPASS)
        Me.Controls.Add(Me.VINB)
        Me.Controls.Add(Me.RDINFO)
        Me.Controls.Add(Me.TISLOG)
        Me.Controls.Add(Me.NOUVEAU)
        Me.Controls.Add(Me.BackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "KeyboardAssit"
        Me.Opacity = 0.7
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assistant de Campagne"
        Me.TopMost = True
        CType(Me.BackGround, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NOUVEAU As System.Windows.Forms.Button
    Friend WithEvents TISLOG As System.Windows.Forms.Button
    Friend WithEvents RDINFO As System.Windows.Forms.Button
    Friend WithEvents VINB As System.Windows.Forms.Button
    Friend WithEvents TISPASS As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents VINL As System.Windows.Forms.Label
    Public WithEvents WOL As System.Windows.Forms.Label
    Public WithEvents USER As System.Windows.Forms.Label
    Friend WithEvents BackGround As System.Windows.Forms.PictureBox

End Class
