Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optStyle14.Tag = "14"
        Me.optStyle14.Visible = False
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(174, 222)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 40)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 125
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'optBodLength2
        '
        Me.optBodLength2.Location = New System.Drawing.Point(33, 342)
        Me.optBodLength2.Name = "optBodLength2"
        Me.optBodLength2.Properties.Caption = "Midriff Waist"
        Me.optBodLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength2.Properties.RadioGroupIndex = 1
        Me.optBodLength2.Size = New System.Drawing.Size(101, 19)
        Me.optBodLength2.TabIndex = 2
        Me.optBodLength2.TabStop = False
        Me.optBodLength2.Tag = "2"
        Me.optBodLength2.Visible = False
        '
        'optFNeck23
        '
        Me.optFNeck23.Location = New System.Drawing.Point(42, 297)
        Me.optFNeck23.Name = "optFNeck23"
        Me.optFNeck23.Properties.Caption = "Sabrina"
        Me.optFNeck23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck23.Properties.RadioGroupIndex = 1
        Me.optFNeck23.Size = New System.Drawing.Size(76, 19)
        Me.optFNeck23.TabIndex = 19
        Me.optFNeck23.TabStop = False
        Me.optFNeck23.Tag = "23"
        Me.optFNeck23.Visible = False
        '
        'optDressSkirt19
        '
        Me.optDressSkirt19.Location = New System.Drawing.Point(174, 143)
        Me.optDressSkirt19.Name = "optDressSkirt19"
        Me.optDressSkirt19.Properties.Caption = "Side Panel"
        Me.optDressSkirt19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDressSkirt19.Properties.RadioGroupIndex = 1
        Me.optDressSkirt19.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt19.TabIndex = 15
        Me.optDressSkirt19.TabStop = False
        Me.optDressSkirt19.Tag = "19"
        Me.optDressSkirt19.Visible = False
        '
        'optFNeck20
        '
        Me.optFNeck20.Location = New System.Drawing.Point(47, 316)
        Me.optFNeck20.Name = "optFNeck20"
        Me.optFNeck20.Properties.Caption = "Cowl"
        Me.optFNeck20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck20.Properties.RadioGroupIndex = 1
        Me.optFNeck20.Size = New System.Drawing.Size(71, 19)
        Me.optFNeck20.TabIndex = 22
        Me.optFNeck20.TabStop = False
        Me.optFNeck20.Tag = "20"
        Me.optFNeck20.Visible = False
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(42, 74)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Caption = "Asian"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(70, 19)
        Me.optStyle17.TabIndex = 21
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        Me.optStyle17.Visible = False
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(42, 224)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Caption = "Funnel"
        Me.optFNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck7.TabIndex = 5
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        Me.optFNeck7.Visible = False
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(42, 49)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Caption = "Off Shoulder"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(105, 19)
        Me.optStyle15.TabIndex = 19
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        Me.optStyle15.Visible = False
        '
        'optSleeve33
        '
        Me.optSleeve33.Location = New System.Drawing.Point(171, 105)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Caption = "Peasant"
        Me.optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(80, 19)
        Me.optSleeve33.TabIndex = 38
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "24"
        Me.optSleeve33.Visible = False
        '
        'optFNeck22
        '
        Me.optFNeck22.Location = New System.Drawing.Point(58, 362)
        Me.optFNeck22.Name = "optFNeck22"
        Me.optFNeck22.Properties.Caption = "Straight"
        Me.optFNeck22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck22.Properties.RadioGroupIndex = 1
        Me.optFNeck22.Size = New System.Drawing.Size(76, 19)
        Me.optFNeck22.TabIndex = 24
        Me.optFNeck22.TabStop = False
        Me.optFNeck22.Tag = "22"
        Me.optFNeck22.Visible = False
        '
        'optFNeck15
        '
        Me.optFNeck15.Location = New System.Drawing.Point(42, 243)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Caption = "Built Up"
        Me.optFNeck15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck15.TabIndex = 15
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        Me.optFNeck15.Visible = False
        '
        'optSleeve32
        '
        Me.optSleeve32.Location = New System.Drawing.Point(171, 86)
        Me.optSleeve32.Name = "optSleeve32"
        Me.optSleeve32.Properties.Caption = "Kimono"
        Me.optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve32.Properties.RadioGroupIndex = 1
        Me.optSleeve32.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve32.TabIndex = 37
        Me.optSleeve32.TabStop = False
        Me.optSleeve32.Tag = "23"
        Me.optSleeve32.Visible = False
        '
        'optFNeck25
        '
        Me.optFNeck25.Location = New System.Drawing.Point(54, 408)
        Me.optFNeck25.Name = "optFNeck25"
        Me.optFNeck25.Properties.Caption = "Shirred"
        Me.optFNeck25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck25.Properties.RadioGroupIndex = 1
        Me.optFNeck25.Size = New System.Drawing.Size(72, 19)
        Me.optFNeck25.TabIndex = 26
        Me.optFNeck25.TabStop = False
        Me.optFNeck25.Tag = "25"
        Me.optFNeck25.Visible = False
        '
        'optSleeve30
        '
        Me.optSleeve30.Location = New System.Drawing.Point(171, 46)
        Me.optSleeve30.Name = "optSleeve30"
        Me.optSleeve30.Properties.Caption = "Raglan"
        Me.optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve30.Properties.RadioGroupIndex = 1
        Me.optSleeve30.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve30.TabIndex = 35
        Me.optSleeve30.TabStop = False
        Me.optSleeve30.Tag = "21"
        Me.optSleeve30.Visible = False
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(42, 149)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Caption = "Criss Cross"
        Me.optStyle19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(92, 19)
        Me.optStyle19.TabIndex = 18
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        Me.optStyle19.Visible = False
        '
        'optSleeve31
        '
        Me.optSleeve31.Location = New System.Drawing.Point(171, 66)
        Me.optSleeve31.Name = "optSleeve31"
        Me.optSleeve31.Properties.Caption = "Dolman"
        Me.optSleeve31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve31.Properties.RadioGroupIndex = 1
        Me.optSleeve31.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve31.TabIndex = 36
        Me.optSleeve31.TabStop = False
        Me.optSleeve31.Tag = "22"
        Me.optSleeve31.Visible = False
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(42, 169)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Caption = "Twist"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(58, 19)
        Me.optStyle20.TabIndex = 18
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        Me.optStyle20.Visible = False
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(42, 194)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Caption = "Pinafore"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(84, 19)
        Me.optStyle18.TabIndex = 17
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        Me.optStyle18.Visible = False
        '
        'optFNeck24
        '
        Me.optFNeck24.Location = New System.Drawing.Point(54, 389)
        Me.optFNeck24.Name = "optFNeck24"
        Me.optFNeck24.Properties.Caption = "Pleated"
        Me.optFNeck24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck24.Properties.RadioGroupIndex = 1
        Me.optFNeck24.Size = New System.Drawing.Size(72, 19)
        Me.optFNeck24.TabIndex = 25
        Me.optFNeck24.TabStop = False
        Me.optFNeck24.Tag = "24"
        Me.optFNeck24.Visible = False
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(42, 99)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Caption = "Pinafore"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(76, 19)
        Me.optStyle16.TabIndex = 20
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        Me.optStyle16.Visible = False
        '
        'scrollHeader
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.scrollHeader, 2)
        Me.scrollHeader.Controls.Add(Me.lblSepHorz)
        Me.scrollHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollHeader.Location = New System.Drawing.Point(3, 3)
        Me.scrollHeader.Name = "scrollHeader"
        Me.scrollHeader.Size = New System.Drawing.Size(1645, 14)
        Me.scrollHeader.TabIndex = 21
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1645, 2)
        Me.lblSepHorz.TabIndex = 20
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnInfants, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses, Me.btnSwimwear, Me.btnToddlers})
        Me.barTools.MaxItemId = 30
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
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
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnInfants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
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
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Tops"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDresses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Tag = "3"
        '
        'btnJackets
        '
        Me.btnJackets.Caption = "Jackets"
        Me.btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJackets.Id = 20
        Me.btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJackets.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Tag = "4"
        '
        'btnJumpsuits
        '
        Me.btnJumpsuits.Caption = "Jumpsuits"
        Me.btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJumpsuits.Id = 21
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Tag = "5"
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
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        '
        'btnSwimwear
        '
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 28
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        '
        'btnToddlers
        '
        Me.btnToddlers.Caption = "Toddlers"
        Me.btnToddlers.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnToddlers.Id = 29
        Me.btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToddlers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnToddlers.Tag = "14"
        '
        'btnInfants
        '
        Me.btnInfants.Caption = "Infants"
        Me.btnInfants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnInfants.Id = 23
        Me.btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInfants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnInfants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfants.Name = "btnInfants"
        Me.btnInfants.Tag = "13"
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
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1651, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 905)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1651, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 855)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1651, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 855)
        '
        'frmDresses
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1651, 905)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmDresses"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dresses"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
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
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.GroupControl30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl30.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.optClosure17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFNeck.ResumeLayout(False)
        Me.scrollFNeck.ResumeLayout(False)
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKimono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKimono.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.optKimonoStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKimonoStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpYokes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpYokes.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        CType(Me.optYokeSeam5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBNeck.ResumeLayout(False)
        CType(Me.optBNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scrollBNeck.ResumeLayout(False)
        CType(Me.optBNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSideseam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSideseam.ResumeLayout(False)
        Me.XtraScrollableControl44.ResumeLayout(False)
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.XtraScrollableControl55.ResumeLayout(False)
        CType(Me.optBodLength0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUClosure.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optClosure8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl26.ResumeLayout(False)
        Me.XtraScrollableControl68.ResumeLayout(False)
        CType(Me.optBWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        Me.XtraScrollableControl67.ResumeLayout(False)
        CType(Me.optFWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
