Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        cmbSkirtLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSkirtLength.Properties.Appearance.Options.UseFont = True
        cmbSkirtLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        cmbSkirtLength.Properties.EditFormat.FormatType = FormatType.Numeric
        cmbSkirtLength.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        cmbSkirtLength.Size = New Size(63, 20)
        cmbSkirtLength.TabIndex = 40
        cmbFlareDepth.Enabled = False
        cmbFlareDepth.Location = New Point(111, 57)
        cmbFlareDepth.Name = "cmbFlareDepth"
        cmbFlareDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        cmbFlareDepth.Properties.EditFormat.FormatType = FormatType.Numeric
        cmbFlareDepth.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        cmbFlareDepth.Size = New Size(63, 20)
        cmbFlareDepth.TabIndex = 37
        cmbCfExtension.Location = New Point(111, 304)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCfExtension.Properties.Appearance.Options.UseFont = True
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        cmbCfExtension.Properties.EditFormat.FormatType = FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New Size(63, 20)
        cmbCfExtension.TabIndex = 35
        LabelControl63.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New Point(7, 60)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New Size(71, 13)
        LabelControl63.TabIndex = 36
        LabelControl63.Text = "Flare Depth:"
        cmbButton.Location = New Point(111, 258)
        cmbButton.Name = "cmbButton"
        cmbButton.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbButton.Properties.Appearance.Options.UseFont = True
        cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        cmbButton.Properties.EditFormat.FormatType = FormatType.Numeric
        cmbButton.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        cmbButton.Size = New Size(63, 20)
        cmbButton.TabIndex = 31
        cmbCbExtension.Location = New Point(111, 330)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New Size(63, 20)
        cmbCbExtension.TabIndex = 30
        LabelControl78.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl78.Appearance.Options.UseFont = True
        LabelControl78.Location = New Point(7, 307)
        LabelControl78.Name = "LabelControl78"
        LabelControl78.Size = New Size(77, 13)
        LabelControl78.TabIndex = 29
        LabelControl78.Text = "Cf Extension:"
        LabelControl61.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Location = New Point(7, 257)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New Size(70, 13)
        LabelControl61.TabIndex = 25
        LabelControl61.Text = "Button Size:"
        LabelControl42.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl42.Appearance.Options.UseFont = True
        LabelControl42.Location = New Point(6, 333)
        LabelControl42.Name = "LabelControl42"
        LabelControl42.Size = New Size(80, 13)
        LabelControl42.TabIndex = 24
        LabelControl42.Text = "Cb Extension:"
        LabelControl5.Appearance.BackColor = Color.Gainsboro
        LabelControl5.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseBackColor = True
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        TableLayoutPanel1.SetColumnSpan(LabelControl5, 2)
        LabelControl5.Dock = DockStyle.Top
        LabelControl5.Location = New Point(3, 3)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(1407, 2)
        LabelControl5.TabIndex = 113
        barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        barTools.DockControls.Add(barDockControlTop)
        barTools.DockControls.Add(barDockControlBottom)
        barTools.DockControls.Add(barDockControlLeft)
        barTools.DockControls.Add(barDockControlRight)
        barTools.Form = Me
        barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {tbZoomAll, tbZoomWin, tbFullScreen, tbDecimal, tbEase, tbView, tbHome, tbCharts, tbDefaults, tbSloper, tbSave, tbPrint, tbHelp, tbCalc, mnuGarments, btnDresses, btnJackets, btnJumpsuits, btnPants, btnInfants, btnSkirts, btnAccessories, btnFitGarments, btnBlouses, btnSwimwear, btnToddlers})
        barTools.MaxItemId = 30
        barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemCalcEdit1})
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, mnuGarments, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbHome, "", True, True, True, 0, Nothing, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbCharts, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbDefaults, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbSloper, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbView, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbSave, "", True, True, True, 0, Nothing, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbPrint, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbHelp, "", True, True, True, 0, Nothing, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbCalc, "", True, True, True, 0, Nothing, BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DisableClose = True
        Bar1.OptionsBar.DisableCustomization = True
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        mnuGarments.Caption = "Garments"
        mnuGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        mnuGarments.Id = 18
        mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), Image)
        mnuGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(btnDresses), New DevExpress.XtraBars.LinkPersistInfo(btnJackets), New DevExpress.XtraBars.LinkPersistInfo(btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(btnPants), New DevExpress.XtraBars.LinkPersistInfo(btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(btnInfants), New DevExpress.XtraBars.LinkPersistInfo(btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), Image)
        btnFitGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        btnBlouses.Caption = "Tops"
        btnBlouses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnBlouses.Id = 27
        btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), Image)
        btnBlouses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        btnBlouses.Name = "btnBlouses"
        btnBlouses.Tag = "2"
        btnDresses.Caption = "Dresses"
        btnDresses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnDresses.Id = 19
        btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), Image)
        btnDresses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnDresses.ItemAppearance.Normal.Options.UseFont = True
        btnDresses.Name = "btnDresses"
        btnDresses.Tag = "3"
        btnJackets.Caption = "Jackets"
        btnJackets.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJackets.Id = 20
        btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), Image)
        btnJackets.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnJackets.ItemAppearance.Normal.Options.UseFont = True
        btnJackets.Name = "btnJackets"
        btnJackets.Tag = "4"
        btnJumpsuits.Caption = "Jumpsuits"
        btnJumpsuits.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJumpsuits.Id = 21
        btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), Image)
        btnJumpsuits.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        btnJumpsuits.Name = "btnJumpsuits"
        btnJumpsuits.Tag = "5"
        btnPants.Caption = "Pants"
        btnPants.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnPants.Id = 22
        btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), Image)
        btnPants.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnPants.ItemAppearance.Normal.Options.UseFont = True
        btnPants.Name = "btnPants"
        btnPants.Tag = "6"
        btnSkirts.Caption = "Skirts"
        btnSkirts.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSkirts.Id = 24
        btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), Image)
        btnSkirts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        btnSkirts.Name = "btnSkirts"
        btnSkirts.Tag = "8"
        btnSwimwear.Caption = "Swimwear"
        btnSwimwear.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSwimwear.Id = 28
        btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), Image)
        btnSwimwear.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        btnSwimwear.Name = "btnSwimwear"
        btnSwimwear.Tag = "12"
        btnToddlers.Caption = "Toddlers"
        btnToddlers.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnToddlers.Id = 29
        btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), Image)
        btnToddlers.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        btnToddlers.Name = "btnToddlers"
        btnToddlers.Tag = "14"
        btnInfants.Caption = "Infants"
        btnInfants.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnInfants.Id = 23
        btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), Image)
        btnInfants.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnInfants.ItemAppearance.Normal.Options.UseFont = True
        btnInfants.Name = "btnInfants"
        btnInfants.Tag = "13"
        btnAccessories.Caption = "Accessories"
        btnAccessories.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnAccessories.Id = 25
        btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), Image)
        btnAccessories.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        btnAccessories.Name = "btnAccessories"
        btnAccessories.Tag = "9"
        tbHome.Caption = "Home"
        tbHome.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbHome.Id = 6
        tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), Image)
        tbHome.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbHome.ItemAppearance.Normal.Options.UseFont = True
        tbHome.Name = "tbHome"
        tbHome.Tag = "tbHome"
        tbCharts.Caption = "Charts"
        tbCharts.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbCharts.Id = 7
        tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), Image)
        tbCharts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbCharts.ItemAppearance.Normal.Options.UseFont = True
        tbCharts.Name = "tbCharts"
        tbCharts.Tag = "tbCharts"
        tbDefaults.Caption = "Defaults"
        tbDefaults.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbDefaults.Id = 8
        tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), Image)
        tbDefaults.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        tbDefaults.Name = "tbDefaults"
        tbDefaults.Tag = "tbDefaults"
        tbSloper.Caption = "Show Overlay"
        tbSloper.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbSloper.Id = 10
        tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), Image)
        tbSloper.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbSloper.ItemAppearance.Normal.Options.UseFont = True
        tbSloper.Name = "tbSloper"
        tbSloper.Tag = "tbSloper"
        tbView.Caption = "View"
        tbView.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbView.Id = 5
        tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), Image)
        tbView.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbView.ItemAppearance.Normal.Options.UseFont = True
        tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbZoomAll, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbZoomWin, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbFullScreen, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbDecimal, "", True, True, True, 0, Nothing, BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(BarLinkUserDefines.PaintStyle, tbEase, BarItemPaintStyle.CaptionGlyph)})
        tbView.Name = "tbView"
        tbZoomAll.Caption = "Zoom All"
        tbZoomAll.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbZoomAll.Id = 0
        tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), Image)
        tbZoomAll.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        tbZoomAll.Name = "tbZoomAll"
        tbZoomAll.Tag = "tbZoomAll"
        tbZoomWin.Caption = "Zoom Window"
        tbZoomWin.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbZoomWin.Id = 1
        tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), Image)
        tbZoomWin.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        tbZoomWin.Name = "tbZoomWin"
        tbZoomWin.Tag = "tbZoomWin"
        tbFullScreen.Caption = "Full Screen"
        tbFullScreen.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbFullScreen.Id = 2
        tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), Image)
        tbFullScreen.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        tbFullScreen.Name = "tbFullScreen"
        tbFullScreen.Tag = "tbFullScreen"
        tbDecimal.Caption = "Decimal Chart"
        tbDecimal.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbDecimal.Id = 3
        tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), Image)
        tbDecimal.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        tbDecimal.Name = "tbDecimal"
        tbDecimal.Tag = "tbDecimal"
        tbEase.Caption = "Ease Chart"
        tbEase.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbEase.Id = 4
        tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), Image)
        tbEase.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbEase.ItemAppearance.Normal.Options.UseFont = True
        tbEase.Name = "tbEase"
        tbEase.Tag = "tbEase"
        tbSave.Caption = "Save"
        tbSave.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbSave.Id = 11
        tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), Image)
        tbSave.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbSave.ItemAppearance.Normal.Options.UseFont = True
        tbSave.Name = "tbSave"
        tbSave.Tag = "tbSave"
        tbPrint.Caption = "Print"
        tbPrint.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbPrint.Id = 12
        tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), Image)
        tbPrint.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbPrint.ItemAppearance.Normal.Options.UseFont = True
        tbPrint.Name = "tbPrint"
        tbPrint.Tag = "tbPrint"
        tbHelp.Caption = "Help"
        tbHelp.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbHelp.Id = 13
        tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), Image)
        tbHelp.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbHelp.ItemAppearance.Normal.Options.UseFont = True
        tbHelp.Name = "tbHelp"
        tbHelp.Tag = "tbHelp"
        tbCalc.Caption = "Calc:"
        tbCalc.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbCalc.Edit = RepositoryItemCalcEdit1
        tbCalc.Id = 15
        tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), Image)
        tbCalc.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        tbCalc.ItemAppearance.Normal.Options.UseFont = True
        tbCalc.Name = "tbCalc"
        RepositoryItemCalcEdit1.AutoHeight = False
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(ButtonPredefines.Combo)})
        RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        barDockControlTop.CausesValidation = False
        barDockControlTop.Dock = DockStyle.Top
        barDockControlTop.Location = New Point(0, 0)
        barDockControlTop.Manager = barTools
        barDockControlTop.Size = New Size(1413, 50)
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = DockStyle.Bottom
        barDockControlBottom.Location = New Point(0, 812)
        barDockControlBottom.Manager = barTools
        barDockControlBottom.Size = New Size(1413, 0)
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = DockStyle.Left
        barDockControlLeft.Location = New Point(0, 50)
        barDockControlLeft.Manager = barTools
        barDockControlLeft.Size = New Size(0, 762)
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = DockStyle.Right
        barDockControlRight.Location = New Point(1413, 50)
        barDockControlRight.Manager = barTools
        barDockControlRight.Size = New Size(0, 762)
        ToolTipController1.Appearance.Font = New Font("Verdana", 14.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ToolTipController1.Appearance.Options.UseFont = True
        ToolTipController1.ToolTipAnchor = ToolTipAnchor.Cursor
        ToolTipController1.ToolTipLocation = ToolTipLocation.RightTop
        ToolTipController1.ToolTipStyle = ToolTipStyle.Windows7
        ToolTipController1.ToolTipType = ToolTipType.SuperTip
        Appearance.BackColor = Color.White
        Appearance.Options.UseBackColor = True
        Appearance.Options.UseFont = True
        AutoScaleDimensions = New SizeF(7.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New Size(1413, 812)
        ControlBox = False
        Controls.Add(TableLayoutPanel1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MinimizeBox = False
        Name = "frmSkirts"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Skirts"
        WindowState = FormWindowState.Maximized
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        CType(tabPatterns, ComponentModel.ISupportInitialize).EndInit()
        tabPatterns.ResumeLayout(False)
        tabPatt.ResumeLayout(False)
        TableLayoutPanel2.ResumeLayout(False)
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        tabSummary.ResumeLayout(False)
        CType(GroupControl51, ComponentModel.ISupportInitialize).EndInit()
        GroupControl51.ResumeLayout(False)
        tabDefaults.ResumeLayout(False)
        CType(GroupControl18, ComponentModel.ISupportInitialize).EndInit()
        GroupControl18.ResumeLayout(False)
        tabDimensions.ResumeLayout(False)
        CType(GroupControl19, ComponentModel.ISupportInitialize).EndInit()
        GroupControl19.ResumeLayout(False)
        XtraScrollableControl1.ResumeLayout(False)
        CType(tabAll, ComponentModel.ISupportInitialize).EndInit()
        tabAll.ResumeLayout(False)
        XtraTabPage1.ResumeLayout(False)
        CType(optWaist10.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl10, ComponentModel.ISupportInitialize).EndInit()
        GroupControl10.ResumeLayout(False)
        XtraScrollableControl12.ResumeLayout(False)
        CType(optFlounce5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFlounce4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFlounce3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFlounce2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFlounce1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl9, ComponentModel.ISupportInitialize).EndInit()
        GroupControl9.ResumeLayout(False)
        XtraScrollableControl9.ResumeLayout(False)
        CType(optWrapShape6.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWrapShape5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWrapShape4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWrapShape3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWrapShape2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWrapShape1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpUClosure, ComponentModel.ISupportInitialize).EndInit()
        grpUClosure.ResumeLayout(False)
        XtraScrollableControl5.ResumeLayout(False)
        CType(optClosure0.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure10.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure9.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optClosure1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl4, ComponentModel.ISupportInitialize).EndInit()
        GroupControl4.ResumeLayout(False)
        XtraScrollableControl3.ResumeLayout(False)
        CType(optGores2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optGores1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl5, ComponentModel.ISupportInitialize).EndInit()
        GroupControl5.ResumeLayout(False)
        XtraScrollableControl6.ResumeLayout(False)
        CType(optTiers3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optTiers2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optTiers1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl11, ComponentModel.ISupportInitialize).EndInit()
        GroupControl11.ResumeLayout(False)
        XtraScrollableControl13.ResumeLayout(False)
        CType(optWaist7.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist11.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist9.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist6.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optWaist1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl17, ComponentModel.ISupportInitialize).EndInit()
        GroupControl17.ResumeLayout(False)
        XtraScrollableControl16.ResumeLayout(False)
        CType(optBWaistDarts3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optBWaistDarts2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optBWaistDarts1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl16, ComponentModel.ISupportInitialize).EndInit()
        GroupControl16.ResumeLayout(False)
        XtraScrollableControl15.ResumeLayout(False)
        CType(optFWaistDarts3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFWaistDarts2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optFWaistDarts1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl12, ComponentModel.ISupportInitialize).EndInit()
        GroupControl12.ResumeLayout(False)
        XtraScrollableControl59.ResumeLayout(False)
        CType(optSkirtLength5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtLength4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtLength3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtLength2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtLength1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpHemSweep, ComponentModel.ISupportInitialize).EndInit()
        grpHemSweep.ResumeLayout(False)
        XtraScrollableControl10.ResumeLayout(False)
        CType(optHemSweep3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optHemSweep2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optHemSweep1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpUYoke, ComponentModel.ISupportInitialize).EndInit()
        grpUYoke.ResumeLayout(False)
        XtraScrollableControl8.ResumeLayout(False)
        CType(optSkirtYoke7.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke6.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optSkirtYoke1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpStyle, ComponentModel.ISupportInitialize).EndInit()
        grpStyle.ResumeLayout(False)
        XtraScrollableControl17.ResumeLayout(False)
        CType(optStyle11.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle24.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle26.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle27.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle25.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle23.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle21.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle18.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle14.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle17.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle16.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle20.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle19.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle8.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle22.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle15.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle6.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle7.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle12.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle9.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle10.Properties, ComponentModel.ISupportInitialize).EndInit()
        XtraTabPage4.ResumeLayout(False)
        CType(GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        XtraScrollableControl61.ResumeLayout(False)
        XtraScrollableControl61.PerformLayout()
        CType(cmbPktWidth1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPktHeight1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPocket1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPktWidth2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPktHeight2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPocket8.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPocket2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbPktWidth3.Properties, ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
