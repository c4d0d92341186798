Option Explicit On
Option Strict On

Imports System.Security.AccessControl
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class TechAssist
    Inherits System.Windows.Forms.Form

    'Form unique de Programme

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TechAssist))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.GridProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridProduct.ColumnHeadersHeight = 30
        Me.GridProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn39})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridProduct.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridProduct.GridColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.GridProduct.Location = New System.Drawing.Point(118, 14)
        Me.GridProduct.MultiSelect = False
        Me.GridProduct.Name = "GridProduct"
        Me.GridProduct.ReadOnly = True
        Me.GridProduct.RowHeadersVisible = False
        Me.GridProduct.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        Me.GridProduct.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridProduct.RowTemplate.Height = 30
        Me.GridProduct.RowTemplate.ReadOnly = True
        Me.GridProduct.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridProduct.ShowCellErrors = False
        Me.GridProduct.ShowCellToolTips = False
        Me.GridProduct.ShowEditingIcon = False
        Me.GridProduct.ShowRowErrors = False
        Me.GridProduct.Size = New System.Drawing.Size(633, 212)
        Me.GridProduct.TabIndex = 2
        Me.GridProduct.TabStop = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn36.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Width = 150
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn39.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Width = 480
        Me.TabMenuDEL.Controls.Add(Me.GroupBoxDEL)
        Me.TabMenuDEL.Controls.Add(Me.GridDEL)
        Me.TabMenuDEL.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuDEL.Name = "TabMenuDEL"
        Me.TabMenuDEL.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuDEL.TabIndex = 9
        Me.TabMenuDEL.Text = "Dossier en ligne"
        Me.TabMenuDEL.UseVisualStyleBackColor = True
        Me.GroupBoxDEL.Controls.Add(Me.ButtonActualise)
        Me.GroupBoxDEL.Controls.Add(Me.BoutonDELNouveau)
        Me.GroupBoxDEL.Controls.Add(Me.BoutonDELRecherche)
        Me.GroupBoxDEL.Controls.Add(Me.TextDELRecherche)
        Me.GroupBoxDEL.Location = New System.Drawing.Point(10, 20)
        Me.GroupBoxDEL.Name = "GroupBoxDEL"
        Me.GroupBoxDEL.Size = New System.Drawing.Size(857, 51)
        Me.GroupBoxDEL.TabIndex = 6
        Me.GroupBoxDEL.TabStop = False
        Me.GroupBoxDEL.Text = "Menu"
        Me.ButtonActualise.Location = New System.Drawing.Point(142, 17)
        Me.ButtonActualise.Name = "ButtonActualise"
        Me.ButtonActualise.Size = New System.Drawing.Size(130, 23)
        Me.ButtonActualise.TabIndex = 3
        Me.ButtonActualise.Text = "Actualisé"
        Me.ButtonActualise.UseVisualStyleBackColor = True
        Me.BoutonDELNouveau.Location = New System.Drawing.Point(6, 17)
        Me.BoutonDELNouveau.Name = "BoutonDELNouveau"
        Me.BoutonDELNouveau.Size = New System.Drawing.Size(130, 23)
        Me.BoutonDELNouveau.TabIndex = 2
        Me.BoutonDELNouveau.Text = "Nouveau dossier"
        Me.BoutonDELNouveau.UseVisualStyleBackColor = True
        Me.BoutonDELRecherche.Location = New System.Drawing.Point(741, 17)
        Me.BoutonDELRecherche.Name = "BoutonDELRecherche"
        Me.BoutonDELRecherche.Size = New System.Drawing.Size(110, 23)
        Me.BoutonDELRecherche.TabIndex = 1
        Me.BoutonDELRecherche.Text = "Rechercher"
        Me.BoutonDELRecherche.UseVisualStyleBackColor = True
        Me.TextDELRecherche.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextDELRecherche.Location = New System.Drawing.Point(535, 18)
        Me.TextDELRecherche.MaxLength = 30
        Me.TextDELRecherche.Name = "TextDELRecherche"
        Me.TextDELRecherche.Size = New System.Drawing.Size(200, 22)
        Me.TextDELRecherche.TabIndex = 0
        Me.GridDEL.AllowUserToAddRows = False
        Me.GridDEL.AllowUserToDeleteRows = False
        Me.GridDEL.AllowUserToResizeColumns = False
        Me.GridDEL.AllowUserToResizeRows = False
        Me.GridDEL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GridDEL.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDEL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridDEL.ColumnHeadersHeight = 35
        Me.GridDEL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDEL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.Column2, Me.DataGridViewTextBoxColumn42, Me.Column1})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDEL.DefaultCellStyle = DataGridViewCellStyle7
        Me.GridDEL.GridColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.GridDEL.Location = New System.Drawing.Point(10, 77)
        Me.GridDEL.MultiSelect = False
        Me.GridDEL.Name = "GridDEL"
        Me.GridDEL.ReadOnly = True
        Me.GridDEL.RowHeadersVisible = False
        Me.GridDEL.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Maroon
        Me.GridDEL.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GridDEL.RowTemplate.Height = 30
        Me.GridDEL.RowTemplate.ReadOnly = True
        Me.GridDEL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDEL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDEL.ShowCellErrors = False
        Me.GridDEL.ShowCellToolTips = False
        Me.GridDEL.ShowEditingIcon = False
        Me.GridDEL.ShowRowErrors = False
        Me.GridDEL.Size = New System.Drawing.Size(857, 432)
        Me.GridDEL.TabIndex = 5
        Me.GridDEL.TabStop = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn40.HeaderText = "Dossier :"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn41.HeaderText = "Créé le :"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column2.HeaderText = "Modifié le :"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn42.FillWeight = 375.0!
        Me.DataGridViewTextBoxColumn42.HeaderText = "Résumé"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.ActiveLinkColor = System.Drawing.Color.LightCoral
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column1.HeaderText = "Afficher"
        Me.Column1.LinkColor = System.Drawing.Color.Maroon
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.VisitedLinkColor = System.Drawing.Color.Maroon
        Me.Column1.Width = 80
        Me.TabMenuTIS.Controls.Add(Me.BoutonTisLink)
        Me.TabMenuTIS.Controls.Add(Me.BoutonTisActualiser)
        Me.TabMenuTIS.Controls.Add(Me.TisProgress)
        Me.TabMenuTIS.Controls.Add(Me.BoutonTisBack)
        Me.TabMenuTIS.Controls.Add(Me.BoutonTisImprimer)
        Me.TabMenuTIS.Controls.Add(Me.BoutonTisNavigateur)
        Me.TabMenuTIS.Controls.Add(Me.WebTIS)
        Me.TabMenuTIS.Location = New System.Drawing.Point(4, 25)
        Me.TabMenuTIS.Margin = New System.Windows.Forms.Padding(0)
        Me.TabMenuTIS.Name = "TabMenuTIS"
        Me.TabMenuTIS.Size = New System.Drawing.Size(877, 521)
        Me.TabMenuTIS.TabIndex = 5
        Me.TabMenuTIS.Text = "TIS"
        Me.TabMenuTIS.UseVisualStyleBackColor = True
        Me.BoutonTisLink.Location = New System.Drawing.Point(318, 4)
        Me.BoutonTisLink.Name = "BoutonTisLink"
        Me.BoutonTisLink.Size = New System.Drawing.Size(200, 22)
        Me.BoutonTisLink.TabIndex = 10
        Me.BoutonTisLink.Text = "Ouvrir la page dans le navigateur"
        Me.BoutonTisLink.UseVisualStyleBackColor = True
        Me.BoutonTisActualiser.Location = New System.Drawing.Point(632, 4)
        Me.BoutonTisActualiser.Name = "BoutonTisActualiser"
        Me.BoutonTisActualiser.Size = New System.Drawing.Size(102, 22)
        Me.BoutonTisActualiser.TabIndex = 9
        Me.BoutonTisActualiser.Text = "Actualiser"
        Me.BoutonTisActualiser.UseVisualStyleBackColor = True
        Me.TisProgress.Location = New System.Drawing.Point(740, 4)
        Me.TisProgress.MarqueeAnimationSpeed = 20
        Me.TisProgress.Name = "TisProgress"
        Me.TisProgress.Size = New System.Drawing.Size(132, 22)
        Me.TisProgress.TabIndex = 8
        Me.BoutonTisBack.Location = New System.Drawing.Point(4, 4)
        Me.BoutonTisBack.Name = "BoutonTisBack"
        Me.BoutonTisBack.Size = New System.Drawing.Size(102, 22)
        Me.BoutonTisBack.TabIndex = 6
        Me.BoutonTisBack.Text = "Retour"
        Me.BoutonTisBack.UseVisualStyleBackColor = True
        Me.BoutonTisImprimer.Location = New System.Drawing.Point(524, 4)
        Me.BoutonTisImprimer.Name = "BoutonTisImprimer"
        Me.BoutonTisImprimer.Size = New System.Drawing.Size(102, 22)
        Me.BoutonTisImprimer.TabIndex = 5
        Me.BoutonTisImprimer.Text = "Imprimer"
        Me.BoutonTisImprimer.UseVisualStyleBackColor = True
        Me.BoutonTisNavigateur.Location = New System.Drawing.Point(112, 4)
        Me.BoutonTisNavigateur.Name = "BoutonTisNavigateur"
        Me.BoutonTisNavigateur.Size = New System.Drawing.Size(200, 22)
        Me.BoutonTisNavigateur.TabIndex = 3
        Me.BoutonTisNavigateur.Text = "Ouvrir TIS dans le Navigateur"
        Me.BoutonTisNavigateur.UseVisualStyleBackColor = True
        Me.WebTIS.AllowWebBrowserDrop = False
        Me.WebTIS.IsWebBrowserContextMenuEnabled = False
        Me.WebTIS.Location = New System.Drawing.Point(0, 30)
        Me.WebTIS.Margin = New System.Windows.Forms.Padding(0)
        Me.WebTIS.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebTIS.Name = "WebTIS"
        Me.WebTIS.ScriptErrorsSuppressed = True
        Me.WebTIS.Size = New System.Drawing.Size(875, 491)
        Me.WebTIS.TabIndex = 2
        Me.WebTIS.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebTIS.WebBrowserShortcutsEnabled = False
        Me.TabRenneVanProductions.Controls.Add(Me.ButtonTTPHome)
        Me.TabRenneVanProductions.Controls.Add(Me.ButtonTTPNext)
        Me.TabRenneVanProductions.Controls.Add(Me.ButtonTTPActualise)
        Me.TabRenneVanProductions.Controls.Add(Me.TTPProgress)
        Me.TabRenneVanProductions.Controls.Add(Me.ButtonTTPBack)
        Me.TabRenneVanProductions.Controls.Add(Me.ButtonTTPPrint)
        Me.TabRenneVanProductions.Controls.Add(Me.WebTTP)
        Me.TabRenneVanProductions.Location = New System.Drawing.Point(4, 25)
        Me.TabRenneVanProductions.Name = "TabRenneVanProductions"
        Me.TabRenneVanProductions.Size = New System.Drawing.Size(877, 521)
        Me.TabRenneVanProductions.TabIndex = 7
        Me.TabRenneVanProductions.Text = "Soutien"
        Me.TabRenneVanProductions.UseVisualStyleBackColor = True
        Me.ButtonTTPHome.Location = New System.Drawing.Point(3, 4)
        Me.ButtonTTPHome.Name = "ButtonTTPHome"
        Me.ButtonTTPHome.Size = New System.Drawing.Size(102, 22)
        Me.ButtonTTPHome.TabIndex = 18
        Me.ButtonTTPHome.Text = "Accueil"
        Me.ButtonTTPHome.UseVisualStyleBackColor = True
        Me.ButtonTTPNext.Location = New System.Drawing.Point(327, 4)
        Me.ButtonTTPNext.Name = "ButtonTTPNext"
        Me.ButtonTTPNext.Size = New System.Drawing.Size(102, 22)
        Me.ButtonTTPNext.TabIndex = 17
        Me.ButtonTTPNext.Text = "Suivant"
        Me.ButtonTTPNext.UseVisualStyleBackColor = True
        Me.ButtonTTPActualise.Location = New System.Drawing.Point(219, 4)
        Me.ButtonTTPActualise.Name = "ButtonTTPActualise"
        Me.ButtonTTPActualise.Size = New System.Drawing.Size(102, 22)
        Me.ButtonTTPActualise.TabIndex = 16
        Me.ButtonTTPActualise.Text = "Actualiser"
        Me.ButtonTTPActualise.UseVisualStyleBackColor = True
        Me.TTPProgress.Location = New System.Drawing.Point(740, 4)
        Me.TTPProgress.MarqueeAnimationSpeed = 20
        Me.TTPProgress.Name = "TTPProgress"
        Me.TTPProgress.Size = New System.Drawing.Size(132, 22)
        Me.TTPProgress.TabIndex = 15
        Me.ButtonTTPBack.Location = New System.Drawing.Point(111, 4)
        Me.ButtonTTPBack.Name = "ButtonTTPBack"
        Me.ButtonTTPBack.Size = New System.Drawing.Size(102, 22)
        Me.ButtonTTPBack.TabIndex = 14
        Me.ButtonTTPBack.Text = "Retour"
        Me.ButtonTTPBack.UseVisualStyleBackColor = True
        Me.ButtonTTPPrint.Location = New System.Drawing.Point(435, 4)
        Me.ButtonTTPPrint.Name = "ButtonTTPPrint"
        Me.ButtonTTPPrint.Size = New System.Drawing.Size(102, 22)
        Me.ButtonTTPPrint.TabIndex = 13
        Me.ButtonTTPPrint.Text = "Imprimer"
        Me.ButtonTTPPrint.UseVisualStyleBackColor = True
        Me.WebTTP.AllowWebBrowserDrop = False
        Me.WebTTP.IsWebBrowserContextMenuEnabled = False
        Me.WebTTP.Location = New System.Drawing.Point(0, 30)
        Me.WebTTP.Margin = New System.Windows.Forms.Padding(0)
        Me.WebTTP.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebTTP.Name = "WebTTP"
        Me.WebTTP.ScriptErrorsSuppressed = True
        Me.WebTTP.Size = New System.Drawing.Size(875, 491)
        Me.WebTTP.TabIndex = 11
        Me.WebTTP.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebTTP.WebBrowserShortcutsEnabled = False
        Me.IMGBande.Location = New System.Drawing.Point(26, 52)
        Me.IMGBande.Name = "IMGBande"
        Me.IMGBande.Size = New System.Drawing.Size(884, 50)
        Me.IMGBande.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGBande.TabIndex = 8
        Me.IMGBande.TabStop = False
        Me.Reinitialise.Interval = 1
        Me.LinkActive.Interval = 600000
        Me.DirMessageFlash.Interval = 1000
        Me.TimerLoadMesDir.Enabled = True
        Me.TimerLoadMesDir.Interval = 1000
        Me.IMGBack.Location = New System.Drawing.Point(0, 24)
        Me.IMGBack.Name = "IMGBack"
        Me.IMGBack.Size = New System.Drawing.Size(936, 688)
        Me.IMGBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGBack.TabIndex = 10
        Me.IMGBack.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(936, 730)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.IMGBande)
        Me.Controls.Add(Me.TabMenu)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.IMGBack)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TechAssist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TechAssist"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabMenu.ResumeLayout(False)
        Me.TabMenuAccueil.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupAccueilIG.ResumeLayout(False)
        Me.GroupAccueilMDD.ResumeLayout(False)
        Me.GroupAccueilMDD.PerformLayout()
        CType(Me.IMGAccueilDirMes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuAC.ResumeLayout(False)
        Me.TabAC.ResumeLayout(False)
        Me.TabACInfo.ResumeLayout(False)
        CType(Me.GridACLivre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridACOnce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridACGramme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridACInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMGAC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuHuile.ResumeLayout(False)
        CType(Me.IMGHuile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuile.ResumeLayout(False)
        Me.TabHuileMoteur.ResumeLayout(False)
        CType(Me.GridHuileMoteur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuileTA.ResumeLayout(False)
        Me.TabHuileTA.PerformLayout()
        CType(Me.GridHuileTransAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuileTM.ResumeLayout(False)
        CType(Me.GridHuileTransManu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuileBT.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.GridHuileTC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridHuileTC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridHuileTC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuileDiffAv.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridHuileDiffAv3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GridHuileDiffAv2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.GridHuileDiffAv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHuileDiffAr.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridHuileDiffArr3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.GridHuileDiffArr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.GridHuileDiffArr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuPneus.ResumeLayout(False)
        CType(Me.IMGPneu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPneu.ResumeLayout(False)
        Me.TabPneuInfo.ResumeLayout(False)
        Me.GroupPneuTemp.ResumeLayout(False)
        Me.GroupPneuTemp.PerformLayout()
        CType(Me.GridPneuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPneuConvert.ResumeLayout(False)
        CType(Me.GridPneuConvert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxNouvPneu.ResumeLayout(False)
        Me.GroupBoxPneuOEM.ResumeLayout(False)
        Me.TabPneuCharge.ResumeLayout(False)
        Me.TabPneuCharge.PerformLayout()
        Me.TabPneuVitesse.ResumeLayout(False)
        Me.TabMenuPDF.ResumeLayout(False)
        CType(Me.GridTSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuInfoGen.ResumeLayout(False)
        Me.TabInfoGen.ResumeLayout(False)
        Me.TabInfoGenAbreviation.ResumeLayout(False)
        Me.GroupBoxLexiqueRecherche.ResumeLayout(False)
        Me.GroupBoxLexiqueRecherche.PerformLayout()
        CType(Me.GridAbreviation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfoGenTrans.ResumeLayout(False)
        CType(Me.ImageAFTA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfoGenEPB.ResumeLayout(False)
        Me.TabInfoGenHV.ResumeLayout(False)
        Me.TabInfoGenProductions.ResumeLayout(False)
        CType(Me.GridProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuDEL.ResumeLayout(False)
        Me.GroupBoxDEL.ResumeLayout(False)
        Me.GroupBoxDEL.PerformLayout()
        CType(Me.GridDEL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenuTIS.ResumeLayout(False)
        Me.TabRenneVanProductions.ResumeLayout(False)
        CType(Me.IMGBande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMGBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
