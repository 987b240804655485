Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.LabelControl79.TabIndex = 108
        Me.LabelControl79.Text = "Hip Depth:"
        Me.LabelControl79.Visible = False
        Me.optSleeve33.Location = New System.Drawing.Point(174, 371)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Caption = "Peasant"
        Me.optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(80, 19)
        Me.optSleeve33.TabIndex = 38
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "24"
        Me.optSleeve33.Visible = False
        Me.optSleeve32.Location = New System.Drawing.Point(174, 352)
        Me.optSleeve32.Name = "optSleeve32"
        Me.optSleeve32.Properties.Caption = "Kimono"
        Me.optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve32.Properties.RadioGroupIndex = 1
        Me.optSleeve32.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve32.TabIndex = 37
        Me.optSleeve32.TabStop = False
        Me.optSleeve32.Tag = "23"
        Me.optSleeve32.Visible = False
        Me.optFNeck7.Location = New System.Drawing.Point(56, 62)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Caption = "Funnel"
        Me.optFNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(83, 19)
        Me.optFNeck7.TabIndex = 5
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        Me.optFNeck7.Visible = False
        Me.optSleeve30.Location = New System.Drawing.Point(174, 312)
        Me.optSleeve30.Name = "optSleeve30"
        Me.optSleeve30.Properties.Caption = "Raglan"
        Me.optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve30.Properties.RadioGroupIndex = 1
        Me.optSleeve30.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve30.TabIndex = 35
        Me.optSleeve30.TabStop = False
        Me.optSleeve30.Tag = "21"
        Me.optSleeve30.Visible = False
        Me.optSleeve31.Location = New System.Drawing.Point(174, 332)
        Me.optSleeve31.Name = "optSleeve31"
        Me.optSleeve31.Properties.Caption = "Dolman"
        Me.optSleeve31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve31.Properties.RadioGroupIndex = 1
        Me.optSleeve31.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve31.TabIndex = 36
        Me.optSleeve31.TabStop = False
        Me.optSleeve31.Tag = "22"
        Me.optSleeve31.Visible = False
        Me.optFNeck22.Location = New System.Drawing.Point(51, 180)
        Me.optFNeck22.Name = "optFNeck22"
        Me.optFNeck22.Properties.Caption = "Straight"
        Me.optFNeck22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck22.Properties.RadioGroupIndex = 1
        Me.optFNeck22.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck22.TabIndex = 24
        Me.optFNeck22.TabStop = False
        Me.optFNeck22.Tag = "22"
        Me.optFNeck22.Visible = False
        Me.optPeplum4.Enabled = False
        Me.optPeplum4.Location = New System.Drawing.Point(189, 62)
        Me.optPeplum4.Name = "optPeplum4"
        Me.optPeplum4.Properties.Caption = "Graduated"
        Me.optPeplum4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum4.Properties.RadioGroupIndex = 1
        Me.optPeplum4.Size = New System.Drawing.Size(90, 19)
        Me.optPeplum4.TabIndex = 2
        Me.optPeplum4.TabStop = False
        Me.optPeplum4.Tag = "4"
        Me.optPeplum4.Visible = False
        Me.optFNeck23.Location = New System.Drawing.Point(61, 241)
        Me.optFNeck23.Name = "optFNeck23"
        Me.optFNeck23.Properties.Caption = "Sabrina"
        Me.optFNeck23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck23.Properties.RadioGroupIndex = 1
        Me.optFNeck23.Size = New System.Drawing.Size(82, 19)
        Me.optFNeck23.TabIndex = 19
        Me.optFNeck23.TabStop = False
        Me.optFNeck23.Tag = "23"
        Me.optFNeck23.Visible = False
        Me.optHem3.Location = New System.Drawing.Point(189, 87)
        Me.optHem3.Name = "optHem3"
        Me.optHem3.Properties.Caption = "Graduated"
        Me.optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        Me.optHem3.Visible = False
        Me.optFNeck24.Location = New System.Drawing.Point(51, 199)
        Me.optFNeck24.Name = "optFNeck24"
        Me.optFNeck24.Properties.Caption = "Pleated"
        Me.optFNeck24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck24.Properties.RadioGroupIndex = 1
        Me.optFNeck24.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck24.TabIndex = 19
        Me.optFNeck24.TabStop = False
        Me.optFNeck24.Tag = "24"
        Me.optFNeck24.Visible = False
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl55)
        Me.GroupControl3.Location = New System.Drawing.Point(191, 174)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(131, 86)
        Me.GroupControl3.TabIndex = 31
        Me.GroupControl3.Text = "Pleats"
        Me.GroupControl3.Visible = False
        Me.XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl55.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl55.Controls.Add(Me.chkBKickPleat)
        Me.XtraScrollableControl55.Controls.Add(Me.chkFKickPleat)
        Me.XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl55.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl55.Name = "XtraScrollableControl55"
        Me.XtraScrollableControl55.Size = New System.Drawing.Size(127, 62)
        Me.XtraScrollableControl55.TabIndex = 0
        Me.chkBKickPleat.Enabled = False
        Me.chkBKickPleat.Location = New System.Drawing.Point(8, 28)
        Me.chkBKickPleat.Name = "chkBKickPleat"
        Me.chkBKickPleat.Properties.Caption = "Back Kick Pleat"
        Me.chkBKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkBKickPleat.TabIndex = 3
        Me.chkFKickPleat.Enabled = False
        Me.chkFKickPleat.Location = New System.Drawing.Point(8, 7)
        Me.chkFKickPleat.Name = "chkFKickPleat"
        Me.chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        Me.chkFKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkFKickPleat.TabIndex = 2
        Me.optFNeck15.Location = New System.Drawing.Point(56, 81)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Caption = "Built Up"
        Me.optFNeck15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(83, 19)
        Me.optFNeck15.TabIndex = 15
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        Me.optFNeck15.Visible = False
        Me.optFNeck25.Location = New System.Drawing.Point(51, 218)
        Me.optFNeck25.Name = "optFNeck25"
        Me.optFNeck25.Properties.Caption = "Shirred"
        Me.optFNeck25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck25.Properties.RadioGroupIndex = 1
        Me.optFNeck25.Size = New System.Drawing.Size(82, 19)
        Me.optFNeck25.TabIndex = 19
        Me.optFNeck25.TabStop = False
        Me.optFNeck25.Tag = "25"
        Me.optFNeck25.Visible = False
        Me.optFNeck20.Location = New System.Drawing.Point(61, 260)
        Me.optFNeck20.Name = "optFNeck20"
        Me.optFNeck20.Properties.Caption = "Cowl"
        Me.optFNeck20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck20.Properties.RadioGroupIndex = 1
        Me.optFNeck20.Size = New System.Drawing.Size(72, 19)
        Me.optFNeck20.TabIndex = 22
        Me.optFNeck20.TabStop = False
        Me.optFNeck20.Tag = "20"
        Me.optFNeck20.Visible = False
        Me.optStyle14.Location = New System.Drawing.Point(56, 111)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Caption = "Swing"
        Me.optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(70, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        Me.optStyle14.Visible = False
        Me.optStyle9.Location = New System.Drawing.Point(61, 155)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Caption = "Tank"
        Me.optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(70, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        Me.optStyle9.Visible = False
        Me.tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(604, 744)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition2
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(602, 700)
        Me.tabPatt.Text = "Patterns"
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.07692!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.92308!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(602, 700)
        Me.TableLayoutPanel2.TabIndex = 6
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(596, 421)
        Me.PanelControl1.TabIndex = 1
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(592, 417)
        Me.CAD1.TabIndex = 0
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(304, 430)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(295, 267)
        Me.PanelControl2.TabIndex = 2
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(291, 263)
        Me.CAD3.TabIndex = 0
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 430)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(295, 267)
        Me.PanelControl3.TabIndex = 3
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(291, 263)
        Me.CAD2.TabIndex = 0
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(610, 718)
        Me.tabSummary.Text = "Style Summary"
        Me.GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.Appearance.Options.UseFont = True
        Me.GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.webSummary)
        Me.GroupControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl51.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New System.Drawing.Size(610, 718)
        Me.GroupControl51.TabIndex = 117
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(606, 694)
        Me.webSummary.TabIndex = 1
        Me.webPrint.Location = New System.Drawing.Point(1053, 61)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        Me.tabDefaults.Controls.Add(Me.GroupControl12)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(610, 718)
        Me.tabDefaults.Text = "Defaults"
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.webFitDefaults)
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl12.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(610, 718)
        Me.GroupControl12.TabIndex = 10
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(606, 694)
        Me.webFitDefaults.TabIndex = 3
        Me.tabDimensions.Controls.Add(Me.GroupControl15)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(610, 718)
        Me.tabDimensions.Text = "Dimensions"
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.webDimensions)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(610, 718)
        Me.GroupControl15.TabIndex = 11
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(606, 694)
        Me.webDimensions.TabIndex = 3
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnInfants, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses, Me.btnSwimwear, Me.btnToddlers})
        Me.barTools.MaxItemId = 30
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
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
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnInfants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        Me.btnBlouses.Caption = "Tops"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDresses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Tag = "3"
        Me.btnJackets.Caption = "Jackets"
        Me.btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJackets.Id = 20
        Me.btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJackets.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Tag = "4"
        Me.btnJumpsuits.Caption = "Jumpsuits"
        Me.btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJumpsuits.Id = 21
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Tag = "5"
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 28
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        Me.btnToddlers.Caption = "Toddlers"
        Me.btnToddlers.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnToddlers.Id = 29
        Me.btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToddlers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnToddlers.Tag = "14"
        Me.btnInfants.Caption = "Infants"
        Me.btnInfants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnInfants.Id = 23
        Me.btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInfants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnInfants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfants.Name = "btnInfants"
        Me.btnInfants.Tag = "13"
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1451, 50)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 820)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1451, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 770)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1451, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 770)
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1451, 820)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmBlouses"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tops"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.scrollHeader.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.optClosure17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBClosure.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUClosure.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optClosure8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
