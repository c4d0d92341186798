<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewCar))
        Me.LabelVIN = New System.Windows.Forms.Label
        Me.TextVIN = New System.Windows.Forms.TextBox
        Me.LabelWO = New System.Windows.Forms.Label
        Me.TextWO = New System.Windows.Forms.TextBox
        Me.LabelKILO = New System.Windows.Forms.Label
        Me.TextKILO = New System.Windows.Forms.TextBox
        Me.LabelUTIS = New System.Windows.Forms.Label
        Me.TextUTIS = New System.Windows.Forms.TextBox
        Me.LabelPTIS = New System.Windows.Forms.Label
        Me.TextPTIS = New System.Windows.Forms.TextBox
        Me.OKB = New System.Windows.Forms.Button
        Me.ANNULER = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelVIN
        '
        Me.LabelVIN.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVIN.Location = New System.Drawing.Point(5, 5)
        Me.LabelVIN.Name = "LabelVIN"
        Me.LabelVIN.Size = New System.Drawing.Size(153, 16)
        Me.LabelVIN.TabIndex = 0
        Me.LabelVIN.Text = "VIN :"
        Me.LabelVIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextVIN
        '
        Me.TextVIN.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextVIN.Location = New System.Drawing.Point(5, 21)
        Me.TextVIN.Name = "TextVIN"
        Me.TextVIN.Size = New System.Drawing.Size(153, 22)
        Me.TextVIN.TabIndex = 1
        '
        'LabelWO
        '
        Me.LabelWO.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWO.Location = New System.Drawing.Point(5, 47)
        Me.LabelWO.Name = "LabelWO"
        Me.LabelWO.Size = New System.Drawing.Size(153, 16)
        Me.LabelWO.TabIndex = 2
        Me.LabelWO.Text = "W-O :"
        Me.LabelWO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextWO
        '
        Me.TextWO.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextWO.Location = New System.Drawing.Point(5, 63)
        Me.TextWO.Name = "TextWO"
        Me.TextWO.Size = New System.Drawing.Size(153, 22)
        Me.TextWO.TabIndex = 3
        '
        'LabelKILO
        '
        Me.LabelKILO.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKILO.Location = New System.Drawing.Point(5, 89)
        Me.LabelKILO.Name = "LabelKILO"
        Me.LabelKILO.Size = New System.Drawing.Size(153, 16)
        Me.LabelKILO.TabIndex = 4
        Me.LabelKILO.Text = "Kilométrage :"
        Me.LabelKILO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextKILO
        '
        Me.TextKILO.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextKILO.Location = New System.Drawing.Point(5, 105)
        Me.TextKILO.Name = "TextKILO"
        Me.TextKILO.Size = New System.Drawing.Size(153, 22)
        Me.TextKILO.TabIndex = 5
        '
        'LabelUTIS
        '
        Me.LabelUTIS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUTIS.Location = New System.Drawing.Point(5, 131)
        Me.LabelUTIS.Name = "LabelUTIS"
        Me.LabelUTIS.Size = New System.Drawing.Size(153, 16)
        Me.LabelUTIS.TabIndex = 6
        Me.LabelUTIS.Text = "Utilisateur TIS :"
        Me.LabelUTIS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextUTIS
        '
        Me.TextUTIS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextUTIS.Location = New System.Drawing.Point(5, 147)
        Me.TextUTIS.Name = "TextUTIS"
        Me.TextUTIS.Size = New System.Drawing.Size(153, 22)
        Me.TextUTIS.TabIndex = 7
        '
        'LabelPTIS
        '
        Me.LabelPTIS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPTIS.Location = New System.Drawing.Point(5, 173)
        Me.LabelPTIS.Name = "LabelPTIS"
        Me.LabelPTIS.Size = New System.Drawing.Size(153, 16)
        Me.LabelPTIS.TabIndex = 8
        Me.LabelPTIS.Text = "Mot de passe TIS :"
        Me.LabelPTIS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextPTIS
        '
        Me.TextPTIS.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextPTIS.Location = New System.Drawing.Point(5, 189)
        Me.TextPTIS.Name = "TextPTIS"
        Me.TextPTIS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextPTIS.Size = New System.Drawing.Size(153, 22)
        Me.TextPTIS.TabIndex = 9
        '
        'OKB
        '
        Me.OKB.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKB.Location = New System.Drawing.Point(5, 217)
        Me.OKB.Name = "OKB"
        Me.OKB.Size = New System.Drawing.Size(75, 25)
        Me.OKB.TabIndex = 10
        Me.OKB.Text = "OK"
        Me.OKB.UseVisualStyleBackColor = True
        '
        'ANNULER
        '
        Me.ANNULER.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ANNULER.Location = New System.Drawing.Point(83, 217)
        Me.ANNULER.Name = "ANNULER"
        Me.ANNULER.Size = New System.Drawing.Size(75, 25)
        Me.ANNULER.TabIndex = 11
        Me.ANNULER.Text = "Annuler"
        Me.ANNULER.UseVisualStyleBackColor = True
        '
        'NewCar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(164, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.ANNULER)
        Me.Controls.Add(Me.OKB)
        Me.Controls.Add(Me.TextPTIS)
        Me.Controls.Add(Me.LabelPTIS)
        Me.Controls.Add(Me.TextUTIS)
        Me.Controls.Add(Me.LabelUTIS)
        Me.Controls.Add(Me.TextKILO)
        Me.Controls.Add(Me.LabelKILO)
        Me.Controls.Add(Me.TextWO)
        Me.Controls.Add(Me.LabelWO)
        Me.Controls.Add(Me.TextVIN)
        Me.Controls.Add(Me.LabelVIN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "NewCar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouveau Véhicule"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelVIN As System.Windows.Forms.Label
    Friend WithEvents TextVIN As System.Windows.Forms.TextBox
    Friend WithEvents LabelWO As System.Windows.Forms.Label
    Friend WithEvents TextWO As System.Windows.Forms.TextBox
    Friend WithEvents LabelKILO As System.Windows.Forms.Label
    Friend WithEvents TextKILO As System.Windows.Forms.TextBox
    Friend WithEvents LabelUTIS As System.Windows.Forms.Label
    Friend WithEvents TextUTIS As System.Windows.Forms.TextBox
    Friend WithEvents LabelPTIS As System.Windows.Forms.Label
    Friend WithEvents TextPTIS As System.Windows.Forms.TextBox
    Friend WithEvents OKB As System.Windows.Forms.Button
    Friend WithEvents ANNULER As System.Windows.Forms.Button

End Class
