Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSheaths))
        LabelControl97.TabIndex = 24
        LabelControl97.Text = "Lower Front:"
        LabelControl102.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl102.Appearance.Options.UseFont = True
        LabelControl102.Location = New System.Drawing.Point(8, 13)
        LabelControl102.Name = "LabelControl102"
        LabelControl102.Size = New System.Drawing.Size(72, 13)
        LabelControl102.TabIndex = 23
        LabelControl102.Text = "Upper Front:"
        cmbFUDartLength.Location = New System.Drawing.Point(114, 10)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFUDartLength.TabIndex = 22
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(XtraScrollableControl41)
        GroupControl17.Location = New System.Drawing.Point(349, 194)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(143, 170)
        GroupControl17.TabIndex = 58
        GroupControl17.Text = "Back Torso Darts"
        XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl41.Appearance.Options.UseBackColor = True
        XtraScrollableControl41.Controls.Add(optBTorsoDarts2)
        XtraScrollableControl41.Controls.Add(optBTorsoDarts4)
        XtraScrollableControl41.Controls.Add(optBTorsoDarts3)
        XtraScrollableControl41.Controls.Add(optBTorsoDarts1)
        XtraScrollableControl41.Controls.Add(optBTorsoDarts0)
        XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl41.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl41.Name = "XtraScrollableControl41"
        XtraScrollableControl41.Size = New System.Drawing.Size(139, 146)
        XtraScrollableControl41.TabIndex = 0
        optBTorsoDarts2.Location = New System.Drawing.Point(9, 62)
        optBTorsoDarts2.Name = "optBTorsoDarts2"
        optBTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts2.Properties.Caption = "2 Darts"
        optBTorsoDarts2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts2.Properties.RadioGroupIndex = 1
        optBTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts2.TabIndex = 2
        optBTorsoDarts2.TabStop = False
        optBTorsoDarts2.Tag = "2"
        optBTorsoDarts4.Location = New System.Drawing.Point(9, 114)
        optBTorsoDarts4.Name = "optBTorsoDarts4"
        optBTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts4.Properties.Caption = "4 Darts"
        optBTorsoDarts4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts4.Properties.RadioGroupIndex = 1
        optBTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts4.TabIndex = 1
        optBTorsoDarts4.TabStop = False
        optBTorsoDarts4.Tag = "4"
        optBTorsoDarts3.Location = New System.Drawing.Point(9, 89)
        optBTorsoDarts3.Name = "optBTorsoDarts3"
        optBTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts3.Properties.Caption = "3 Darts"
        optBTorsoDarts3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts3.Properties.RadioGroupIndex = 1
        optBTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts3.TabIndex = 1
        optBTorsoDarts3.TabStop = False
        optBTorsoDarts3.Tag = "3"
        optBTorsoDarts1.EditValue = True
        optBTorsoDarts1.Location = New System.Drawing.Point(9, 37)
        optBTorsoDarts1.Name = "optBTorsoDarts1"
        optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts1.Properties.Caption = "1 Dart"
        optBTorsoDarts1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts1.Properties.RadioGroupIndex = 1
        optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts1.TabIndex = 1
        optBTorsoDarts1.Tag = "1"
        optBTorsoDarts0.Location = New System.Drawing.Point(9, 12)
        optBTorsoDarts0.Name = "optBTorsoDarts0"
        optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts0.Properties.Caption = "0 Darts"
        optBTorsoDarts0.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts0.Properties.RadioGroupIndex = 1
        optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts0.TabIndex = 0
        optBTorsoDarts0.TabStop = False
        optBTorsoDarts0.Tag = "0"
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(XtraScrollableControl47)
        GroupControl16.Location = New System.Drawing.Point(349, 14)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(143, 170)
        GroupControl16.TabIndex = 57
        GroupControl16.Text = "Front Torso Darts"
        XtraScrollableControl47.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl47.Appearance.Options.UseBackColor = True
        XtraScrollableControl47.Controls.Add(optFTorsoDarts2)
        XtraScrollableControl47.Controls.Add(optFTorsoDarts4)
        XtraScrollableControl47.Controls.Add(optFTorsoDarts3)
        XtraScrollableControl47.Controls.Add(optFTorsoDarts1)
        XtraScrollableControl47.Controls.Add(optFTorsoDarts0)
        XtraScrollableControl47.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl47.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl47.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl47.Name = "XtraScrollableControl47"
        XtraScrollableControl47.Size = New System.Drawing.Size(139, 146)
        XtraScrollableControl47.TabIndex = 0
        optFTorsoDarts2.Location = New System.Drawing.Point(9, 59)
        optFTorsoDarts2.Name = "optFTorsoDarts2"
        optFTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts2.Properties.Caption = "2 Darts"
        optFTorsoDarts2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts2.Properties.RadioGroupIndex = 1
        optFTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts2.TabIndex = 2
        optFTorsoDarts2.TabStop = False
        optFTorsoDarts2.Tag = "2"
        optFTorsoDarts4.Location = New System.Drawing.Point(9, 109)
        optFTorsoDarts4.Name = "optFTorsoDarts4"
        optFTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts4.Properties.Caption = "4 Darts"
        optFTorsoDarts4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts4.Properties.RadioGroupIndex = 1
        optFTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts4.TabIndex = 1
        optFTorsoDarts4.TabStop = False
        optFTorsoDarts4.Tag = "4"
        optFTorsoDarts3.Location = New System.Drawing.Point(9, 84)
        optFTorsoDarts3.Name = "optFTorsoDarts3"
        optFTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts3.Properties.Caption = "3 Darts"
        optFTorsoDarts3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts3.Properties.RadioGroupIndex = 1
        optFTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts3.TabIndex = 1
        optFTorsoDarts3.TabStop = False
        optFTorsoDarts3.Tag = "3"
        optFTorsoDarts1.EditValue = True
        optFTorsoDarts1.Location = New System.Drawing.Point(9, 34)
        optFTorsoDarts1.Name = "optFTorsoDarts1"
        optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts1.Properties.Caption = "1 Dart"
        optFTorsoDarts1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts1.Properties.RadioGroupIndex = 1
        optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts1.TabIndex = 1
        optFTorsoDarts1.Tag = "1"
        optFTorsoDarts0.Location = New System.Drawing.Point(9, 9)
        optFTorsoDarts0.Name = "optFTorsoDarts0"
        optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts0.Properties.Caption = "0 Darts"
        optFTorsoDarts0.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts0.Properties.RadioGroupIndex = 1
        optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts0.TabIndex = 0
        optFTorsoDarts0.TabStop = False
        optFTorsoDarts0.Tag = "0"
        tabSleeves.Controls.Add(grpSlvCap)
        tabSleeves.Controls.Add(grpSlvPlacket)
        tabSleeves.Controls.Add(grpSlvGodet)
        tabSleeves.Controls.Add(grpSlvRaglan)
        tabSleeves.Controls.Add(grpSlvLength)
        tabSleeves.Controls.Add(grpSleeve)
        tabSleeves.Controls.Add(grpSlvSettings)
        tabSleeves.Controls.Add(grpSlvHemShape)
        tabSleeves.Controls.Add(grpSlvCuff)
        tabSleeves.Controls.Add(grpSlvUnderarm)
        tabSleeves.ImageOptions.Image = CType(resources.GetObject("tabSleeves.ImageOptions.Image"), System.Drawing.Image)
        tabSleeves.Name = "tabSleeves"
        tabSleeves.Size = New System.Drawing.Size(850, 742)
        tabSleeves.Text = "Sleeve"
        grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        grpSlvCap.Appearance.Options.UseBackColor = True
        grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCap.AppearanceCaption.Options.UseFont = True
        grpSlvCap.Controls.Add(XtraScrollableControl25)
        grpSlvCap.Location = New System.Drawing.Point(561, 242)
        grpSlvCap.Name = "grpSlvCap"
        grpSlvCap.Size = New System.Drawing.Size(175, 170)
        grpSlvCap.TabIndex = 30
        grpSlvCap.Text = "Cap Settings"
        XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl25.Appearance.Options.UseBackColor = True
        XtraScrollableControl25.Controls.Add(cmdCapReset)
        XtraScrollableControl25.Controls.Add(cmdCapUp)
        XtraScrollableControl25.Controls.Add(cmdCapDown)
        XtraScrollableControl25.Controls.Add(LabelControl14)
        XtraScrollableControl25.Controls.Add(lblCapEase)
        XtraScrollableControl25.Controls.Add(LabelControl13)
        XtraScrollableControl25.Controls.Add(cmbSleeveGathers)
        XtraScrollableControl25.Controls.Add(cmbSleeveCapHeight)
        XtraScrollableControl25.Controls.Add(LabelControl11)
        XtraScrollableControl25.Controls.Add(LabelControl12)
        XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl25.Name = "XtraScrollableControl25"
        XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        XtraScrollableControl25.TabIndex = 0
        cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapReset.Appearance.Options.UseFont = True
        cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        cmdCapReset.Location = New System.Drawing.Point(136, 5)
        cmdCapReset.Name = "cmdCapReset"
        cmdCapReset.Size = New System.Drawing.Size(32, 32)
        cmdCapReset.TabIndex = 41
        cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapUp.Appearance.Options.UseFont = True
        cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        cmdCapUp.Location = New System.Drawing.Point(106, 41)
        cmdCapUp.Name = "cmdCapUp"
        cmdCapUp.Size = New System.Drawing.Size(29, 25)
        cmdCapUp.TabIndex = 40
        cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapDown.Appearance.Options.UseFont = True
        cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        cmdCapDown.Location = New System.Drawing.Point(74, 41)
        cmdCapDown.Name = "cmdCapDown"
        cmdCapDown.Size = New System.Drawing.Size(29, 25)
        cmdCapDown.TabIndex = 39
        LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseBackColor = True
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New System.Drawing.Point(23, 71)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(122, 2)
        LabelControl14.TabIndex = 38
        lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        lblCapEase.CharacterOnly = False
        lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        lblCapEase.EnterKey = False
        lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCapEase.Location = New System.Drawing.Point(73, 13)
        lblCapEase.Mandatory = False
        lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        lblCapEase.Name = "lblCapEase"
        lblCapEase.NumericOnly = True
        lblCapEase.ReadOnly = True
        lblCapEase.ReplaceApostrophe = False
        lblCapEase.ReplaceChar = False
        lblCapEase.Size = New System.Drawing.Size(55, 21)
        lblCapEase.TabIndex = 37
        LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New System.Drawing.Point(8, 17)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(59, 13)
        LabelControl13.TabIndex = 36
        LabelControl13.Text = "Cap Ease:"
        cmbSleeveGathers.Enabled = False
        cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        cmbSleeveGathers.Name = "cmbSleeveGathers"
        cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        cmbSleeveGathers.TabIndex = 35
        cmbSleeveCapHeight.Enabled = False
        cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        cmbSleeveCapHeight.TabIndex = 34
        LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New System.Drawing.Point(9, 113)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(77, 13)
        LabelControl11.TabIndex = 29
        LabelControl11.Text = "Gather Ratio:"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New System.Drawing.Point(9, 88)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(68, 13)
        LabelControl12.TabIndex = 28
        LabelControl12.Text = "Cap Height:"
        grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        grpSlvPlacket.Appearance.Options.UseBackColor = True
        grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        grpSlvPlacket.Controls.Add(XtraScrollableControl23)
        grpSlvPlacket.Location = New System.Drawing.Point(561, 421)
        grpSlvPlacket.Name = "grpSlvPlacket"
        grpSlvPlacket.Size = New System.Drawing.Size(175, 105)
        grpSlvPlacket.TabIndex = 29
        grpSlvPlacket.Text = "Plackets"
        XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl23.Appearance.Options.UseBackColor = True
        XtraScrollableControl23.Controls.Add(optPlacket2)
        XtraScrollableControl23.Controls.Add(optPlacket1)
        XtraScrollableControl23.Controls.Add(optPlacket0)
        XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl23.Name = "XtraScrollableControl23"
        XtraScrollableControl23.Size = New System.Drawing.Size(171, 81)
        XtraScrollableControl23.TabIndex = 0
        optPlacket2.Enabled = False
        optPlacket2.Location = New System.Drawing.Point(8, 53)
        optPlacket2.Name = "optPlacket2"
        optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket2.Properties.Appearance.Options.UseFont = True
        optPlacket2.Properties.Caption = "Bias Bound"
        optPlacket2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optPlacket2.Properties.RadioGroupIndex = 1
        optPlacket2.Size = New System.Drawing.Size(89, 19)
        optPlacket2.TabIndex = 2
        optPlacket2.TabStop = False
        optPlacket2.Tag = "2"
        optPlacket1.Enabled = False
        optPlacket1.Location = New System.Drawing.Point(9, 28)
        optPlacket1.Name = "optPlacket1"
        optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket1.Properties.Appearance.Options.UseFont = True
        optPlacket1.Properties.Caption = "Tailored"
        optPlacket1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optPlacket1.Properties.RadioGroupIndex = 1
        optPlacket1.Size = New System.Drawing.Size(89, 19)
        optPlacket1.TabIndex = 1
        optPlacket1.TabStop = False
        optPlacket1.Tag = "1"
        optPlacket0.EditValue = True
        optPlacket0.Location = New System.Drawing.Point(8, 3)
        optPlacket0.Name = "optPlacket0"
        optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket0.Properties.Appearance.Options.UseFont = True
        optPlacket0.Properties.Caption = "No Placket"
        optPlacket0.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optPlacket0.Properties.RadioGroupIndex = 1
        optPlacket0.Size = New System.Drawing.Size(89, 19)
        optPlacket0.TabIndex = 0
        optPlacket0.Tag = "0"
        grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        grpSlvGodet.Appearance.Options.UseBackColor = True
        grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvGodet.AppearanceCaption.Options.UseFont = True
        grpSlvGodet.Controls.Add(XtraScrollableControl21)
        grpSlvGodet.Location = New System.Drawing.Point(147, 609)
        grpSlvGodet.Name = "grpSlvGodet"
        grpSlvGodet.Size = New System.Drawing.Size(126, 118)
        grpSlvGodet.TabIndex = 28
        grpSlvGodet.Text = "Godet Style"
        XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl21.Appearance.Options.UseBackColor = True
        XtraScrollableControl21.Controls.Add(optSleeveGodet3)
        XtraScrollableControl21.Controls.Add(optSleeveGodet2)
        XtraScrollableControl21.Controls.Add(optSleeveGodet1)
        XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl21.Name = "XtraScrollableControl21"
        XtraScrollableControl21.Size = New System.Drawing.Size(122, 94)
        XtraScrollableControl21.TabIndex = 0
        optSleeveGodet3.Enabled = False
        optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        optSleeveGodet3.Name = "optSleeveGodet3"
        optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        optSleeveGodet3.Properties.Caption = "Circle"
        optSleeveGodet3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveGodet3.Properties.RadioGroupIndex = 1
        optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        optSleeveGodet3.TabIndex = 2
        optSleeveGodet3.TabStop = False
        optSleeveGodet3.Tag = "3"
        optSleeveGodet2.Enabled = False
        optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        optSleeveGodet2.Name = "optSleeveGodet2"
        optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        optSleeveGodet2.Properties.Caption = "Semi-Circle"
        optSleeveGodet2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveGodet2.Properties.RadioGroupIndex = 1
        optSleeveGodet2.Size = New System.Drawing.Size(95, 19)
        optSleeveGodet2.TabIndex = 1
        optSleeveGodet2.TabStop = False
        optSleeveGodet2.Tag = "2"
        optSleeveGodet1.EditValue = True
        optSleeveGodet1.Enabled = False
        optSleeveGodet1.Location = New System.Drawing.Point(10, 8)
        optSleeveGodet1.Name = "optSleeveGodet1"
        optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        optSleeveGodet1.Properties.Caption = "Triangle"
        optSleeveGodet1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveGodet1.Properties.RadioGroupIndex = 1
        optSleeveGodet1.Size = New System.Drawing.Size(95, 19)
        optSleeveGodet1.TabIndex = 0
        optSleeveGodet1.Tag = "1"
        grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        grpSlvRaglan.Appearance.Options.UseBackColor = True
        grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvRaglan.AppearanceCaption.Options.UseFont = True
        grpSlvRaglan.Controls.Add(XtraScrollableControl20)
        grpSlvRaglan.Location = New System.Drawing.Point(14, 609)
        grpSlvRaglan.Name = "grpSlvRaglan"
        grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        grpSlvRaglan.TabIndex = 27
        grpSlvRaglan.Text = "Raglan Style"
        XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl20.Appearance.Options.UseBackColor = True
        XtraScrollableControl20.Controls.Add(optRaglan3)
        XtraScrollableControl20.Controls.Add(optRaglan2)
        XtraScrollableControl20.Controls.Add(optRaglan1)
        XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl20.Name = "XtraScrollableControl20"
        XtraScrollableControl20.Size = New System.Drawing.Size(121, 93)
        XtraScrollableControl20.TabIndex = 0
        optRaglan3.Enabled = False
        optRaglan3.Location = New System.Drawing.Point(10, 58)
        optRaglan3.Name = "optRaglan3"
        optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan3.Properties.Appearance.Options.UseFont = True
        optRaglan3.Properties.Caption = "No Dart"
        optRaglan3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan3.Properties.RadioGroupIndex = 1
        optRaglan3.Size = New System.Drawing.Size(105, 19)
        optRaglan3.TabIndex = 2
        optRaglan3.TabStop = False
        optRaglan3.Tag = "3"
        optRaglan2.Enabled = False
        optRaglan2.Location = New System.Drawing.Point(10, 33)
        optRaglan2.Name = "optRaglan2"
        optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan2.Properties.Appearance.Options.UseFont = True
        optRaglan2.Properties.Caption = "Two Piece"
        optRaglan2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan2.Properties.RadioGroupIndex = 1
        optRaglan2.Size = New System.Drawing.Size(105, 19)
        optRaglan2.TabIndex = 1
        optRaglan2.TabStop = False
        optRaglan2.Tag = "2"
        optRaglan1.EditValue = True
        optRaglan1.Enabled = False
        optRaglan1.Location = New System.Drawing.Point(10, 8)
        optRaglan1.Name = "optRaglan1"
        optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan1.Properties.Appearance.Options.UseFont = True
        optRaglan1.Properties.Caption = "One Piece"
        optRaglan1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan1.Properties.RadioGroupIndex = 1
        optRaglan1.Size = New System.Drawing.Size(105, 19)
        optRaglan1.TabIndex = 0
        optRaglan1.Tag = "1"
        grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        grpSlvLength.Appearance.Options.UseBackColor = True
        grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvLength.AppearanceCaption.Options.UseFont = True
        grpSlvLength.Controls.Add(XtraScrollableControl19)
        grpSlvLength.Location = New System.Drawing.Point(283, 509)
        grpSlvLength.Name = "grpSlvLength"
        grpSlvLength.Size = New System.Drawing.Size(116, 183)
        grpSlvLength.TabIndex = 26
        grpSlvLength.Text = "Length"
        XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(chkDetachable)
        XtraScrollableControl19.Controls.Add(LabelControl2)
        XtraScrollableControl19.Controls.Add(optSlvLength4)
        XtraScrollableControl19.Controls.Add(optSlvLength3)
        XtraScrollableControl19.Controls.Add(optSlvLength2)
        XtraScrollableControl19.Controls.Add(optSlvLength1)
        XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New System.Drawing.Size(112, 159)
        XtraScrollableControl19.TabIndex = 0
        chkDetachable.Enabled = False
        chkDetachable.Location = New System.Drawing.Point(8, 128)
        chkDetachable.Name = "chkDetachable"
        chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDetachable.Properties.Appearance.Options.UseFont = True
        chkDetachable.Properties.Caption = "Convertible"
        chkDetachable.Size = New System.Drawing.Size(98, 19)
        chkDetachable.TabIndex = 24
        LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New System.Drawing.Point(10, 115)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(87, 2)
        LabelControl2.TabIndex = 22
        optSlvLength4.EditValue = True
        optSlvLength4.Enabled = False
        optSlvLength4.Location = New System.Drawing.Point(5, 83)
        optSlvLength4.Name = "optSlvLength4"
        optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength4.Properties.Appearance.Options.UseFont = True
        optSlvLength4.Properties.Caption = "Wrist"
        optSlvLength4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength4.Properties.RadioGroupIndex = 1
        optSlvLength4.Size = New System.Drawing.Size(90, 19)
        optSlvLength4.TabIndex = 6
        optSlvLength4.Tag = "4"
        optSlvLength3.Enabled = False
        optSlvLength3.Location = New System.Drawing.Point(5, 58)
        optSlvLength3.Name = "optSlvLength3"
        optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength3.Properties.Appearance.Options.UseFont = True
        optSlvLength3.Properties.Caption = "Three Qtr"
        optSlvLength3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength3.Properties.RadioGroupIndex = 1
        optSlvLength3.Size = New System.Drawing.Size(90, 19)
        optSlvLength3.TabIndex = 2
        optSlvLength3.TabStop = False
        optSlvLength3.Tag = "3"
        optSlvLength2.Enabled = False
        optSlvLength2.Location = New System.Drawing.Point(5, 33)
        optSlvLength2.Name = "optSlvLength2"
        optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength2.Properties.Appearance.Options.UseFont = True
        optSlvLength2.Properties.Caption = "Elbow"
        optSlvLength2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength2.Properties.RadioGroupIndex = 1
        optSlvLength2.Size = New System.Drawing.Size(90, 19)
        optSlvLength2.TabIndex = 1
        optSlvLength2.TabStop = False
        optSlvLength2.Tag = "2"
        optSlvLength1.Enabled = False
        optSlvLength1.Location = New System.Drawing.Point(5, 8)
        optSlvLength1.Name = "optSlvLength1"
        optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength1.Properties.Appearance.Options.UseFont = True
        optSlvLength1.Properties.Caption = "Short"
        optSlvLength1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength1.Properties.RadioGroupIndex = 1
        optSlvLength1.Size = New System.Drawing.Size(90, 19)
        optSlvLength1.TabIndex = 0
        optSlvLength1.TabStop = False
        optSlvLength1.Tag = "1"
        grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        grpSleeve.Appearance.Options.UseBackColor = True
        grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSleeve.AppearanceCaption.Options.UseFont = True
        grpSleeve.Controls.Add(XtraScrollableControl11)
        grpSleeve.Location = New System.Drawing.Point(14, 14)
        grpSleeve.Name = "grpSleeve"
        grpSleeve.Size = New System.Drawing.Size(259, 589)
        grpSleeve.TabIndex = 25
        grpSleeve.Text = "Sleeve Style"
        XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl11.Appearance.Options.UseBackColor = True
        XtraScrollableControl11.Controls.Add(optSleeve45)
        XtraScrollableControl11.Controls.Add(optSleeve43)
        XtraScrollableControl11.Controls.Add(optSleeve42)
        XtraScrollableControl11.Controls.Add(optSleeve44)
        XtraScrollableControl11.Controls.Add(optSleeve20)
        XtraScrollableControl11.Controls.Add(LabelControl1)
        XtraScrollableControl11.Controls.Add(optSleeve38)
        XtraScrollableControl11.Controls.Add(optSleeve39)
        XtraScrollableControl11.Controls.Add(optSleeve41)
        XtraScrollableControl11.Controls.Add(optSleeve40)
        XtraScrollableControl11.Controls.Add(optSleeve35)
    End Sub

End Class
