<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BDUpdateMod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BDUpdateMod))
        Me.ListModification = New System.Windows.Forms.ListBox()
        Me.LabelListeModification = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ListModification
        '
        Me.ListModification.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListModification.FormattingEnabled = True
        Me.ListModification.ItemHeight = 14
        Me.ListModification.Location = New System.Drawing.Point(12, 26)
        Me.ListModification.Name = "ListModification"
        Me.ListModification.Size = New System.Drawing.Size(525, 144)
        Me.ListModification.TabIndex = 30
        '
        'LabelListeModification
        '
        Me.LabelListeModification.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelListeModification.Location = New System.Drawing.Point(9, 3)
        Me.LabelListeModification.Name = "LabelListeModification"
        Me.LabelListeModification.Size = New System.Drawing.Size(160, 20)
        Me.LabelListeModification.TabIndex = 29
        Me.LabelListeModification.Text = "Liste des modification :"
        Me.LabelListeModification.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BDUpdateMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(551, 181)
        Me.Controls.Add(Me.ListModification)
        Me.Controls.Add(Me.LabelListeModification)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BDUpdateMod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BDUpdateMod"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListModification As System.Windows.Forms.ListBox
    Friend WithEvents LabelListeModification As System.Windows.Forms.Label
End Class
