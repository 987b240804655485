Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))

        Me.XtraScrollableControl38.Controls.Add(Me.optHem5)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(137, 264)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'optHem0
        '
        Me.optHem0.EditValue = True
        Me.optHem0.Location = New System.Drawing.Point(10, 8)
        Me.optHem0.Name = "optHem0"
        Me.optHem0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem0.Properties.Appearance.Options.UseFont = True
        Me.optHem0.Properties.Caption = "None"
        Me.optHem0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem0.Properties.RadioGroupIndex = 1
        Me.optHem0.Size = New System.Drawing.Size(105, 19)
        Me.optHem0.TabIndex = 11
        Me.optHem0.Tag = "0"
        '
        'optHem9
        '
        Me.optHem9.Location = New System.Drawing.Point(10, 233)
        Me.optHem9.Name = "optHem9"
        Me.optHem9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem9.Properties.Appearance.Options.UseFont = True
        Me.optHem9.Properties.Caption = "Pleats"
        Me.optHem9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem9.Properties.RadioGroupIndex = 1
        Me.optHem9.Size = New System.Drawing.Size(105, 19)
        Me.optHem9.TabIndex = 10
        Me.optHem9.TabStop = False
        Me.optHem9.Tag = "9"
        '
        'optHem8
        '
        Me.optHem8.Location = New System.Drawing.Point(10, 208)
        Me.optHem8.Name = "optHem8"
        Me.optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem8.Properties.Appearance.Options.UseFont = True
        Me.optHem8.Properties.Caption = "Ribbing"
        Me.optHem8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem8.Properties.RadioGroupIndex = 1
        Me.optHem8.Size = New System.Drawing.Size(105, 19)
        Me.optHem8.TabIndex = 10
        Me.optHem8.TabStop = False
        Me.optHem8.Tag = "8"
        '
        'optHem7
        '
        Me.optHem7.Location = New System.Drawing.Point(10, 183)
        Me.optHem7.Name = "optHem7"
        Me.optHem7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem7.Properties.Appearance.Options.UseFont = True
        Me.optHem7.Properties.Caption = "Handkerchief"
        Me.optHem7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem7.Properties.RadioGroupIndex = 1
        Me.optHem7.Size = New System.Drawing.Size(105, 19)
        Me.optHem7.TabIndex = 9
        Me.optHem7.TabStop = False
        Me.optHem7.Tag = "7"
        '
        'optHem6
        '
        Me.optHem6.Location = New System.Drawing.Point(10, 158)
        Me.optHem6.Name = "optHem6"
        Me.optHem6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem6.Properties.Appearance.Options.UseFont = True
        Me.optHem6.Properties.Caption = "Godets"
        Me.optHem6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem6.Properties.RadioGroupIndex = 1
        Me.optHem6.Size = New System.Drawing.Size(105, 19)
        Me.optHem6.TabIndex = 8
        Me.optHem6.TabStop = False
        Me.optHem6.Tag = "6"
        '
        'optHem5
        '
        Me.optHem5.Location = New System.Drawing.Point(10, 133)
        Me.optHem5.Name = "optHem5"
        Me.optHem5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem5.Properties.Appearance.Options.UseFont = True
        Me.optHem5.Properties.Caption = "Points"
        Me.optHem5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem5.Properties.RadioGroupIndex = 1
        Me.optHem5.Size = New System.Drawing.Size(105, 19)
        Me.optHem5.TabIndex = 7
        Me.optHem5.TabStop = False
        Me.optHem5.Tag = "5"
        '
        'optHem4
        '
        Me.optHem4.Location = New System.Drawing.Point(10, 108)
        Me.optHem4.Name = "optHem4"
        Me.optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem4.Properties.Appearance.Options.UseFont = True
        Me.optHem4.Properties.Caption = "Scallops"
        Me.optHem4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem4.Properties.RadioGroupIndex = 1
        Me.optHem4.Size = New System.Drawing.Size(105, 19)
        Me.optHem4.TabIndex = 6
        Me.optHem4.TabStop = False
        Me.optHem4.Tag = "4"
        '
        'optHem3
        '
        Me.optHem3.Location = New System.Drawing.Point(10, 83)
        Me.optHem3.Name = "optHem3"
        Me.optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem3.Properties.Appearance.Options.UseFont = True
        Me.optHem3.Properties.Caption = "Graduated"
        Me.optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        '
        'optHem2
        '
        Me.optHem2.Location = New System.Drawing.Point(10, 58)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Flounce"
        Me.optHem2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(105, 19)
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        '
        'optHem1
        '
        Me.optHem1.Location = New System.Drawing.Point(10, 33)
        Me.optHem1.Name = "optHem1"
        Me.optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem1.Properties.Appearance.Options.UseFont = True
        Me.optHem1.Properties.Caption = "Ruffle"
        Me.optHem1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optHem1.Properties.RadioGroupIndex = 1
        Me.optHem1.Size = New System.Drawing.Size(105, 19)
        Me.optHem1.TabIndex = 0
        Me.optHem1.TabStop = False
        Me.optHem1.Tag = "1"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.cmbRaiseWaistline)
        Me.tabSettings.Controls.Add(Me.LabelControl97)
        Me.tabSettings.Controls.Add(Me.GroupControl25)
        Me.tabSettings.Controls.Add(Me.GroupControl2)
        Me.tabSettings.Controls.Add(Me.cmbTummyAdj)
        Me.tabSettings.Controls.Add(Me.GroupControl27)
        Me.tabSettings.Controls.Add(Me.GroupControl47)
        Me.tabSettings.Controls.Add(Me.LabelControl107)
        Me.tabSettings.Controls.Add(Me.GroupControl44)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl45)
        Me.tabSettings.Controls.Add(Me.GroupControl46)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(1061, 808)
        Me.tabSettings.Text = "Settings"
        '
        'cmbRaiseWaistline
        '
        Me.cmbRaiseWaistline.Enabled = False
        Me.cmbRaiseWaistline.Location = New System.Drawing.Point(531, 581)
        Me.cmbRaiseWaistline.Name = "cmbRaiseWaistline"
        Me.cmbRaiseWaistline.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRaiseWaistline.Properties.Appearance.Options.UseFont = True
        Me.cmbRaiseWaistline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRaiseWaistline.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRaiseWaistline.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRaiseWaistline.Size = New System.Drawing.Size(63, 20)
        Me.cmbRaiseWaistline.TabIndex = 41
        Me.cmbRaiseWaistline.Visible = False
        '
        'LabelControl97
        '
        Me.LabelControl97.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.Location = New System.Drawing.Point(428, 584)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl97.TabIndex = 40
        Me.LabelControl97.Text = "Raise Waistline:"
        Me.LabelControl97.Visible = False
        '
        'GroupControl25
        '
        Me.GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl25.Appearance.Options.UseBackColor = True
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.XtraScrollableControl49)
        Me.GroupControl25.Location = New System.Drawing.Point(417, 157)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl25.TabIndex = 130
        Me.GroupControl25.Text = "Neckline Shape"
        '
        'XtraScrollableControl49
        '
        Me.XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl49.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl49.Controls.Add(Me.seBNeckLeftRight)
        Me.XtraScrollableControl49.Controls.Add(Me.seFNeckLeftRight)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl94)
        Me.XtraScrollableControl49.Controls.Add(Me.btnBNeckReset)
        Me.XtraScrollableControl49.Controls.Add(Me.btnFNeckReset)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl108)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl123)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl124)
        Me.XtraScrollableControl49.Controls.Add(Me.seBNeckUpDown)
        Me.XtraScrollableControl49.Controls.Add(Me.seFNeckUpDown)
        Me.XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl49.Name = "XtraScrollableControl49"
        Me.XtraScrollableControl49.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl49.TabIndex = 0
        '
        'seBNeckLeftRight
        '
        Me.seBNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBNeckLeftRight.Name = "seBNeckLeftRight"
        Me.seBNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seBNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBNeckLeftRight.TabIndex = 132
        '
        'seFNeckLeftRight
        '
        Me.seFNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFNeckLeftRight.Name = "seFNeckLeftRight"
        Me.seFNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seFNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFNeckLeftRight.TabIndex = 132
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl94.TabIndex = 31
        Me.LabelControl94.Text = "Left/Right"
        '
        'btnBNeckReset
        '
        Me.btnBNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBNeckReset.Appearance.Options.UseBackColor = True
        Me.btnBNeckReset.Appearance.Options.UseFont = True
        Me.btnBNeckReset.AutoSize = True
        Me.btnBNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBNeckReset.ImageOptions.Image = CType(resources.GetObject("btnBNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBNeckReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBNeckReset.Name = "btnBNeckReset"
        Me.btnBNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBNeckReset.TabIndex = 47
        '
        'btnFNeckReset
        '
        Me.btnFNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFNeckReset.Appearance.Options.UseBackColor = True
        Me.btnFNeckReset.Appearance.Options.UseFont = True
        Me.btnFNeckReset.AutoSize = True
        Me.btnFNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFNeckReset.ImageOptions.Image = CType(resources.GetObject("btnFNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFNeckReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFNeckReset.Name = "btnFNeckReset"
        Me.btnFNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFNeckReset.TabIndex = 47
        '
        'LabelControl108
        '
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl108.TabIndex = 31
        Me.LabelControl108.Text = "Up/Down"
        '
        'LabelControl123
        '
        Me.LabelControl123.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl123.Appearance.Options.UseFont = True
        Me.LabelControl123.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl123.TabIndex = 31
        Me.LabelControl123.Text = "Front:"
        '
        'LabelControl124
        '
        Me.LabelControl124.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl124.Appearance.Options.UseFont = True
        Me.LabelControl124.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl124.TabIndex = 30
        Me.LabelControl124.Text = "Back:"
        '
        'seBNeckUpDown
        '
        Me.seBNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBNeckUpDown.Name = "seBNeckUpDown"
        Me.seBNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seBNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBNeckUpDown.TabIndex = 132
        '
        'seFNeckUpDown
        '
        Me.seFNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFNeckUpDown.MenuManager = Me.barTools
        Me.seFNeckUpDown.Name = "seFNeckUpDown"
        Me.seFNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seFNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFNeckUpDown.TabIndex = 132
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnSheaths, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses})
        Me.barTools.MaxItemId = 28
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.mnuGarments, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbHome, DevExpress.XtraBars.BarItem), "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbCharts, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbDefaults, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbSloper, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbView, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbSave, DevExpress.XtraBars.BarItem), "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbPrint, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbHelp, DevExpress.XtraBars.BarItem), "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbCalc, DevExpress.XtraBars.BarItem), "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSheaths), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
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
        Me.btnBlouses.Caption = "Blouses"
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
        'btnSheaths
        '
        Me.btnSheaths.Caption = "Sheaths"
        Me.btnSheaths.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSheaths.Id = 23
        Me.btnSheaths.ImageOptions.Image = CType(resources.GetObject("btnSheaths.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSheaths.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSheaths.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSheaths.Name = "btnSheaths"
        Me.btnSheaths.Tag = "7"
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
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbZoomAll, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbZoomWin, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbFullScreen, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbDecimal, DevExpress.XtraBars.BarItem), "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, CType(Me.tbEase, DevExpress.XtraBars.BarItem), DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1896, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 942)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1896, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 892)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1896, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 892)
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl48)
        Me.GroupControl2.Location = New System.Drawing.Point(417, 11)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl2.TabIndex = 129
        Me.GroupControl2.Text = "Armhole Shape"
        '
        'XtraScrollableControl48
        '
        Me.XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl48.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl88)
        Me.XtraScrollableControl48.Controls.Add(Me.btnBArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.btnFArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl93)
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmUpDown)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmUpDown)
        Me.XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl48.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl48.Name = "XtraScrollableControl48"
        Me.XtraScrollableControl48.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl48.TabIndex = 0
        '
        'seBArmLeftRight
        '
        Me.seBArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBArmLeftRight.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
