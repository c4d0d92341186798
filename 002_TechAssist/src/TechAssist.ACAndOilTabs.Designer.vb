Partial Class TechAssist
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        '
        'TabAC
        '
        Me.TabAC.Location = New System.Drawing.Point(194, 6)
        Me.TabAC.Name = "TabAC"
        Me.TabAC.SelectedIndex = 0
        Me.TabAC.Size = New System.Drawing.Size(674, 509)
        Me.TabAC.TabIndex = 23
        
        '
        'TabACInfo
        '
        Me.TabACInfo.Controls.Add(Me.GridACLivre)
        Me.TabACInfo.Controls.Add(Me.GridACOnce)
        Me.TabACInfo.Controls.Add(Me.GridACGramme)
        Me.TabACInfo.Controls.Add(Me.GridACInfo)
        Me.TabACInfo.Location = New System.Drawing.Point(4, 23)
        Me.TabACInfo.Name = "TabACInfo"
        Me.TabACInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabACInfo.Size = New System.Drawing.Size(666, 482)
        Me.TabACInfo.TabIndex = 0
        Me.TabACInfo.Text = "Informations"
        Me.TabACInfo.UseVisualStyleBackColor = True
        '
        'GridACLivre
        '
        Me.GridACLivre.AllowUserToAddRows = False
        Me.GridACLivre.AllowUserToDeleteRows = False
        Me.GridACLivre.AllowUserToResizeColumns = False
        Me.GridACLivre.AllowUserToResizeRows = False
        Me.GridACLivre.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridACLivre.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridACLivre.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.GridACLivre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridACLivre.ColumnHeadersVisible = False
        Me.GridACLivre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridACLivre.DefaultCellStyle = DataGridViewCellStyle54
        Me.GridACLivre.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridACLivre.Location = New System.Drawing.Point(46, 311)
        Me.GridACLivre.MultiSelect = False
        Me.GridACLivre.Name = "GridACLivre"
        Me.GridACLivre.ReadOnly = True
        Me.GridACLivre.RowHeadersVisible = False
        Me.GridACLivre.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.White
        Me.GridACLivre.RowsDefaultCellStyle = DataGridViewCellStyle55
        Me.GridACLivre.RowTemplate.Height = 30
        Me.GridACLivre.RowTemplate.ReadOnly = True
        Me.GridACLivre.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridACLivre.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridACLivre.ShowCellErrors = False
        Me.GridACLivre.ShowCellToolTips = False
        Me.GridACLivre.ShowEditingIcon = False
        Me.GridACLivre.ShowRowErrors = False
        Me.GridACLivre.Size = New System.Drawing.Size(573, 93)
        Me.GridACLivre.TabIndex = 6
        Me.GridACLivre.TabStop = False
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn37.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 370
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn38.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 200
        '
        'GridACOnce
        '
        Me.GridACOnce.AllowUserToAddRows = False
        Me.GridACOnce.AllowUserToDeleteRows = False
        Me.GridACOnce.AllowUserToResizeColumns = False
        Me.GridACOnce.AllowUserToResizeRows = False
        Me.GridACOnce.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridACOnce.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridACOnce.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.GridACOnce.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridACOnce.ColumnHeadersVisible = False
        Me.GridACOnce.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridACOnce.DefaultCellStyle = DataGridViewCellStyle59
        Me.GridACOnce.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridACOnce.Location = New System.Drawing.Point(46, 202)
        Me.GridACOnce.MultiSelect = False
        Me.GridACOnce.Name = "GridACOnce"
        Me.GridACOnce.ReadOnly = True
        Me.GridACOnce.RowHeadersVisible = False
        Me.GridACOnce.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.White
        Me.GridACOnce.RowsDefaultCellStyle = DataGridViewCellStyle60
        Me.GridACOnce.RowTemplate.Height = 30
        Me.GridACOnce.RowTemplate.ReadOnly = True
        Me.GridACOnce.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridACOnce.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridACOnce.ShowCellErrors = False
        Me.GridACOnce.ShowCellToolTips = False
        Me.GridACOnce.ShowEditingIcon = False
        Me.GridACOnce.ShowRowErrors = False
        Me.GridACOnce.Size = New System.Drawing.Size(573, 93)
        Me.GridACOnce.TabIndex = 5
        Me.GridACOnce.TabStop = False
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn34.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 370
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn35.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 200
        '
        'GridACGramme
        '
        Me.GridACGramme.AllowUserToAddRows = False
        Me.GridACGramme.AllowUserToDeleteRows = False
        Me.GridACGramme.AllowUserToResizeColumns = False
        Me.GridACGramme.AllowUserToResizeRows = False
        Me.GridACGramme.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridACGramme.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridACGramme.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle63
        Me.GridACGramme.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridACGramme.ColumnHeadersVisible = False
        Me.GridACGramme.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33})
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridACGramme.DefaultCellStyle = DataGridViewCellStyle64
        Me.GridACGramme.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridACGramme.Location = New System.Drawing.Point(46, 93)
        Me.GridACGramme.MultiSelect = False
        Me.GridACGramme.Name = "GridACGramme"
        Me.GridACGramme.ReadOnly = True
        Me.GridACGramme.RowHeadersVisible = False
        Me.GridACGramme.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.Color.White
        Me.GridACGramme.RowsDefaultCellStyle = DataGridViewCellStyle65
        Me.GridACGramme.RowTemplate.Height = 30
        Me.GridACGramme.RowTemplate.ReadOnly = True
        Me.GridACGramme.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridACGramme.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridACGramme.ShowCellErrors = False
        Me.GridACGramme.ShowCellToolTips = False
        Me.GridACGramme.ShowEditingIcon = False
        Me.GridACGramme.ShowRowErrors = False
        Me.GridACGramme.Size = New System.Drawing.Size(573, 93)
        Me.GridACGramme.TabIndex = 3
        Me.GridACGramme.TabStop = False
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn32.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 370
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn33.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 200
        '
        'GridACInfo
        '
        Me.GridACInfo.AllowUserToAddRows = False
        Me.GridACInfo.AllowUserToDeleteRows = False
        Me.GridACInfo.AllowUserToResizeColumns = False
        Me.GridACInfo.AllowUserToResizeRows = False
        Me.GridACInfo.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridACInfo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle68.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridACInfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle68
        Me.GridACInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridACInfo.ColumnHeadersVisible = False
        Me.GridACInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle69.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle69.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle69.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle69.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridACInfo.DefaultCellStyle = DataGridViewCellStyle69
        Me.GridACInfo.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridACInfo.Location = New System.Drawing.Point(46, 14)
        Me.GridACInfo.MultiSelect = False
        Me.GridACInfo.Name = "GridACInfo"
        Me.GridACInfo.ReadOnly = True
        Me.GridACInfo.RowHeadersVisible = False
        Me.GridACInfo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle70.SelectionBackColor = System.Drawing.Color.White
        Me.GridACInfo.RowsDefaultCellStyle = DataGridViewCellStyle70
        Me.GridACInfo.RowTemplate.Height = 30
        Me.GridACInfo.RowTemplate.ReadOnly = True
        Me.GridACInfo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridACInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridACInfo.ShowCellErrors = False
        Me.GridACInfo.ShowCellToolTips = False
        Me.GridACInfo.ShowEditingIcon = False
        Me.GridACInfo.ShowRowErrors = False
        Me.GridACInfo.Size = New System.Drawing.Size(573, 63)
        Me.GridACInfo.TabIndex = 1
        Me.GridACInfo.TabStop = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle71.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn30.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 370
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn31.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 200
        '
        'IMGAC
        '
        Me.IMGAC.Location = New System.Drawing.Point(7, 411)
        Me.IMGAC.Name = "IMGAC"
        Me.IMGAC.Size = New System.Drawing.Size(180, 102)
        Me.IMGAC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGAC.TabIndex = 22
        Me.IMGAC.TabStop = False
        '
        'ComboACVersion
        '
        Me.ComboACVersion.FormattingEnabled = True
        Me.ComboACVersion.Location = New System.Drawing.Point(8, 111)
        Me.ComboACVersion.Name = "ComboACVersion"
        Me.ComboACVersion.Size = New System.Drawing.Size(180, 22)
        Me.ComboACVersion.TabIndex = 21
        Me.ComboACVersion.Text = "Version"
        '
        'ComboACAnnee
        '
        Me.ComboACAnnee.FormattingEnabled = True
        Me.ComboACAnnee.Location = New System.Drawing.Point(8, 84)
        Me.ComboACAnnee.Name = "ComboACAnnee"
        Me.ComboACAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboACAnnee.TabIndex = 20
        Me.ComboACAnnee.Text = "Année"
        '
        'ComboACMarque
        '
        Me.ComboACMarque.FormattingEnabled = True
        Me.ComboACMarque.Location = New System.Drawing.Point(8, 30)
        Me.ComboACMarque.Name = "ComboACMarque"
        Me.ComboACMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboACMarque.TabIndex = 18
        Me.ComboACMarque.Text = "Marque"
        '
        'ComboACModele
        '
        Me.ComboACModele.FormattingEnabled = True
        Me.ComboACModele.Location = New System.Drawing.Point(8, 57)
        Me.ComboACModele.Name = "ComboACModele"
        Me.ComboACModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboACModele.TabIndex = 19
        Me.ComboACModele.Text = "Modèle"
        '
        'TabMenuHuile
        '
        Me.TabMenuHuile.Controls.Add(Me.IMGHuile)
        Me.TabMenuHuile.Controls.Add(Me.ComboHuileVersion)
        Me.TabMenuHuile.Controls.Add(Me.TabHuile)
        Me.TabMenuHuile.Controls.Add(Me.ComboHuileAnnee)
        Me.TabMenuHuile.Controls.Add(Me.ComboHuileMarque)
        Me.TabMenuHuile.Controls.Add(Me.ComboHuileModele)
        Me.TabMenuHuile.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuHuile.Name = "TabMenuHuile"
        Me.TabMenuHuile.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMenuHuile.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuHuile.TabIndex = 0
        Me.TabMenuHuile.Text = "Huiles"
        Me.TabMenuHuile.UseVisualStyleBackColor = True
        '
        'IMGHuile
        '
        Me.IMGHuile.Location = New System.Drawing.Point(8, 333)
        Me.IMGHuile.Name = "IMGHuile"
        Me.IMGHuile.Size = New System.Drawing.Size(180, 180)
        Me.IMGHuile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGHuile.TabIndex = 12
        Me.IMGHuile.TabStop = False
        '
        'ComboHuileVersion
        '
        Me.ComboHuileVersion.FormattingEnabled = True
        Me.ComboHuileVersion.Location = New System.Drawing.Point(8, 111)
        Me.ComboHuileVersion.Name = "ComboHuileVersion"
        Me.ComboHuileVersion.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileVersion.TabIndex = 11
        Me.ComboHuileVersion.Text = "Version"
        '
        'TabHuile
        '
        Me.TabHuile.Controls.Add(Me.TabHuileMoteur)
        Me.TabHuile.Controls.Add(Me.TabHuileTA)
        Me.TabHuile.Controls.Add(Me.TabHuileTM)
        Me.TabHuile.Controls.Add(Me.TabHuileBT)
        Me.TabHuile.Controls.Add(Me.TabHuileDiffAv)
        Me.TabHuile.Controls.Add(Me.TabHuileDiffAr)
        Me.TabHuile.ItemSize = New System.Drawing.Size(100, 21)
        Me.TabHuile.Location = New System.Drawing.Point(194, 6)
        Me.TabHuile.Name = "TabHuile"
        Me.TabHuile.Padding = New System.Drawing.Point(10, 4)
        Me.TabHuile.SelectedIndex = 0
        Me.TabHuile.Size = New System.Drawing.Size(674, 509)
        Me.TabHuile.TabIndex = 2
        '
        'TabHuileMoteur
        '
        Me.TabHuileMoteur.Controls.Add(Me.GridHuileMoteur)
        Me.TabHuileMoteur.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileMoteur.Name = "TabHuileMoteur"
        Me.TabHuileMoteur.Padding = New System.Windows.Forms.Padding(3)
        Me.TabHuileMoteur.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileMoteur.TabIndex = 1
        Me.TabHuileMoteur.Text = "Moteur"
        Me.TabHuileMoteur.UseVisualStyleBackColor = True
        '
        'GridHuileMoteur
        '
        Me.GridHuileMoteur.AllowUserToAddRows = False
        Me.GridHuileMoteur.AllowUserToDeleteRows = False
        Me.GridHuileMoteur.AllowUserToResizeColumns = False
        Me.GridHuileMoteur.AllowUserToResizeRows = False
        Me.GridHuileMoteur.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileMoteur.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle73.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle73.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileMoteur.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle73
        Me.GridHuileMoteur.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileMoteur.ColumnHeadersVisible = False
        Me.GridHuileMoteur.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HuileMoteurTypeInfo, Me.HuileMoteurInfo})
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileMoteur.DefaultCellStyle = DataGridViewCellStyle74
        Me.GridHuileMoteur.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileMoteur.Location = New System.Drawing.Point(46, 16)
        Me.GridHuileMoteur.MultiSelect = False
        Me.GridHuileMoteur.Name = "GridHuileMoteur"
        Me.GridHuileMoteur.ReadOnly = True
        Me.GridHuileMoteur.RowHeadersVisible = False
        Me.GridHuileMoteur.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle75.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileMoteur.RowsDefaultCellStyle = DataGridViewCellStyle75
        Me.GridHuileMoteur.RowTemplate.Height = 30
        Me.GridHuileMoteur.RowTemplate.ReadOnly = True
        Me.GridHuileMoteur.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileMoteur.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileMoteur.ShowCellErrors = False
        Me.GridHuileMoteur.ShowCellToolTips = False
        Me.GridHuileMoteur.ShowEditingIcon = False
        Me.GridHuileMoteur.ShowRowErrors = False
        Me.GridHuileMoteur.Size = New System.Drawing.Size(573, 303)
        Me.GridHuileMoteur.TabIndex = 0
        Me.GridHuileMoteur.TabStop = False
        '
        'HuileMoteurTypeInfo
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle76.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.Color.Black
        Me.HuileMoteurTypeInfo.DefaultCellStyle = DataGridViewCellStyle76
        Me.HuileMoteurTypeInfo.HeaderText = "Type Info"
        Me.HuileMoteurTypeInfo.Name = "HuileMoteurTypeInfo"
        Me.HuileMoteurTypeInfo.ReadOnly = True
        Me.HuileMoteurTypeInfo.Width = 370
        '
        'HuileMoteurInfo
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.Color.Black
        Me.HuileMoteurInfo.DefaultCellStyle = DataGridViewCellStyle77
        Me.HuileMoteurInfo.HeaderText = "Info"
        Me.HuileMoteurInfo.Name = "HuileMoteurInfo"
        Me.HuileMoteurInfo.ReadOnly = True
        Me.HuileMoteurInfo.Width = 200
        '
        'TabHuileTA
        '
        Me.TabHuileTA.Controls.Add(Me.TextTransATNote)
        Me.TabHuileTA.Controls.Add(Me.BoutonHuileTransATLink)
        Me.TabHuileTA.Controls.Add(Me.GridHuileTransAuto)
        Me.TabHuileTA.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileTA.Name = "TabHuileTA"
        Me.TabHuileTA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabHuileTA.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileTA.TabIndex = 2
        Me.TabHuileTA.Text = "T / A"
        Me.TabHuileTA.UseVisualStyleBackColor = True
        '
        'TextTransATNote
        '
        Me.TextTransATNote.AcceptsReturn = True
        Me.TextTransATNote.BackColor = System.Drawing.Color.White
        Me.TextTransATNote.Location = New System.Drawing.Point(46, 332)
        Me.TextTransATNote.Multiline = True
        Me.TextTransATNote.Name = "TextTransATNote"
        Me.TextTransATNote.ReadOnly = True
        Me.TextTransATNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextTransATNote.Size = New System.Drawing.Size(573, 91)
        Me.TextTransATNote.TabIndex = 41
        Me.TextTransATNote.Text = "Note :"
        '
        'BoutonHuileTransATLink
        '
        Me.BoutonHuileTransATLink.Enabled = False
        Me.BoutonHuileTransATLink.Location = New System.Drawing.Point(337, 434)
        Me.BoutonHuileTransATLink.Name = "BoutonHuileTransATLink"
        Me.BoutonHuileTransATLink.Size = New System.Drawing.Size(282, 24)
        Me.BoutonHuileTransATLink.TabIndex = 2
        Me.BoutonHuileTransATLink.Text = "Afficher les instructions détaillé dans TIS"
        Me.BoutonHuileTransATLink.UseVisualStyleBackColor = True
        '
        'GridHuileTransAuto
        '
        Me.GridHuileTransAuto.AllowUserToAddRows = False
        Me.GridHuileTransAuto.AllowUserToDeleteRows = False
        Me.GridHuileTransAuto.AllowUserToResizeColumns = False
        Me.GridHuileTransAuto.AllowUserToResizeRows = False
        Me.GridHuileTransAuto.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileTransAuto.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle78.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileTransAuto.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.GridHuileTransAuto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileTransAuto.ColumnHeadersVisible = False
        Me.GridHuileTransAuto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle79.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileTransAuto.DefaultCellStyle = DataGridViewCellStyle79
        Me.GridHuileTransAuto.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileTransAuto.Location = New System.Drawing.Point(46, 16)
        Me.GridHuileTransAuto.MultiSelect = False
        Me.GridHuileTransAuto.Name = "GridHuileTransAuto"
        Me.GridHuileTransAuto.ReadOnly = True
        Me.GridHuileTransAuto.RowHeadersVisible = False
        Me.GridHuileTransAuto.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle80.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileTransAuto.RowsDefaultCellStyle = DataGridViewCellStyle80
        Me.GridHuileTransAuto.RowTemplate.Height = 30
        Me.GridHuileTransAuto.RowTemplate.ReadOnly = True
        Me.GridHuileTransAuto.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileTransAuto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileTransAuto.ShowCellErrors = False
        Me.GridHuileTransAuto.ShowCellToolTips = False
        Me.GridHuileTransAuto.ShowEditingIcon = False
        Me.GridHuileTransAuto.ShowRowErrors = False
        Me.GridHuileTransAuto.Size = New System.Drawing.Size(573, 303)
        Me.GridHuileTransAuto.TabIndex = 1
        Me.GridHuileTransAuto.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn1.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 370
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn2.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'TabHuileTM
        '
        Me.TabHuileTM.Controls.Add(Me.GridHuileTransManu)
        Me.TabHuileTM.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileTM.Name = "TabHuileTM"
        Me.TabHuileTM.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileTM.TabIndex = 3
        Me.TabHuileTM.Text = "M / T"
        Me.TabHuileTM.UseVisualStyleBackColor = True
        '
        'GridHuileTransManu
        '
        Me.GridHuileTransManu.AllowUserToAddRows = False
        Me.GridHuileTransManu.AllowUserToDeleteRows = False
        Me.GridHuileTransManu.AllowUserToResizeColumns = False
        Me.GridHuileTransManu.AllowUserToResizeRows = False
        Me.GridHuileTransManu.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileTransManu.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileTransManu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.GridHuileTransManu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileTransManu.ColumnHeadersVisible = False
        Me.GridHuileTransManu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle84.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileTransManu.DefaultCellStyle = DataGridViewCellStyle84
        Me.GridHuileTransManu.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileTransManu.Location = New System.Drawing.Point(46, 16)
        Me.GridHuileTransManu.MultiSelect = False
        Me.GridHuileTransManu.Name = "GridHuileTransManu"
        Me.GridHuileTransManu.ReadOnly = True
        Me.GridHuileTransManu.RowHeadersVisible = False
        Me.GridHuileTransManu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle85.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileTransManu.RowsDefaultCellStyle = DataGridViewCellStyle85
        Me.GridHuileTransManu.RowTemplate.Height = 30
        Me.GridHuileTransManu.RowTemplate.ReadOnly = True
        Me.GridHuileTransManu.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileTransManu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileTransManu.ShowCellErrors = False
        Me.GridHuileTransManu.ShowCellToolTips = False
        Me.GridHuileTransManu.ShowEditingIcon = False
        Me.GridHuileTransManu.ShowRowErrors = False
        Me.GridHuileTransManu.Size = New System.Drawing.Size(573, 153)
        Me.GridHuileTransManu.TabIndex = 2
        Me.GridHuileTransManu.TabStop = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn3.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 370
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn4.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'TabHuileBT
        '
        Me.TabHuileBT.Controls.Add(Me.GroupBox10)
        Me.TabHuileBT.Controls.Add(Me.GroupBox4)
        Me.TabHuileBT.Controls.Add(Me.GroupBox2)
        Me.TabHuileBT.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileBT.Name = "TabHuileBT"
        Me.TabHuileBT.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileBT.TabIndex = 4
        Me.TabHuileBT.Text = "Boitier Transfer"
        Me.TabHuileBT.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GridHuileTC3)
        Me.GroupBox10.Location = New System.Drawing.Point(48, 320)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Boitier de Transfer Type 3"
        '
        'GridHuileTC3
        '
        Me.GridHuileTC3.AllowUserToAddRows = False
        Me.GridHuileTC3.AllowUserToDeleteRows = False
        Me.GridHuileTC3.AllowUserToResizeColumns = False
        Me.GridHuileTC3.AllowUserToResizeRows = False
        Me.GridHuileTC3.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileTC3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileTC3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle88
        Me.GridHuileTC3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileTC3.ColumnHeadersVisible = False
        Me.GridHuileTC3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileTC3.DefaultCellStyle = DataGridViewCellStyle89
        Me.GridHuileTC3.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileTC3.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileTC3.MultiSelect = False
        Me.GridHuileTC3.Name = "GridHuileTC3"
        Me.GridHuileTC3.ReadOnly = True
        Me.GridHuileTC3.RowHeadersVisible = False
        Me.GridHuileTC3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle90.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileTC3.RowsDefaultCellStyle = DataGridViewCellStyle90
        Me.GridHuileTC3.RowTemplate.Height = 30
        Me.GridHuileTC3.RowTemplate.ReadOnly = True
        Me.GridHuileTC3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileTC3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileTC3.ShowCellErrors = False
        Me.GridHuileTC3.ShowCellToolTips = False
        Me.GridHuileTC3.ShowEditingIcon = False
        Me.GridHuileTC3.ShowRowErrors = False
        Me.GridHuileTC3.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileTC3.TabIndex = 3
        Me.GridHuileTC3.TabStop = False
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle91
        Me.DataGridViewTextBoxColumn21.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 350
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle92
        Me.DataGridViewTextBoxColumn22.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 200
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GridHuileTC2)
        Me.GroupBox4.Location = New System.Drawing.Point(48, 165)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Boitier de Transfer Type 2"
        '
        'GridHuileTC2
        '
        Me.GridHuileTC2.AllowUserToAddRows = False
        Me.GridHuileTC2.AllowUserToDeleteRows = False
        Me.GridHuileTC2.AllowUserToResizeColumns = False
        Me.GridHuileTC2.AllowUserToResizeRows = False
        Me.GridHuileTC2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileTC2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileTC2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle93
        Me.GridHuileTC2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileTC2.ColumnHeadersVisible = False
        Me.GridHuileTC2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle94.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileTC2.DefaultCellStyle = DataGridViewCellStyle94
        Me.GridHuileTC2.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileTC2.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileTC2.MultiSelect = False
        Me.GridHuileTC2.Name = "GridHuileTC2"
        Me.GridHuileTC2.ReadOnly = True
        Me.GridHuileTC2.RowHeadersVisible = False
        Me.GridHuileTC2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle95.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileTC2.RowsDefaultCellStyle = DataGridViewCellStyle95
        Me.GridHuileTC2.RowTemplate.Height = 30
        Me.GridHuileTC2.RowTemplate.ReadOnly = True
        Me.GridHuileTC2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileTC2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileTC2.ShowCellErrors = False
        Me.GridHuileTC2.ShowCellToolTips = False
        Me.GridHuileTC2.ShowEditingIcon = False
        Me.GridHuileTC2.ShowRowErrors = False
        Me.GridHuileTC2.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileTC2.TabIndex = 3
        Me.GridHuileTC2.TabStop = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle96.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle96.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle96
        Me.DataGridViewTextBoxColumn11.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 350
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle97
        Me.DataGridViewTextBoxColumn12.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 200
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridHuileTC1)
        Me.GroupBox2.Location = New System.Drawing.Point(48, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Boitier de Transfer Type 1"
        '
        'GridHuileTC1
        '
        Me.GridHuileTC1.AllowUserToAddRows = False
        Me.GridHuileTC1.AllowUserToDeleteRows = False
        Me.GridHuileTC1.AllowUserToResizeColumns = False
        Me.GridHuileTC1.AllowUserToResizeRows = False
        Me.GridHuileTC1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileTC1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileTC1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.GridHuileTC1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileTC1.ColumnHeadersVisible = False
        Me.GridHuileTC1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle99.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle99.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle99.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle99.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle99.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle99.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileTC1.DefaultCellStyle = DataGridViewCellStyle99
        Me.GridHuileTC1.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileTC1.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileTC1.MultiSelect = False
        Me.GridHuileTC1.Name = "GridHuileTC1"
        Me.GridHuileTC1.ReadOnly = True
        Me.GridHuileTC1.RowHeadersVisible = False
        Me.GridHuileTC1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle100.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle100.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileTC1.RowsDefaultCellStyle = DataGridViewCellStyle100
        Me.GridHuileTC1.RowTemplate.Height = 30
        Me.GridHuileTC1.RowTemplate.ReadOnly = True
        Me.GridHuileTC1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileTC1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileTC1.ShowCellErrors = False
        Me.GridHuileTC1.ShowCellToolTips = False
        Me.GridHuileTC1.ShowEditingIcon = False
        Me.GridHuileTC1.ShowRowErrors = False
        Me.GridHuileTC1.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileTC1.TabIndex = 3
        Me.GridHuileTC1.TabStop = False
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle101.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle101.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle101
        Me.DataGridViewTextBoxColumn7.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 350
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle102.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle102.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle102
        Me.DataGridViewTextBoxColumn8.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'TabHuileDiffAv
        '
        Me.TabHuileDiffAv.Controls.Add(Me.GroupBox1)
        Me.TabHuileDiffAv.Controls.Add(Me.GroupBox6)
        Me.TabHuileDiffAv.Controls.Add(Me.GroupBox11)
        Me.TabHuileDiffAv.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileDiffAv.Name = "TabHuileDiffAv"
        Me.TabHuileDiffAv.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileDiffAv.TabIndex = 5
        Me.TabHuileDiffAv.Text = "Différentiel Av"
        Me.TabHuileDiffAv.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GridHuileDiffAv3)
        Me.GroupBox1.Location = New System.Drawing.Point(48, 320)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Différentiel avant type 3"
        '
        'GridHuileDiffAv3
        '
        Me.GridHuileDiffAv3.AllowUserToAddRows = False
        Me.GridHuileDiffAv3.AllowUserToDeleteRows = False
        Me.GridHuileDiffAv3.AllowUserToResizeColumns = False
        Me.GridHuileDiffAv3.AllowUserToResizeRows = False
        Me.GridHuileDiffAv3.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffAv3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle103.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle103.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle103.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle103.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle103.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle103.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffAv3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle103
        Me.GridHuileDiffAv3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffAv3.ColumnHeadersVisible = False
        Me.GridHuileDiffAv3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
    End Sub

End Class
