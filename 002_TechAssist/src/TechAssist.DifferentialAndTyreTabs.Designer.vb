Partial Class TechAssist
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TechAssist))
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffAv3.DefaultCellStyle = DataGridViewCellStyle27
        Me.GridHuileDiffAv3.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffAv3.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffAv3.MultiSelect = False
        Me.GridHuileDiffAv3.Name = "GridHuileDiffAv3"
        Me.GridHuileDiffAv3.ReadOnly = True
        Me.GridHuileDiffAv3.RowHeadersVisible = False
        Me.GridHuileDiffAv3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffAv3.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.GridHuileDiffAv3.RowTemplate.Height = 30
        Me.GridHuileDiffAv3.RowTemplate.ReadOnly = True
        Me.GridHuileDiffAv3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffAv3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffAv3.ShowCellErrors = False
        Me.GridHuileDiffAv3.ShowCellToolTips = False
        Me.GridHuileDiffAv3.ShowEditingIcon = False
        Me.GridHuileDiffAv3.ShowRowErrors = False
        Me.GridHuileDiffAv3.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffAv3.TabIndex = 3
        Me.GridHuileDiffAv3.TabStop = False
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn5.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 350
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn6.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GridHuileDiffAv2)
        Me.GroupBox6.Location = New System.Drawing.Point(48, 165)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Différentiel avant type 2"
        '
        'GridHuileDiffAv2
        '
        Me.GridHuileDiffAv2.AllowUserToAddRows = False
        Me.GridHuileDiffAv2.AllowUserToDeleteRows = False
        Me.GridHuileDiffAv2.AllowUserToResizeColumns = False
        Me.GridHuileDiffAv2.AllowUserToResizeRows = False
        Me.GridHuileDiffAv2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffAv2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffAv2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.GridHuileDiffAv2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffAv2.ColumnHeadersVisible = False
        Me.GridHuileDiffAv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffAv2.DefaultCellStyle = DataGridViewCellStyle32
        Me.GridHuileDiffAv2.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffAv2.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffAv2.MultiSelect = False
        Me.GridHuileDiffAv2.Name = "GridHuileDiffAv2"
        Me.GridHuileDiffAv2.ReadOnly = True
        Me.GridHuileDiffAv2.RowHeadersVisible = False
        Me.GridHuileDiffAv2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffAv2.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.GridHuileDiffAv2.RowTemplate.Height = 30
        Me.GridHuileDiffAv2.RowTemplate.ReadOnly = True
        Me.GridHuileDiffAv2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffAv2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffAv2.ShowCellErrors = False
        Me.GridHuileDiffAv2.ShowCellToolTips = False
        Me.GridHuileDiffAv2.ShowEditingIcon = False
        Me.GridHuileDiffAv2.ShowRowErrors = False
        Me.GridHuileDiffAv2.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffAv2.TabIndex = 3
        Me.GridHuileDiffAv2.TabStop = False
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn15.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 350
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn16.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 200
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GridHuileDiffAv1)
        Me.GroupBox11.Location = New System.Drawing.Point(48, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Différentiel avant type 1"
        '
        'GridHuileDiffAv1
        '
        Me.GridHuileDiffAv1.AllowUserToAddRows = False
        Me.GridHuileDiffAv1.AllowUserToDeleteRows = False
        Me.GridHuileDiffAv1.AllowUserToResizeColumns = False
        Me.GridHuileDiffAv1.AllowUserToResizeRows = False
        Me.GridHuileDiffAv1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffAv1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffAv1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridHuileDiffAv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffAv1.ColumnHeadersVisible = False
        Me.GridHuileDiffAv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffAv1.DefaultCellStyle = DataGridViewCellStyle24
        Me.GridHuileDiffAv1.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffAv1.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffAv1.MultiSelect = False
        Me.GridHuileDiffAv1.Name = "GridHuileDiffAv1"
        Me.GridHuileDiffAv1.ReadOnly = True
        Me.GridHuileDiffAv1.RowHeadersVisible = False
        Me.GridHuileDiffAv1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffAv1.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.GridHuileDiffAv1.RowTemplate.Height = 30
        Me.GridHuileDiffAv1.RowTemplate.ReadOnly = True
        Me.GridHuileDiffAv1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffAv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffAv1.ShowCellErrors = False
        Me.GridHuileDiffAv1.ShowCellToolTips = False
        Me.GridHuileDiffAv1.ShowEditingIcon = False
        Me.GridHuileDiffAv1.ShowRowErrors = False
        Me.GridHuileDiffAv1.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffAv1.TabIndex = 3
        Me.GridHuileDiffAv1.TabStop = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn23.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 350
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn24.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 200
        '
        'TabHuileDiffAr
        '
        Me.TabHuileDiffAr.Controls.Add(Me.GroupBox3)
        Me.TabHuileDiffAr.Controls.Add(Me.GroupBox5)
        Me.TabHuileDiffAr.Controls.Add(Me.GroupBox12)
        Me.TabHuileDiffAr.Location = New System.Drawing.Point(4, 25)
        Me.TabHuileDiffAr.Name = "TabHuileDiffAr"
        Me.TabHuileDiffAr.Size = New System.Drawing.Size(666, 480)
        Me.TabHuileDiffAr.TabIndex = 6
        Me.TabHuileDiffAr.Text = "Différentiel Arr"
        Me.TabHuileDiffAr.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridHuileDiffArr3)
        Me.GroupBox3.Location = New System.Drawing.Point(48, 320)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Différentiel arrière type 3"
        '
        'GridHuileDiffArr3
        '
        Me.GridHuileDiffArr3.AllowUserToAddRows = False
        Me.GridHuileDiffArr3.AllowUserToDeleteRows = False
        Me.GridHuileDiffArr3.AllowUserToResizeColumns = False
        Me.GridHuileDiffArr3.AllowUserToResizeRows = False
        Me.GridHuileDiffArr3.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffArr3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffArr3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.GridHuileDiffArr3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffArr3.ColumnHeadersVisible = False
        Me.GridHuileDiffArr3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffArr3.DefaultCellStyle = DataGridViewCellStyle34
        Me.GridHuileDiffArr3.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffArr3.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffArr3.MultiSelect = False
        Me.GridHuileDiffArr3.Name = "GridHuileDiffArr3"
        Me.GridHuileDiffArr3.ReadOnly = True
        Me.GridHuileDiffArr3.RowHeadersVisible = False
        Me.GridHuileDiffArr3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffArr3.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.GridHuileDiffArr3.RowTemplate.Height = 30
        Me.GridHuileDiffArr3.RowTemplate.ReadOnly = True
        Me.GridHuileDiffArr3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffArr3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffArr3.ShowCellErrors = False
        Me.GridHuileDiffArr3.ShowCellToolTips = False
        Me.GridHuileDiffArr3.ShowEditingIcon = False
        Me.GridHuileDiffArr3.ShowRowErrors = False
        Me.GridHuileDiffArr3.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffArr3.TabIndex = 3
        Me.GridHuileDiffArr3.TabStop = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn9.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn10.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 200
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GridHuileDiffArr2)
        Me.GroupBox5.Location = New System.Drawing.Point(48, 165)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Différentiel arrière type 2"
        '
        'GridHuileDiffArr2
        '
        Me.GridHuileDiffArr2.AllowUserToAddRows = False
        Me.GridHuileDiffArr2.AllowUserToDeleteRows = False
        Me.GridHuileDiffArr2.AllowUserToResizeColumns = False
        Me.GridHuileDiffArr2.AllowUserToResizeRows = False
        Me.GridHuileDiffArr2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffArr2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffArr2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridHuileDiffArr2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffArr2.ColumnHeadersVisible = False
        Me.GridHuileDiffArr2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffArr2.DefaultCellStyle = DataGridViewCellStyle39
        Me.GridHuileDiffArr2.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffArr2.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffArr2.MultiSelect = False
        Me.GridHuileDiffArr2.Name = "GridHuileDiffArr2"
        Me.GridHuileDiffArr2.ReadOnly = True
        Me.GridHuileDiffArr2.RowHeadersVisible = False
        Me.GridHuileDiffArr2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffArr2.RowsDefaultCellStyle = DataGridViewCellStyle40
        Me.GridHuileDiffArr2.RowTemplate.Height = 30
        Me.GridHuileDiffArr2.RowTemplate.ReadOnly = True
        Me.GridHuileDiffArr2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffArr2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffArr2.ShowCellErrors = False
        Me.GridHuileDiffArr2.ShowCellToolTips = False
        Me.GridHuileDiffArr2.ShowEditingIcon = False
        Me.GridHuileDiffArr2.ShowRowErrors = False
        Me.GridHuileDiffArr2.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffArr2.TabIndex = 3
        Me.GridHuileDiffArr2.TabStop = False
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn13.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 350
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn14.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GridHuileDiffArr1)
        Me.GroupBox12.Location = New System.Drawing.Point(48, 10)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(571, 150)
        Me.GroupBox12.TabIndex = 10
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Différentiel arrière type 1"
        '
        'GridHuileDiffArr1
        '
        Me.GridHuileDiffArr1.AllowUserToAddRows = False
        Me.GridHuileDiffArr1.AllowUserToDeleteRows = False
        Me.GridHuileDiffArr1.AllowUserToResizeColumns = False
        Me.GridHuileDiffArr1.AllowUserToResizeRows = False
        Me.GridHuileDiffArr1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridHuileDiffArr1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridHuileDiffArr1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridHuileDiffArr1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHuileDiffArr1.ColumnHeadersVisible = False
        Me.GridHuileDiffArr1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridHuileDiffArr1.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridHuileDiffArr1.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridHuileDiffArr1.Location = New System.Drawing.Point(9, 18)
        Me.GridHuileDiffArr1.MultiSelect = False
        Me.GridHuileDiffArr1.Name = "GridHuileDiffArr1"
        Me.GridHuileDiffArr1.ReadOnly = True
        Me.GridHuileDiffArr1.RowHeadersVisible = False
        Me.GridHuileDiffArr1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        Me.GridHuileDiffArr1.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.GridHuileDiffArr1.RowTemplate.Height = 30
        Me.GridHuileDiffArr1.RowTemplate.ReadOnly = True
        Me.GridHuileDiffArr1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridHuileDiffArr1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridHuileDiffArr1.ShowCellErrors = False
        Me.GridHuileDiffArr1.ShowCellToolTips = False
        Me.GridHuileDiffArr1.ShowEditingIcon = False
        Me.GridHuileDiffArr1.ShowRowErrors = False
        Me.GridHuileDiffArr1.Size = New System.Drawing.Size(553, 123)
        Me.GridHuileDiffArr1.TabIndex = 3
        Me.GridHuileDiffArr1.TabStop = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn25.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 350
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn26.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 200
        '
        'ComboHuileAnnee
        '
        Me.ComboHuileAnnee.FormattingEnabled = True
        Me.ComboHuileAnnee.Location = New System.Drawing.Point(8, 84)
        Me.ComboHuileAnnee.Name = "ComboHuileAnnee"
        Me.ComboHuileAnnee.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileAnnee.TabIndex = 10
        Me.ComboHuileAnnee.Text = "Année"
        '
        'ComboHuileMarque
        '
        Me.ComboHuileMarque.FormattingEnabled = True
        Me.ComboHuileMarque.Location = New System.Drawing.Point(8, 30)
        Me.ComboHuileMarque.Name = "ComboHuileMarque"
        Me.ComboHuileMarque.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileMarque.TabIndex = 8
        Me.ComboHuileMarque.Text = "Marque"
        '
        'ComboHuileModele
        '
        Me.ComboHuileModele.FormattingEnabled = True
        Me.ComboHuileModele.Location = New System.Drawing.Point(8, 57)
        Me.ComboHuileModele.Name = "ComboHuileModele"
        Me.ComboHuileModele.Size = New System.Drawing.Size(180, 22)
        Me.ComboHuileModele.TabIndex = 9
        Me.ComboHuileModele.Text = "Modèle"
        '
        'TabMenuPneus
        '
        Me.TabMenuPneus.Controls.Add(Me.IMGPneu)
        Me.TabMenuPneus.Controls.Add(Me.ComboPneuGrandeur)
        Me.TabMenuPneus.Controls.Add(Me.TabPneu)
        Me.TabMenuPneus.Controls.Add(Me.ComboPneuAnnee)
        Me.TabMenuPneus.Controls.Add(Me.ComboPneuMarque)
        Me.TabMenuPneus.Controls.Add(Me.ComboPneuModele)
        Me.TabMenuPneus.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuPneus.Name = "TabMenuPneus"
        Me.TabMenuPneus.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMenuPneus.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuPneus.TabIndex = 1
        Me.TabMenuPneus.Text = "Pneus"
        Me.TabMenuPneus.UseVisualStyleBackColor = True
        '
        'IMGPneu
        '
        Me.IMGPneu.Location = New System.Drawing.Point(7, 333)
        Me.IMGPneu.Name = "IMGPneu"
        Me.IMGPneu.Size = New System.Drawing.Size(180, 180)
        Me.IMGPneu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGPneu.TabIndex = 17
        Me.IMGPneu.TabStop = False
        '
        'ComboPneuGrandeur
        '
        Me.ComboPneuGrandeur.FormattingEnabled = True
        Me.ComboPneuGrandeur.Location = New System.Drawing.Point(8, 111)
        Me.ComboPneuGrandeur.Name = "ComboPneuGrandeur"
        Me.ComboPneuGrandeur.Size = New System.Drawing.Size(180, 22)
        Me.ComboPneuGrandeur.TabIndex = 16
        Me.ComboPneuGrandeur.Text = "Grandeur"
        '
        'TabPneu
        '
        Me.TabPneu.Controls.Add(Me.TabPneuInfo)
        Me.TabPneu.Controls.Add(Me.TabPneuConvert)
        Me.TabPneu.Controls.Add(Me.TabPneuCharge)
        Me.TabPneu.Controls.Add(Me.TabPneuVitesse)
        Me.TabPneu.ItemSize = New System.Drawing.Size(150, 21)
        Me.TabPneu.Location = New System.Drawing.Point(194, 6)
        Me.TabPneu.Name = "TabPneu"
        Me.TabPneu.Padding = New System.Drawing.Point(10, 4)
        Me.TabPneu.SelectedIndex = 0
        Me.TabPneu.Size = New System.Drawing.Size(674, 509)
        Me.TabPneu.TabIndex = 12
        '
        'TabPneuInfo
        '
        Me.TabPneuInfo.Controls.Add(Me.GroupPneuTemp)
        Me.TabPneuInfo.Controls.Add(Me.GridPneuInfo)
        Me.TabPneuInfo.Location = New System.Drawing.Point(4, 25)
        Me.TabPneuInfo.Name = "TabPneuInfo"
        Me.TabPneuInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPneuInfo.Size = New System.Drawing.Size(666, 480)
        Me.TabPneuInfo.TabIndex = 1
        Me.TabPneuInfo.Text = "Information"
        Me.TabPneuInfo.UseVisualStyleBackColor = True
        '
        'GroupPneuTemp
        '
        Me.GroupPneuTemp.Controls.Add(Me.Label12)
        Me.GroupPneuTemp.Controls.Add(Me.Label10)
        Me.GroupPneuTemp.Controls.Add(Me.Label11)
        Me.GroupPneuTemp.Controls.Add(Me.TextPneuInfoPressionArr)
        Me.GroupPneuTemp.Controls.Add(Me.TextPneuInfoPressionAv)
        Me.GroupPneuTemp.Controls.Add(Me.BoutonPneuInfoReinitialise)
        Me.GroupPneuTemp.Controls.Add(Me.BoutonPneuInfoCalculer)
        Me.GroupPneuTemp.Controls.Add(Me.Label9)
        Me.GroupPneuTemp.Controls.Add(Me.Label8)
        Me.GroupPneuTemp.Controls.Add(Me.TextPneuInfoTempExt)
        Me.GroupPneuTemp.Controls.Add(Me.TextPneuInfoTempAmb)
        Me.GroupPneuTemp.Controls.Add(Me.RadioPneuInfoChaud)
        Me.GroupPneuTemp.Controls.Add(Me.RadioPneuInfoTiede)
        Me.GroupPneuTemp.Controls.Add(Me.RadioPneuInfoFroid)
        Me.GroupPneuTemp.Location = New System.Drawing.Point(57, 149)
        Me.GroupPneuTemp.Name = "GroupPneuTemp"
        Me.GroupPneuTemp.Size = New System.Drawing.Size(553, 320)
        Me.GroupPneuTemp.TabIndex = 4
        Me.GroupPneuTemp.TabStop = False
        Me.GroupPneuTemp.Text = "Compensation de température"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(541, 61)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(113, 219)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(231, 22)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Pression compensé des pneus arrièere :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(110, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(234, 22)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Pression compensé des pneus avant :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPneuInfoPressionArr
        '
        Me.TextPneuInfoPressionArr.BackColor = System.Drawing.SystemColors.Window
        Me.TextPneuInfoPressionArr.Location = New System.Drawing.Point(350, 219)
        Me.TextPneuInfoPressionArr.MaxLength = 3
        Me.TextPneuInfoPressionArr.Name = "TextPneuInfoPressionArr"
        Me.TextPneuInfoPressionArr.ReadOnly = True
        Me.TextPneuInfoPressionArr.Size = New System.Drawing.Size(83, 22)
        Me.TextPneuInfoPressionArr.TabIndex = 10
        Me.TextPneuInfoPressionArr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPneuInfoPressionAv
        '
        Me.TextPneuInfoPressionAv.BackColor = System.Drawing.SystemColors.Window
        Me.TextPneuInfoPressionAv.Location = New System.Drawing.Point(350, 191)
        Me.TextPneuInfoPressionAv.MaxLength = 3
        Me.TextPneuInfoPressionAv.Name = "TextPneuInfoPressionAv"
        Me.TextPneuInfoPressionAv.ReadOnly = True
        Me.TextPneuInfoPressionAv.Size = New System.Drawing.Size(83, 22)
        Me.TextPneuInfoPressionAv.TabIndex = 9
        Me.TextPneuInfoPressionAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BoutonPneuInfoReinitialise
        '
        Me.BoutonPneuInfoReinitialise.Location = New System.Drawing.Point(86, 161)
        Me.BoutonPneuInfoReinitialise.Name = "BoutonPneuInfoReinitialise"
        Me.BoutonPneuInfoReinitialise.Size = New System.Drawing.Size(100, 22)
        Me.BoutonPneuInfoReinitialise.TabIndex = 8
        Me.BoutonPneuInfoReinitialise.Text = "Réinitialiser"
        Me.BoutonPneuInfoReinitialise.UseVisualStyleBackColor = True
        '
        'BoutonPneuInfoCalculer
        '
        Me.BoutonPneuInfoCalculer.Location = New System.Drawing.Point(367, 161)
        Me.BoutonPneuInfoCalculer.Name = "BoutonPneuInfoCalculer"
        Me.BoutonPneuInfoCalculer.Size = New System.Drawing.Size(100, 22)
        Me.BoutonPneuInfoCalculer.TabIndex = 7
        Me.BoutonPneuInfoCalculer.Text = "Calculer"
        Me.BoutonPneuInfoCalculer.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(102, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(242, 22)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Température extérieur moyenne ( °C ) :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(102, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(242, 22)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Température ambiante du garage ( °C ) :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextPneuInfoTempExt
        '
        Me.TextPneuInfoTempExt.Location = New System.Drawing.Point(350, 131)
        Me.TextPneuInfoTempExt.MaxLength = 3
        Me.TextPneuInfoTempExt.Name = "TextPneuInfoTempExt"
        Me.TextPneuInfoTempExt.Size = New System.Drawing.Size(83, 22)
        Me.TextPneuInfoTempExt.TabIndex = 4
        Me.TextPneuInfoTempExt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextPneuInfoTempAmb
        '
        Me.TextPneuInfoTempAmb.Location = New System.Drawing.Point(350, 103)
        Me.TextPneuInfoTempAmb.MaxLength = 3
        Me.TextPneuInfoTempAmb.Name = "TextPneuInfoTempAmb"
        Me.TextPneuInfoTempAmb.Size = New System.Drawing.Size(83, 22)
        Me.TextPneuInfoTempAmb.TabIndex = 3
        Me.TextPneuInfoTempAmb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioPneuInfoChaud
        '
        Me.RadioPneuInfoChaud.Location = New System.Drawing.Point(86, 69)
        Me.RadioPneuInfoChaud.Name = "RadioPneuInfoChaud"
        Me.RadioPneuInfoChaud.Size = New System.Drawing.Size(380, 25)
        Me.RadioPneuInfoChaud.TabIndex = 2
        Me.RadioPneuInfoChaud.Text = "Pneus chaud ( Véhicule ayant roulé environ 60 minutes et plus )"
        Me.RadioPneuInfoChaud.UseVisualStyleBackColor = True
        '
        'RadioPneuInfoTiede
        '
        Me.RadioPneuInfoTiede.Location = New System.Drawing.Point(86, 43)
        Me.RadioPneuInfoTiede.Name = "RadioPneuInfoTiede"
        Me.RadioPneuInfoTiede.Size = New System.Drawing.Size(381, 25)
        Me.RadioPneuInfoTiede.TabIndex = 1
        Me.RadioPneuInfoTiede.Text = "Pneus tiède ( Véhicule ayant roulé environ 30 minutes )"
        Me.RadioPneuInfoTiede.UseVisualStyleBackColor = True
        '
        'RadioPneuInfoFroid
        '
        Me.RadioPneuInfoFroid.BackColor = System.Drawing.Color.Transparent
        Me.RadioPneuInfoFroid.Checked = True
        Me.RadioPneuInfoFroid.Location = New System.Drawing.Point(86, 17)
        Me.RadioPneuInfoFroid.Name = "RadioPneuInfoFroid"
        Me.RadioPneuInfoFroid.Size = New System.Drawing.Size(381, 25)
        Me.RadioPneuInfoFroid.TabIndex = 0
        Me.RadioPneuInfoFroid.TabStop = True
        Me.RadioPneuInfoFroid.Text = "Pneus froid ( Véhicule stationné depuis au moins 3 heures )"
        Me.RadioPneuInfoFroid.UseVisualStyleBackColor = False
        '
        'GridPneuInfo
        '
        Me.GridPneuInfo.AllowUserToAddRows = False
        Me.GridPneuInfo.AllowUserToDeleteRows = False
        Me.GridPneuInfo.AllowUserToResizeColumns = False
        Me.GridPneuInfo.AllowUserToResizeRows = False
        Me.GridPneuInfo.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GridPneuInfo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPneuInfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.GridPneuInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPneuInfo.ColumnHeadersVisible = False
        Me.GridPneuInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridPneuInfo.DefaultCellStyle = DataGridViewCellStyle45
        Me.GridPneuInfo.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridPneuInfo.Location = New System.Drawing.Point(57, 18)
        Me.GridPneuInfo.MultiSelect = False
        Me.GridPneuInfo.Name = "GridPneuInfo"
        Me.GridPneuInfo.ReadOnly = True
        Me.GridPneuInfo.RowHeadersVisible = False
        Me.GridPneuInfo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.White
        Me.GridPneuInfo.RowsDefaultCellStyle = DataGridViewCellStyle46
        Me.GridPneuInfo.RowTemplate.Height = 30
        Me.GridPneuInfo.RowTemplate.ReadOnly = True
        Me.GridPneuInfo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridPneuInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPneuInfo.ShowCellErrors = False
        Me.GridPneuInfo.ShowCellToolTips = False
        Me.GridPneuInfo.ShowEditingIcon = False
        Me.GridPneuInfo.ShowRowErrors = False
        Me.GridPneuInfo.Size = New System.Drawing.Size(553, 123)
        Me.GridPneuInfo.TabIndex = 3
        Me.GridPneuInfo.TabStop = False
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn17.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 350
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn18.HeaderText = "Info"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 200
        '
        'TabPneuConvert
        '
        Me.TabPneuConvert.Controls.Add(Me.LabelPneuResult)
        Me.TabPneuConvert.Controls.Add(Me.BoutPneuCalculer)
        Me.TabPneuConvert.Controls.Add(Me.BoutPneuReinitial)
        Me.TabPneuConvert.Controls.Add(Me.GridPneuConvert)
        Me.TabPneuConvert.Controls.Add(Me.GroupBoxNouvPneu)
        Me.TabPneuConvert.Controls.Add(Me.GroupBoxPneuOEM)
        Me.TabPneuConvert.Location = New System.Drawing.Point(4, 25)
        Me.TabPneuConvert.Name = "TabPneuConvert"
        Me.TabPneuConvert.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPneuConvert.Size = New System.Drawing.Size(666, 480)
        Me.TabPneuConvert.TabIndex = 2
        Me.TabPneuConvert.Text = "Convertisseur de dimmension"
        Me.TabPneuConvert.UseVisualStyleBackColor = True
        '
        'LabelPneuResult
        '
        Me.LabelPneuResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPneuResult.Location = New System.Drawing.Point(57, 417)
        Me.LabelPneuResult.Name = "LabelPneuResult"
        Me.LabelPneuResult.Size = New System.Drawing.Size(553, 39)
        Me.LabelPneuResult.TabIndex = 23
        Me.LabelPneuResult.Text = "Résumé du résultat"
        Me.LabelPneuResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoutPneuCalculer
        '
        Me.BoutPneuCalculer.Location = New System.Drawing.Point(388, 190)
        Me.BoutPneuCalculer.Name = "BoutPneuCalculer"
        Me.BoutPneuCalculer.Size = New System.Drawing.Size(155, 23)
        Me.BoutPneuCalculer.TabIndex = 22
        Me.BoutPneuCalculer.Text = "Calculer"
        Me.BoutPneuCalculer.UseVisualStyleBackColor = True
        '
        'BoutPneuReinitial
        '
        Me.BoutPneuReinitial.Location = New System.Drawing.Point(116, 190)
        Me.BoutPneuReinitial.Name = "BoutPneuReinitial"
        Me.BoutPneuReinitial.Size = New System.Drawing.Size(155, 23)
        Me.BoutPneuReinitial.TabIndex = 21
        Me.BoutPneuReinitial.Text = "Réinitialiser"
        Me.BoutPneuReinitial.UseVisualStyleBackColor = True
        '
        'GridPneuConvert
        '
        Me.GridPneuConvert.AllowUserToAddRows = False
        Me.GridPneuConvert.AllowUserToDeleteRows = False
        Me.GridPneuConvert.AllowUserToResizeColumns = False
        Me.GridPneuConvert.AllowUserToResizeRows = False
        Me.GridPneuConvert.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPneuConvert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridPneuConvert.ColumnHeadersHeight = 30
        Me.GridPneuConvert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridPneuConvert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.Info2, Me.Différence})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridPneuConvert.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridPneuConvert.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridPneuConvert.Location = New System.Drawing.Point(57, 221)
        Me.GridPneuConvert.MultiSelect = False
        Me.GridPneuConvert.Name = "GridPneuConvert"
        Me.GridPneuConvert.ReadOnly = True
        Me.GridPneuConvert.RowHeadersVisible = False
        Me.GridPneuConvert.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
        Me.GridPneuConvert.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.GridPneuConvert.RowTemplate.Height = 30
        Me.GridPneuConvert.RowTemplate.ReadOnly = True
        Me.GridPneuConvert.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridPneuConvert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPneuConvert.ShowCellErrors = False
        Me.GridPneuConvert.ShowCellToolTips = False
        Me.GridPneuConvert.ShowEditingIcon = False
        Me.GridPneuConvert.ShowRowErrors = False
        Me.GridPneuConvert.Size = New System.Drawing.Size(553, 182)
        Me.GridPneuConvert.TabIndex = 20
        Me.GridPneuConvert.TabStop = False
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn19.HeaderText = "Type Info"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 160
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn20.HeaderText = "Pneu Original"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 130
        '
        'Info2
        '
        Me.Info2.HeaderText = "Nouveau Pneu"
        Me.Info2.Name = "Info2"
        Me.Info2.ReadOnly = True
        Me.Info2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Info2.Width = 130
        '
        'Différence
        '
        Me.Différence.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Différence.HeaderText = "Différence"
        Me.Différence.Name = "Différence"
        Me.Différence.ReadOnly = True
        Me.Différence.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Différence.Width = 130
        '
        'GroupBoxNouvPneu
        '
        Me.GroupBoxNouvPneu.Controls.Add(Me.Label3)
        Me.GroupBoxNouvPneu.Controls.Add(Me.Label4)
        Me.GroupBoxNouvPneu.Controls.Add(Me.ComboPneuDimRemp)
        Me.GroupBoxNouvPneu.Controls.Add(Me.ComboPneuRatioRemp)
        Me.GroupBoxNouvPneu.Controls.Add(Me.ComboPneuLargRemp)
        Me.GroupBoxNouvPneu.Location = New System.Drawing.Point(117, 107)
        Me.GroupBoxNouvPneu.Name = "GroupBoxNouvPneu"
        Me.GroupBoxNouvPneu.Size = New System.Drawing.Size(426, 75)
        Me.GroupBoxNouvPneu.TabIndex = 19
        Me.GroupBoxNouvPneu.TabStop = False
        Me.GroupBoxNouvPneu.Text = "Grandeur de pneu de remplacement"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(269, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "R"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(127, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "/"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboPneuDimRemp
        '
        Me.ComboPneuDimRemp.FormattingEnabled = True
        Me.ComboPneuDimRemp.Items.AddRange(New Object() {"13", "14", "15", "16", "17", "18", "19", "20", "21", "22"})
        Me.ComboPneuDimRemp.Location = New System.Drawing.Point(305, 32)
        Me.ComboPneuDimRemp.Name = "ComboPneuDimRemp"
        Me.ComboPneuDimRemp.Size = New System.Drawing.Size(100, 22)
        Me.ComboPneuDimRemp.TabIndex = 16
        Me.ComboPneuDimRemp.Text = "Grandeur"
        '
        'ComboPneuRatioRemp
        '
        Me.ComboPneuRatioRemp.FormattingEnabled = True
        Me.ComboPneuRatioRemp.Items.AddRange(New Object() {"30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80"})
        Me.ComboPneuRatioRemp.Location = New System.Drawing.Point(163, 32)
        Me.ComboPneuRatioRemp.Name = "ComboPneuRatioRemp"
        Me.ComboPneuRatioRemp.Size = New System.Drawing.Size(100, 22)
        Me.ComboPneuRatioRemp.TabIndex = 15
        Me.ComboPneuRatioRemp.Text = "Ratio"
        '
        'ComboPneuLargRemp
        '
        Me.ComboPneuLargRemp.AutoCompleteCustomSource.AddRange(New String() {"155", "175", "185", "195", "205", "215", "225", "235", "245", "255", "265", "275", "285", "295", "305"})
        Me.ComboPneuLargRemp.FormattingEnabled = True
        Me.ComboPneuLargRemp.Items.AddRange(New Object() {"155", "175", "185", "195", "205", "215", "225", "235", "245", "255", "265", "275", "285", "295", "305"})
        Me.ComboPneuLargRemp.Location = New System.Drawing.Point(21, 32)
        Me.ComboPneuLargRemp.Name = "ComboPneuLargRemp"
        Me.ComboPneuLargRemp.Size = New System.Drawing.Size(100, 22)
        Me.ComboPneuLargRemp.TabIndex = 14
        Me.ComboPneuLargRemp.Text = "Largeur"
        '
        'GroupBoxPneuOEM
        '
        Me.GroupBoxPneuOEM.Controls.Add(Me.Label2)
        Me.GroupBoxPneuOEM.Controls.Add(Me.Label1)
        Me.GroupBoxPneuOEM.Controls.Add(Me.ComboPneuDimOEM)
        Me.GroupBoxPneuOEM.Controls.Add(Me.ComboPneuRatioOEM)
        Me.GroupBoxPneuOEM.Controls.Add(Me.ComboPneuLargOEM)
        Me.GroupBoxPneuOEM.Location = New System.Drawing.Point(117, 24)
        Me.GroupBoxPneuOEM.Name = "GroupBoxPneuOEM"
        Me.GroupBoxPneuOEM.Size = New System.Drawing.Size(426, 75)
        Me.GroupBoxPneuOEM.TabIndex = 0
        Me.GroupBoxPneuOEM.TabStop = False
        Me.GroupBoxPneuOEM.Text = "Grandeur de pneu d'origine"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(269, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "R"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(127, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "/"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboPneuDimOEM
        '
        Me.ComboPneuDimOEM.FormattingEnabled = True
        Me.ComboPneuDimOEM.Items.AddRange(New Object() {"13", "14", "15", "16", "17", "18", "19", "20", "21", "22"})
        Me.ComboPneuDimOEM.Location = New System.Drawing.Point(305, 32)
        Me.ComboPneuDimOEM.Name = "ComboPneuDimOEM"
        Me.ComboPneuDimOEM.Size = New System.Drawing.Size(100, 22)
        Me.ComboPneuDimOEM.TabIndex = 16
        Me.ComboPneuDimOEM.Text = "Grandeur"
        '
        'ComboPneuRatioOEM
        '
        Me.ComboPneuRatioOEM.FormattingEnabled = True
        Me.ComboPneuRatioOEM.Items.AddRange(New Object() {"30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80"})
        Me.ComboPneuRatioOEM.Location = New System.Drawing.Point(163, 32)
        Me.ComboPneuRatioOEM.Name = "ComboPneuRatioOEM"
        Me.ComboPneuRatioOEM.Size = New System.Drawing.Size(100, 22)
        Me.ComboPneuRatioOEM.TabIndex = 15
        Me.ComboPneuRatioOEM.Text = "Ratio"
        '
        'ComboPneuLargOEM
        '
        Me.ComboPneuLargOEM.AutoCompleteCustomSource.AddRange(New String() {"155", "175", "185", "195", "205", "215", "225", "235", "245", "255", "265", "275", "285", "295", "305"})

    End Sub

End Class
