Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmSheaths))
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        XtraScrollableControl50.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl50.Location = New Point(2, 22)
        XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl50.Name = "XtraScrollableControl50"
        XtraScrollableControl50.Size = New Size(202, 100)
        XtraScrollableControl50.TabIndex = 0
        cmbSideHipPoint.Location = New Point(123, 61)
        cmbSideHipPoint.Name = "cmbSideHipPoint"
        cmbSideHipPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSideHipPoint.Properties.Appearance.Options.UseFont = True
        cmbSideHipPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideHipPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideHipPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideHipPoint.Size = New Size(63, 20)
        cmbSideHipPoint.TabIndex = 31
        cmbSideWaistPoint.Location = New Point(123, 36)
        cmbSideWaistPoint.Name = "cmbSideWaistPoint"
        cmbSideWaistPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSideWaistPoint.Properties.Appearance.Options.UseFont = True
        cmbSideWaistPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideWaistPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideWaistPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideWaistPoint.Size = New Size(63, 20)
        cmbSideWaistPoint.TabIndex = 30
        LabelControl75.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New Point(9, 64)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New Size(85, 13)
        LabelControl75.TabIndex = 25
        LabelControl75.Text = "Side/Hip Point:"
        LabelControl76.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl76.Appearance.Options.UseFont = True
        LabelControl76.Location = New Point(8, 39)
        LabelControl76.Name = "LabelControl76"
        LabelControl76.Size = New Size(98, 13)
        LabelControl76.TabIndex = 24
        LabelControl76.Text = "Side/Waist Point:"
        LabelControl77.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl77.Appearance.Options.UseFont = True
        LabelControl77.Location = New Point(8, 13)
        LabelControl77.Name = "LabelControl77"
        LabelControl77.Size = New Size(91, 13)
        LabelControl77.TabIndex = 23
        LabelControl77.Text = "Side/Arm Point:"
        cmbSideArmPoint.Location = New Point(123, 10)
        cmbSideArmPoint.Name = "cmbSideArmPoint"
        cmbSideArmPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSideArmPoint.Properties.Appearance.Options.UseFont = True
        cmbSideArmPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideArmPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideArmPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideArmPoint.Size = New Size(63, 20)
        cmbSideArmPoint.TabIndex = 22
        tabExtras.Controls.Add(Me.picBack)
        tabExtras.Controls.Add(Me.cmbFDartPosition)
        tabExtras.Controls.Add(Me.optClosure6)
        tabExtras.Controls.Add(Me.optClosure4)
        tabExtras.Controls.Add(Me.picStylePicBack)
        tabExtras.Controls.Add(Me.cmbFNeckWidth)
        tabExtras.Controls.Add(Me.picStylePicFront)
        tabExtras.Controls.Add(Me.picFront)
        tabExtras.Controls.Add(Me.LabelControl106)
        tabExtras.Controls.Add(Me.optFDarts15)
        tabExtras.Controls.Add(Me.optClosure15)
        tabExtras.Controls.Add(Me.LabelControl74)
        tabExtras.Controls.Add(Me.cmbBDartPosition)
        tabExtras.Controls.Add(Me.optSleeve23)
        tabExtras.Controls.Add(Me.optSleeve21)
        tabExtras.Controls.Add(Me.LabelControl105)
        tabExtras.Controls.Add(Me.optSleeve24)
        tabExtras.Controls.Add(Me.optFDarts14)
        tabExtras.Controls.Add(Me.optSleeve22)
        tabExtras.Name = "tabExtras"
        tabExtras.PageVisible = False
        tabExtras.Size = New Size(850, 742)
        tabExtras.Text = "Extras"
        picBack.ImeMode = ImeMode.NoControl
        picBack.Location = New Point(264, 433)
        picBack.Name = "picBack"
        picBack.Size = New Size(76, 17)
        picBack.SizeMode = PictureBoxSizeMode.Zoom
        picBack.TabIndex = 130
        picBack.TabStop = False
        picBack.Visible = False
        cmbFDartPosition.Enabled = False
        cmbFDartPosition.Location = New Point(206, 174)
        cmbFDartPosition.Name = "cmbFDartPosition"
        cmbFDartPosition.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFDartPosition.Size = New Size(63, 20)
        cmbFDartPosition.TabIndex = 54
        cmbFDartPosition.Visible = False
        optClosure6.Location = New Point(64, 205)
        optClosure6.Name = "optClosure6"
        optClosure6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optClosure6.Properties.Appearance.Options.UseFont = True
        optClosure6.Properties.Caption = "Back Button"
        optClosure6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure6.Properties.RadioGroupIndex = 1
        optClosure6.Size = New Size(105, 19)
        optClosure6.TabIndex = 3
        optClosure6.TabStop = False
        optClosure6.Tag = "6"
        optClosure6.Visible = False
        optClosure4.Location = New Point(64, 238)
        optClosure4.Name = "optClosure4"
        optClosure4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optClosure4.Properties.Appearance.Options.UseFont = True
        optClosure4.Properties.Caption = "Back Zipper"
        optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure4.Properties.RadioGroupIndex = 1
        optClosure4.Size = New Size(105, 19)
        optClosure4.TabIndex = 7
        optClosure4.TabStop = False
        optClosure4.Tag = "4"
        optClosure4.Visible = False
        picStylePicBack.Location = New Point(264, 410)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New Size(82, 17)
        picStylePicBack.TabIndex = 128
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        cmbFNeckWidth.Location = New Point(317, 310)
        cmbFNeckWidth.Name = "cmbFNeckWidth"
        cmbFNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFNeckWidth.Size = New Size(63, 20)
        cmbFNeckWidth.TabIndex = 134
        cmbFNeckWidth.Visible = False
        picStylePicFront.Location = New Point(265, 376)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New Size(80, 22)
        picStylePicFront.TabIndex = 127
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        picFront.ImeMode = ImeMode.NoControl
        picFront.Location = New Point(265, 346)
        picFront.Name = "picFront"
        picFront.Size = New Size(92, 22)
        picFront.SizeMode = PictureBoxSizeMode.Zoom
        picFront.TabIndex = 129
        picFront.TabStop = False
        picFront.Visible = False
        LabelControl106.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl106.Appearance.Options.UseFont = True
        LabelControl106.Location = New Point(203, 126)
        LabelControl106.Name = "LabelControl106"
        LabelControl106.Size = New Size(79, 13)
        LabelControl106.TabIndex = 53
        LabelControl106.Text = "1st Front Dart"
        LabelControl106.Visible = False
        optFDarts15.Location = New Point(209, 94)
        optFDarts15.Name = "optFDarts15"
        optFDarts15.Properties.Caption = "Intersecting"
        optFDarts15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts15.Properties.RadioGroupIndex = 1
        optFDarts15.Size = New Size(105, 19)
        optFDarts15.TabIndex = 18
        optFDarts15.TabStop = False
        optFDarts15.Tag = "15"
        optFDarts15.Visible = False
        optClosure15.Location = New Point(64, 164)
        optClosure15.Name = "optClosure15"
        optClosure15.Properties.Caption = "Scarf Front"
        optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure15.Properties.RadioGroupIndex = 1
        optClosure15.Size = New Size(105, 19)
        optClosure15.TabIndex = 0
        optClosure15.TabStop = False
        optClosure15.Tag = "15"
        optClosure15.Visible = False
        LabelControl74.Location = New Point(321, 288)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New Size(87, 13)
        LabelControl74.TabIndex = 133
        LabelControl74.Text = "Front Neck Width:"
        LabelControl74.Visible = False
        cmbBDartPosition.Enabled = False
        cmbBDartPosition.Location = New Point(206, 204)
        cmbBDartPosition.Name = "cmbBDartPosition"
        cmbBDartPosition.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBDartPosition.Size = New Size(63, 20)
        cmbBDartPosition.TabIndex = 52
        cmbBDartPosition.Visible = False
        optSleeve23.Location = New Point(64, 120)
        optSleeve23.Name = "optSleeve23"
        optSleeve23.Properties.Caption = "Kimono"
        optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve23.Properties.RadioGroupIndex = 1
        optSleeve23.Size = New Size(105, 19)
        optSleeve23.TabIndex = 29
        optSleeve23.TabStop = False
        optSleeve23.Tag = "23"
        optSleeve23.Visible = False
        optSleeve21.Location = New Point(64, 80)
        optSleeve21.Name = "optSleeve21"
        optSleeve21.Properties.Caption = "Raglan"
        optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve21.Properties.RadioGroupIndex = 1
        optSleeve21.Size = New Size(105, 19)
        optSleeve21.TabIndex = 21
        optSleeve21.TabStop = False
        optSleeve21.Tag = "21"
        optSleeve21.Visible = False
        LabelControl105.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl105.Appearance.Options.UseFont = True
        LabelControl105.Location = New Point(206, 155)
        LabelControl105.Name = "LabelControl105"
        LabelControl105.Size = New Size(78, 13)
        LabelControl105.TabIndex = 51
        LabelControl105.Text = "1st Back Dart"
        LabelControl105.Visible = False
        optSleeve24.Location = New Point(64, 139)
        optSleeve24.Name = "optSleeve24"
        optSleeve24.Properties.Caption = "Peasant"
        optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve24.Properties.RadioGroupIndex = 1
        optSleeve24.Size = New Size(80, 19)
        optSleeve24.TabIndex = 30
        optSleeve24.TabStop = False
        optSleeve24.Tag = "24"
        optSleeve24.Visible = False
        optFDarts14.Location = New Point(209, 64)
        optFDarts14.Name = "optFDarts14"
        optFDarts14.Properties.Caption = "Asymmetric"
        optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts14.Properties.RadioGroupIndex = 1
        optFDarts14.Size = New Size(105, 19)
        optFDarts14.TabIndex = 17
        optFDarts14.TabStop = False
        optFDarts14.Tag = "14"
        optFDarts14.Visible = False
        optSleeve22.Location = New Point(64, 100)
        optSleeve22.Name = "optSleeve22"
        optSleeve22.Properties.Caption = "Dolman"
        optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve22.Properties.RadioGroupIndex = 1
        optSleeve22.Size = New Size(105, 19)
        optSleeve22.TabIndex = 25
        optSleeve22.TabStop = False
        optSleeve22.Tag = "22"
        optSleeve22.Visible = False
        tabPatterns.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        tabPatterns.Appearance.Options.UseFont = True
        tabPatterns.AppearancePage.Header.Font = New Font("Verdana", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        tabPatterns.AppearancePage.Header.Options.UseFont = True
        tabPatterns.Dock = DockStyle.Fill
        tabPatterns.Location = New Point(3, 23)
        tabPatterns.Name = "tabPatterns"
        tabPatterns.SelectedTabPage = tabPatt
        tabPatterns.Size = New Size(624, 878)
        tabPatterns.TabIndex = 19
        tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabPatt, tabSummary, tabDefaults, tabDimensions})
        tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.True
        tabPatterns.Transition.TransitionType = SlideFadeTransition1
        tabPatt.Controls.Add(Me.TableLayoutPanel2)
        tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), Image)
        tabPatt.Name = "tabPatt"
        tabPatt.Size = New Size(622, 834)
        tabPatt.Text = "Patterns"
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(0, 0)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 2
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 61.07692!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 38.92308!))
        TableLayoutPanel2.Size = New Size(622, 834)
        TableLayoutPanel2.TabIndex = 5
        TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        PanelControl1.Controls.Add(Me.CAD1)
        PanelControl1.Dock = DockStyle.Fill
        PanelControl1.Location = New Point(3, 3)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(616, 503)
        PanelControl1.TabIndex = 1
        CAD1.BackColor = Color.White
        CAD1.Dock = DockStyle.Fill
        CAD1.Location = New Point(2, 2)
        CAD1.Name = "CAD1"
        CAD1.Size = New Size(612, 499)
        CAD1.TabIndex = 0
        PanelControl2.Controls.Add(Me.CAD3)
        PanelControl2.Dock = DockStyle.Fill
        PanelControl2.Location = New Point(314, 512)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(305, 319)
        PanelControl2.TabIndex = 2
        CAD3.BackColor = Color.White
        CAD3.Dock = DockStyle.Fill
        CAD3.Location = New Point(2, 2)
        CAD3.Name = "CAD3"
        CAD3.Size = New Size(301, 315)
        CAD3.TabIndex = 0
        PanelControl3.Controls.Add(Me.CAD2)
        PanelControl3.Dock = DockStyle.Fill
        PanelControl3.Location = New Point(3, 512)
        PanelControl3.Name = "PanelControl3"
        PanelControl3.Size = New Size(305, 319)
        PanelControl3.TabIndex = 3
        CAD2.BackColor = Color.White
        CAD2.Dock = DockStyle.Fill
        CAD2.Location = New Point(2, 2)
        CAD2.Name = "CAD2"
        CAD2.Size = New Size(301, 315)
        CAD2.TabIndex = 0
        tabSummary.Controls.Add(Me.GroupControl51)
        tabSummary.Controls.Add(Me.webPrint)
        tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), Image)
        tabSummary.Name = "tabSummary"
        tabSummary.Size = New Size(630, 852)
        tabSummary.Text = "Style Summary"
        GroupControl51.Appearance.BackColor = Color.White
        GroupControl51.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        GroupControl51.Appearance.Options.UseBackColor = True
        GroupControl51.Appearance.Options.UseFont = True
        GroupControl51.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl51.AppearanceCaption.Options.UseFont = True
        GroupControl51.Controls.Add(Me.webSummary)
        GroupControl51.Dock = DockStyle.Fill
        GroupControl51.Location = New Point(0, 0)
        GroupControl51.Name = "GroupControl51"
        GroupControl51.Size = New Size(630, 852)
        GroupControl51.TabIndex = 117
        webSummary.Dock = DockStyle.Fill
        webSummary.IsWebBrowserContextMenuEnabled = False
        webSummary.Location = New Point(2, 22)
        webSummary.MinimumSize = New Size(23, 20)
        webSummary.Name = "webSummary"
        webSummary.Size = New Size(626, 828)
        webSummary.TabIndex = 1
        webPrint.Location = New Point(1053, 61)
        webPrint.MinimumSize = New Size(23, 20)
        webPrint.Name = "webPrint"
        webPrint.Size = New Size(83, 48)
        webPrint.TabIndex = 116
        webPrint.Visible = False
        tabDefaults.Controls.Add(Me.GroupControl9)
        tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), Image)
        tabDefaults.Name = "tabDefaults"
        tabDefaults.Size = New Size(630, 852)
        tabDefaults.Text = "Defaults"
        GroupControl9.Appearance.BackColor = Color.White
        GroupControl9.Appearance.Options.UseBackColor = True
        GroupControl9.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl9.AppearanceCaption.Options.UseFont = True
        GroupControl9.Controls.Add(Me.webFitDefaults)
        GroupControl9.Dock = DockStyle.Fill
        GroupControl9.Location = New Point(0, 0)
        GroupControl9.Name = "GroupControl9"
        GroupControl9.Size = New Size(630, 852)
        GroupControl9.TabIndex = 10
        webFitDefaults.Dock = DockStyle.Fill
        webFitDefaults.IsWebBrowserContextMenuEnabled = False
        webFitDefaults.Location = New Point(2, 22)
        webFitDefaults.MinimumSize = New Size(23, 20)
        webFitDefaults.Name = "webFitDefaults"
        webFitDefaults.Size = New Size(626, 828)
        webFitDefaults.TabIndex = 3
        tabDimensions.Controls.Add(Me.GroupControl10)
        tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), Image)
        tabDimensions.Name = "tabDimensions"
        tabDimensions.Size = New Size(630, 852)
        tabDimensions.Text = "Dimensions"
        GroupControl10.Appearance.BackColor = Color.White
        GroupControl10.Appearance.Options.UseBackColor = True
        GroupControl10.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl10.AppearanceCaption.Options.UseFont = True
        GroupControl10.Controls.Add(Me.webDimensions)
        GroupControl10.Dock = DockStyle.Fill
        GroupControl10.Location = New Point(0, 0)
        GroupControl10.Name = "GroupControl10"
        GroupControl10.Size = New Size(630, 852)
        GroupControl10.TabIndex = 11
        webDimensions.Dock = DockStyle.Fill
        webDimensions.IsWebBrowserContextMenuEnabled = False
        webDimensions.Location = New Point(2, 22)
        webDimensions.MinimumSize = New Size(23, 20)
        webDimensions.Name = "webDimensions"
        webDimensions.Size = New Size(626, 828)
        webDimensions.TabIndex = 3
        lblSepHorz.Appearance.BackColor = Color.Gainsboro
        lblSepHorz.Appearance.Options.UseBackColor = True
        lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        TableLayoutPanel1.SetColumnSpan(Me.lblSepHorz, 2)
        lblSepHorz.Dock = DockStyle.Top
        lblSepHorz.Location = New Point(3, 3)
        lblSepHorz.Name = "lblSepHorz"
        lblSepHorz.Size = New Size(1472, 2)
        lblSepHorz.TabIndex = 20
        barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        barTools.DockControls.Add(Me.barDockControlTop)
        barTools.DockControls.Add(Me.barDockControlBottom)
        barTools.DockControls.Add(Me.barDockControlLeft)
        barTools.DockControls.Add(Me.barDockControlRight)
        barTools.Form = Me
        barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnSheaths, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses})
        barTools.MaxItemId = 28
        barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSheaths), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), Image)
        btnFitGarments.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        btnBlouses.Caption = "Blouses"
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
        btnSheaths.Caption = "Sheaths"
        btnSheaths.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSheaths.Id = 23
        btnSheaths.ImageOptions.Image = CType(resources.GetObject("btnSheaths.ImageOptions.Image"), Image)
        btnSheaths.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSheaths.ItemAppearance.Normal.Options.UseFont = True
        btnSheaths.Name = "btnSheaths"
        btnSheaths.Tag = "7"
        btnSkirts.Caption = "Skirts"
        btnSkirts.CategoryGuid = New Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnSkirts.Id = 24
        btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), Image)
        btnSkirts.ItemAppearance.Normal.Font = New Font("Verdana", 12.0!)
        btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        btnSkirts.Name = "btnSkirts"
        btnSkirts.Tag = "8"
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
        tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
    End Sub
End Class
