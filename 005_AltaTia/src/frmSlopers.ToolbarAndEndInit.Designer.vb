Partial Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSlopers))
        XtraScrollableControl44.Controls.Add(cmbShoulderHeight)
        XtraScrollableControl44.Controls.Add(LabelControl81)
        XtraScrollableControl44.Controls.Add(cmbShoulderLength)
        XtraScrollableControl44.Controls.Add(LabelControl80)
        XtraScrollableControl44.Controls.Add(cmbArmhole)
        XtraScrollableControl44.Controls.Add(LabelControl82)
        XtraScrollableControl44.Controls.Add(LabelControl77)
        XtraScrollableControl44.Controls.Add(cmbSideArmPoint)
        XtraScrollableControl44.Dock = DockStyle.Fill
        XtraScrollableControl44.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        XtraScrollableControl44.Location = New Point(2, 22)
        XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl44.Name = "XtraScrollableControl44"
        XtraScrollableControl44.Size = New Size(192, 124)
        XtraScrollableControl44.TabIndex = 0
        cmbShoulderHeight.Location = New Point(118, 91)
        cmbShoulderHeight.Name = "cmbShoulderHeight"
        cmbShoulderHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderHeight.Size = New Size(63, 20)
        cmbShoulderHeight.TabIndex = 135
        LabelControl81.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl81.Appearance.Options.UseFont = True
        LabelControl81.Location = New Point(9, 94)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New Size(96, 13)
        LabelControl81.TabIndex = 134
        LabelControl81.Text = "Shoulder Height:"
        cmbShoulderLength.Location = New Point(118, 62)
        cmbShoulderLength.Name = "cmbShoulderLength"
        cmbShoulderLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderLength.Size = New Size(63, 20)
        cmbShoulderLength.TabIndex = 39
        LabelControl80.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New Point(8, 65)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New Size(98, 13)
        LabelControl80.TabIndex = 38
        LabelControl80.Text = "Shoulder Length:"
        cmbArmhole.Location = New Point(118, 36)
        cmbArmhole.Name = "cmbArmhole"
        cmbArmhole.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbArmhole.Properties.Appearance.Options.UseFont = True
        cmbArmhole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbArmhole.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbArmhole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbArmhole.Size = New Size(63, 20)
        cmbArmhole.TabIndex = 33
        LabelControl82.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl82.Appearance.Options.UseFont = True
        LabelControl82.Location = New Point(9, 39)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New Size(91, 13)
        LabelControl82.TabIndex = 32
        LabelControl82.Text = "Armhole Depth:"
        LabelControl77.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl77.Appearance.Options.UseFont = True
        LabelControl77.Location = New Point(9, 13)
        LabelControl77.Name = "LabelControl77"
        LabelControl77.Size = New Size(95, 13)
        LabelControl77.TabIndex = 23
        LabelControl77.Text = "Sideseam Move:"
        cmbSideArmPoint.Location = New Point(118, 10)
        cmbSideArmPoint.Name = "cmbSideArmPoint"
        cmbSideArmPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbSideArmPoint.Properties.Appearance.Options.UseFont = True
        cmbSideArmPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideArmPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideArmPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideArmPoint.Size = New Size(63, 20)
        cmbSideArmPoint.TabIndex = 22
        lblSepHorz.Appearance.BackColor = Color.Gainsboro
        lblSepHorz.Appearance.Options.UseBackColor = True
        lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        TableLayoutPanel1.SetColumnSpan(lblSepHorz, 2)
        lblSepHorz.Dock = DockStyle.Top
        lblSepHorz.Location = New Point(3, 3)
        lblSepHorz.Name = "lblSepHorz"
        lblSepHorz.Size = New Size(1307, 2)
        lblSepHorz.TabIndex = 21
        'barTools
        '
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
        '
        'Bar1
        '
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DisableClose = True
        Bar1.OptionsBar.DisableCustomization = True
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.DrawSizeGrip = True
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        mnuGarments.Caption = "Garments"
        mnuGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        mnuGarments.Id = 18
        mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), Image)
        mnuGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(btnDresses), New DevExpress.XtraBars.LinkPersistInfo(btnJackets), New DevExpress.XtraBars.LinkPersistInfo(btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(btnPants), New DevExpress.XtraBars.LinkPersistInfo(btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(btnInfants), New DevExpress.XtraBars.LinkPersistInfo(btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), Image)
        btnFitGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        '
        'btnBlouses
        '
        btnBlouses.Caption = "Tops"
        btnBlouses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnBlouses.Id = 27
        btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), Image)
        btnBlouses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        btnBlouses.Name = "btnBlouses"
        btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        btnDresses.Caption = "Dresses"
        btnDresses.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnDresses.Id = 19
        btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), Image)
        btnDresses.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnDresses.ItemAppearance.Normal.Options.UseFont = True
        btnDresses.Name = "btnDresses"
        btnDresses.Tag = "3"
        '
        'btnJackets
        '
        btnJackets.Caption = "Jackets"
        btnJackets.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJackets.Id = 20
        btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), Image)
        btnJackets.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnJackets.ItemAppearance.Normal.Options.UseFont = True
        btnJackets.Name = "btnJackets"
        btnJackets.Tag = "4"
        '
        'btnJumpsuits
        '
        btnJumpsuits.Caption = "Jumpsuits"
        btnJumpsuits.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJumpsuits.Id = 21
        btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), Image)
        btnJumpsuits.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        btnJumpsuits.Name = "btnJumpsuits"
        btnJumpsuits.Tag = "5"
        '
        'btnPants
        '
        btnPants.Caption = "Pants"
        btnPants.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnPants.Id = 22
        btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), Image)
        btnPants.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnPants.ItemAppearance.Normal.Options.UseFont = True
        btnPants.Name = "btnPants"
        btnPants.Tag = "6"
        '
        'btnSkirts
        '
        btnSkirts.Caption = "Skirts"
        btnSkirts.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSkirts.Id = 24
        btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), Image)
        btnSkirts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        btnSkirts.Name = "btnSkirts"
        btnSkirts.Tag = "8"
        '
        'btnSwimwear
        '
        btnSwimwear.Caption = "Swimwear"
        btnSwimwear.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSwimwear.Id = 28
        btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), Image)
        btnSwimwear.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        btnSwimwear.Name = "btnSwimwear"
        btnSwimwear.Tag = "12"
        '
        'btnToddlers
        '
        btnToddlers.Caption = "Toddlers"
        btnToddlers.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnToddlers.Id = 29
        btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), Image)
        btnToddlers.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        btnToddlers.Name = "btnToddlers"
        btnToddlers.Tag = "14"
        '
        'btnInfants
        '
        btnInfants.Caption = "Infants"
        btnInfants.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnInfants.Id = 23
        btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), Image)
        btnInfants.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnInfants.ItemAppearance.Normal.Options.UseFont = True
        btnInfants.Name = "btnInfants"
        btnInfants.Tag = "13"
        '
        'btnAccessories
        '
        btnAccessories.Caption = "Accessories"
        btnAccessories.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnAccessories.Id = 25
        btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), Image)
        btnAccessories.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        btnAccessories.Name = "btnAccessories"
        btnAccessories.Tag = "9"
        '
        'tbHome
        '
        tbHome.Caption = "Home"
        tbHome.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbHome.Id = 6
        tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), Image)
        tbHome.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbHome.ItemAppearance.Normal.Options.UseFont = True
        tbHome.Name = "tbHome"
        tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        tbCharts.Caption = "Charts"
        tbCharts.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbCharts.Id = 7
        tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), Image)
        tbCharts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbCharts.ItemAppearance.Normal.Options.UseFont = True
        tbCharts.Name = "tbCharts"
        tbCharts.Tag = "tbCharts"
        '
        'tbDefaults
        '
        tbDefaults.Caption = "Defaults"
        tbDefaults.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbDefaults.Id = 8
        tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), Image)
        tbDefaults.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        tbDefaults.Name = "tbDefaults"
        tbDefaults.Tag = "tbDefaults"
        '
        'tbView
        '
        tbView.Caption = "View"
        tbView.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbView.Id = 5
        tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), Image)
        tbView.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbView.ItemAppearance.Normal.Options.UseFont = True
        tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        tbView.Name = "tbView"
        '
        'tbZoomAll
        '
        tbZoomAll.Caption = "Zoom All"
        tbZoomAll.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbZoomAll.Id = 0
        tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), Image)
        tbZoomAll.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        tbZoomAll.Name = "tbZoomAll"
        tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        tbZoomWin.Caption = "Zoom Window"
        tbZoomWin.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbZoomWin.Id = 1
        tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), Image)
        tbZoomWin.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        tbZoomWin.Name = "tbZoomWin"
        tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        tbFullScreen.Caption = "Full Screen"
        tbFullScreen.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbFullScreen.Id = 2
        tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), Image)
        tbFullScreen.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        tbFullScreen.Name = "tbFullScreen"
        tbFullScreen.Tag = "tbFullScreen"
        '
        'tbDecimal
        '
        tbDecimal.Caption = "Decimal Chart"
        tbDecimal.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbDecimal.Id = 3
        tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), Image)
        tbDecimal.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        tbDecimal.Name = "tbDecimal"
        tbDecimal.Tag = "tbDecimal"
        '
        'tbEase
        '
        tbEase.Caption = "Ease Chart"
        tbEase.CategoryGuid = New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        tbEase.Id = 4
        tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), Image)
        tbEase.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbEase.ItemAppearance.Normal.Options.UseFont = True
        tbEase.Name = "tbEase"
        tbEase.Tag = "tbEase"
        '
        'tbSave
        '
        tbSave.Caption = "Save"
        tbSave.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbSave.Id = 11
        tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), Image)
        tbSave.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbSave.ItemAppearance.Normal.Options.UseFont = True
        tbSave.Name = "tbSave"
        tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        tbPrint.Caption = "Print"
        tbPrint.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbPrint.Id = 12
        tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), Image)
        tbPrint.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbPrint.ItemAppearance.Normal.Options.UseFont = True
        tbPrint.Name = "tbPrint"
        tbPrint.Tag = "tbPrint"
        '
        'tbHelp
        '
        tbHelp.Caption = "Help"
        tbHelp.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbHelp.Id = 13
        tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), Image)
        tbHelp.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbHelp.ItemAppearance.Normal.Options.UseFont = True
        tbHelp.Name = "tbHelp"
        tbHelp.Tag = "tbHelp"
        '
        'tbCalc
        '
        tbCalc.Caption = "Calc:"
        tbCalc.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbCalc.Edit = RepositoryItemCalcEdit1
        tbCalc.Id = 15
        tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), Image)
        tbCalc.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tbCalc.ItemAppearance.Normal.Options.UseFont = True
        tbCalc.Name = "tbCalc"
        '
        'RepositoryItemCalcEdit1
        '
        RepositoryItemCalcEdit1.AutoHeight = False
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'barDockControlTop
        '
        barDockControlTop.CausesValidation = False
        barDockControlTop.Dock = DockStyle.Top
        barDockControlTop.Location = New Point(0, 0)
        barDockControlTop.Manager = barTools
        barDockControlTop.Size = New Size(1313, 50)
        '
        'barDockControlBottom
        '
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = DockStyle.Bottom
        barDockControlBottom.Location = New Point(0, 754)
        barDockControlBottom.Manager = barTools
        barDockControlBottom.Size = New Size(1313, 0)
        '
        'barDockControlLeft
        '
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = DockStyle.Left
        barDockControlLeft.Location = New Point(0, 50)
        barDockControlLeft.Manager = barTools
        barDockControlLeft.Size = New Size(0, 704)
        '
        'barDockControlRight
        '
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = DockStyle.Right
        barDockControlRight.Location = New Point(1313, 50)
        barDockControlRight.Manager = barTools
        barDockControlRight.Size = New Size(0, 704)
        '
        'tbSloper
        '
        tbSloper.Caption = "Show Overlay"
        tbSloper.CategoryGuid = New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        tbSloper.Id = 10
        tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), Image)
        tbSloper.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        tbSloper.ItemAppearance.Normal.Options.UseFont = True
        tbSloper.Name = "tbSloper"
        tbSloper.Tag = "tbSloper"
        tbSloper.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ToolTipController1
        '
        ToolTipController1.Appearance.Font = New Font("Verdana", 14.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ToolTipController1.Appearance.Options.UseFont = True
        ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Cursor
        ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
        ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'frmSlopers
        '
        Appearance.Options.UseFont = True
        AutoScaleMode = AutoScaleMode.None
        ClientSize = New Size(1313, 754)
        ControlBox = False
        Controls.Add(TableLayoutPanel1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MinimizeBox = False
        Name = "frmSlopers"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Fitting Garments"
        WindowState = FormWindowState.Maximized
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        CType(tabPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        tabPatterns.ResumeLayout(False)
        tabPatt.ResumeLayout(False)
        TableLayoutPanel2.ResumeLayout(False)
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        tabSummary.ResumeLayout(False)
        CType(GroupControl51, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl51.ResumeLayout(False)
        tabDefaults.ResumeLayout(False)
        CType(GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl12.ResumeLayout(False)
        tabDimensions.ResumeLayout(False)
        CType(GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl15.ResumeLayout(False)
        XtraScrollableControl1.ResumeLayout(False)
        CType(tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        tabAll.ResumeLayout(False)
        tabStyle.ResumeLayout(False)
        CType(picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picStylePicFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picStylePicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        grpStyle.ResumeLayout(False)
        XtraScrollableControl2.ResumeLayout(False)
        CType(optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl17.ResumeLayout(False)
        XtraScrollableControl16.ResumeLayout(False)
        CType(optBWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optBWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optBWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl16.ResumeLayout(False)
        XtraScrollableControl15.ResumeLayout(False)
        CType(optFWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optFWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optFWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpBCrotch, System.ComponentModel.ISupportInitialize).EndInit()
        grpBCrotch.ResumeLayout(False)
        XtraScrollableControl6.ResumeLayout(False)
        CType(chkWildCut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tabSettings.ResumeLayout(False)
        tabSettings.PerformLayout()
        CType(GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl25.ResumeLayout(False)
        XtraScrollableControl4.ResumeLayout(False)
        XtraScrollableControl4.PerformLayout()
        CType(seBNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seBNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl24, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl24.ResumeLayout(False)
        XtraScrollableControl24.ResumeLayout(False)
        XtraScrollableControl24.PerformLayout()
        CType(seBPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seBPantUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFPantUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        XtraScrollableControl48.ResumeLayout(False)
        XtraScrollableControl48.PerformLayout()
        CType(seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        XtraScrollableControl3.ResumeLayout(False)
        XtraScrollableControl3.PerformLayout()
        CType(cmbBDartPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFDartPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl42, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl42.ResumeLayout(False)
        XtraScrollableControl41.ResumeLayout(False)
        XtraScrollableControl41.PerformLayout()
        CType(cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl37.ResumeLayout(False)
        XtraScrollableControl36.ResumeLayout(False)
        XtraScrollableControl36.PerformLayout()
        CType(cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl36.ResumeLayout(False)
        XtraScrollableControl35.ResumeLayout(False)
        XtraScrollableControl35.PerformLayout()
        CType(cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        XtraScrollableControl49.ResumeLayout(False)
        XtraScrollableControl49.PerformLayout()
        CType(cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbBCrotchExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFCrotchExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbHipShape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbLowWaist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCbDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCfDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSsMove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl44, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl44.ResumeLayout(False)
        XtraScrollableControl43.ResumeLayout(False)
        XtraScrollableControl43.PerformLayout()
        CType(cmbCrotchEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl43, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl43.ResumeLayout(False)
        XtraScrollableControl42.ResumeLayout(False)
        XtraScrollableControl42.PerformLayout()
        CType(cmbSeams.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl45, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl45.ResumeLayout(False)
        XtraScrollableControl44.ResumeLayout(False)
        XtraScrollableControl44.PerformLayout()
        CType(cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
