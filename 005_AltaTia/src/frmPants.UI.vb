Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmPants
  Inherits DevExpress.XtraEditors.XtraForm

  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart2()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPants))
    Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
    Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
    Me.tabSummary.Name = "tabSummary"
    Me.tabSummary.Size = New System.Drawing.Size(717, 762)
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
    Me.GroupControl51.Size = New System.Drawing.Size(717, 762)
    Me.GroupControl51.TabIndex = 117
    Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
    Me.webSummary.IsWebBrowserContextMenuEnabled = False
    Me.webSummary.Location = New System.Drawing.Point(2, 22)
    Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
    Me.webSummary.Name = "webSummary"
    Me.webSummary.Size = New System.Drawing.Size(713, 738)
    Me.webSummary.TabIndex = 1
    Me.webPrint.Location = New System.Drawing.Point(1053, 61)
    Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
    Me.webPrint.Name = "webPrint"
    Me.webPrint.Size = New System.Drawing.Size(83, 48)
    Me.webPrint.TabIndex = 116
    Me.webPrint.Visible = False
    Me.tabDefaults.Controls.Add(Me.GroupControl17)
    Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
    Me.tabDefaults.Name = "tabDefaults"
    Me.tabDefaults.Size = New System.Drawing.Size(717, 762)
    Me.tabDefaults.Text = "Defaults"
    Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
    Me.GroupControl17.Appearance.Options.UseBackColor = True
    Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupControl17.AppearanceCaption.Options.UseFont = True
    Me.GroupControl17.Controls.Add(Me.webFitDefaults)
    Me.GroupControl17.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
    Me.GroupControl17.Name = "GroupControl17"
    Me.GroupControl17.Size = New System.Drawing.Size(717, 762)
    Me.GroupControl17.TabIndex = 10
    Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
    Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
    Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
    Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
    Me.webFitDefaults.Name = "webFitDefaults"
    Me.webFitDefaults.Size = New System.Drawing.Size(713, 738)
    Me.webFitDefaults.TabIndex = 3
    Me.tabDimensions.Controls.Add(Me.GroupControl18)
    Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
    Me.tabDimensions.Name = "tabDimensions"
    Me.tabDimensions.Size = New System.Drawing.Size(717, 762)
    Me.tabDimensions.Text = "Dimensions"
    Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
    Me.GroupControl18.Appearance.Options.UseBackColor = True
    Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupControl18.AppearanceCaption.Options.UseFont = True
    Me.GroupControl18.Controls.Add(Me.webDimensions)
    Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupControl18.Location = New System.Drawing.Point(0, 0)
    Me.GroupControl18.Name = "GroupControl18"
    Me.GroupControl18.Size = New System.Drawing.Size(717, 762)
    Me.GroupControl18.TabIndex = 11
    Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
    Me.webDimensions.IsWebBrowserContextMenuEnabled = False
    Me.webDimensions.Location = New System.Drawing.Point(2, 22)
    Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
    Me.webDimensions.Name = "webDimensions"
    Me.webDimensions.Size = New System.Drawing.Size(713, 738)
    Me.webDimensions.TabIndex = 3
    Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
    Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl1.Location = New System.Drawing.Point(719, 23)
    Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
    Me.XtraScrollableControl1.Size = New System.Drawing.Size(767, 786)
    Me.XtraScrollableControl1.TabIndex = 1
    Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tabAll.AppearancePage.Header.Options.UseFont = True
    Me.tabAll.Location = New System.Drawing.Point(3, 3)
    Me.tabAll.Name = "tabAll"
    Me.tabAll.SelectedTabPage = Me.XtraTabPage1
    Me.tabAll.Size = New System.Drawing.Size(662, 780)
    Me.tabAll.TabIndex = 21
    Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage2, Me.XtraTabPage7})
    CType(Me.tabAll.Transition, DevExpress.Utils.Animation.ControlTransition).AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
    Me.tabAll.Transition.TransitionType = SlideFadeTransition1
    Me.XtraTabPage1.Controls.Add(Me.grpUClosure)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl14)
    Me.XtraTabPage1.Controls.Add(Me.grpUFDarts)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl11)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl12)
    Me.XtraTabPage1.Controls.Add(Me.grpBCrotch)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl8)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl6)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl7)
    Me.XtraTabPage1.Controls.Add(Me.GroupControl5)
    Me.XtraTabPage1.Controls.Add(Me.grpStyle)
    Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
    Me.XtraTabPage1.Name = "XtraTabPage1"
    Me.XtraTabPage1.Size = New System.Drawing.Size(660, 736)
    Me.XtraTabPage1.Text = "Style"
    Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
    Me.grpUClosure.Appearance.Options.UseBackColor = True
    Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grpUClosure.AppearanceCaption.Options.UseFont = True
    Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
    Me.grpUClosure.Location = New System.Drawing.Point(310, 302)
    Me.grpUClosure.Name = "grpUClosure"
    Me.grpUClosure.Size = New System.Drawing.Size(125, 250)
    Me.grpUClosure.TabIndex = 53
    Me.grpUClosure.Text = "Closure"
    Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure16)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure15)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure10)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure9)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
    Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
    Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
    Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
    Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
    Me.XtraScrollableControl5.Size = New System.Drawing.Size(121, 226)
    Me.XtraScrollableControl5.TabIndex = 0
    Me.optClosure0.Location = New System.Drawing.Point(8, 8)
    Me.optClosure0.Name = "optClosure0"
    Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure0.Properties.Appearance.Options.UseFont = True
    Me.optClosure0.Properties.Caption = "No Closure"
    Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure0.Properties.RadioGroupIndex = 1
    Me.optClosure0.Size = New System.Drawing.Size(100, 19)
    Me.optClosure0.TabIndex = 32
    Me.optClosure0.TabStop = False
    Me.optClosure0.Tag = "0"
    Me.optClosure16.Location = New System.Drawing.Point(7, 158)
    Me.optClosure16.Name = "optClosure16"
    Me.optClosure16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure16.Properties.Appearance.Options.UseFont = True
    Me.optClosure16.Properties.Caption = "Side Gusset"
    Me.optClosure16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure16.Properties.RadioGroupIndex = 1
    Me.optClosure16.Size = New System.Drawing.Size(103, 19)
    Me.optClosure16.TabIndex = 138
    Me.optClosure16.TabStop = False
    Me.optClosure16.Tag = "16"
    Me.optClosure15.Enabled = False
    Me.optClosure15.Location = New System.Drawing.Point(7, 183)
    Me.optClosure15.Name = "optClosure15"
    Me.optClosure15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure15.Properties.Appearance.Options.UseFont = True
    Me.optClosure15.Properties.Caption = "Side Button"
    Me.optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure15.Properties.RadioGroupIndex = 1
    Me.optClosure15.Size = New System.Drawing.Size(100, 19)
    Me.optClosure15.TabIndex = 8
    Me.optClosure15.TabStop = False
    Me.optClosure15.Tag = "15"
    Me.optClosure10.Location = New System.Drawing.Point(7, 133)
    Me.optClosure10.Name = "optClosure10"
    Me.optClosure10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure10.Properties.Appearance.Options.UseFont = True
    Me.optClosure10.Properties.Caption = "Button Fly"
    Me.optClosure10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure10.Properties.RadioGroupIndex = 1
    Me.optClosure10.Size = New System.Drawing.Size(100, 19)
    Me.optClosure10.TabIndex = 8
    Me.optClosure10.TabStop = False
    Me.optClosure10.Tag = "10"
    Me.optClosure9.Location = New System.Drawing.Point(7, 108)
    Me.optClosure9.Name = "optClosure9"
    Me.optClosure9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure9.Properties.Appearance.Options.UseFont = True
    Me.optClosure9.Properties.Caption = "Zipper Fly"
    Me.optClosure9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure9.Properties.RadioGroupIndex = 1
    Me.optClosure9.Size = New System.Drawing.Size(100, 19)
    Me.optClosure9.TabIndex = 8
    Me.optClosure9.TabStop = False
    Me.optClosure9.Tag = "9"
    Me.optClosure5.Location = New System.Drawing.Point(7, 83)
    Me.optClosure5.Name = "optClosure5"
    Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure5.Properties.Appearance.Options.UseFont = True
    Me.optClosure5.Properties.Caption = "Side Zipper"
    Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure5.Properties.RadioGroupIndex = 1
    Me.optClosure5.Size = New System.Drawing.Size(100, 19)
    Me.optClosure5.TabIndex = 8
    Me.optClosure5.TabStop = False
    Me.optClosure5.Tag = "5"
    Me.optClosure4.EditValue = True
    Me.optClosure4.Location = New System.Drawing.Point(7, 33)
    Me.optClosure4.Name = "optClosure4"
    Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure4.Properties.Appearance.Options.UseFont = True
    Me.optClosure4.Properties.Caption = "Back Zipper"
    Me.optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure4.Properties.RadioGroupIndex = 1
    Me.optClosure4.Size = New System.Drawing.Size(100, 19)
    Me.optClosure4.TabIndex = 7
    Me.optClosure4.Tag = "4"
    Me.optClosure3.Location = New System.Drawing.Point(7, 58)
    Me.optClosure3.Name = "optClosure3"
    Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optClosure3.Properties.Appearance.Options.UseFont = True
    Me.optClosure3.Properties.Caption = "Front Zipper"
    Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optClosure3.Properties.RadioGroupIndex = 1
    Me.optClosure3.Size = New System.Drawing.Size(100, 19)
    Me.optClosure3.TabIndex = 6
    Me.optClosure3.TabStop = False
    Me.optClosure3.Tag = "3"
    Me.GroupControl14.Appearance.BackColor = System.Drawing.Color.White
    Me.GroupControl14.Appearance.Options.UseBackColor = True
    Me.GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupControl14.AppearanceCaption.Options.UseFont = True
    Me.GroupControl14.Controls.Add(Me.XtraScrollableControl10)
    Me.GroupControl14.Location = New System.Drawing.Point(165, 424)
    Me.GroupControl14.Name = "GroupControl14"
    Me.GroupControl14.Size = New System.Drawing.Size(134, 122)
    Me.GroupControl14.TabIndex = 55
    Me.GroupControl14.Text = "Crotch Cut"
    Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl10.Controls.Add(Me.optPantCut3)
    Me.XtraScrollableControl10.Controls.Add(Me.optPantCut2)
    Me.XtraScrollableControl10.Controls.Add(Me.optPantCut1)
    Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
    Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
    Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
    Me.XtraScrollableControl10.Size = New System.Drawing.Size(130, 98)
    Me.XtraScrollableControl10.TabIndex = 0
    Me.optPantCut3.Location = New System.Drawing.Point(7, 62)
    Me.optPantCut3.Name = "optPantCut3"
    Me.optPantCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantCut3.Properties.Appearance.Options.UseFont = True
    Me.optPantCut3.Properties.Caption = "Jeans Cut"
    Me.optPantCut3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantCut3.Properties.RadioGroupIndex = 1
    Me.optPantCut3.Size = New System.Drawing.Size(94, 19)
    Me.optPantCut3.TabIndex = 2
    Me.optPantCut3.TabStop = False
    Me.optPantCut3.Tag = "3"
    Me.optPantCut2.Location = New System.Drawing.Point(7, 35)
    Me.optPantCut2.Name = "optPantCut2"
    Me.optPantCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantCut2.Properties.Appearance.Options.UseFont = True
    Me.optPantCut2.Properties.Caption = "Trouser Cut"
    Me.optPantCut2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantCut2.Properties.RadioGroupIndex = 1
    Me.optPantCut2.Size = New System.Drawing.Size(94, 19)
    Me.optPantCut2.TabIndex = 1
    Me.optPantCut2.TabStop = False
    Me.optPantCut2.Tag = "2"
    Me.optPantCut1.EditValue = True
    Me.optPantCut1.Location = New System.Drawing.Point(8, 8)
    Me.optPantCut1.Name = "optPantCut1"
    Me.optPantCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantCut1.Properties.Appearance.Options.UseFont = True
    Me.optPantCut1.Properties.Caption = "Slack Cut"
    Me.optPantCut1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantCut1.Properties.RadioGroupIndex = 1
    Me.optPantCut1.Size = New System.Drawing.Size(94, 19)
    Me.optPantCut1.TabIndex = 0
    Me.optPantCut1.Tag = "1"
    Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
    Me.grpUFDarts.Appearance.Options.UseBackColor = True
    Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
    Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl8)
    Me.grpUFDarts.Controls.Add(Me.optWaist12)
    Me.grpUFDarts.Location = New System.Drawing.Point(311, 7)
    Me.grpUFDarts.Name = "grpUFDarts"
    Me.grpUFDarts.Size = New System.Drawing.Size(124, 287)
    Me.grpUFDarts.TabIndex = 46
    Me.grpUFDarts.Text = "Waistline"
    Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist7)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist11)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist10)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist4)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist3)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist9)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist6)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist5)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist2)
    Me.XtraScrollableControl8.Controls.Add(Me.optWaist1)
    Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
    Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
    Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
    Me.XtraScrollableControl8.Size = New System.Drawing.Size(120, 263)
    Me.XtraScrollableControl8.TabIndex = 0
    Me.optWaist7.Location = New System.Drawing.Point(7, 83)
    Me.optWaist7.Name = "optWaist7"
    Me.optWaist7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist7.Properties.Appearance.Options.UseFont = True
    Me.optWaist7.Properties.Caption = "Elastic Front"
    Me.optWaist7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist7.Properties.RadioGroupIndex = 1
    Me.optWaist7.Size = New System.Drawing.Size(100, 19)
    Me.optWaist7.TabIndex = 11
    Me.optWaist7.TabStop = False
    Me.optWaist7.Tag = "7"
    Me.optWaist11.Location = New System.Drawing.Point(7, 208)
    Me.optWaist11.Name = "optWaist11"
    Me.optWaist11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist11.Properties.Appearance.Options.UseFont = True
    Me.optWaist11.Properties.Caption = "Faced/Elastic"
    Me.optWaist11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist11.Properties.RadioGroupIndex = 1
    Me.optWaist11.Size = New System.Drawing.Size(100, 19)
    Me.optWaist11.TabIndex = 10
    Me.optWaist11.TabStop = False
    Me.optWaist11.Tag = "11"
    Me.optWaist10.Location = New System.Drawing.Point(7, 233)
    Me.optWaist10.Name = "optWaist10"
    Me.optWaist10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist10.Properties.Appearance.Options.UseFont = True
    Me.optWaist10.Properties.Caption = "Drawstring"
    Me.optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist10.Properties.RadioGroupIndex = 1
    Me.optWaist10.Size = New System.Drawing.Size(100, 19)
    Me.optWaist10.TabIndex = 8
    Me.optWaist10.TabStop = False
    Me.optWaist10.Tag = "10"
    Me.optWaist4.Enabled = False
    Me.optWaist4.Location = New System.Drawing.Point(7, 108)
    Me.optWaist4.Name = "optWaist4"
    Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist4.Properties.Appearance.Options.UseFont = True
    Me.optWaist4.Properties.Caption = "Elastic Back"
    Me.optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist4.Properties.RadioGroupIndex = 1
    Me.optWaist4.Size = New System.Drawing.Size(100, 19)
    Me.optWaist4.TabIndex = 7
    Me.optWaist4.TabStop = False
    Me.optWaist4.Tag = "4"
    Me.optWaist3.Location = New System.Drawing.Point(7, 58)
    Me.optWaist3.Name = "optWaist3"
    Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist3.Properties.Appearance.Options.UseFont = True
    Me.optWaist3.Properties.Caption = "Full Elastic"
    Me.optWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist3.Properties.RadioGroupIndex = 1
    Me.optWaist3.Size = New System.Drawing.Size(100, 19)
    Me.optWaist3.TabIndex = 6
    Me.optWaist3.TabStop = False
    Me.optWaist3.Tag = "3"
    Me.optWaist9.Location = New System.Drawing.Point(7, 183)
    Me.optWaist9.Name = "optWaist9"
    Me.optWaist9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist9.Properties.Appearance.Options.UseFont = True
    Me.optWaist9.Properties.Caption = "Yoked"
    Me.optWaist9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist9.Properties.RadioGroupIndex = 1
    Me.optWaist9.Size = New System.Drawing.Size(100, 19)
    Me.optWaist9.TabIndex = 5
    Me.optWaist9.TabStop = False
    Me.optWaist9.Tag = "9"
    Me.optWaist6.Location = New System.Drawing.Point(7, 158)
    Me.optWaist6.Name = "optWaist6"
    Me.optWaist6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist6.Properties.Appearance.Options.UseFont = True
    Me.optWaist6.Properties.Caption = "Contoured"
    Me.optWaist6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist6.Properties.RadioGroupIndex = 1
    Me.optWaist6.Size = New System.Drawing.Size(100, 19)
    Me.optWaist6.TabIndex = 4
    Me.optWaist6.TabStop = False
    Me.optWaist6.Tag = "6"
    Me.optWaist5.Location = New System.Drawing.Point(7, 133)
    Me.optWaist5.Name = "optWaist5"
    Me.optWaist5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist5.Properties.Appearance.Options.UseFont = True
    Me.optWaist5.Properties.Caption = "High Waist"
    Me.optWaist5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist5.Properties.RadioGroupIndex = 1
    Me.optWaist5.Size = New System.Drawing.Size(100, 19)
    Me.optWaist5.TabIndex = 3
    Me.optWaist5.TabStop = False
    Me.optWaist5.Tag = "5"
    Me.optWaist2.Location = New System.Drawing.Point(7, 33)
    Me.optWaist2.Name = "optWaist2"
    Me.optWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist2.Properties.Appearance.Options.UseFont = True
    Me.optWaist2.Properties.Caption = "Facing"
    Me.optWaist2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist2.Properties.RadioGroupIndex = 1
    Me.optWaist2.Size = New System.Drawing.Size(100, 19)
    Me.optWaist2.TabIndex = 2
    Me.optWaist2.TabStop = False
    Me.optWaist2.Tag = "2"
    Me.optWaist1.EditValue = True
    Me.optWaist1.Location = New System.Drawing.Point(7, 8)
    Me.optWaist1.Name = "optWaist1"
    Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWaist1.Properties.Appearance.Options.UseFont = True
    Me.optWaist1.Properties.Caption = "Waistband"
    Me.optWaist1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist1.Properties.RadioGroupIndex = 1
    Me.optWaist1.Size = New System.Drawing.Size(100, 19)
    Me.optWaist1.TabIndex = 1
    Me.optWaist1.Tag = "1"
    Me.optWaist12.Location = New System.Drawing.Point(14, 306)
    Me.optWaist12.Name = "optWaist12"
    Me.optWaist12.Properties.Caption = "Side Wedge"
    Me.optWaist12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWaist12.Properties.RadioGroupIndex = 1
    Me.optWaist12.Size = New System.Drawing.Size(98, 19)
    Me.optWaist12.TabIndex = 10
    Me.optWaist12.TabStop = False
    Me.optWaist12.Tag = "12"
    Me.optWaist12.Visible = False
    Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
    Me.GroupControl11.Appearance.Options.UseBackColor = True
    Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupControl11.AppearanceCaption.Options.UseFont = True
    Me.GroupControl11.Controls.Add(Me.XtraScrollableControl9)
    Me.GroupControl11.Location = New System.Drawing.Point(450, 360)
    Me.GroupControl11.Name = "GroupControl11"
    Me.GroupControl11.Size = New System.Drawing.Size(125, 233)
    Me.GroupControl11.TabIndex = 54
    Me.GroupControl11.Text = "Skort Shape"
    Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl9.Controls.Add(Me.LabelControl3)
    Me.XtraScrollableControl9.Controls.Add(Me.chkSkort)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape6)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape5)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape4)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape3)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape2)
    Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape1)
    Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
    Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
    Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
    Me.XtraScrollableControl9.Size = New System.Drawing.Size(121, 209)
    Me.XtraScrollableControl9.TabIndex = 0
    Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
    Me.LabelControl3.Appearance.Options.UseBackColor = True
    Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl3.Location = New System.Drawing.Point(14, 36)
    Me.LabelControl3.Name = "LabelControl3"
    Me.LabelControl3.Size = New System.Drawing.Size(87, 2)
    Me.LabelControl3.TabIndex = 20
    Me.chkSkort.Location = New System.Drawing.Point(8, 8)
    Me.chkSkort.Name = "chkSkort"
    Me.chkSkort.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkSkort.Properties.Appearance.Options.UseFont = True
    Me.chkSkort.Properties.Caption = "Skort Panel"
    Me.chkSkort.Size = New System.Drawing.Size(90, 19)
    Me.chkSkort.TabIndex = 19
    Me.optWrapShape6.Enabled = False
    Me.optWrapShape6.Location = New System.Drawing.Point(8, 169)
    Me.optWrapShape6.Name = "optWrapShape6"
    Me.optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape6.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape6.Properties.Caption = "Petal"
    Me.optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape6.Properties.RadioGroupIndex = 1
    Me.optWrapShape6.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape6.TabIndex = 2
    Me.optWrapShape6.TabStop = False
    Me.optWrapShape6.Tag = "6"
    Me.optWrapShape5.Enabled = False
    Me.optWrapShape5.Location = New System.Drawing.Point(8, 144)
    Me.optWrapShape5.Name = "optWrapShape5"
    Me.optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape5.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape5.Properties.Caption = "Scalloped"
    Me.optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape5.Properties.RadioGroupIndex = 1
    Me.optWrapShape5.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape5.TabIndex = 2
    Me.optWrapShape5.TabStop = False
    Me.optWrapShape5.Tag = "5"
    Me.optWrapShape4.Enabled = False
    Me.optWrapShape4.Location = New System.Drawing.Point(8, 119)
    Me.optWrapShape4.Name = "optWrapShape4"
    Me.optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape4.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape4.Properties.Caption = "Curved"
    Me.optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape4.Properties.RadioGroupIndex = 1
    Me.optWrapShape4.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape4.TabIndex = 2
    Me.optWrapShape4.TabStop = False
    Me.optWrapShape4.Tag = "4"
    Me.optWrapShape3.Enabled = False
    Me.optWrapShape3.Location = New System.Drawing.Point(7, 94)
    Me.optWrapShape3.Name = "optWrapShape3"
    Me.optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape3.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape3.Properties.Caption = "Rounded"
    Me.optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape3.Properties.RadioGroupIndex = 1
    Me.optWrapShape3.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape3.TabIndex = 2
    Me.optWrapShape3.TabStop = False
    Me.optWrapShape3.Tag = "3"
    Me.optWrapShape2.Enabled = False
    Me.optWrapShape2.Location = New System.Drawing.Point(7, 69)
    Me.optWrapShape2.Name = "optWrapShape2"
    Me.optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape2.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape2.Properties.Caption = "Diagonal"
    Me.optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape2.Properties.RadioGroupIndex = 1
    Me.optWrapShape2.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape2.TabIndex = 1
    Me.optWrapShape2.TabStop = False
    Me.optWrapShape2.Tag = "2"
    Me.optWrapShape1.EditValue = True
    Me.optWrapShape1.Enabled = False
    Me.optWrapShape1.Location = New System.Drawing.Point(7, 44)
    Me.optWrapShape1.Name = "optWrapShape1"
    Me.optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optWrapShape1.Properties.Appearance.Options.UseFont = True
    Me.optWrapShape1.Properties.Caption = "Straight"
    Me.optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optWrapShape1.Properties.RadioGroupIndex = 1
    Me.optWrapShape1.Size = New System.Drawing.Size(90, 19)
    Me.optWrapShape1.TabIndex = 0
    Me.optWrapShape1.Tag = "1"
    Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
    Me.GroupControl12.Appearance.Options.UseBackColor = True
    Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupControl12.AppearanceCaption.Options.UseFont = True
    Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
    Me.GroupControl12.Location = New System.Drawing.Point(450, 178)
    Me.GroupControl12.Name = "GroupControl12"
    Me.GroupControl12.Size = New System.Drawing.Size(125, 168)
    Me.GroupControl12.TabIndex = 52
    Me.GroupControl12.Text = "Pant Length"
    Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
    Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl59.Controls.Add(Me.optPantLength5)
    Me.XtraScrollableControl59.Controls.Add(Me.optPantLength4)
    Me.XtraScrollableControl59.Controls.Add(Me.optPantLength3)
    Me.XtraScrollableControl59.Controls.Add(Me.optPantLength2)
    Me.XtraScrollableControl59.Controls.Add(Me.optPantLength1)
    Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
    Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
    Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
    Me.XtraScrollableControl59.Size = New System.Drawing.Size(121, 144)
    Me.XtraScrollableControl59.TabIndex = 0
    Me.optPantLength5.EditValue = True
    Me.optPantLength5.Location = New System.Drawing.Point(7, 108)
    Me.optPantLength5.Name = "optPantLength5"
    Me.optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantLength5.Properties.Appearance.Options.UseFont = True
    Me.optPantLength5.Properties.Caption = "Pant"
    Me.optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantLength5.Properties.RadioGroupIndex = 1
    Me.optPantLength5.Size = New System.Drawing.Size(90, 19)
    Me.optPantLength5.TabIndex = 4
    Me.optPantLength5.Tag = "5"
    Me.optPantLength4.Location = New System.Drawing.Point(7, 83)
    Me.optPantLength4.Name = "optPantLength4"
    Me.optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantLength4.Properties.Appearance.Options.UseFont = True
    Me.optPantLength4.Properties.Caption = "Capri"
    Me.optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantLength4.Properties.RadioGroupIndex = 1
    Me.optPantLength4.Size = New System.Drawing.Size(90, 19)
    Me.optPantLength4.TabIndex = 3
    Me.optPantLength4.TabStop = False
    Me.optPantLength4.Tag = "4"
    Me.optPantLength3.Location = New System.Drawing.Point(7, 58)
    Me.optPantLength3.Name = "optPantLength3"
    Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantLength3.Properties.Appearance.Options.UseFont = True
    Me.optPantLength3.Properties.Caption = "Knee"
    Me.optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantLength3.Properties.RadioGroupIndex = 1
    Me.optPantLength3.Size = New System.Drawing.Size(90, 19)
    Me.optPantLength3.TabIndex = 2
    Me.optPantLength3.TabStop = False
    Me.optPantLength3.Tag = "3"
    Me.optPantLength2.Location = New System.Drawing.Point(7, 33)
    Me.optPantLength2.Name = "optPantLength2"
    Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantLength2.Properties.Appearance.Options.UseFont = True
    Me.optPantLength2.Properties.Caption = "Bermuda"
    Me.optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantLength2.Properties.RadioGroupIndex = 1
    Me.optPantLength2.Size = New System.Drawing.Size(90, 19)
    Me.optPantLength2.TabIndex = 1
    Me.optPantLength2.TabStop = False
    Me.optPantLength2.Tag = "2"
    Me.optPantLength1.Location = New System.Drawing.Point(7, 8)
    Me.optPantLength1.Name = "optPantLength1"
    Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPantLength1.Properties.Appearance.Options.UseFont = True
    Me.optPantLength1.Properties.Caption = "Shorts"
    Me.optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    Me.optPantLength1.Properties.RadioGroupIndex = 1
    Me.optPantLength1.Size = New System.Drawing.Size(90, 19)
    Me.optPantLength1.TabIndex = 0
    Me.optPantLength1.TabStop = False
    Me.optPantLength1.Tag = "1"

  End Sub

End Class
