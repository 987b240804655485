Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSwimwear))
        Me.LabelControl82.Appearance.Options.UseFont = true
        Me.LabelControl82.Location = New System.Drawing.Point(9, 18)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl82.TabIndex = 143
        Me.LabelControl82.Text = "Armhole Depth:"
        Me.cmbCrotchWidth.Location = New System.Drawing.Point(114, 169)
        Me.cmbCrotchWidth.Name = "cmbCrotchWidth"
        Me.cmbCrotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbCrotchWidth.Properties.Appearance.Options.UseFont = true
        Me.cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCrotchWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCrotchWidth.TabIndex = 45
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl96.Appearance.Options.UseFont = true
        Me.LabelControl96.Location = New System.Drawing.Point(9, 172)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl96.TabIndex = 44
        Me.LabelControl96.Text = "Crotch Width"
        Me.cmbStrapWidth.Enabled = false
        Me.cmbStrapWidth.Location = New System.Drawing.Point(114, 239)
        Me.cmbStrapWidth.Name = "cmbStrapWidth"
        Me.cmbStrapWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbStrapWidth.Properties.Appearance.Options.UseFont = true
        Me.cmbStrapWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStrapWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbStrapWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStrapWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbStrapWidth.TabIndex = 32
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl71.Appearance.Options.UseFont = true
        Me.LabelControl71.Location = New System.Drawing.Point(9, 242)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl71.TabIndex = 26
        Me.LabelControl71.Text = "Strap Width:"
        Me.optFNeck16.Location = New System.Drawing.Point(511, 469)
        Me.optFNeck16.Name = "optFNeck16"
        Me.optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optFNeck16.Properties.Appearance.Options.UseFont = true
        Me.optFNeck16.Properties.Caption = "Funnel"
        Me.optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(88, 19)
        Me.optFNeck16.TabIndex = 143
        Me.optFNeck16.TabStop = false
        Me.optFNeck16.Tag = "16"
        Me.optFNeck16.Visible = false
        Me.GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl43.Appearance.Options.UseBackColor = true
        Me.GroupControl43.Appearance.Options.UseFont = true
        Me.GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl43.AppearanceCaption.Options.UseFont = true
        Me.GroupControl43.Controls.Add(Me.XtraScrollableControl42)
        Me.GroupControl43.Location = New System.Drawing.Point(16, 23)
        Me.GroupControl43.Name = "GroupControl43"
        Me.GroupControl43.Size = New System.Drawing.Size(196, 62)
        Me.GroupControl43.TabIndex = 12
        Me.GroupControl43.Text = "Allowances"
        Me.XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl42.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl42.Controls.Add(Me.LabelControl67)
        Me.XtraScrollableControl42.Controls.Add(Me.cmbSeams)
        Me.XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl42.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl42.Name = "XtraScrollableControl42"
        Me.XtraScrollableControl42.Size = New System.Drawing.Size(192, 40)
        Me.XtraScrollableControl42.TabIndex = 0
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl67.Appearance.Options.UseFont = true
        Me.LabelControl67.Location = New System.Drawing.Point(8, 12)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl67.TabIndex = 23
        Me.LabelControl67.Text = "Seams:"
        Me.cmbSeams.Location = New System.Drawing.Point(117, 9)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbSeams.Properties.Appearance.Options.UseFont = true
        Me.cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSeams.Size = New System.Drawing.Size(63, 20)
        Me.cmbSeams.TabIndex = 22
        Me.cmbFlare.Enabled = false
        Me.cmbFlare.Location = New System.Drawing.Point(511, 568)
        Me.cmbFlare.Name = "cmbFlare"
        Me.cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbFlare.TabIndex = 154
        Me.cmbFlare.Visible = false
        Me.LabelControl83.Location = New System.Drawing.Point(521, 549)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl83.TabIndex = 153
        Me.LabelControl83.Text = "Flare:"
        Me.LabelControl83.Visible = false
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSepHorz.Appearance.Options.UseBackColor = true
        Me.lblSepHorz.Appearance.Options.UseFont = true
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblSepHorz, 2)
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(3, 3)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1369, 2)
        Me.lblSepHorz.TabIndex = 159
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = true
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Cursor
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnFoundation, Me.btnActivewear, Me.btnPants, Me.btnSwimwear, Me.btnAccessories, Me.btnFitGarments, Me.btnSkirts})
        Me.barTools.MaxItemId = 29
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", true, true, true, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", true, true, true, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", true, true, true, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", true, true, true, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = false
        Me.Bar1.OptionsBar.DisableClose = true
        Me.Bar1.OptionsBar.DisableCustomization = true
        Me.Bar1.OptionsBar.DrawDragBorder = false
        Me.Bar1.OptionsBar.UseWholeRow = true
        Me.Bar1.Text = "Tools"
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"),System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = true
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFoundation), New DevExpress.XtraBars.LinkPersistInfo(Me.btnActivewear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSkirts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"),System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = true
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        Me.btnFoundation.Caption = "Foundation"
        Me.btnFoundation.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFoundation.Id = 19
        Me.btnFoundation.ImageOptions.Image = CType(resources.GetObject("btnFoundation.ImageOptions.Image"),System.Drawing.Image)
        Me.btnFoundation.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnFoundation.ItemAppearance.Normal.Options.UseFont = true
        Me.btnFoundation.Name = "btnFoundation"
        Me.btnFoundation.Tag = "10"
        Me.btnActivewear.Caption = "Activewear"
        Me.btnActivewear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnActivewear.Id = 20
        Me.btnActivewear.ImageOptions.Image = CType(resources.GetObject("btnActivewear.ImageOptions.Image"),System.Drawing.Image)
        Me.btnActivewear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnActivewear.ItemAppearance.Normal.Options.UseFont = true
        Me.btnActivewear.Name = "btnActivewear"
        Me.btnActivewear.Tag = "11"
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"),System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = true
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 28
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"),System.Drawing.Image)
        Me.btnSkirts.ImageOptions.ImageIndex = 8
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = true
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 24
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"),System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = true
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"),System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = true
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"),System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = true
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"),System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = true
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"),System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = true
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"),System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = true
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"),System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = true
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", true, true, true, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"),System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = true
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"),System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = true
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"),System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = true
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"),System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = true
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"),System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = true
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"),System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = true
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"),System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = true
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"),System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = true
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"),System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = true
        Me.tbCalc.Name = "tbCalc"
        Me.RepositoryItemCalcEdit1.AutoHeight = false
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.barDockControlTop.CausesValidation = false
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1375, 48)
        Me.barDockControlBottom.CausesValidation = false
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 815)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1375, 0)
        Me.barDockControlLeft.CausesValidation = false
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 48)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 767)
        Me.barDockControlRight.CausesValidation = false
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1375, 48)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 767)
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = true
        Me.Appearance.Options.UseFont = true
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1375, 815)
        Me.ControlBox = false
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimizeBox = false
        Me.Name = "frmSwimwear"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Swimwear"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        CType(Me.tabPatterns,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabPatterns.ResumeLayout(false)
        Me.tabPatt.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        CType(Me.PanelControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl1.ResumeLayout(false)
        CType(Me.PanelControl2,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl2.ResumeLayout(false)
        CType(Me.PanelControl3,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl3.ResumeLayout(false)
        Me.tabSummary.ResumeLayout(false)
        CType(Me.GroupControl51,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl51.ResumeLayout(false)
        Me.tabDefaults.ResumeLayout(false)
        CType(Me.GroupControl4,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl4.ResumeLayout(false)
        Me.tabDimensions.ResumeLayout(false)
        CType(Me.GroupControl10,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl10.ResumeLayout(false)
        Me.XtraScrollableControl1.ResumeLayout(false)
        CType(Me.tabAll,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabAll.ResumeLayout(false)
        Me.tabStyle.ResumeLayout(false)
        CType(Me.GroupControl20,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl20.ResumeLayout(false)
        Me.XtraScrollableControl53.ResumeLayout(false)
        CType(Me.optWaistFit3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optWaistFit2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optWaistFit1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckEdit6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl3,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl3.ResumeLayout(false)
        Me.XtraScrollableControl5.ResumeLayout(false)
        CType(Me.optLDarts2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLDarts1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLDarts0.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl6,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl6.ResumeLayout(false)
        Me.XtraScrollableControl8.ResumeLayout(false)
        CType(Me.optSkirt7.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt0.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optSkirt1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpBNeck,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpBNeck.ResumeLayout(false)
        CType(Me.optBNeck4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.XtraScrollableControl9.ResumeLayout(false)
        CType(Me.optBNeck7.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBNeck6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBNeck5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBNeck3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBNeck1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBNeck2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpHemSweep,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpHemSweep.ResumeLayout(false)
        Me.XtraScrollableControl10.ResumeLayout(false)
        CType(Me.optBodLength2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodLength1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodLength0.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpFNeck,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpFNeck.ResumeLayout(false)
        Me.XtraScrollableControl6.ResumeLayout(false)
        CType(Me.optFNeck2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck7.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck9.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck8.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl2,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl2.ResumeLayout(false)
        Me.XtraScrollableControl3.ResumeLayout(false)
        CType(Me.optFDarts1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFDarts0.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl1.ResumeLayout(false)
        Me.XtraScrollableControl4.ResumeLayout(false)
        CType(Me.optPanties6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optPanties5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optPanties4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optPanties3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optPanties2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optPanties1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpLegCut1,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpLegCut1.ResumeLayout(false)
        Me.grpLegCut.ResumeLayout(false)
        CType(Me.chkCrotchPanel.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLeotardLegStyle5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLeotardLegStyle4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLeotardLegStyle3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLeotardLegStyle2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLeotardLegStyle1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picBack,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picFront,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picStylePicFront,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picStylePicBack,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grpStyle,System.ComponentModel.ISupportInitialize).EndInit
        Me.grpStyle.ResumeLayout(false)
        Me.XtraScrollableControl2.ResumeLayout(false)
        CType(Me.optBodiceStyle4.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle9.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle5.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle12.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle11.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle13.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle7.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle8.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optBodiceStyle10.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl16,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl16.ResumeLayout(false)
        Me.XtraScrollableControl15.ResumeLayout(false)
        CType(Me.optStyle3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optStyle2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optStyle1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabSettings.ResumeLayout(false)
        Me.tabSettings.PerformLayout
        CType(Me.optFNeck14.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl8,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl8.ResumeLayout(false)
        Me.XtraScrollableControl11.ResumeLayout(false)
        Me.XtraScrollableControl11.PerformLayout
        CType(Me.seBNeckLeftRight.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seFNeckLeftRight.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seBNeckUpDown.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seFNeckUpDown.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optLegCut6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl11,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl11.ResumeLayout(false)
        Me.XtraScrollableControl48.ResumeLayout(false)
        Me.XtraScrollableControl48.PerformLayout
        CType(Me.seBArmLeftRight.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seFArmLeftRight.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seBArmUpDown.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.seFArmUpDown.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck17.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbSsDrop.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck13.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbCbDrop.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck15.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck35.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck12.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl7,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl7.ResumeLayout(false)
        Me.XtraScrollableControl17.ResumeLayout(false)
        CType(Me.cmbPantyStretch.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl9,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl9.ResumeLayout(false)
        Me.XtraScrollableControl7.ResumeLayout(false)
        CType(Me.cmbStretch.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck11.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optStyle6.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl42,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl42.ResumeLayout(false)
        Me.XtraScrollableControl41.ResumeLayout(false)
        Me.XtraScrollableControl41.PerformLayout
        CType(Me.cmbNeckPoint.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbNeckWidth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbBNeckDepth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbFNeckDepth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck10.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl37,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl37.ResumeLayout(false)
        Me.XtraScrollableControl36.ResumeLayout(false)
        Me.XtraScrollableControl36.PerformLayout
        CType(Me.cmbCfDrop.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbHipDepth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbCbExtension.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbCfExtension.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbRaiseWaistline.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbShoulderPoint.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbShoulderHeight.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbLength.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbShoulderLength.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbArmhole.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbCrotchWidth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbStrapWidth.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optFNeck16.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl43,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl43.ResumeLayout(false)
        Me.XtraScrollableControl42.ResumeLayout(false)
        Me.XtraScrollableControl42.PerformLayout
        CType(Me.cmbSeams.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbFlare.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.barTools,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RepositoryItemCalcEdit1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
