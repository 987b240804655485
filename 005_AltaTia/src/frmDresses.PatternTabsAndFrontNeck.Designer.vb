Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SlideFadeTransition13 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Dim SlideFadeTransition9 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1651, 855)
        Me.TableLayoutPanel1.TabIndex = 0
        Me.tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(702, 829)
        Me.tabPatterns.TabIndex = 20
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition13
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(700, 785)
        Me.tabPatt.Text = "Patterns"
        '
        'TableLayoutPanel2
        '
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(700, 785)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(694, 473)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(690, 469)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(353, 482)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(344, 300)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(340, 296)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 482)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(344, 300)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(340, 296)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(708, 805)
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
        Me.GroupControl51.Size = New System.Drawing.Size(708, 805)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(704, 781)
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
        Me.tabDefaults.Controls.Add(Me.GroupControl23)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(708, 805)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl23
        '
        Me.GroupControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl23.Appearance.Options.UseBackColor = True
        Me.GroupControl23.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl23.AppearanceCaption.Options.UseFont = True
        Me.GroupControl23.Controls.Add(Me.webFitDefaults)
        Me.GroupControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl23.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(708, 805)
        Me.GroupControl23.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(704, 781)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl30)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(708, 805)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl30
        '
        Me.GroupControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl30.Appearance.Options.UseBackColor = True
        Me.GroupControl30.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl30.AppearanceCaption.Options.UseFont = True
        Me.GroupControl30.Controls.Add(Me.webDimensions)
        Me.GroupControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl30.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl30.Name = "GroupControl30"
        Me.GroupControl30.Size = New System.Drawing.Size(708, 805)
        Me.GroupControl30.TabIndex = 11
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(704, 781)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(711, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(937, 829)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(923, 768)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabSkirt, Me.tabHemline, Me.tabSettings, Me.tabExtras})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition9
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.optClosure17)
        Me.tabStyle.Controls.Add(Me.optBWaistStyle2)
        Me.tabStyle.Controls.Add(Me.optFWaistStyle2)
        Me.tabStyle.Controls.Add(Me.optBNeck9)
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.grpKimono)
        Me.tabStyle.Controls.Add(Me.grpMidriff)
        Me.tabStyle.Controls.Add(Me.optYokeSeam3)
        Me.tabStyle.Controls.Add(Me.grpYokes)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.grpSideseam)
        Me.tabStyle.Controls.Add(Me.GroupControl18)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.optStyle21)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.GroupControl26)
        Me.tabStyle.Controls.Add(Me.GroupControl25)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(921, 722)
        Me.tabStyle.Text = "Style"
        '
        'optClosure17
        '
        Me.optClosure17.Location = New System.Drawing.Point(458, 525)
        Me.optClosure17.Name = "optClosure17"
        Me.optClosure17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure17.Properties.Appearance.Options.UseFont = True
        Me.optClosure17.Properties.Caption = "Front Opening"
        Me.optClosure17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optClosure17.Properties.RadioGroupIndex = 1
        Me.optClosure17.Size = New System.Drawing.Size(115, 19)
        Me.optClosure17.TabIndex = 61
        Me.optClosure17.TabStop = False
        Me.optClosure17.Tag = "17"
        Me.optClosure17.Visible = False
        '
        'optBWaistStyle2
        '
        Me.optBWaistStyle2.Enabled = False
        Me.optBWaistStyle2.Location = New System.Drawing.Point(476, 603)
        Me.optBWaistStyle2.Name = "optBWaistStyle2"
        Me.optBWaistStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBWaistStyle2.Properties.Caption = "Pointed Up"
        Me.optBWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBWaistStyle2.Properties.RadioGroupIndex = 1
        Me.optBWaistStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optBWaistStyle2.TabIndex = 1
        Me.optBWaistStyle2.TabStop = False
        Me.optBWaistStyle2.Tag = "2"
        Me.optBWaistStyle2.Visible = False
        '
        'optFWaistStyle2
        '
        Me.optFWaistStyle2.Enabled = False
        Me.optFWaistStyle2.Location = New System.Drawing.Point(475, 578)
        Me.optFWaistStyle2.Name = "optFWaistStyle2"
        Me.optFWaistStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistStyle2.Properties.Appearance.Options.UseFont = True
        Me.optFWaistStyle2.Properties.Caption = "Pointed Up"
        Me.optFWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFWaistStyle2.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optFWaistStyle2.TabIndex = 1
        Me.optFWaistStyle2.TabStop = False
        Me.optFWaistStyle2.Tag = "2"
        Me.optFWaistStyle2.Visible = False
        '
        'optBNeck9
        '
        Me.optBNeck9.Location = New System.Drawing.Point(621, 641)
        Me.optBNeck9.Name = "optBNeck9"
        Me.optBNeck9.Properties.Caption = "Pleated Cowl"
        Me.optBNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBNeck9.Properties.RadioGroupIndex = 1
        Me.optBNeck9.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck9.TabIndex = 4
        Me.optBNeck9.TabStop = False
        Me.optBNeck9.Tag = "9"
        Me.optBNeck9.Visible = False
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.scrollFNeck)
        Me.grpFNeck.Location = New System.Drawing.Point(147, 11)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(287, 366)
        Me.grpFNeck.TabIndex = 60
        Me.grpFNeck.Text = "Front Neck"
        Me.grpFNeck.ToolTipController = Me.ToolTipController1
        '
        'scrollFNeck
        '
        Me.scrollFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollFNeck.Appearance.Options.UseBackColor = True
        Me.scrollFNeck.Controls.Add(Me.LabelControl86)
        Me.scrollFNeck.Controls.Add(Me.optFNeck10)
        Me.scrollFNeck.Controls.Add(Me.optFNeck34)
        Me.scrollFNeck.Controls.Add(Me.optFNeck35)
        Me.scrollFNeck.Controls.Add(Me.optFNeck30)
        Me.scrollFNeck.Controls.Add(Me.optFNeck21)
        Me.scrollFNeck.Controls.Add(Me.optFNeck29)
        Me.scrollFNeck.Controls.Add(Me.optFNeck28)
        Me.scrollFNeck.Controls.Add(Me.optFNeck27)
        Me.scrollFNeck.Controls.Add(Me.optFNeck26)
        Me.scrollFNeck.Controls.Add(Me.optFNeck14)
        Me.scrollFNeck.Controls.Add(Me.optFNeck13)
        Me.scrollFNeck.Controls.Add(Me.optFNeck18)
        Me.scrollFNeck.Controls.Add(Me.optFNeck9)
        Me.scrollFNeck.Controls.Add(Me.optFNeck12)
        Me.scrollFNeck.Controls.Add(Me.optFNeck11)
        Me.scrollFNeck.Controls.Add(Me.optFNeck19)
        Me.scrollFNeck.Controls.Add(Me.optFNeck8)
        Me.scrollFNeck.Controls.Add(Me.optFNeck17)
        Me.scrollFNeck.Controls.Add(Me.optFNeck4)
        Me.scrollFNeck.Controls.Add(Me.optFNeck16)
        Me.scrollFNeck.Controls.Add(Me.optFNeck6)
        Me.scrollFNeck.Controls.Add(Me.optFNeck5)
        Me.scrollFNeck.Controls.Add(Me.optFNeck3)
        Me.scrollFNeck.Controls.Add(Me.optFNeck2)
        Me.scrollFNeck.Controls.Add(Me.optFNeck1)
        Me.scrollFNeck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollFNeck.Location = New System.Drawing.Point(2, 22)
        Me.scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollFNeck.Name = "scrollFNeck"
        Me.scrollFNeck.Size = New System.Drawing.Size(283, 342)
        Me.scrollFNeck.TabIndex = 0
        Me.scrollFNeck.Tag = "2"
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseBackColor = True
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl86.Location = New System.Drawing.Point(132, 3)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(2, 300)
        Me.LabelControl86.TabIndex = 152
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(12, 309)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Keyhole"
        Me.optFNeck10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck10.TabIndex = 15
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck34
        '
        Me.optFNeck34.Location = New System.Drawing.Point(149, 259)
        Me.optFNeck34.Name = "optFNeck34"
        Me.optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck34.Properties.Appearance.Options.UseFont = True
        Me.optFNeck34.Properties.Caption = "Shelley"
        Me.optFNeck34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck34.Properties.RadioGroupIndex = 1
        Me.optFNeck34.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck34.TabIndex = 19
        Me.optFNeck34.TabStop = False
        Me.optFNeck34.Tag = "34"
        '
        'optFNeck35
        '
        Me.optFNeck35.Location = New System.Drawing.Point(151, 284)
        Me.optFNeck35.Name = "optFNeck35"
        Me.optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck35.Properties.Appearance.Options.UseFont = True
        Me.optFNeck35.Properties.Caption = "Sally"
        Me.optFNeck35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck35.Properties.RadioGroupIndex = 1
        Me.optFNeck35.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck35.TabIndex = 19
        Me.optFNeck35.TabStop = False
        Me.optFNeck35.Tag = "35"
        '
        'optFNeck30
        '
        Me.optFNeck30.Location = New System.Drawing.Point(149, 234)
        Me.optFNeck30.Name = "optFNeck30"
        Me.optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck30.Properties.Appearance.Options.UseFont = True
        Me.optFNeck30.Properties.Caption = "Diagonal"
        Me.optFNeck30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck30.Properties.RadioGroupIndex = 1
        Me.optFNeck30.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck30.TabIndex = 19
        Me.optFNeck30.TabStop = False
        Me.optFNeck30.Tag = "30"
        '
        'optFNeck21
        '
        Me.optFNeck21.Location = New System.Drawing.Point(10, 59)
        Me.optFNeck21.Name = "optFNeck21"
        Me.optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck21.Properties.Appearance.Options.UseFont = True
        Me.optFNeck21.Properties.Caption = "Crew Neck"
        Me.optFNeck21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck21.Properties.RadioGroupIndex = 1
        Me.optFNeck21.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck21.TabIndex = 19
        Me.optFNeck21.TabStop = False
        Me.optFNeck21.Tag = "21"
        '
        'optFNeck29
        '
        Me.optFNeck29.Location = New System.Drawing.Point(149, 209)
        Me.optFNeck29.Name = "optFNeck29"
        Me.optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck29.Properties.Appearance.Options.UseFont = True
        Me.optFNeck29.Properties.Caption = "Vee Front"
        Me.optFNeck29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck29.Properties.RadioGroupIndex = 1
        Me.optFNeck29.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck29.TabIndex = 19
        Me.optFNeck29.TabStop = False
        Me.optFNeck29.Tag = "29"
        '
        'optFNeck28
        '
        Me.optFNeck28.Location = New System.Drawing.Point(10, 34)
        Me.optFNeck28.Name = "optFNeck28"
        Me.optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck28.Properties.Appearance.Options.UseFont = True
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'optFNeck27
        '
        Me.optFNeck27.Location = New System.Drawing.Point(149, 184)
        Me.optFNeck27.Name = "optFNeck27"
        Me.optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck27.Properties.Appearance.Options.UseFont = True
        Me.optFNeck27.Properties.Caption = "Taj"
        Me.optFNeck27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck27.Properties.RadioGroupIndex = 1
        Me.optFNeck27.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck27.TabIndex = 19
        Me.optFNeck27.TabStop = False
        Me.optFNeck27.Tag = "27"
        '
        'optFNeck26
        '
        Me.optFNeck26.Location = New System.Drawing.Point(149, 159)
        Me.optFNeck26.Name = "optFNeck26"
        Me.optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck26.Properties.Appearance.Options.UseFont = True
        Me.optFNeck26.Properties.Caption = "Stepped"
        Me.optFNeck26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck26.Properties.RadioGroupIndex = 1
        Me.optFNeck26.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck26.TabIndex = 19
        Me.optFNeck26.TabStop = False
        Me.optFNeck26.Tag = "26"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(149, 134)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Band"
        Me.optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck14.TabIndex = 18
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(149, 109)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Surplice"
        Me.optFNeck13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck13.TabIndex = 17
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck18
        '
        Me.optFNeck18.Location = New System.Drawing.Point(149, 9)
        Me.optFNeck18.Name = "optFNeck18"
        Me.optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck18.Properties.Appearance.Options.UseFont = True
        Me.optFNeck18.Properties.Caption = "Diamond"
        Me.optFNeck18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck18.Properties.RadioGroupIndex = 1
        Me.optFNeck18.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck18.TabIndex = 16
        Me.optFNeck18.TabStop = False
        Me.optFNeck18.Tag = "18"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(10, 284)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Triangle"
        Me.optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck9.TabIndex = 14
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(149, 84)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Shawl"
        Me.optFNeck12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck12.TabIndex = 13
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(149, 59)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Lapel"
        Me.optFNeck11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck11.TabIndex = 12
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck19
        '
        Me.optFNeck19.Location = New System.Drawing.Point(149, 34)
        Me.optFNeck19.Name = "optFNeck19"
        Me.optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck19.Properties.Appearance.Options.UseFont = True
        Me.optFNeck19.Properties.Caption = "Horseshoe"
        Me.optFNeck19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck19.Properties.RadioGroupIndex = 1
        Me.optFNeck19.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck19.TabIndex = 11
        Me.optFNeck19.TabStop = False
        Me.optFNeck19.Tag = "19"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(10, 259)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Draped"
        Me.optFNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck8.TabIndex = 10
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(10, 184)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Vee Boat"
        Me.optFNeck17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck17.Properties.RadioGroupIndex = 1
        Me.optFNeck17.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck17.TabIndex = 8
        Me.optFNeck17.TabStop = False
        Me.optFNeck17.Tag = "17"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(10, 159)
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Boat"
        Me.optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck4.Properties.RadioGroupIndex = 1
        Me.optFNeck4.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck4.TabIndex = 7
        Me.optFNeck4.TabStop = False
        Me.optFNeck4.Tag = "4"
        '
        'optFNeck16
        '
        Me.optFNeck16.Location = New System.Drawing.Point(10, 134)
        Me.optFNeck16.Name = "optFNeck16"
        Me.optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck16.Properties.Appearance.Options.UseFont = True
        Me.optFNeck16.Properties.Caption = "Curved Vee"
        Me.optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck16.TabIndex = 6
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(10, 234)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck6.TabIndex = 4
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(10, 209)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Sweetheart"
        Me.optFNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck5.TabIndex = 3
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(10, 109)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Straight Vee"
        Me.optFNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck3.TabIndex = 2
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(10, 84)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Scoop"
        Me.optFNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck2.TabIndex = 1
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(10, 9)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Object
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightCenter
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'grpKimono
        '
        Me.grpKimono.Appearance.BackColor = System.Drawing.Color.White
        Me.grpKimono.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKimono.Appearance.Options.UseBackColor = True
        Me.grpKimono.Appearance.Options.UseFont = True
        Me.grpKimono.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKimono.AppearanceCaption.Options.UseFont = True
        Me.grpKimono.Controls.Add(Me.XtraScrollableControl4)
        Me.grpKimono.Location = New System.Drawing.Point(591, 450)
        Me.grpKimono.Name = "grpKimono"
        Me.grpKimono.Size = New System.Drawing.Size(135, 94)
        Me.grpKimono.TabIndex = 57
        Me.grpKimono.Text = "Kimono/Dolman"
        '
        'grpMidriff
        '
        Me.grpMidriff.Appearance.BackColor = System.Drawing.Color.White
        Me.grpMidriff.Appearance.Options.UseBackColor = True
        Me.grpMidriff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMidriff.AppearanceCaption.Options.UseFont = True
        Me.grpMidriff.Controls.Add(Me.optMidriffStyle4)
        Me.grpMidriff.Controls.Add(Me.optMidriffStyle3)
        Me.grpMidriff.Controls.Add(Me.optMidriffStyle2)
        Me.grpMidriff.Controls.Add(Me.optMidriffStyle1)
        Me.grpMidriff.Location = New System.Drawing.Point(591, 550)
        Me.grpMidriff.Name = "grpMidriff"
        Me.grpMidriff.Size = New System.Drawing.Size(135, 122)
        Me.grpMidriff.Text = "Midriff Style"
        '
        'optMidriffStyle1
        '
        Me.optMidriffStyle1.EditValue = True
        Me.optMidriffStyle1.Enabled = False
        Me.optMidriffStyle1.Location = New System.Drawing.Point(10, 26)
        Me.optMidriffStyle1.Name = "optMidriffStyle1"
        Me.optMidriffStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle1.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle1.Properties.Caption = "Straight"
        Me.optMidriffStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle1.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle1.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle1.TabIndex = 0
        Me.optMidriffStyle1.Tag = "1"
        '
        'optMidriffStyle2
        '
        Me.optMidriffStyle2.Enabled = False
        Me.optMidriffStyle2.Location = New System.Drawing.Point(10, 49)
        Me.optMidriffStyle2.Name = "optMidriffStyle2"
        Me.optMidriffStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle2.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle2.Properties.Caption = "Gathered"
        Me.optMidriffStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle2.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle2.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle2.TabIndex = 1
        Me.optMidriffStyle2.Tag = "2"
        '
        'optMidriffStyle3
        '
        Me.optMidriffStyle3.Enabled = False
        Me.optMidriffStyle3.Location = New System.Drawing.Point(10, 72)
        Me.optMidriffStyle3.Name = "optMidriffStyle3"
        Me.optMidriffStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle3.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle3.Properties.Caption = "Pleated"
        Me.optMidriffStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle3.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle3.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle3.TabIndex = 2
        Me.optMidriffStyle3.Tag = "3"
        '
        'optMidriffStyle4
        '
        Me.optMidriffStyle4.Enabled = False
        Me.optMidriffStyle4.Location = New System.Drawing.Point(10, 95)
        Me.optMidriffStyle4.Name = "optMidriffStyle4"
        Me.optMidriffStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle4.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle4.Properties.Caption = "Cummerbund"
        Me.optMidriffStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle4.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle4.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle4.TabIndex = 3
        Me.optMidriffStyle4.Tag = "4"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optKimonoStyle2)
        Me.XtraScrollableControl4.Controls.Add(Me.optKimonoStyle1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(131, 70)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optKimonoStyle2
        '
        Me.optKimonoStyle2.Enabled = False
        Me.optKimonoStyle2.Location = New System.Drawing.Point(7, 36)
        Me.optKimonoStyle2.Name = "optKimonoStyle2"
        Me.optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle2.Properties.Caption = "Squared"
        Me.optKimonoStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optKimonoStyle2.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle2.Size = New System.Drawing.Size(89, 19)
        Me.optKimonoStyle2.TabIndex = 1
        Me.optKimonoStyle2.TabStop = False
        Me.optKimonoStyle2.Tag = "2"
        '
        'optKimonoStyle1
        '
        Me.optKimonoStyle1.EditValue = True
        Me.optKimonoStyle1.Enabled = False
        Me.optKimonoStyle1.Location = New System.Drawing.Point(7, 7)
        Me.optKimonoStyle1.Name = "optKimonoStyle1"
        Me.optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle1.Properties.Caption = "Rounded"
        Me.optKimonoStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optKimonoStyle1.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle1.Size = New System.Drawing.Size(89, 19)
        Me.optKimonoStyle1.TabIndex = 0
        Me.optKimonoStyle1.Tag = "1"
        '
        'optYokeSeam3
        '
        Me.optYokeSeam3.Enabled = False
        Me.optYokeSeam3.Location = New System.Drawing.Point(365, 615)
        Me.optYokeSeam3.Name = "optYokeSeam3"
        Me.optYokeSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam3.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam3.Properties.Caption = "Chest"
        Me.optYokeSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optYokeSeam3.Properties.RadioGroupIndex = 2
        Me.optYokeSeam3.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam3.TabIndex = 30
        Me.optYokeSeam3.TabStop = False
        Me.optYokeSeam3.Tag = "3"
        Me.optYokeSeam3.Visible = False
        '
        'grpYokes
        '
        Me.grpYokes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpYokes.Appearance.Options.UseBackColor = True
        Me.grpYokes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpYokes.AppearanceCaption.Options.UseFont = True
    End Sub

End Class
