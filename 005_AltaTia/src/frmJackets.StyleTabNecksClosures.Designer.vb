Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(673, 764)
        Me.webFitDefaults.TabIndex = 3
        Me.tabDimensions.Controls.Add(Me.GroupControl15)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(677, 788)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.webDimensions)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(677, 788)
        Me.GroupControl15.TabIndex = 11
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(673, 764)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(680, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(828, 812)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(810, 752)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabDetails, Me.tabSettings, Me.tabExtras})
        CType(Me.tabAll.Transition, DevExpress.Utils.Animation.ControlTransition).AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.tabAll.Transition, DevExpress.Utils.Animation.Transition).TransitionType = SlideFadeTransition1
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.grpBClosure)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.optStyle22)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.optStyle27)
        Me.tabStyle.Controls.Add(Me.optClosure5)
        Me.tabStyle.Controls.Add(Me.GroupControl7)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl12)
        Me.tabStyle.Controls.Add(Me.GroupControl8)
        Me.tabStyle.Controls.Add(Me.GroupControl3)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(808, 706)
        Me.tabStyle.Text = "Style"
        '
        'grpBNeck
        '
        Me.grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBNeck.Appearance.Options.UseBackColor = True
        Me.grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNeck.AppearanceCaption.Options.UseFont = True
        Me.grpBNeck.Controls.Add(Me.optBNeck4)
        Me.grpBNeck.Controls.Add(Me.scrollBNeck)
        Me.grpBNeck.Controls.Add(Me.optBNeck8)
        Me.grpBNeck.Controls.Add(Me.optBNeck9)
        Me.grpBNeck.Location = New System.Drawing.Point(559, 11)
        Me.grpBNeck.Name = "grpBNeck"
        Me.grpBNeck.Size = New System.Drawing.Size(123, 218)
        Me.grpBNeck.TabIndex = 64
        Me.grpBNeck.Text = "Back Neck"
        '
        'optBNeck4
        '
        Me.optBNeck4.Location = New System.Drawing.Point(145, 107)
        Me.optBNeck4.Name = "optBNeck4"
        Me.optBNeck4.Properties.Caption = "Boat"
        Me.optBNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck4.Properties.RadioGroupIndex = 1
        Me.optBNeck4.Size = New System.Drawing.Size(68, 19)
        Me.optBNeck4.TabIndex = 11
        Me.optBNeck4.TabStop = False
        Me.optBNeck4.Tag = "4"
        '
        'scrollBNeck
        '
        Me.scrollBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollBNeck.Appearance.Options.UseBackColor = True
        Me.scrollBNeck.Controls.Add(Me.optBNeck14)
        Me.scrollBNeck.Controls.Add(Me.optBNeck7)
        Me.scrollBNeck.Controls.Add(Me.optBNeck6)
        Me.scrollBNeck.Controls.Add(Me.optBNeck5)
        Me.scrollBNeck.Controls.Add(Me.optBNeck3)
        Me.scrollBNeck.Controls.Add(Me.optBNeck2)
        Me.scrollBNeck.Controls.Add(Me.optBNeck1)
        Me.scrollBNeck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollBNeck.Location = New System.Drawing.Point(2, 22)
        Me.scrollBNeck.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollBNeck.Name = "scrollBNeck"
        Me.scrollBNeck.Size = New System.Drawing.Size(119, 194)
        Me.scrollBNeck.TabIndex = 0
        Me.scrollBNeck.Tag = "3"
        '
        'optBNeck14
        '
        Me.optBNeck14.Location = New System.Drawing.Point(9, 134)
        Me.optBNeck14.Name = "optBNeck14"
        Me.optBNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck14.Properties.Appearance.Options.UseFont = True
        Me.optBNeck14.Properties.Caption = "Keyhole"
        Me.optBNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck14.Properties.RadioGroupIndex = 1
        Me.optBNeck14.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck14.TabIndex = 9
        Me.optBNeck14.TabStop = False
        Me.optBNeck14.Tag = "14"
        '
        'optBNeck7
        '
        Me.optBNeck7.Location = New System.Drawing.Point(9, 159)
        Me.optBNeck7.Name = "optBNeck7"
        Me.optBNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck7.Properties.Appearance.Options.UseFont = True
        Me.optBNeck7.Properties.Caption = "Diamond"
        Me.optBNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck7.Properties.RadioGroupIndex = 1
        Me.optBNeck7.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck7.TabIndex = 8
        Me.optBNeck7.TabStop = False
        Me.optBNeck7.Tag = "7"
        '
        'optBNeck6
        '
        Me.optBNeck6.Location = New System.Drawing.Point(9, 109)
        Me.optBNeck6.Name = "optBNeck6"
        Me.optBNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck6.Properties.Appearance.Options.UseFont = True
        Me.optBNeck6.Properties.Caption = "Square"
        Me.optBNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck6.Properties.RadioGroupIndex = 1
        Me.optBNeck6.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck6.TabIndex = 7
        Me.optBNeck6.TabStop = False
        Me.optBNeck6.Tag = "6"
        '
        'optBNeck5
        '
        Me.optBNeck5.Location = New System.Drawing.Point(9, 84)
        Me.optBNeck5.Name = "optBNeck5"
        Me.optBNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck5.Properties.Appearance.Options.UseFont = True
        Me.optBNeck5.Properties.Caption = "Curved Vee"
        Me.optBNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck5.Properties.RadioGroupIndex = 1
        Me.optBNeck5.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck5.TabIndex = 6
        Me.optBNeck5.TabStop = False
        Me.optBNeck5.Tag = "5"
        '
        'optBNeck3
        '
        Me.optBNeck3.Location = New System.Drawing.Point(9, 59)
        Me.optBNeck3.Name = "optBNeck3"
        Me.optBNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck3.Properties.Appearance.Options.UseFont = True
        Me.optBNeck3.Properties.Caption = "Straight Vee"
        Me.optBNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck3.Properties.RadioGroupIndex = 1
        Me.optBNeck3.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck3.TabIndex = 2
        Me.optBNeck3.TabStop = False
        Me.optBNeck3.Tag = "3"
        '
        'optBNeck2
        '
        Me.optBNeck2.Location = New System.Drawing.Point(9, 34)
        Me.optBNeck2.Name = "optBNeck2"
        Me.optBNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck2.Properties.Appearance.Options.UseFont = True
        Me.optBNeck2.Properties.Caption = "Scoop"
        Me.optBNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck2.Properties.RadioGroupIndex = 1
        Me.optBNeck2.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck2.TabIndex = 1
        Me.optBNeck2.TabStop = False
        Me.optBNeck2.Tag = "2"
        '
        'optBNeck1
        '
        Me.optBNeck1.EditValue = True
        Me.optBNeck1.Location = New System.Drawing.Point(9, 9)
        Me.optBNeck1.Name = "optBNeck1"
        Me.optBNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck1.Properties.Appearance.Options.UseFont = True
        Me.optBNeck1.Properties.Caption = "Jewel"
        Me.optBNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck1.Properties.RadioGroupIndex = 1
        Me.optBNeck1.Size = New System.Drawing.Size(100, 19)
        Me.optBNeck1.TabIndex = 0
        Me.optBNeck1.Tag = "1"
        '
        'optBNeck8
        '
        Me.optBNeck8.Location = New System.Drawing.Point(8, 217)
        Me.optBNeck8.Name = "optBNeck8"
        Me.optBNeck8.Properties.Caption = "Cowl"
        Me.optBNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck8.Properties.RadioGroupIndex = 1
        Me.optBNeck8.Size = New System.Drawing.Size(71, 19)
        Me.optBNeck8.TabIndex = 3
        Me.optBNeck8.TabStop = False
        Me.optBNeck8.Tag = "8"
        Me.optBNeck8.Visible = False
        '
        'optBNeck9
        '
        Me.optBNeck9.Location = New System.Drawing.Point(8, 237)
        Me.optBNeck9.Name = "optBNeck9"
        Me.optBNeck9.Properties.Caption = "Pleated Cowl"
        Me.optBNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck9.Properties.RadioGroupIndex = 1
        Me.optBNeck9.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck9.TabIndex = 4
        Me.optBNeck9.TabStop = False
        Me.optBNeck9.Tag = "9"
        Me.optBNeck9.Visible = False
        '
        'grpBClosure
        '
        Me.grpBClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBClosure.Appearance.Options.UseBackColor = True
        Me.grpBClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBClosure.AppearanceCaption.Options.UseFont = True
        Me.grpBClosure.Controls.Add(Me.XtraScrollableControl33)
        Me.grpBClosure.Location = New System.Drawing.Point(166, 361)
        Me.grpBClosure.Name = "grpBClosure"
        Me.grpBClosure.Size = New System.Drawing.Size(124, 219)
        Me.grpBClosure.TabIndex = 63
        Me.grpBClosure.Text = "Back Closure"
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure0)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure4)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure3)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure2)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure1)
        Me.XtraScrollableControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl33.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New System.Drawing.Size(120, 195)
        Me.XtraScrollableControl33.TabIndex = 0
        '
        'optBClosure0
        '
        Me.optBClosure0.EditValue = True
        Me.optBClosure0.Location = New System.Drawing.Point(7, 19)
        Me.optBClosure0.Name = "optBClosure0"
        Me.optBClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure0.Properties.Appearance.Options.UseFont = True
        Me.optBClosure0.Properties.Caption = "No Closure"
        Me.optBClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBClosure0.Properties.RadioGroupIndex = 1
        Me.optBClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optBClosure0.TabIndex = 1
        Me.optBClosure0.Tag = "0"
        '
        'optBClosure4
        '
        Me.optBClosure4.Location = New System.Drawing.Point(7, 147)
        Me.optBClosure4.Name = "optBClosure4"
        Me.optBClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure4.Properties.Appearance.Options.UseFont = True
        Me.optBClosure4.Properties.Caption = "Back Overlap"
        Me.optBClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBClosure4.Properties.RadioGroupIndex = 1
        Me.optBClosure4.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure4.TabIndex = 0
        Me.optBClosure4.TabStop = False
        Me.optBClosure4.Tag = "4"
        '
        'optBClosure3
        '
        Me.optBClosure3.Location = New System.Drawing.Point(7, 115)
        Me.optBClosure3.Name = "optBClosure3"
        Me.optBClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure3.Properties.Appearance.Options.UseFont = True
        Me.optBClosure3.Properties.Caption = "Back Placket"
        Me.optBClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBClosure3.Properties.RadioGroupIndex = 1
        Me.optBClosure3.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure3.TabIndex = 0
        Me.optBClosure3.TabStop = False
        Me.optBClosure3.Tag = "3"
        '
        'optBClosure2
        '
        Me.optBClosure2.Location = New System.Drawing.Point(7, 83)
        Me.optBClosure2.Name = "optBClosure2"
        Me.optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure2.Properties.Appearance.Options.UseFont = True
        Me.optBClosure2.Properties.Caption = "Back Gusset"
        Me.optBClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBClosure2.Properties.RadioGroupIndex = 1
        Me.optBClosure2.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure2.TabIndex = 0
        Me.optBClosure2.TabStop = False
        Me.optBClosure2.Tag = "2"
        '
        'optBClosure1
        '
        Me.optBClosure1.Location = New System.Drawing.Point(7, 51)
        Me.optBClosure1.Name = "optBClosure1"
        Me.optBClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure1.Properties.Appearance.Options.UseFont = True
        Me.optBClosure1.Properties.Caption = "Back Zipper"
        Me.optBClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBClosure1.Properties.RadioGroupIndex = 1
        Me.optBClosure1.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure1.TabIndex = 0
        Me.optBClosure1.TabStop = False
        Me.optBClosure1.Tag = "1"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(10, 361)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(145, 219)
        Me.grpUClosure.TabIndex = 62
        Me.grpUClosure.Text = "Front Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure17)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure8)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure7)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(141, 195)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure17
        '
        Me.optClosure17.Location = New System.Drawing.Point(8, 136)
        Me.optClosure17.Name = "optClosure17"
        Me.optClosure17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure17.Properties.Appearance.Options.UseFont = True
        Me.optClosure17.Properties.Caption = "Front Opening"
        Me.optClosure17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure17.Properties.RadioGroupIndex = 1
        Me.optClosure17.Size = New System.Drawing.Size(115, 19)
        Me.optClosure17.TabIndex = 9
        Me.optClosure17.TabStop = False
        Me.optClosure17.Tag = "17"
        '
        'optClosure8
        '
        Me.optClosure8.Location = New System.Drawing.Point(8, 61)
        Me.optClosure8.Name = "optClosure8"
        Me.optClosure8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure8.Properties.Appearance.Options.UseFont = True
        Me.optClosure8.Properties.Caption = "Button Placket"
        Me.optClosure8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure8.Properties.RadioGroupIndex = 1
        Me.optClosure8.Size = New System.Drawing.Size(120, 19)
        Me.optClosure8.TabIndex = 0
        Me.optClosure8.TabStop = False
        Me.optClosure8.Tag = "8"
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(8, 161)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(120, 19)
        Me.optClosure0.TabIndex = 0
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure1
        '
        Me.optClosure1.EditValue = True
        Me.optClosure1.Location = New System.Drawing.Point(8, 11)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Single Breasted"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(120, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.Tag = "1"
        '
        'optClosure7
        '
        Me.optClosure7.Location = New System.Drawing.Point(8, 86)
        Me.optClosure7.Name = "optClosure7"
        Me.optClosure7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure7.Properties.Appearance.Options.UseFont = True
        Me.optClosure7.Properties.Caption = "Hidden Placket"
        Me.optClosure7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure7.Properties.RadioGroupIndex = 1
        Me.optClosure7.Size = New System.Drawing.Size(120, 19)
        Me.optClosure7.TabIndex = 4
        Me.optClosure7.TabStop = False
        Me.optClosure7.Tag = "7"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(8, 36)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Double Breasted"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(120, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(8, 111)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(120, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.scrollFNeck)
        Me.grpFNeck.Location = New System.Drawing.Point(301, 11)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(247, 344)
        Me.grpFNeck.TabIndex = 56
        Me.grpFNeck.Text = "Front Neck"
        Me.grpFNeck.ToolTipController = Me.ToolTipController1
        '
        'scrollFNeck
        '
        Me.scrollFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollFNeck.Appearance.Options.UseBackColor = True
        Me.scrollFNeck.Controls.Add(Me.LabelControl95)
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
        Me.scrollFNeck.Controls.Add(Me.optFNeck10)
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
        Me.scrollFNeck.Size = New System.Drawing.Size(243, 320)
        Me.scrollFNeck.TabIndex = 0
        Me.scrollFNeck.Tag = "2"
        '
        'LabelControl95
        '
        Me.LabelControl95.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl95.Appearance.Options.UseBackColor = True
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl95.Location = New System.Drawing.Point(112, 3)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(2, 300)
        Me.LabelControl95.TabIndex = 152
        '
        'optFNeck34
        '
        Me.optFNeck34.Location = New System.Drawing.Point(127, 245)
        Me.optFNeck34.Name = "optFNeck34"
        Me.optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck34.Properties.Appearance.Options.UseFont = True
        Me.optFNeck34.Properties.Caption = "Shelley"
        Me.optFNeck34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck34.Properties.RadioGroupIndex = 1
        Me.optFNeck34.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck34.TabIndex = 19
        Me.optFNeck34.TabStop = False
        Me.optFNeck34.Tag = "34"
        '
        'optFNeck35
        '
        Me.optFNeck35.Location = New System.Drawing.Point(127, 270)
        Me.optFNeck35.Name = "optFNeck35"
        Me.optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck35.Properties.Appearance.Options.UseFont = True
        Me.optFNeck35.Properties.Caption = "Sally"
        Me.optFNeck35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck35.Properties.RadioGroupIndex = 1
        Me.optFNeck35.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck35.TabIndex = 19
        Me.optFNeck35.TabStop = False
        Me.optFNeck35.Tag = "35"
        '
        'optFNeck30
        '
        Me.optFNeck30.Location = New System.Drawing.Point(127, 220)
        Me.optFNeck30.Name = "optFNeck30"
        Me.optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck30.Properties.Appearance.Options.UseFont = True
        Me.optFNeck30.Properties.Caption = "Diagonal"
        Me.optFNeck30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck30.Properties.RadioGroupIndex = 1
        Me.optFNeck30.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck30.TabIndex = 19
        Me.optFNeck30.TabStop = False
        Me.optFNeck30.Tag = "30"
        '
        'optFNeck21
        '
        Me.optFNeck21.Location = New System.Drawing.Point(7, 55)
        Me.optFNeck21.Name = "optFNeck21"
        Me.optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck21.Properties.Appearance.Options.UseFont = True
        Me.optFNeck21.Properties.Caption = "Crew Neck"
        Me.optFNeck21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck21.Properties.RadioGroupIndex = 1
        Me.optFNeck21.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck21.TabIndex = 19
        Me.optFNeck21.TabStop = False
        Me.optFNeck21.Tag = "21"
        '
        'optFNeck29
        '
        Me.optFNeck29.Location = New System.Drawing.Point(127, 197)
        Me.optFNeck29.Name = "optFNeck29"
        Me.optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck29.Properties.Appearance.Options.UseFont = True
        Me.optFNeck29.Properties.Caption = "Vee Front"
        Me.optFNeck29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck29.Properties.RadioGroupIndex = 1
        Me.optFNeck29.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck29.TabIndex = 19
        Me.optFNeck29.TabStop = False
        Me.optFNeck29.Tag = "29"
        '
        'optFNeck28
        '
        Me.optFNeck28.Location = New System.Drawing.Point(7, 32)
        Me.optFNeck28.Name = "optFNeck28"
        Me.optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck28.Properties.Appearance.Options.UseFont = True
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'optFNeck27
        '
        Me.optFNeck27.Location = New System.Drawing.Point(127, 174)
        Me.optFNeck27.Name = "optFNeck27"
        Me.optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck27.Properties.Appearance.Options.UseFont = True
        Me.optFNeck27.Properties.Caption = "Taj"
        Me.optFNeck27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck27.Properties.RadioGroupIndex = 1
        Me.optFNeck27.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck27.TabIndex = 19
        Me.optFNeck27.TabStop = False
        Me.optFNeck27.Tag = "27"
        '
        'optFNeck26
        '
        Me.optFNeck26.Location = New System.Drawing.Point(127, 151)
        Me.optFNeck26.Name = "optFNeck26"
        Me.optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck26.Properties.Appearance.Options.UseFont = True
        Me.optFNeck26.Properties.Caption = "Stepped"
        Me.optFNeck26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck26.Properties.RadioGroupIndex = 1
        Me.optFNeck26.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck26.TabIndex = 19
        Me.optFNeck26.TabStop = False
        Me.optFNeck26.Tag = "26"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(127, 126)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Band"
        Me.optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck14.TabIndex = 18
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(127, 103)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Surplice"
        Me.optFNeck13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck13.TabIndex = 17
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck18
        '
        Me.optFNeck18.Location = New System.Drawing.Point(127, 9)
        Me.optFNeck18.Name = "optFNeck18"
        Me.optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck18.Properties.Appearance.Options.UseFont = True
        Me.optFNeck18.Properties.Caption = "Diamond"
        Me.optFNeck18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck18.Properties.RadioGroupIndex = 1
        Me.optFNeck18.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck18.TabIndex = 16
        Me.optFNeck18.TabStop = False
        Me.optFNeck18.Tag = "18"
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(7, 289)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Keyhole"
        Me.optFNeck10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck10.TabIndex = 15
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(7, 266)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Triangle"
        Me.optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck9.TabIndex = 14
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(127, 80)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Shawl"
        Me.optFNeck12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck12.TabIndex = 13
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(127, 57)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Lapel"
        Me.optFNeck11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck11.TabIndex = 12
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck19
        '
        Me.optFNeck19.Location = New System.Drawing.Point(127, 34)
        Me.optFNeck19.Name = "optFNeck19"
        Me.optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck19.Properties.Appearance.Options.UseFont = True
        Me.optFNeck19.Properties.Caption = "Horseshoe"
        Me.optFNeck19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck19.Properties.RadioGroupIndex = 1
        Me.optFNeck19.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck19.TabIndex = 11
        Me.optFNeck19.TabStop = False
        Me.optFNeck19.Tag = "19"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(7, 241)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Draped"
        Me.optFNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck8.TabIndex = 10
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(7, 170)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Vee Boat"
        Me.optFNeck17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck17.Properties.RadioGroupIndex = 1
        Me.optFNeck17.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck17.TabIndex = 8
        Me.optFNeck17.TabStop = False
        Me.optFNeck17.Tag = "17"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(7, 147)
    End Sub

End Class
