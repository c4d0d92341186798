<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MessageTechAssist
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageTechAssist))
        Me.TextTechAssist = New System.Windows.Forms.TextBox()
        Me.BoutonCharger = New System.Windows.Forms.Button()
        Me.BoutonEnregistrer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextTechAssist
        '
        Me.TextTechAssist.BackColor = System.Drawing.Color.White
        Me.TextTechAssist.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTechAssist.Location = New System.Drawing.Point(12, 12)
        Me.TextTechAssist.Multiline = True
        Me.TextTechAssist.Name = "TextTechAssist"
        Me.TextTechAssist.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextTechAssist.Size = New System.Drawing.Size(552, 222)
        Me.TextTechAssist.TabIndex = 9
        '
        'BoutonCharger
        '
        Me.BoutonCharger.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonCharger.Location = New System.Drawing.Point(12, 240)
        Me.BoutonCharger.Name = "BoutonCharger"
        Me.BoutonCharger.Size = New System.Drawing.Size(200, 22)
        Me.BoutonCharger.TabIndex = 11
        Me.BoutonCharger.Text = "Charger l'ancien message"
        Me.BoutonCharger.UseVisualStyleBackColor = True
        '
        'BoutonEnregistrer
        '
        Me.BoutonEnregistrer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoutonEnregistrer.Location = New System.Drawing.Point(364, 240)
        Me.BoutonEnregistrer.Name = "BoutonEnregistrer"
        Me.BoutonEnregistrer.Size = New System.Drawing.Size(200, 22)
        Me.BoutonEnregistrer.TabIndex = 10
        Me.BoutonEnregistrer.Text = "Enrégistrer"
        Me.BoutonEnregistrer.UseVisualStyleBackColor = True
        '
        'MessageTechAssit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(577, 273)
        Me.Controls.Add(Me.BoutonCharger)
        Me.Controls.Add(Me.BoutonEnregistrer)
        Me.Controls.Add(Me.TextTechAssist)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageTechAssit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MessageTectAssist"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents TextTechAssist As TextBox
    Friend WithEvents BoutonCharger As Button
    Friend WithEvents BoutonEnregistrer As Button
End Class
