Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        Me.optBTorsoDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts2.Properties.Caption = "2 Darts"
        Me.optBTorsoDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optBTorsoDarts2.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts2.TabIndex = 2
        Me.optBTorsoDarts2.TabStop = False
        Me.optBTorsoDarts2.Tag = "2"
        Me.optBTorsoDarts4.Location = New System.Drawing.Point(9, 114)
        Me.optBTorsoDarts4.Name = "optBTorsoDarts4"
        Me.optBTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts4.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts4.Properties.Caption = "4 Darts"
        Me.optBTorsoDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optBTorsoDarts4.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts4.TabIndex = 1
        Me.optBTorsoDarts4.TabStop = False
        Me.optBTorsoDarts4.Tag = "4"
        Me.optBTorsoDarts3.Location = New System.Drawing.Point(9, 89)
        Me.optBTorsoDarts3.Name = "optBTorsoDarts3"
        Me.optBTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts3.Properties.Caption = "3 Darts"
        Me.optBTorsoDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optBTorsoDarts3.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts3.TabIndex = 1
        Me.optBTorsoDarts3.TabStop = False
        Me.optBTorsoDarts3.Tag = "3"
        Me.optBTorsoDarts1.EditValue = True
        Me.optBTorsoDarts1.Location = New System.Drawing.Point(9, 37)
        Me.optBTorsoDarts1.Name = "optBTorsoDarts1"
        Me.optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optBTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optBTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts1.TabIndex = 1
        Me.optBTorsoDarts1.Tag = "1"
        Me.optBTorsoDarts0.Location = New System.Drawing.Point(9, 12)
        Me.optBTorsoDarts0.Name = "optBTorsoDarts0"
        Me.optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optBTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optBTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts0.TabIndex = 0
        Me.optBTorsoDarts0.TabStop = False
        Me.optBTorsoDarts0.Tag = "0"
        '
        'GroupControl19
        '
        Me.GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl19.Appearance.Options.UseBackColor = True
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl19.Location = New System.Drawing.Point(355, 15)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(143, 170)
        Me.GroupControl19.TabIndex = 57
        Me.GroupControl19.Text = "Front Torso Darts"
        '
        'XtraScrollableControl61
        '
        Me.XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl61.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl61.Controls.Add(Me.optFTorsoDarts2)
        Me.XtraScrollableControl61.Controls.Add(Me.optFTorsoDarts4)
        Me.XtraScrollableControl61.Controls.Add(Me.optFTorsoDarts3)
        Me.XtraScrollableControl61.Controls.Add(Me.optFTorsoDarts1)
        Me.XtraScrollableControl61.Controls.Add(Me.optFTorsoDarts0)
        Me.XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl61.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl61.Name = "XtraScrollableControl61"
        Me.XtraScrollableControl61.Size = New System.Drawing.Size(139, 146)
        Me.XtraScrollableControl61.TabIndex = 0
        '
        'optFTorsoDarts2
        '
        Me.optFTorsoDarts2.Location = New System.Drawing.Point(9, 59)
        Me.optFTorsoDarts2.Name = "optFTorsoDarts2"
        Me.optFTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts2.Properties.Caption = "2 Darts"
        Me.optFTorsoDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optFTorsoDarts2.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts2.TabIndex = 2
        Me.optFTorsoDarts2.TabStop = False
        Me.optFTorsoDarts2.Tag = "2"
        '
        'optFTorsoDarts4
        '
        Me.optFTorsoDarts4.Location = New System.Drawing.Point(9, 109)
        Me.optFTorsoDarts4.Name = "optFTorsoDarts4"
        Me.optFTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts4.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts4.Properties.Caption = "4 Darts"
        Me.optFTorsoDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optFTorsoDarts4.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts4.TabIndex = 1
        Me.optFTorsoDarts4.TabStop = False
        Me.optFTorsoDarts4.Tag = "4"
        '
        'optFTorsoDarts3
        '
        Me.optFTorsoDarts3.Location = New System.Drawing.Point(9, 84)
        Me.optFTorsoDarts3.Name = "optFTorsoDarts3"
        Me.optFTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts3.Properties.Caption = "3 Darts"
        Me.optFTorsoDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optFTorsoDarts3.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts3.TabIndex = 1
        Me.optFTorsoDarts3.TabStop = False
        Me.optFTorsoDarts3.Tag = "3"
        '
        'optFTorsoDarts1
        '
        Me.optFTorsoDarts1.EditValue = True
        Me.optFTorsoDarts1.Location = New System.Drawing.Point(9, 34)
        Me.optFTorsoDarts1.Name = "optFTorsoDarts1"
        Me.optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optFTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optFTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts1.TabIndex = 1
        Me.optFTorsoDarts1.Tag = "1"
        '
        'optFTorsoDarts0
        '
        Me.optFTorsoDarts0.Location = New System.Drawing.Point(9, 9)
        Me.optFTorsoDarts0.Name = "optFTorsoDarts0"
        Me.optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optFTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optFTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts0.TabIndex = 0
        Me.optFTorsoDarts0.TabStop = False
        Me.optFTorsoDarts0.Tag = "0"
        '
        'tabSleeve
        '
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSlvPlacket)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.grpSlvGodet)
        Me.tabSleeve.Controls.Add(Me.grpSlvRaglan)
        Me.tabSleeve.Controls.Add(Me.grpSlvLength)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.grpSlvHemShape)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(826, 727)
        Me.tabSleeve.Text = "Sleeve"
        '
        'grpSlvCap
        '
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = True
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(556, 246)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 170)
        Me.grpSlvCap.TabIndex = 26
        Me.grpSlvCap.Text = "Cap Settings"
        '
        'XtraScrollableControl25
        '
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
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
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdCapReset
        '
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = True
        Me.cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        '
        'cmdCapUp
        '
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = True
        Me.cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        '
        'cmdCapDown
        '
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = True
        Me.cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(23, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        '
        'lblCapEase
        '
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = False
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = False
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = False
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = True
        Me.lblCapEase.ReadOnly = True
        Me.lblCapEase.ReplaceApostrophe = False
        Me.lblCapEase.ReplaceChar = False
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        '
        'cmbSleeveGathers
        '
        Me.cmbSleeveGathers.Enabled = False
        Me.cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        Me.cmbSleeveGathers.Name = "cmbSleeveGathers"
        Me.cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveGathers.TabIndex = 35
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Enabled = False
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(9, 113)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl11.TabIndex = 29
        Me.LabelControl11.Text = "Gather Ratio:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Cap Height:"
        '
        'grpSlvPlacket
        '
        Me.grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvPlacket.Appearance.Options.UseBackColor = True
        Me.grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        Me.grpSlvPlacket.Controls.Add(Me.XtraScrollableControl23)
        Me.grpSlvPlacket.Location = New System.Drawing.Point(556, 428)
        Me.grpSlvPlacket.Name = "grpSlvPlacket"
        Me.grpSlvPlacket.Size = New System.Drawing.Size(175, 105)
        Me.grpSlvPlacket.TabIndex = 12
        Me.grpSlvPlacket.Text = "Plackets"
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket2)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket1)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket0)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(171, 81)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'optPlacket2
        '
        Me.optPlacket2.Enabled = False
        Me.optPlacket2.Location = New System.Drawing.Point(8, 53)
        Me.optPlacket2.Name = "optPlacket2"
        Me.optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket2.Properties.Appearance.Options.UseFont = True
        Me.optPlacket2.Properties.Caption = "Bias Bound"
        Me.optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optPlacket2.Properties.RadioGroupIndex = 1
        Me.optPlacket2.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket2.TabIndex = 2
        Me.optPlacket2.TabStop = False
        Me.optPlacket2.Tag = "2"
        '
        'optPlacket1
        '
        Me.optPlacket1.Enabled = False
        Me.optPlacket1.Location = New System.Drawing.Point(9, 28)
        Me.optPlacket1.Name = "optPlacket1"
        Me.optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket1.Properties.Appearance.Options.UseFont = True
        Me.optPlacket1.Properties.Caption = "Tailored"
        Me.optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optPlacket1.Properties.RadioGroupIndex = 1
        Me.optPlacket1.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket1.TabIndex = 1
        Me.optPlacket1.TabStop = False
        Me.optPlacket1.Tag = "1"
        '
        'optPlacket0
        '
        Me.optPlacket0.EditValue = True
        Me.optPlacket0.Location = New System.Drawing.Point(8, 3)
        Me.optPlacket0.Name = "optPlacket0"
        Me.optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket0.Properties.Appearance.Options.UseFont = True
        Me.optPlacket0.Properties.Caption = "No Placket"
        Me.optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optPlacket0.Properties.RadioGroupIndex = 1
        Me.optPlacket0.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket0.TabIndex = 0
        Me.optPlacket0.Tag = "0"
        '
        'grpSleeve
        '
        Me.grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSleeve.Appearance.Options.UseBackColor = True
        Me.grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSleeve.AppearanceCaption.Options.UseFont = True
        Me.grpSleeve.Controls.Add(Me.XtraScrollableControl6)
        Me.grpSleeve.Location = New System.Drawing.Point(13, 14)
        Me.grpSleeve.Name = "grpSleeve"
        Me.grpSleeve.Size = New System.Drawing.Size(259, 589)
        Me.grpSleeve.TabIndex = 25
        Me.grpSleeve.Text = "Sleeve Style"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve45)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve43)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve42)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve44)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve20)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve38)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve39)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve41)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve40)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve35)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve29)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve30)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve37)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve36)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve34)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve33)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve32)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve19)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve18)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve17)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve47)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve46)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve16)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve15)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve11)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve10)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve9)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve14)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve12)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve31)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve26)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve5)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve27)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve6)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve3)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(255, 565)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optSleeve45
        '
        Me.optSleeve45.Location = New System.Drawing.Point(8, 530)
        Me.optSleeve45.Name = "optSleeve45"
        Me.optSleeve45.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve45.Properties.Appearance.Options.UseFont = True
        Me.optSleeve45.Properties.Caption = "Cape"
        Me.optSleeve45.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve45.Properties.RadioGroupIndex = 1
        Me.optSleeve45.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve45.TabIndex = 33
        Me.optSleeve45.TabStop = False
        Me.optSleeve45.Tag = "45"
        '
        'optSleeve43
        '
        Me.optSleeve43.Location = New System.Drawing.Point(8, 305)
        Me.optSleeve43.Name = "optSleeve43"
        Me.optSleeve43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve43.Properties.Appearance.Options.UseFont = True
        Me.optSleeve43.Properties.Caption = "Puffed Cap"
        Me.optSleeve43.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve43.Properties.RadioGroupIndex = 1
        Me.optSleeve43.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve43.TabIndex = 44
        Me.optSleeve43.TabStop = False
        Me.optSleeve43.Tag = "43"
        '
        'optSleeve42
        '
        Me.optSleeve42.Location = New System.Drawing.Point(124, 480)
        Me.optSleeve42.Name = "optSleeve42"
        Me.optSleeve42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve42.Properties.Appearance.Options.UseFont = True
        Me.optSleeve42.Properties.Caption = "Full Off Shoulder"
        Me.optSleeve42.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve42.Properties.RadioGroupIndex = 1
        Me.optSleeve42.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve42.TabIndex = 44
        Me.optSleeve42.TabStop = False
        Me.optSleeve42.Tag = "42"
        '
        'optSleeve44
        '
        Me.optSleeve44.Location = New System.Drawing.Point(124, 505)
        Me.optSleeve44.Name = "optSleeve44"
        Me.optSleeve44.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve44.Properties.Appearance.Options.UseFont = True
        Me.optSleeve44.Properties.Caption = "Center Placket"
        Me.optSleeve44.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve44.Properties.RadioGroupIndex = 1
        Me.optSleeve44.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve44.TabIndex = 20
        Me.optSleeve44.TabStop = False
        Me.optSleeve44.Tag = "44"
        '
        'optSleeve20
        '
        Me.optSleeve20.Location = New System.Drawing.Point(124, 530)
        Me.optSleeve20.Name = "optSleeve20"
        Me.optSleeve20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve20.Properties.Appearance.Options.UseFont = True
        Me.optSleeve20.Properties.Caption = "Oversized"
        Me.optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve20.Properties.RadioGroupIndex = 1
        Me.optSleeve20.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve20.TabIndex = 20
        Me.optSleeve20.TabStop = False
        Me.optSleeve20.Tag = "20"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(107, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(2, 525)
        Me.LabelControl1.TabIndex = 43
        '
        'optSleeve38
        '
        Me.optSleeve38.Location = New System.Drawing.Point(124, 455)
        Me.optSleeve38.Name = "optSleeve38"
        Me.optSleeve38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve38.Properties.Appearance.Options.UseFont = True
        Me.optSleeve38.Properties.Caption = "Off Shoulder"
        Me.optSleeve38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve38.Properties.RadioGroupIndex = 1
        Me.optSleeve38.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve38.TabIndex = 35
        Me.optSleeve38.TabStop = False
        Me.optSleeve38.Tag = "38"
        '
        'optSleeve39
        '
        Me.optSleeve39.Location = New System.Drawing.Point(8, 55)
        Me.optSleeve39.Name = "optSleeve39"
        Me.optSleeve39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve39.Properties.Appearance.Options.UseFont = True
        Me.optSleeve39.Properties.Caption = "Binding"
        Me.optSleeve39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve39.Properties.RadioGroupIndex = 1
        Me.optSleeve39.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve39.TabIndex = 18
        Me.optSleeve39.TabStop = False
        Me.optSleeve39.Tag = "39"
        '
        'optSleeve41
        '
        Me.optSleeve41.Location = New System.Drawing.Point(124, 105)
        Me.optSleeve41.Name = "optSleeve41"
        Me.optSleeve41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve41.Properties.Appearance.Options.UseFont = True
        Me.optSleeve41.Properties.Caption = "Ruched"
        Me.optSleeve41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve41.Properties.RadioGroupIndex = 1
        Me.optSleeve41.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve41.TabIndex = 36
        Me.optSleeve41.TabStop = False
        Me.optSleeve41.Tag = "41"
        '
        'optSleeve40
        '
        Me.optSleeve40.Location = New System.Drawing.Point(124, 430)
        Me.optSleeve40.Name = "optSleeve40"
        Me.optSleeve40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve40.Properties.Appearance.Options.UseFont = True
        Me.optSleeve40.Properties.Caption = "Draped"
        Me.optSleeve40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve40.Properties.RadioGroupIndex = 1
        Me.optSleeve40.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve40.TabIndex = 34
        Me.optSleeve40.TabStop = False
        Me.optSleeve40.Tag = "40"
        '
        'optSleeve35
        '
        Me.optSleeve35.Location = New System.Drawing.Point(124, 55)
        Me.optSleeve35.Name = "optSleeve35"
        Me.optSleeve35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve35.Properties.Appearance.Options.UseFont = True
        Me.optSleeve35.Properties.Caption = "Juliet Pointed"
        Me.optSleeve35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve35.Properties.RadioGroupIndex = 1
        Me.optSleeve35.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve35.TabIndex = 34
        Me.optSleeve35.TabStop = False
        Me.optSleeve35.Tag = "35"
        '
        'optSleeve29
        '
        Me.optSleeve29.Location = New System.Drawing.Point(124, 5)
        Me.optSleeve29.Name = "optSleeve29"
        Me.optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve29.Properties.Appearance.Options.UseFont = True
        Me.optSleeve29.Properties.Caption = "Flange"
        Me.optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve29.Properties.RadioGroupIndex = 1
        Me.optSleeve29.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve29.TabIndex = 33
        Me.optSleeve29.TabStop = False
        Me.optSleeve29.Tag = "29"
        '
        'optSleeve30
        '
        Me.optSleeve30.Location = New System.Drawing.Point(124, 305)
        Me.optSleeve30.Name = "optSleeve30"
        Me.optSleeve30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve30.Properties.Appearance.Options.UseFont = True
        Me.optSleeve30.Properties.Caption = "Fit/Flare"
        Me.optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve30.Properties.RadioGroupIndex = 1
        Me.optSleeve30.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve30.TabIndex = 31
        Me.optSleeve30.TabStop = False
        Me.optSleeve30.Tag = "30"
        '
        'optSleeve37
        '
        Me.optSleeve37.Location = New System.Drawing.Point(124, 405)
        Me.optSleeve37.Name = "optSleeve37"
        Me.optSleeve37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve37.Properties.Appearance.Options.UseFont = True
        Me.optSleeve37.Properties.Caption = "Short Flange"
        Me.optSleeve37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve37.Properties.RadioGroupIndex = 1
        Me.optSleeve37.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve37.TabIndex = 30
        Me.optSleeve37.TabStop = False
        Me.optSleeve37.Tag = "37"
        '
        'optSleeve36
        '
        Me.optSleeve36.Location = New System.Drawing.Point(8, 505)
        Me.optSleeve36.Name = "optSleeve36"
        Me.optSleeve36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve36.Properties.Appearance.Options.UseFont = True
        Me.optSleeve36.Properties.Caption = "Slit"
        Me.optSleeve36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve36.Properties.RadioGroupIndex = 1
        Me.optSleeve36.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve36.TabIndex = 32
        Me.optSleeve36.TabStop = False
        Me.optSleeve36.Tag = "36"
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(8, 480)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(124, 380)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Flared Gored"
        Me.optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve34.TabIndex = 28
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        '
        'optSleeve33
        '
        Me.optSleeve33.Location = New System.Drawing.Point(124, 355)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve33.Properties.Appearance.Options.UseFont = True
        Me.optSleeve33.Properties.Caption = "3-Pc Curved"
        Me.optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve33.TabIndex = 27
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "33"
        '
        'optSleeve32
        '
        Me.optSleeve32.Location = New System.Drawing.Point(124, 330)
        Me.optSleeve32.Name = "optSleeve32"
        Me.optSleeve32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve32.Properties.Appearance.Options.UseFont = True
        Me.optSleeve32.Properties.Caption = "2-Pc Curved"
        Me.optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.optSleeve32.Properties.RadioGroupIndex = 1
        Me.optSleeve32.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve32.TabIndex = 26
        Me.optSleeve32.TabStop = False
        Me.optSleeve32.Tag = "32"
        '
        'optSleeve19
        '
        Me.optSleeve19.Location = New System.Drawing.Point(124, 255)
        Me.optSleeve19.Name = "optSleeve19"
    End Sub

End Class
