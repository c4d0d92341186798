<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDirShow
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageDirShow))
        Me.TextMessage = New System.Windows.Forms.TextBox()
        Me.BoutonOK = New System.Windows.Forms.Button()
        Me.IMGImportant = New System.Windows.Forms.PictureBox()
        Me.TimerImportant = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDécompte = New System.Windows.Forms.Timer(Me.components)
        Me.LabelNom = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.IMGImportant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextMessage
        '
        Me.TextMessage.BackColor = System.Drawing.Color.White
        Me.TextMessage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMessage.Location = New System.Drawing.Point(13, 70)
        Me.TextMessage.Multiline = True
        Me.TextMessage.Name = "TextMessage"
        Me.TextMessage.ReadOnly = True
        Me.TextMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMessage.Size = New System.Drawing.Size(450, 250)
        Me.TextMessage.TabIndex = 0
        '
        'BoutonOK
        '
        Me.BoutonOK.Enabled = False
        Me.BoutonOK.Location = New System.Drawing.Point(313, 326)
        Me.BoutonOK.Name = "BoutonOK"
        Me.BoutonOK.Size = New System.Drawing.Size(150, 22)
        Me.BoutonOK.TabIndex = 1
        Me.BoutonOK.Text = "... 10 ..."
        Me.BoutonOK.UseVisualStyleBackColor = True
        '
        'IMGImportant
        '
        Me.IMGImportant.Location = New System.Drawing.Point(403, 13)
        Me.IMGImportant.Name = "IMGImportant"
        Me.IMGImportant.Size = New System.Drawing.Size(60, 51)
        Me.IMGImportant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGImportant.TabIndex = 9
        Me.IMGImportant.TabStop = False
        Me.IMGImportant.Visible = False
        '
        'TimerImportant
        '
        Me.TimerImportant.Interval = 1000
        '
        'TimerDécompte
        '
        Me.TimerDécompte.Enabled = True
        Me.TimerDécompte.Interval = 1000
        '
        'LabelNom
        '
        Me.LabelNom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom.Location = New System.Drawing.Point(13, 13)
        Me.LabelNom.Name = "LabelNom"
        Me.LabelNom.Size = New System.Drawing.Size(384, 51)
        Me.LabelNom.TabIndex = 11
        Me.LabelNom.Text = "Vous avez reçu un nouveau message de la part de la direction !"
        Me.LabelNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(464, 350)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Maroon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(476, 362)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'MessageDirShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(476, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelNom)
        Me.Controls.Add(Me.IMGImportant)
        Me.Controls.Add(Me.BoutonOK)
        Me.Controls.Add(Me.TextMessage)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MessageDirShow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message des Directeurs"
        Me.TopMost = True
        CType(Me.IMGImportant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents TextMessage As TextBox
    Friend WithEvents BoutonOK As Button
    Friend WithEvents IMGImportant As PictureBox
    Public WithEvents TimerImportant As Timer
    Friend WithEvents TimerDécompte As Timer
    Friend WithEvents LabelNom As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
