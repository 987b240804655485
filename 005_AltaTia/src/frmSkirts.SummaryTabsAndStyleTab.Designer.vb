Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(313, 260)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 425)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(317, 264)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(313, 260)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(654, 712)
        Me.tabSummary.Text = "Style Summary"
        '
        'GroupControl51
        '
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
        Me.GroupControl51.Size = New System.Drawing.Size(654, 712)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(650, 688)
        Me.webSummary.TabIndex = 1
        '
        'webPrint
        '
        Me.webPrint.Location = New System.Drawing.Point(1053, 61)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'tabDefaults
        '
        Me.tabDefaults.Controls.Add(Me.GroupControl18)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(654, 712)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl18
        '
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.webFitDefaults)
        Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl18.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(654, 712)
        Me.GroupControl18.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(650, 688)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl19)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(654, 712)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl19
        '
        Me.GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl19.Appearance.Options.UseBackColor = True
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.webDimensions)
        Me.GroupControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl19.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(654, 712)
        Me.GroupControl19.TabIndex = 11
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(650, 688)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(657, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(753, 736)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.XtraTabPage1
        Me.tabAll.Size = New System.Drawing.Size(716, 692)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage6, Me.XtraTabPage7})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.optWaist10)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl10)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl9)
        Me.XtraTabPage1.Controls.Add(Me.grpUClosure)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl11)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl17)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl16)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl12)
        Me.XtraTabPage1.Controls.Add(Me.grpHemSweep)
        Me.XtraTabPage1.Controls.Add(Me.grpUYoke)
        Me.XtraTabPage1.Controls.Add(Me.grpStyle)
        Me.XtraTabPage1.Controls.Add(Me.optStyle12)
        Me.XtraTabPage1.Controls.Add(Me.optStyle9)
        Me.XtraTabPage1.Controls.Add(Me.optStyle10)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(714, 648)
        Me.XtraTabPage1.Text = "Style"
        '
        'optWaist10
        '
        Me.optWaist10.Location = New System.Drawing.Point(574, 532)
        Me.optWaist10.Name = "optWaist10"
        Me.optWaist10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist10.Properties.Appearance.Options.UseFont = True
        Me.optWaist10.Properties.Caption = "Drawstring"
        Me.optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist10.Properties.RadioGroupIndex = 1
        Me.optWaist10.Size = New System.Drawing.Size(105, 19)
        Me.optWaist10.TabIndex = 64
        Me.optWaist10.TabStop = False
        Me.optWaist10.Tag = "10"
        Me.optWaist10.Visible = False
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl12)
        Me.GroupControl10.Location = New System.Drawing.Point(564, 225)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(131, 171)
        Me.GroupControl10.TabIndex = 62
        Me.GroupControl10.Text = "Flounce"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce5)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce4)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce3)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce2)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(127, 147)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'optFlounce5
        '
        Me.optFlounce5.Enabled = False
        Me.optFlounce5.Location = New System.Drawing.Point(6, 108)
        Me.optFlounce5.Name = "optFlounce5"
        Me.optFlounce5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce5.Properties.Appearance.Options.UseFont = True
        Me.optFlounce5.Properties.Caption = "Petal"
        Me.optFlounce5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFlounce5.Properties.RadioGroupIndex = 1
        Me.optFlounce5.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce5.TabIndex = 7
        Me.optFlounce5.TabStop = False
        Me.optFlounce5.Tag = "5"
        '
        'optFlounce4
        '
        Me.optFlounce4.Enabled = False
        Me.optFlounce4.Location = New System.Drawing.Point(6, 83)
        Me.optFlounce4.Name = "optFlounce4"
        Me.optFlounce4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce4.Properties.Appearance.Options.UseFont = True
        Me.optFlounce4.Properties.Caption = "Handkerchief"
        Me.optFlounce4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFlounce4.Properties.RadioGroupIndex = 1
        Me.optFlounce4.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce4.TabIndex = 7
        Me.optFlounce4.TabStop = False
        Me.optFlounce4.Tag = "4"
        '
        'optFlounce3
        '
        Me.optFlounce3.Enabled = False
        Me.optFlounce3.Location = New System.Drawing.Point(6, 58)
        Me.optFlounce3.Name = "optFlounce3"
        Me.optFlounce3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce3.Properties.Appearance.Options.UseFont = True
        Me.optFlounce3.Properties.Caption = "Pleated"
        Me.optFlounce3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFlounce3.Properties.RadioGroupIndex = 1
        Me.optFlounce3.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce3.TabIndex = 6
        Me.optFlounce3.TabStop = False
        Me.optFlounce3.Tag = "3"
        '
        'optFlounce2
        '
        Me.optFlounce2.Enabled = False
        Me.optFlounce2.Location = New System.Drawing.Point(6, 33)
        Me.optFlounce2.Name = "optFlounce2"
        Me.optFlounce2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce2.Properties.Appearance.Options.UseFont = True
        Me.optFlounce2.Properties.Caption = "Gathered"
        Me.optFlounce2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFlounce2.Properties.RadioGroupIndex = 1
        Me.optFlounce2.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce2.TabIndex = 2
        Me.optFlounce2.TabStop = False
        Me.optFlounce2.Tag = "2"
        '
        'optFlounce1
        '
        Me.optFlounce1.EditValue = True
        Me.optFlounce1.Enabled = False
        Me.optFlounce1.Location = New System.Drawing.Point(6, 8)
        Me.optFlounce1.Name = "optFlounce1"
        Me.optFlounce1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce1.Properties.Appearance.Options.UseFont = True
        Me.optFlounce1.Properties.Caption = "Circular"
        Me.optFlounce1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFlounce1.Properties.RadioGroupIndex = 1
        Me.optFlounce1.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce1.TabIndex = 1
        Me.optFlounce1.Tag = "1"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl9.Location = New System.Drawing.Point(273, 391)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(131, 189)
        Me.GroupControl9.TabIndex = 61
        Me.GroupControl9.Text = "Wrap Shape"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape6)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape5)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape4)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape3)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape2)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(127, 165)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optWrapShape6
        '
        Me.optWrapShape6.Enabled = False
        Me.optWrapShape6.Location = New System.Drawing.Point(10, 136)
        Me.optWrapShape6.Name = "optWrapShape6"
        Me.optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape6.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape6.Properties.Caption = "Petal"
        Me.optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape6.Properties.RadioGroupIndex = 1
        Me.optWrapShape6.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape6.TabIndex = 2
        Me.optWrapShape6.TabStop = False
        Me.optWrapShape6.Tag = "6"
        '
        'optWrapShape5
        '
        Me.optWrapShape5.Enabled = False
        Me.optWrapShape5.Location = New System.Drawing.Point(10, 111)
        Me.optWrapShape5.Name = "optWrapShape5"
        Me.optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape5.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape5.Properties.Caption = "Scalloped"
        Me.optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape5.Properties.RadioGroupIndex = 1
        Me.optWrapShape5.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape5.TabIndex = 2
        Me.optWrapShape5.TabStop = False
        Me.optWrapShape5.Tag = "5"
        '
        'optWrapShape4
        '
        Me.optWrapShape4.Enabled = False
        Me.optWrapShape4.Location = New System.Drawing.Point(10, 86)
        Me.optWrapShape4.Name = "optWrapShape4"
        Me.optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape4.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape4.Properties.Caption = "Curved"
        Me.optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape4.Properties.RadioGroupIndex = 1
        Me.optWrapShape4.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape4.TabIndex = 2
        Me.optWrapShape4.TabStop = False
        Me.optWrapShape4.Tag = "4"
        '
        'optWrapShape3
        '
        Me.optWrapShape3.Enabled = False
        Me.optWrapShape3.Location = New System.Drawing.Point(10, 61)
        Me.optWrapShape3.Name = "optWrapShape3"
        Me.optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape3.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape3.Properties.Caption = "Rounded"
        Me.optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape3.Properties.RadioGroupIndex = 1
        Me.optWrapShape3.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape3.TabIndex = 2
        Me.optWrapShape3.TabStop = False
        Me.optWrapShape3.Tag = "3"
        '
        'optWrapShape2
        '
        Me.optWrapShape2.Enabled = False
        Me.optWrapShape2.Location = New System.Drawing.Point(10, 36)
        Me.optWrapShape2.Name = "optWrapShape2"
        Me.optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape2.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape2.Properties.Caption = "Diagonal"
        Me.optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape2.Properties.RadioGroupIndex = 1
        Me.optWrapShape2.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape2.TabIndex = 1
        Me.optWrapShape2.TabStop = False
        Me.optWrapShape2.Tag = "2"
        '
        'optWrapShape1
        '
        Me.optWrapShape1.EditValue = True
        Me.optWrapShape1.Enabled = False
        Me.optWrapShape1.Location = New System.Drawing.Point(10, 11)
        Me.optWrapShape1.Name = "optWrapShape1"
        Me.optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape1.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape1.Properties.Caption = "Straight"
        Me.optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWrapShape1.Properties.RadioGroupIndex = 1
        Me.optWrapShape1.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape1.TabIndex = 0
        Me.optWrapShape1.Tag = "1"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(420, 281)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(131, 240)
        Me.grpUClosure.TabIndex = 52
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure10)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure9)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(127, 216)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(8, 7)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(100, 19)
        Me.optClosure0.TabIndex = 32
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure10
        '
        Me.optClosure10.Location = New System.Drawing.Point(8, 182)
        Me.optClosure10.Name = "optClosure10"
        Me.optClosure10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure10.Properties.Appearance.Options.UseFont = True
        Me.optClosure10.Properties.Caption = "Button Fly"
        Me.optClosure10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure10.Properties.RadioGroupIndex = 1
        Me.optClosure10.Size = New System.Drawing.Size(100, 19)
        Me.optClosure10.TabIndex = 8
        Me.optClosure10.TabStop = False
        Me.optClosure10.Tag = "10"
        '
        'optClosure9
        '
        Me.optClosure9.Location = New System.Drawing.Point(8, 157)
        Me.optClosure9.Name = "optClosure9"
        Me.optClosure9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure9.Properties.Appearance.Options.UseFont = True
        Me.optClosure9.Properties.Caption = "Zipper Fly"
        Me.optClosure9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure9.Properties.RadioGroupIndex = 1
        Me.optClosure9.Size = New System.Drawing.Size(100, 19)
        Me.optClosure9.TabIndex = 8
        Me.optClosure9.TabStop = False
        Me.optClosure9.Tag = "9"
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(8, 82)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(100, 19)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        '
        'optClosure4
        '
        Me.optClosure4.EditValue = True
        Me.optClosure4.Location = New System.Drawing.Point(8, 32)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Back Zipper"
        Me.optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(100, 19)
        Me.optClosure4.TabIndex = 7
        Me.optClosure4.Tag = "4"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(8, 57)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(100, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(8, 132)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Wrap Front"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(100, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure1
        '
        Me.optClosure1.Location = New System.Drawing.Point(8, 107)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Button Front"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(100, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl4.Location = New System.Drawing.Point(564, 133)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(129, 84)
        Me.GroupControl4.TabIndex = 59
        Me.GroupControl4.Text = "Num Gores"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optGores2)
        Me.XtraScrollableControl3.Controls.Add(Me.optGores1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(125, 60)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optGores2
        '
        Me.optGores2.Enabled = False
        Me.optGores2.Location = New System.Drawing.Point(8, 33)
        Me.optGores2.Name = "optGores2"
        Me.optGores2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores2.Properties.Appearance.Options.UseFont = True
        Me.optGores2.Properties.Caption = "10 Gore"
        Me.optGores2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optGores2.Properties.RadioGroupIndex = 1
        Me.optGores2.Size = New System.Drawing.Size(105, 19)
        Me.optGores2.TabIndex = 2
        Me.optGores2.TabStop = False
        Me.optGores2.Tag = "2"
        '
        'optGores1
        '
        Me.optGores1.EditValue = True
        Me.optGores1.Enabled = False
        Me.optGores1.Location = New System.Drawing.Point(8, 8)
        Me.optGores1.Name = "optGores1"
        Me.optGores1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores1.Properties.Appearance.Options.UseFont = True
        Me.optGores1.Properties.Caption = "8 Gore"
        Me.optGores1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optGores1.Properties.RadioGroupIndex = 1
        Me.optGores1.Size = New System.Drawing.Size(105, 19)
        Me.optGores1.TabIndex = 1
        Me.optGores1.Tag = "1"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl6)
        Me.GroupControl5.Location = New System.Drawing.Point(564, 13)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(129, 113)
        Me.GroupControl5.TabIndex = 60
        Me.GroupControl5.Text = "Num Tiers"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optTiers3)
        Me.XtraScrollableControl6.Controls.Add(Me.optTiers2)
        Me.XtraScrollableControl6.Controls.Add(Me.optTiers1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(125, 89)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optTiers3
        '
        Me.optTiers3.Enabled = False
        Me.optTiers3.Location = New System.Drawing.Point(8, 58)
        Me.optTiers3.Name = "optTiers3"
        Me.optTiers3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers3.Properties.Appearance.Options.UseFont = True
        Me.optTiers3.Properties.Caption = "5 Tiers"
        Me.optTiers3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optTiers3.Properties.RadioGroupIndex = 1
        Me.optTiers3.Size = New System.Drawing.Size(105, 19)
        Me.optTiers3.TabIndex = 6
        Me.optTiers3.TabStop = False
        Me.optTiers3.Tag = "3"
        '
        'optTiers2
        '
        Me.optTiers2.Enabled = False
        Me.optTiers2.Location = New System.Drawing.Point(8, 33)
        Me.optTiers2.Name = "optTiers2"
        Me.optTiers2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers2.Properties.Appearance.Options.UseFont = True
        Me.optTiers2.Properties.Caption = "4 Tiers"
        Me.optTiers2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optTiers2.Properties.RadioGroupIndex = 1
        Me.optTiers2.Size = New System.Drawing.Size(105, 19)
        Me.optTiers2.TabIndex = 2
        Me.optTiers2.TabStop = False
        Me.optTiers2.Tag = "2"
        '
        'optTiers1
        '
        Me.optTiers1.EditValue = True
        Me.optTiers1.Enabled = False
        Me.optTiers1.Location = New System.Drawing.Point(8, 8)
        Me.optTiers1.Name = "optTiers1"
        Me.optTiers1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers1.Properties.Appearance.Options.UseFont = True
        Me.optTiers1.Properties.Caption = "3 Tiers"
        Me.optTiers1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optTiers1.Properties.RadioGroupIndex = 1
        Me.optTiers1.Size = New System.Drawing.Size(105, 19)
        Me.optTiers1.TabIndex = 1
        Me.optTiers1.Tag = "1"
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.XtraScrollableControl13)
        Me.GroupControl11.Location = New System.Drawing.Point(420, 13)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(131, 259)
        Me.GroupControl11.TabIndex = 56
        Me.GroupControl11.Text = "Waistline"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist7)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist11)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist4)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist3)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist9)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist6)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist5)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist2)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(127, 235)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optWaist7
        '
        Me.optWaist7.Location = New System.Drawing.Point(8, 81)
        Me.optWaist7.Name = "optWaist7"
        Me.optWaist7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist7.Properties.Appearance.Options.UseFont = True
        Me.optWaist7.Properties.Caption = "Elastic Front"
        Me.optWaist7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist7.Properties.RadioGroupIndex = 1
        Me.optWaist7.Size = New System.Drawing.Size(105, 19)
        Me.optWaist7.TabIndex = 11
        Me.optWaist7.TabStop = False
        Me.optWaist7.Tag = "7"
        '
        'optWaist11
        '
        Me.optWaist11.Location = New System.Drawing.Point(8, 206)
        Me.optWaist11.Name = "optWaist11"
        Me.optWaist11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist11.Properties.Appearance.Options.UseFont = True
        Me.optWaist11.Properties.Caption = "Faced/Elastic"
        Me.optWaist11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist11.Properties.RadioGroupIndex = 1
        Me.optWaist11.Size = New System.Drawing.Size(105, 19)
        Me.optWaist11.TabIndex = 10
        Me.optWaist11.TabStop = False
        Me.optWaist11.Tag = "11"
        '
        'optWaist4
        '
        Me.optWaist4.Location = New System.Drawing.Point(7, 106)
        Me.optWaist4.Name = "optWaist4"
        Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist4.Properties.Appearance.Options.UseFont = True
        Me.optWaist4.Properties.Caption = "Elastic Back"
        Me.optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist4.Properties.RadioGroupIndex = 1
        Me.optWaist4.Size = New System.Drawing.Size(105, 19)
        Me.optWaist4.TabIndex = 7
        Me.optWaist4.TabStop = False
        Me.optWaist4.Tag = "4"
        '
        'optWaist3
        '
        Me.optWaist3.Location = New System.Drawing.Point(8, 56)
        Me.optWaist3.Name = "optWaist3"
        Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist3.Properties.Appearance.Options.UseFont = True
        Me.optWaist3.Properties.Caption = "Full Elastic"
        Me.optWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist3.Properties.RadioGroupIndex = 1
        Me.optWaist3.Size = New System.Drawing.Size(105, 19)
        Me.optWaist3.TabIndex = 6
        Me.optWaist3.TabStop = False
        Me.optWaist3.Tag = "3"
        '
        'optWaist9
        '
        Me.optWaist9.Location = New System.Drawing.Point(8, 181)
        Me.optWaist9.Name = "optWaist9"
        Me.optWaist9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist9.Properties.Appearance.Options.UseFont = True
        Me.optWaist9.Properties.Caption = "Yoked"
        Me.optWaist9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optWaist9.Properties.RadioGroupIndex = 1
        Me.optWaist9.Size = New System.Drawing.Size(105, 19)
        Me.optWaist9.TabIndex = 5
        Me.optWaist9.TabStop = False
        Me.optWaist9.Tag = "9"
        '
        'optWaist6
        '
        Me.optWaist6.Location = New System.Drawing.Point(8, 156)
    End Sub
End Class
