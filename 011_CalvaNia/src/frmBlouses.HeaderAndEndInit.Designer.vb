Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.chkSleeveCasing.Location = New System.Drawing.Point(570, 147)
        Me.chkSleeveCasing.Name = "chkSleeveCasing"
        Me.chkSleeveCasing.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveCasing.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveCasing.Properties.Caption = "Casing"
        Me.chkSleeveCasing.Size = New System.Drawing.Size(101, 19)
        Me.chkSleeveCasing.TabIndex = 12
        Me.chkSleeveCasing.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(538, 66)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(77, 22)
        Me.picStylePicFront.TabIndex = 123
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(538, 91)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(77, 19)
        Me.picStylePicBack.TabIndex = 124
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'optFDarts14
        '
        Me.optFDarts14.Location = New System.Drawing.Point(397, 401)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts14.Properties.Appearance.Options.UseFont = True
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts14.TabIndex = 17
        Me.optFDarts14.TabStop = False
        Me.optFDarts14.Tag = "14"
        Me.optFDarts14.Visible = False
        '
        'optSleeve21
        '
        Me.optSleeve21.Location = New System.Drawing.Point(566, 201)
        Me.optSleeve21.Name = "optSleeve21"
        Me.optSleeve21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve21.Properties.Appearance.Options.UseFont = True
        Me.optSleeve21.Properties.Caption = "Raglan"
        Me.optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve21.Properties.RadioGroupIndex = 1
        Me.optSleeve21.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve21.TabIndex = 21
        Me.optSleeve21.TabStop = False
        Me.optSleeve21.Tag = "21"
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(388, 157)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(108, 19)
        Me.optWaistFit3.TabIndex = 1
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        Me.optWaistFit3.Visible = False
        '
        'optSleeve24
        '
        Me.optSleeve24.Location = New System.Drawing.Point(566, 260)
        Me.optSleeve24.Name = "optSleeve24"
        Me.optSleeve24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve24.Properties.Appearance.Options.UseFont = True
        Me.optSleeve24.Properties.Caption = "Peasant"
        Me.optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve24.Properties.RadioGroupIndex = 1
        Me.optSleeve24.Size = New System.Drawing.Size(80, 19)
        Me.optSleeve24.TabIndex = 30
        Me.optSleeve24.TabStop = False
        Me.optSleeve24.Tag = "24"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl55)
        Me.GroupControl3.Location = New System.Drawing.Point(325, 182)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(131, 86)
        Me.GroupControl3.TabIndex = 31
        Me.GroupControl3.Text = "Pleats"
        Me.GroupControl3.Visible = False
        '
        'XtraScrollableControl55
        '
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
        '
        'chkBKickPleat
        '
        Me.chkBKickPleat.Enabled = False
        Me.chkBKickPleat.Location = New System.Drawing.Point(8, 28)
        Me.chkBKickPleat.Name = "chkBKickPleat"
        Me.chkBKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBKickPleat.Properties.Appearance.Options.UseFont = True
        Me.chkBKickPleat.Properties.Caption = "Back Kick Pleat"
        Me.chkBKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkBKickPleat.TabIndex = 3
        '
        'chkFKickPleat
        '
        Me.chkFKickPleat.Enabled = False
        Me.chkFKickPleat.Location = New System.Drawing.Point(8, 7)
        Me.chkFKickPleat.Name = "chkFKickPleat"
        Me.chkFKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFKickPleat.Properties.Appearance.Options.UseFont = True
        Me.chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        Me.chkFKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkFKickPleat.TabIndex = 2
        '
        'optSleeve22
        '
        Me.optSleeve22.Location = New System.Drawing.Point(566, 221)
        Me.optSleeve22.Name = "optSleeve22"
        Me.optSleeve22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve22.Properties.Appearance.Options.UseFont = True
        Me.optSleeve22.Properties.Caption = "Dolman"
        Me.optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve22.Properties.RadioGroupIndex = 1
        Me.optSleeve22.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve22.TabIndex = 25
        Me.optSleeve22.TabStop = False
        Me.optSleeve22.Tag = "22"
        '
        'optSleeve23
        '
        Me.optSleeve23.Location = New System.Drawing.Point(566, 241)
        Me.optSleeve23.Name = "optSleeve23"
        Me.optSleeve23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve23.Properties.Appearance.Options.UseFont = True
        Me.optSleeve23.Properties.Caption = "Kimono"
        Me.optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve23.Properties.RadioGroupIndex = 1
        Me.optSleeve23.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve23.TabIndex = 29
        Me.optSleeve23.TabStop = False
        Me.optSleeve23.Tag = "23"
        '
        'cmbFDartPosition
        '
        Me.cmbFDartPosition.Enabled = False
        Me.cmbFDartPosition.Location = New System.Drawing.Point(467, 305)
        Me.cmbFDartPosition.Name = "cmbFDartPosition"
        Me.cmbFDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        Me.cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFDartPosition.Size = New System.Drawing.Size(63, 20)
        Me.cmbFDartPosition.TabIndex = 56
        Me.cmbFDartPosition.Visible = False
        '
        'cmbBDartPosition
        '
        Me.cmbBDartPosition.Enabled = False
        Me.cmbBDartPosition.Location = New System.Drawing.Point(467, 329)
        Me.cmbBDartPosition.Name = "cmbBDartPosition"
        Me.cmbBDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        Me.cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBDartPosition.Size = New System.Drawing.Size(63, 20)
        Me.cmbBDartPosition.TabIndex = 37
        Me.cmbBDartPosition.Visible = False
        '
        'LabelControl106
        '
        Me.LabelControl106.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl106.Appearance.Options.UseFont = True
        Me.LabelControl106.Location = New System.Drawing.Point(375, 309)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl106.TabIndex = 55
        Me.LabelControl106.Text = "1st Front Dart"
        Me.LabelControl106.Visible = False
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.Location = New System.Drawing.Point(378, 332)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl105.TabIndex = 36
        Me.LabelControl105.Text = "1st Back Dart"
        Me.LabelControl105.Visible = False
        '
        'scrollHeader
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.scrollHeader, 2)
        Me.scrollHeader.Controls.Add(Me.lblSepHorz)
        Me.scrollHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollHeader.Location = New System.Drawing.Point(3, 3)
        Me.scrollHeader.Name = "scrollHeader"
        Me.scrollHeader.Size = New System.Drawing.Size(1890, 14)
        Me.scrollHeader.TabIndex = 19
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
        Me.lblSepHorz.Size = New System.Drawing.Size(1890, 2)
        Me.lblSepHorz.TabIndex = 19
        '
        'frmBlouses
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1896, 942)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("frmBlouses.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.ShowIcon = False
        Me.MinimizeBox = False
        Me.Name = "frmBlouses"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blouses - Classic"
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
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.grpBClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBClosure.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHemSweep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHemSweep.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        CType(Me.optHemSweep2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optHemSweep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.grpKimono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKimono.ResumeLayout(False)
        Me.XtraScrollableControl54.ResumeLayout(False)
        CType(Me.optKimonoStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKimonoStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpYokes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpYokes.ResumeLayout(False)
        Me.XtraScrollableControl52.ResumeLayout(False)
        CType(Me.optYokeStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.scrollStyle.ResumeLayout(False)
        CType(Me.optStyle35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.optBNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFNeck.ResumeLayout(False)
        Me.scrollFNeck.ResumeLayout(False)
        CType(Me.optFNeck22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSideseam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSideseam.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        Me.tabDarts.PerformLayout()
        CType(Me.optFDarts17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBDartStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBDartStyle.ResumeLayout(False)
        Me.XtraScrollableControl60.ResumeLayout(False)
        CType(Me.optBDartStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDartStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDartStyle0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFDartStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFDartStyle.ResumeLayout(False)
        Me.XtraScrollableControl59.ResumeLayout(False)
        CType(Me.optFDartStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDartStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDartStyle0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSideDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUBDarts.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.optBDarts8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl50.ResumeLayout(False)
        CType(Me.chkBWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUFDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUFDarts.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        CType(Me.optFDarts11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShoulderDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtHorz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtVert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl35.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.cmbBraSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl36.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.cmbBShoulderDartLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.optBTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.optFTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSleeve.ResumeLayout(False)
        CType(Me.grpSlvCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvCap.ResumeLayout(False)
        Me.XtraScrollableControl25.ResumeLayout(False)
        Me.XtraScrollableControl25.PerformLayout()
        CType(Me.cmbSleeveGathers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCapHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSleeve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSleeve.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.optSleeve45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvSettings.ResumeLayout(False)
        Me.XtraScrollableControl24.ResumeLayout(False)
        Me.XtraScrollableControl24.PerformLayout()
        CType(Me.cmbSleevePleatWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveFlare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHemWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvPlacket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvPlacket.ResumeLayout(False)
        Me.XtraScrollableControl23.ResumeLayout(False)
        CType(Me.optPlacket2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPlacket1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPlacket0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvGodet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvGodet.ResumeLayout(False)
        Me.XtraScrollableControl21.ResumeLayout(False)
        CType(Me.optSleeveGodet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveGodet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveGodet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvRaglan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvRaglan.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        CType(Me.optRaglan3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRaglan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRaglan1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvLength.ResumeLayout(False)
        Me.XtraScrollableControl19.ResumeLayout(False)
        CType(Me.chkDetachable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvHemShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvHemShape.ResumeLayout(False)
        Me.XtraScrollableControl18.ResumeLayout(False)
        CType(Me.optSleeveHemShape7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvCuff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvCuff.ResumeLayout(False)
        Me.XtraScrollableControl17.ResumeLayout(False)
        Me.XtraScrollableControl17.PerformLayout()
        CType(Me.optSlvCuff19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvUnderarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvUnderarm.ResumeLayout(False)
        Me.XtraScrollableControl14.ResumeLayout(False)
        CType(Me.chkSleeveGusset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCollar.ResumeLayout(False)
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.XtraScrollableControl56.ResumeLayout(False)
        CType(Me.optLapelShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapelShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollar.ResumeLayout(False)
        Me.XtraScrollableControl13.ResumeLayout(False)
        CType(Me.optCollar28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl53.ResumeLayout(False)
        CType(Me.optLapel3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarStyle.ResumeLayout(False)
        Me.XtraScrollableControl31.ResumeLayout(False)
        CType(Me.optCollarLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollarLine3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollarLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarSettings.ResumeLayout(False)
        Me.XtraScrollableControl30.ResumeLayout(False)
        Me.XtraScrollableControl30.PerformLayout()
        CType(Me.cmbCollarBandHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPeakDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarBandWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCollarBand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarPoints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarRoll, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
