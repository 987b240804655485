Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optFDarts0.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts0.TabIndex = 0
        Me.optFDarts0.Tag = "0"
        Me.optFDarts14.Location = New System.Drawing.Point(7, 306)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts14.TabIndex = 17
        Me.optFDarts14.TabStop = false
        Me.optFDarts14.Tag = "14"
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = true
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = true
        Me.GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl17.Location = New System.Drawing.Point(189, 117)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl17.TabIndex = 20
        Me.GroupControl17.Text = "Back Torso Darts"
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts1)
        Me.XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts0)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl16.TabIndex = 0
        Me.optBTorsoDarts1.Location = New System.Drawing.Point(15, 31)
        Me.optBTorsoDarts1.Name = "optBTorsoDarts1"
        Me.optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optBTorsoDarts1.Properties.Appearance.Options.UseFont = true
        Me.optBTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optBTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts1.TabIndex = 1
        Me.optBTorsoDarts1.TabStop = false
        Me.optBTorsoDarts1.Tag = "1"
        Me.optBTorsoDarts0.EditValue = true
        Me.optBTorsoDarts0.Location = New System.Drawing.Point(15, 5)
        Me.optBTorsoDarts0.Name = "optBTorsoDarts0"
        Me.optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optBTorsoDarts0.Properties.Appearance.Options.UseFont = true
        Me.optBTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optBTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts0.TabIndex = 0
        Me.optBTorsoDarts0.Tag = "0"
        Me.GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl19.Appearance.Options.UseBackColor = true
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = true
        Me.GroupControl19.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl19.Location = New System.Drawing.Point(189, 19)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl19.TabIndex = 19
        Me.GroupControl19.Text = "Front Torso Darts"
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts1)
        Me.XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts0)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl15.TabIndex = 0
        Me.optFTorsoDarts1.Location = New System.Drawing.Point(15, 36)
        Me.optFTorsoDarts1.Name = "optFTorsoDarts1"
        Me.optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optFTorsoDarts1.Properties.Appearance.Options.UseFont = true
        Me.optFTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optFTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts1.TabIndex = 1
        Me.optFTorsoDarts1.TabStop = false
        Me.optFTorsoDarts1.Tag = "1"
        Me.optFTorsoDarts0.EditValue = true
        Me.optFTorsoDarts0.Location = New System.Drawing.Point(15, 8)
        Me.optFTorsoDarts0.Name = "optFTorsoDarts0"
        Me.optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optFTorsoDarts0.Properties.Appearance.Options.UseFont = true
        Me.optFTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optFTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts0.TabIndex = 0
        Me.optFTorsoDarts0.Tag = "0"
        Me.tabSleeve.Controls.Add(Me.optSleeve41)
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSlvPlacket)
        Me.tabSleeve.Controls.Add(Me.grpSlvGodet)
        Me.tabSleeve.Controls.Add(Me.grpSlvRaglan)
        Me.tabSleeve.Controls.Add(Me.grpSlvLength)
        Me.tabSleeve.Controls.Add(Me.grpSlvHemShape)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.optSleeve9)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"),System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(921, 722)
        Me.tabSleeve.Text = "Sleeve"
        Me.optSleeve41.Location = New System.Drawing.Point(594, 625)
        Me.optSleeve41.Name = "optSleeve41"
        Me.optSleeve41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeve41.Properties.Appearance.Options.UseFont = true
        Me.optSleeve41.Properties.Caption = "Oversized"
        Me.optSleeve41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve41.Properties.RadioGroupIndex = 1
        Me.optSleeve41.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve41.TabIndex = 34
        Me.optSleeve41.TabStop = false
        Me.optSleeve41.Tag = "41"
        Me.optSleeve41.Visible = false
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = true
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = true
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(562, 246)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 170)
        Me.grpSlvCap.TabIndex = 31
        Me.grpSlvCap.Text = "Cap Settings"
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveGathers)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        Me.XtraScrollableControl25.TabIndex = 0
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = true
        Me.cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"),System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = true
        Me.cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"),System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = true
        Me.cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"),System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = true
        Me.LabelControl14.Appearance.Options.UseFont = true
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(23, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = false
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = false
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = false
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = true
        Me.lblCapEase.ReadOnly = true
        Me.lblCapEase.ReplaceApostrophe = false
        Me.lblCapEase.ReplaceChar = false
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl13.Appearance.Options.UseFont = true
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        Me.cmbSleeveGathers.Enabled = false
        Me.cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        Me.cmbSleeveGathers.Name = "cmbSleeveGathers"
        Me.cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbSleeveGathers.Properties.Appearance.Options.UseFont = true
        Me.cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveGathers.TabIndex = 35
        Me.cmbSleeveCapHeight.Enabled = false
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = true
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl11.Appearance.Options.UseFont = true
        Me.LabelControl11.Location = New System.Drawing.Point(9, 113)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl11.TabIndex = 29
        Me.LabelControl11.Text = "Gather Ratio:"
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl12.Appearance.Options.UseFont = true
        Me.LabelControl12.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Cap Height:"
        Me.grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvPlacket.Appearance.Options.UseBackColor = true
        Me.grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvPlacket.AppearanceCaption.Options.UseFont = true
        Me.grpSlvPlacket.Controls.Add(Me.XtraScrollableControl23)
        Me.grpSlvPlacket.Location = New System.Drawing.Point(562, 427)
        Me.grpSlvPlacket.Name = "grpSlvPlacket"
        Me.grpSlvPlacket.Size = New System.Drawing.Size(175, 121)
        Me.grpSlvPlacket.TabIndex = 30
        Me.grpSlvPlacket.Text = "Plackets"
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket2)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket1)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket0)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(171, 97)
        Me.XtraScrollableControl23.TabIndex = 0
        Me.optPlacket2.Enabled = false
        Me.optPlacket2.Location = New System.Drawing.Point(10, 61)
        Me.optPlacket2.Name = "optPlacket2"
        Me.optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optPlacket2.Properties.Appearance.Options.UseFont = true
        Me.optPlacket2.Properties.Caption = "Bias Bound"
        Me.optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket2.Properties.RadioGroupIndex = 1
        Me.optPlacket2.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket2.TabIndex = 2
        Me.optPlacket2.TabStop = false
        Me.optPlacket2.Tag = "2"
        Me.optPlacket1.Enabled = false
        Me.optPlacket1.Location = New System.Drawing.Point(10, 36)
        Me.optPlacket1.Name = "optPlacket1"
        Me.optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optPlacket1.Properties.Appearance.Options.UseFont = true
        Me.optPlacket1.Properties.Caption = "Tailored"
        Me.optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket1.Properties.RadioGroupIndex = 1
        Me.optPlacket1.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket1.TabIndex = 1
        Me.optPlacket1.TabStop = false
        Me.optPlacket1.Tag = "1"
        Me.optPlacket0.EditValue = true
        Me.optPlacket0.Location = New System.Drawing.Point(10, 11)
        Me.optPlacket0.Name = "optPlacket0"
        Me.optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optPlacket0.Properties.Appearance.Options.UseFont = true
        Me.optPlacket0.Properties.Caption = "No Placket"
        Me.optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket0.Properties.RadioGroupIndex = 1
        Me.optPlacket0.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket0.TabIndex = 0
        Me.optPlacket0.Tag = "0"
        Me.grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvGodet.Appearance.Options.UseBackColor = true
        Me.grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvGodet.AppearanceCaption.Options.UseFont = true
        Me.grpSlvGodet.Controls.Add(Me.XtraScrollableControl21)
        Me.grpSlvGodet.Location = New System.Drawing.Point(159, 471)
        Me.grpSlvGodet.Name = "grpSlvGodet"
        Me.grpSlvGodet.Size = New System.Drawing.Size(124, 118)
        Me.grpSlvGodet.TabIndex = 29
        Me.grpSlvGodet.Text = "Godet Style"
        Me.XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl21.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet3)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet2)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet1)
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(120, 94)
        Me.XtraScrollableControl21.TabIndex = 0
        Me.optSleeveGodet3.Enabled = false
        Me.optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        Me.optSleeveGodet3.Name = "optSleeveGodet3"
        Me.optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveGodet3.Properties.Appearance.Options.UseFont = true
        Me.optSleeveGodet3.Properties.Caption = "Circle"
        Me.optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet3.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet3.TabIndex = 2
        Me.optSleeveGodet3.TabStop = false
        Me.optSleeveGodet3.Tag = "3"
        Me.optSleeveGodet2.Enabled = false
        Me.optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        Me.optSleeveGodet2.Name = "optSleeveGodet2"
        Me.optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveGodet2.Properties.Appearance.Options.UseFont = true
        Me.optSleeveGodet2.Properties.Caption = "Semi-Circle"
        Me.optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet2.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet2.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet2.TabIndex = 1
        Me.optSleeveGodet2.TabStop = false
        Me.optSleeveGodet2.Tag = "2"
        Me.optSleeveGodet1.EditValue = true
        Me.optSleeveGodet1.Enabled = false
        Me.optSleeveGodet1.Location = New System.Drawing.Point(10, 8)
        Me.optSleeveGodet1.Name = "optSleeveGodet1"
        Me.optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveGodet1.Properties.Appearance.Options.UseFont = true
        Me.optSleeveGodet1.Properties.Caption = "Triangle"
        Me.optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet1.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet1.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet1.TabIndex = 0
        Me.optSleeveGodet1.Tag = "1"
        Me.grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvRaglan.Appearance.Options.UseBackColor = true
        Me.grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvRaglan.AppearanceCaption.Options.UseFont = true
        Me.grpSlvRaglan.Controls.Add(Me.XtraScrollableControl20)
        Me.grpSlvRaglan.Location = New System.Drawing.Point(13, 471)
        Me.grpSlvRaglan.Name = "grpSlvRaglan"
        Me.grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        Me.grpSlvRaglan.TabIndex = 28
        Me.grpSlvRaglan.Text = "Raglan Style"
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan3)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan2)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan1)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(121, 93)
        Me.XtraScrollableControl20.TabIndex = 0
        Me.optRaglan3.Enabled = false
        Me.optRaglan3.Location = New System.Drawing.Point(10, 58)
        Me.optRaglan3.Name = "optRaglan3"
        Me.optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optRaglan3.Properties.Appearance.Options.UseFont = true
        Me.optRaglan3.Properties.Caption = "No Dart"
        Me.optRaglan3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan3.Properties.RadioGroupIndex = 1
        Me.optRaglan3.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan3.TabIndex = 2
        Me.optRaglan3.TabStop = false
        Me.optRaglan3.Tag = "3"
        Me.optRaglan2.Enabled = false
        Me.optRaglan2.Location = New System.Drawing.Point(10, 33)
        Me.optRaglan2.Name = "optRaglan2"
        Me.optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optRaglan2.Properties.Appearance.Options.UseFont = true
        Me.optRaglan2.Properties.Caption = "Two Piece"
        Me.optRaglan2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan2.Properties.RadioGroupIndex = 1
        Me.optRaglan2.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan2.TabIndex = 1
        Me.optRaglan2.TabStop = false
        Me.optRaglan2.Tag = "2"
        Me.optRaglan1.EditValue = true
        Me.optRaglan1.Enabled = false
        Me.optRaglan1.Location = New System.Drawing.Point(10, 8)
        Me.optRaglan1.Name = "optRaglan1"
        Me.optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optRaglan1.Properties.Appearance.Options.UseFont = true
        Me.optRaglan1.Properties.Caption = "One Piece"
        Me.optRaglan1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan1.Properties.RadioGroupIndex = 1
        Me.optRaglan1.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan1.TabIndex = 0
        Me.optRaglan1.Tag = "1"
        Me.grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvLength.Appearance.Options.UseBackColor = true
        Me.grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvLength.AppearanceCaption.Options.UseFont = true
        Me.grpSlvLength.Controls.Add(Me.XtraScrollableControl19)
        Me.grpSlvLength.Location = New System.Drawing.Point(294, 508)
        Me.grpSlvLength.Name = "grpSlvLength"
        Me.grpSlvLength.Size = New System.Drawing.Size(116, 183)
        Me.grpSlvLength.TabIndex = 27
        Me.grpSlvLength.Text = "Length"
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl19.Controls.Add(Me.chkDetachable)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength4)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength3)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength2)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength1)
        Me.XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        Me.XtraScrollableControl19.Size = New System.Drawing.Size(112, 159)
        Me.XtraScrollableControl19.TabIndex = 0
        Me.chkDetachable.Enabled = false
        Me.chkDetachable.Location = New System.Drawing.Point(8, 128)
        Me.chkDetachable.Name = "chkDetachable"
        Me.chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkDetachable.Properties.Appearance.Options.UseFont = true
        Me.chkDetachable.Properties.Caption = "Convertible"
        Me.chkDetachable.Size = New System.Drawing.Size(98, 19)
        Me.chkDetachable.TabIndex = 24
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = true
        Me.LabelControl1.Appearance.Options.UseFont = true
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(10, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl1.TabIndex = 22
        Me.optSlvLength4.EditValue = true
        Me.optSlvLength4.Enabled = false
        Me.optSlvLength4.Location = New System.Drawing.Point(5, 83)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSlvLength4.Properties.Appearance.Options.UseFont = true
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength4.Properties.RadioGroupIndex = 1
        Me.optSlvLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength4.TabIndex = 6
        Me.optSlvLength4.Tag = "4"
        Me.optSlvLength3.Enabled = false
        Me.optSlvLength3.Location = New System.Drawing.Point(5, 58)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSlvLength3.Properties.Appearance.Options.UseFont = true
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength3.Properties.RadioGroupIndex = 1
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength3.TabIndex = 2
        Me.optSlvLength3.TabStop = false
        Me.optSlvLength3.Tag = "3"
        Me.optSlvLength2.Enabled = false
        Me.optSlvLength2.Location = New System.Drawing.Point(5, 33)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSlvLength2.Properties.Appearance.Options.UseFont = true
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength2.Properties.RadioGroupIndex = 1
        Me.optSlvLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength2.TabIndex = 1
        Me.optSlvLength2.TabStop = false
        Me.optSlvLength2.Tag = "2"
        Me.optSlvLength1.Enabled = false
        Me.optSlvLength1.Location = New System.Drawing.Point(5, 8)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSlvLength1.Properties.Appearance.Options.UseFont = true
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength1.Properties.RadioGroupIndex = 1
        Me.optSlvLength1.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength1.TabIndex = 0
        Me.optSlvLength1.TabStop = false
        Me.optSlvLength1.Tag = "1"
        Me.grpSlvHemShape.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvHemShape.Appearance.Options.UseBackColor = true
        Me.grpSlvHemShape.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpSlvHemShape.AppearanceCaption.Options.UseFont = true
        Me.grpSlvHemShape.Controls.Add(Me.XtraScrollableControl18)
        Me.grpSlvHemShape.Location = New System.Drawing.Point(294, 257)
        Me.grpSlvHemShape.Name = "grpSlvHemShape"
        Me.grpSlvHemShape.Size = New System.Drawing.Size(116, 240)
        Me.grpSlvHemShape.TabIndex = 26
        Me.grpSlvHemShape.Text = "Hemline"
        Me.XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl18.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape7)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape8)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape6)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape5)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape4)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape3)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape2)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape1)
        Me.XtraScrollableControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.XtraScrollableControl18.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        Me.XtraScrollableControl18.Size = New System.Drawing.Size(112, 216)
        Me.XtraScrollableControl18.TabIndex = 0
        Me.optSleeveHemShape7.Enabled = false
        Me.optSleeveHemShape7.Location = New System.Drawing.Point(8, 183)
        Me.optSleeveHemShape7.Name = "optSleeveHemShape7"
        Me.optSleeveHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape7.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape7.Properties.Caption = "Godet"
        Me.optSleeveHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveHemShape7.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape7.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape7.TabIndex = 10
        Me.optSleeveHemShape7.TabStop = false
        Me.optSleeveHemShape7.Tag = "7"
        Me.optSleeveHemShape8.Enabled = false
        Me.optSleeveHemShape8.Location = New System.Drawing.Point(8, 158)
        Me.optSleeveHemShape8.Name = "optSleeveHemShape8"
        Me.optSleeveHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape8.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape8.Properties.Caption = "Wing Tip"
        Me.optSleeveHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveHemShape8.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape8.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape8.TabIndex = 9
        Me.optSleeveHemShape8.TabStop = false
        Me.optSleeveHemShape8.Tag = "8"
        Me.optSleeveHemShape6.Enabled = false
        Me.optSleeveHemShape6.Location = New System.Drawing.Point(8, 133)
        Me.optSleeveHemShape6.Name = "optSleeveHemShape6"
        Me.optSleeveHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape6.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape6.Properties.Caption = "Pointed"
        Me.optSleeveHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveHemShape6.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape6.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape6.TabIndex = 8
        Me.optSleeveHemShape6.TabStop = false
        Me.optSleeveHemShape6.Tag = "6"
        Me.optSleeveHemShape5.Enabled = false
        Me.optSleeveHemShape5.Location = New System.Drawing.Point(8, 108)
        Me.optSleeveHemShape5.Name = "optSleeveHemShape5"
        Me.optSleeveHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape5.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape5.Properties.Caption = "Notched"
        Me.optSleeveHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveHemShape5.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape5.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape5.TabIndex = 7
        Me.optSleeveHemShape5.TabStop = false
        Me.optSleeveHemShape5.Tag = "5"
        Me.optSleeveHemShape4.Enabled = false
        Me.optSleeveHemShape4.Location = New System.Drawing.Point(8, 83)
        Me.optSleeveHemShape4.Name = "optSleeveHemShape4"
        Me.optSleeveHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape4.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape4.Properties.Caption = "Pleated"
        Me.optSleeveHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveHemShape4.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape4.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape4.TabIndex = 6
        Me.optSleeveHemShape4.TabStop = false
        Me.optSleeveHemShape4.Tag = "4"
        Me.optSleeveHemShape3.Enabled = false
        Me.optSleeveHemShape3.Location = New System.Drawing.Point(8, 58)
        Me.optSleeveHemShape3.Name = "optSleeveHemShape3"
        Me.optSleeveHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optSleeveHemShape3.Properties.Appearance.Options.UseFont = true
        Me.optSleeveHemShape3.Properties.Caption = "Gathered"
    End Sub

End Class
