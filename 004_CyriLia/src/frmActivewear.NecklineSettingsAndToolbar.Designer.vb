Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        Me.cmbRaiseWaistline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRaiseWaistline.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRaiseWaistline.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRaiseWaistline.Size = New System.Drawing.Size(63, 20)
        Me.cmbRaiseWaistline.TabIndex = 30
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.Location = New System.Drawing.Point(6, 135)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl80.TabIndex = 27
        Me.LabelControl80.Text = "Shoulder Length:"
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Location = New System.Drawing.Point(6, 272)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl61.TabIndex = 25
        Me.LabelControl61.Text = "Button Size:"
        Me.lblRaise.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaise.Appearance.Options.UseFont = True
        Me.lblRaise.Location = New System.Drawing.Point(6, 231)
        Me.lblRaise.Name = "lblRaise"
        Me.lblRaise.Size = New System.Drawing.Size(91, 13)
        Me.lblRaise.TabIndex = 24
        Me.lblRaise.Text = "Raise Waistline:"
        Me.LabelControl82.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl82.Appearance.Options.UseFont = True
        Me.LabelControl82.Location = New System.Drawing.Point(9, 69)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl82.TabIndex = 25
        Me.LabelControl82.Text = "Armhole Depth:"
        Me.GroupControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl42.Appearance.Options.UseBackColor = True
        Me.GroupControl42.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl42.AppearanceCaption.Options.UseFont = True
        Me.GroupControl42.Controls.Add(Me.XtraScrollableControl41)
        Me.GroupControl42.Location = New System.Drawing.Point(10, 258)
        Me.GroupControl42.Name = "GroupControl42"
        Me.GroupControl42.Size = New System.Drawing.Size(196, 139)
        Me.GroupControl42.TabIndex = 11
        Me.GroupControl42.Text = "Neckline Settings"
        Me.XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl41.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl41.Controls.Add(Me.cmbNeckPoint)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbNeckWidth)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbBNeckDepth)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl57)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl58)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl59)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl60)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbFNeckDepth)
        Me.XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl41.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl41.Name = "XtraScrollableControl41"
        Me.XtraScrollableControl41.Size = New System.Drawing.Size(192, 115)
        Me.XtraScrollableControl41.TabIndex = 0
        '
        'cmbNeckPoint
        '
        Me.cmbNeckPoint.Location = New System.Drawing.Point(117, 86)
        Me.cmbNeckPoint.Name = "cmbNeckPoint"
        Me.cmbNeckPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckPoint.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckPoint.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckPoint.TabIndex = 32
        '
        'cmbNeckWidth
        '
        Me.cmbNeckWidth.Location = New System.Drawing.Point(117, 60)
        Me.cmbNeckWidth.Name = "cmbNeckWidth"
        Me.cmbNeckWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckWidth.TabIndex = 31
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(117, 35)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBNeckDepth.TabIndex = 30
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(9, 89)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl57.TabIndex = 26
        Me.LabelControl57.Text = "Neck Point:"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(9, 63)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl58.TabIndex = 25
        Me.LabelControl58.Text = "Neck Width:"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(8, 38)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl59.TabIndex = 24
        Me.LabelControl59.Text = "Back Neck Depth:"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(8, 12)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl60.TabIndex = 23
        Me.LabelControl60.Text = "Front Neck Depth:"
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.EditValue = ""
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(117, 9)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFNeckDepth.TabIndex = 22
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Object
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'barTools
        '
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
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFoundation), New DevExpress.XtraBars.LinkPersistInfo(Me.btnActivewear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSkirts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        '
        'btnFoundation
        '
        Me.btnFoundation.Caption = "Foundation"
        Me.btnFoundation.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFoundation.Id = 19
        Me.btnFoundation.ImageOptions.Image = CType(resources.GetObject("btnFoundation.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFoundation.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoundation.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFoundation.Name = "btnFoundation"
        Me.btnFoundation.Tag = "10"
        '
        'btnActivewear
        '
        Me.btnActivewear.Caption = "Activewear"
        Me.btnActivewear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnActivewear.Id = 20
        Me.btnActivewear.ImageOptions.Image = CType(resources.GetObject("btnActivewear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnActivewear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnActivewear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnActivewear.Name = "btnActivewear"
        Me.btnActivewear.Tag = "11"
        '
        'btnPants
        '
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        '
        'btnSkirts
        '
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 28
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ImageOptions.ImageIndex = 8
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        '
        'btnSwimwear
        '
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 24
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        '
        'btnAccessories
        '
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        '
        'tbHome
        '
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        '
        'tbDefaults
        '
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        '
        'tbSloper
        '
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        '
        'tbView
        '
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        '
        'tbDecimal
        '
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        '
        'tbEase
        '
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        '
        'tbSave
        '
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        '
        'tbCalc
        '
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1676, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1044)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1676, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 994)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1676, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 994)
        '
        'frmActivewear
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1676, 1044)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frmActivewear.IconOptions.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmActivewear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activewear"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPatterns.ResumeLayout(False)
        Me.tabPatt.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl51.ResumeLayout(False)
        Me.tabDefaults.ResumeLayout(False)
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.grpBClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBClosure.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl24.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optSheathLength6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        Me.XtraScrollableControl58.ResumeLayout(False)
        CType(Me.optCbBack2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCbBack1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.optLDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegCut6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.optHemSweep3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl11.ResumeLayout(False)
        CType(Me.optHemSweep2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optHemSweep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl23.ResumeLayout(False)
        CType(Me.optBodiceStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl51.ResumeLayout(False)
        CType(Me.chkCasing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBNeck.ResumeLayout(False)
        CType(Me.optBNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.optBNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl41.ResumeLayout(False)
        Me.XtraScrollableControl40.ResumeLayout(False)
        CType(Me.optHemShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optHemShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFNeck.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.XtraScrollableControl44.ResumeLayout(False)
        CType(Me.chkCrotchPanel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLeotardLegStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl20.ResumeLayout(False)
        Me.XtraScrollableControl53.ResumeLayout(False)
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHemSweep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHemSweep.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        CType(Me.optBodLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUClosure.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        Me.tabDarts.PerformLayout()
        CType(Me.optBDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        Me.XtraScrollableControl20.PerformLayout()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShoulderDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl36.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUBDarts.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUFDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUFDarts.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        CType(Me.optFDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSleeve.ResumeLayout(False)
        CType(Me.grpSlvCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvCap.ResumeLayout(False)
        Me.XtraScrollableControl25.ResumeLayout(False)
        Me.XtraScrollableControl25.PerformLayout()
        CType(Me.cmbSleeveGathers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCapHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSleeve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSleeve.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.optSleeve40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve27.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
