Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        LabelControl46.Size = New System.Drawing.Size(132, 20)
        LabelControl46.TabIndex = 28
        LabelControl46.Text = "Back Shoulder:"
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(9, 90)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(105, 20)
        LabelControl47.TabIndex = 26
        LabelControl47.Text = "Lower Back:"
        LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New System.Drawing.Point(9, 64)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New System.Drawing.Size(106, 20)
        LabelControl48.TabIndex = 25
        LabelControl48.Text = "Upper Back:"
        LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.Location = New System.Drawing.Point(8, 39)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New System.Drawing.Size(109, 20)
        LabelControl86.TabIndex = 24
        LabelControl86.Text = "Lower Front:"
        LabelControl102.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl102.Appearance.Options.UseFont = True
        LabelControl102.Location = New System.Drawing.Point(8, 13)
        LabelControl102.Name = "LabelControl102"
        LabelControl102.Size = New System.Drawing.Size(110, 20)
        LabelControl102.TabIndex = 23
        LabelControl102.Text = "Upper Front:"
        cmbFUDartLength.Location = New System.Drawing.Point(114, 10)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbFUDartLength.Size = New System.Drawing.Size(63, 26)
        cmbFUDartLength.TabIndex = 22
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(XtraScrollableControl16)
        GroupControl17.Location = New System.Drawing.Point(353, 195)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(143, 170)
        GroupControl17.TabIndex = 58
        GroupControl17.Text = "Back Torso Darts"
        XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl16.Appearance.Options.UseBackColor = True
        XtraScrollableControl16.Controls.Add(optBTorsoDarts2)
        XtraScrollableControl16.Controls.Add(optBTorsoDarts4)
        XtraScrollableControl16.Controls.Add(optBTorsoDarts3)
        XtraScrollableControl16.Controls.Add(optBTorsoDarts1)
        XtraScrollableControl16.Controls.Add(optBTorsoDarts0)
        XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl16.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl16.Name = "XtraScrollableControl16"
        XtraScrollableControl16.Size = New System.Drawing.Size(139, 134)
        XtraScrollableControl16.TabIndex = 0
        optBTorsoDarts2.Location = New System.Drawing.Point(9, 62)
        optBTorsoDarts2.Name = "optBTorsoDarts2"
        optBTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts2.Properties.Caption = "2 Darts"
        optBTorsoDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts2.Properties.RadioGroupIndex = 1
        optBTorsoDarts2.Size = New System.Drawing.Size(78, 27)
        optBTorsoDarts2.TabIndex = 2
        optBTorsoDarts2.TabStop = False
        optBTorsoDarts2.Tag = "2"
        optBTorsoDarts4.Location = New System.Drawing.Point(9, 114)
        optBTorsoDarts4.Name = "optBTorsoDarts4"
        optBTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts4.Properties.Caption = "4 Darts"
        optBTorsoDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts4.Properties.RadioGroupIndex = 1
        optBTorsoDarts4.Size = New System.Drawing.Size(78, 27)
        optBTorsoDarts4.TabIndex = 1
        optBTorsoDarts4.TabStop = False
        optBTorsoDarts4.Tag = "4"
        optBTorsoDarts3.Location = New System.Drawing.Point(9, 89)
        optBTorsoDarts3.Name = "optBTorsoDarts3"
        optBTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts3.Properties.Caption = "3 Darts"
        optBTorsoDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts3.Properties.RadioGroupIndex = 1
        optBTorsoDarts3.Size = New System.Drawing.Size(78, 27)
        optBTorsoDarts3.TabIndex = 1
        optBTorsoDarts3.TabStop = False
        optBTorsoDarts3.Tag = "3"
        optBTorsoDarts1.EditValue = True
        optBTorsoDarts1.Location = New System.Drawing.Point(9, 37)
        optBTorsoDarts1.Name = "optBTorsoDarts1"
        optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts1.Properties.Caption = "1 Dart"
        optBTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts1.Properties.RadioGroupIndex = 1
        optBTorsoDarts1.Size = New System.Drawing.Size(78, 27)
        optBTorsoDarts1.TabIndex = 1
        optBTorsoDarts1.Tag = "1"
        optBTorsoDarts0.Location = New System.Drawing.Point(9, 12)
        optBTorsoDarts0.Name = "optBTorsoDarts0"
        optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts0.Properties.Caption = "0 Darts"
        optBTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts0.Properties.RadioGroupIndex = 1
        optBTorsoDarts0.Size = New System.Drawing.Size(78, 27)
        optBTorsoDarts0.TabIndex = 0
        optBTorsoDarts0.TabStop = False
        optBTorsoDarts0.Tag = "0"
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(XtraScrollableControl53)
        GroupControl16.Location = New System.Drawing.Point(353, 14)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(143, 170)
        GroupControl16.TabIndex = 57
        GroupControl16.Text = "Front Torso Darts"
        XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl53.Appearance.Options.UseBackColor = True
        XtraScrollableControl53.Controls.Add(optFTorsoDarts2)
        XtraScrollableControl53.Controls.Add(optFTorsoDarts4)
        XtraScrollableControl53.Controls.Add(optFTorsoDarts3)
        XtraScrollableControl53.Controls.Add(optFTorsoDarts1)
        XtraScrollableControl53.Controls.Add(optFTorsoDarts0)
        XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl53.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl53.Name = "XtraScrollableControl53"
        XtraScrollableControl53.Size = New System.Drawing.Size(139, 134)
        XtraScrollableControl53.TabIndex = 0
        optFTorsoDarts2.Location = New System.Drawing.Point(9, 59)
        optFTorsoDarts2.Name = "optFTorsoDarts2"
        optFTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts2.Properties.Caption = "2 Darts"
        optFTorsoDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts2.Properties.RadioGroupIndex = 1
        optFTorsoDarts2.Size = New System.Drawing.Size(78, 27)
        optFTorsoDarts2.TabIndex = 2
        optFTorsoDarts2.TabStop = False
        optFTorsoDarts2.Tag = "2"
        optFTorsoDarts4.Location = New System.Drawing.Point(9, 109)
        optFTorsoDarts4.Name = "optFTorsoDarts4"
        optFTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts4.Properties.Caption = "4 Darts"
        optFTorsoDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts4.Properties.RadioGroupIndex = 1
        optFTorsoDarts4.Size = New System.Drawing.Size(78, 27)
        optFTorsoDarts4.TabIndex = 1
        optFTorsoDarts4.TabStop = False
        optFTorsoDarts4.Tag = "4"
        optFTorsoDarts3.Location = New System.Drawing.Point(9, 84)
        optFTorsoDarts3.Name = "optFTorsoDarts3"
        optFTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts3.Properties.Caption = "3 Darts"
        optFTorsoDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts3.Properties.RadioGroupIndex = 1
        optFTorsoDarts3.Size = New System.Drawing.Size(78, 27)
        optFTorsoDarts3.TabIndex = 1
        optFTorsoDarts3.TabStop = False
        optFTorsoDarts3.Tag = "3"
        optFTorsoDarts1.EditValue = True
        optFTorsoDarts1.Location = New System.Drawing.Point(9, 34)
        optFTorsoDarts1.Name = "optFTorsoDarts1"
        optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts1.Properties.Caption = "1 Dart"
        optFTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts1.Properties.RadioGroupIndex = 1
        optFTorsoDarts1.Size = New System.Drawing.Size(78, 27)
        optFTorsoDarts1.TabIndex = 1
        optFTorsoDarts1.Tag = "1"
        optFTorsoDarts0.Location = New System.Drawing.Point(9, 9)
        optFTorsoDarts0.Name = "optFTorsoDarts0"
        optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts0.Properties.Caption = "0 Darts"
        optFTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts0.Properties.RadioGroupIndex = 1
        optFTorsoDarts0.Size = New System.Drawing.Size(78, 27)
        optFTorsoDarts0.TabIndex = 0
        optFTorsoDarts0.TabStop = False
        optFTorsoDarts0.Tag = "0"
        cmbFDartPosition.Enabled = False
        cmbFDartPosition.Location = New System.Drawing.Point(647, 583)
        cmbFDartPosition.Name = "cmbFDartPosition"
        cmbFDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbFDartPosition.Size = New System.Drawing.Size(63, 26)
        cmbFDartPosition.TabIndex = 56
        cmbFDartPosition.Visible = False
        LabelControl106.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl106.Appearance.Options.UseFont = True
        LabelControl106.Location = New System.Drawing.Point(555, 587)
        LabelControl106.Name = "LabelControl106"
        LabelControl106.Size = New System.Drawing.Size(121, 20)
        LabelControl106.TabIndex = 55
        LabelControl106.Text = "1st Front Dart"
        LabelControl106.Visible = False
        cmbBDartPosition.Enabled = False
        cmbBDartPosition.Location = New System.Drawing.Point(647, 609)
        cmbBDartPosition.Name = "cmbBDartPosition"
        cmbBDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbBDartPosition.Size = New System.Drawing.Size(63, 26)
        cmbBDartPosition.TabIndex = 52
        cmbBDartPosition.Visible = False
        LabelControl105.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl105.Appearance.Options.UseFont = True
        LabelControl105.Location = New System.Drawing.Point(559, 612)
        LabelControl105.Name = "LabelControl105"
        LabelControl105.Size = New System.Drawing.Size(117, 20)
        LabelControl105.TabIndex = 51
        LabelControl105.Text = "1st Back Dart"
        LabelControl105.Visible = False
        tabSleeve.Controls.Add(grpSlvCap)
        tabSleeve.Controls.Add(grpSlvPlacket)
        tabSleeve.Controls.Add(grpSlvGodet)
        tabSleeve.Controls.Add(grpSlvRaglan)
        tabSleeve.Controls.Add(grpSlvLength)
        tabSleeve.Controls.Add(optSleeve21)
        tabSleeve.Controls.Add(optSleeve24)
        tabSleeve.Controls.Add(optSleeve42)
        tabSleeve.Controls.Add(optSleeve22)
        tabSleeve.Controls.Add(optSleeve23)
        tabSleeve.Controls.Add(grpSleeve)
        tabSleeve.Controls.Add(optSleeve38)
        tabSleeve.Controls.Add(grpSlvSettings)
        tabSleeve.Controls.Add(optSleeve40)
        tabSleeve.Controls.Add(grpSlvHemShape)
        tabSleeve.Controls.Add(grpSlvCuff)
        tabSleeve.Controls.Add(grpSlvUnderarm)
        tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        tabSleeve.Name = "tabSleeve"
        tabSleeve.Size = New System.Drawing.Size(825, 762)
        tabSleeve.Text = "Sleeve"
        grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        grpSlvCap.Appearance.Options.UseBackColor = True
        grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCap.AppearanceCaption.Options.UseFont = True
        grpSlvCap.Controls.Add(XtraScrollableControl25)
        grpSlvCap.Location = New System.Drawing.Point(558, 243)
        grpSlvCap.Name = "grpSlvCap"
        grpSlvCap.Size = New System.Drawing.Size(175, 170)
        grpSlvCap.TabIndex = 49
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
        XtraScrollableControl25.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl25.Name = "XtraScrollableControl25"
        XtraScrollableControl25.Size = New System.Drawing.Size(171, 134)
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
        lblCapEase.Size = New System.Drawing.Size(55, 28)
        lblCapEase.TabIndex = 37
        LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New System.Drawing.Point(8, 17)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(87, 20)
        LabelControl13.TabIndex = 36
        LabelControl13.Text = "Cap Ease:"
        cmbSleeveGathers.Enabled = False
        cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        cmbSleeveGathers.Name = "cmbSleeveGathers"
        cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveGathers.Size = New System.Drawing.Size(63, 26)
        cmbSleeveGathers.TabIndex = 35
        cmbSleeveCapHeight.Enabled = False
        cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 26)
        cmbSleeveCapHeight.TabIndex = 34
        LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New System.Drawing.Point(9, 113)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(116, 20)
        LabelControl11.TabIndex = 29
        LabelControl11.Text = "Gather Ratio:"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New System.Drawing.Point(9, 88)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(104, 20)
        LabelControl12.TabIndex = 28
        LabelControl12.Text = "Cap Height:"
        grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        grpSlvPlacket.Appearance.Options.UseBackColor = True
        grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        grpSlvPlacket.Controls.Add(XtraScrollableControl23)
        grpSlvPlacket.Location = New System.Drawing.Point(558, 423)
        grpSlvPlacket.Name = "grpSlvPlacket"
        grpSlvPlacket.Size = New System.Drawing.Size(175, 105)
        grpSlvPlacket.TabIndex = 48
        grpSlvPlacket.Text = "Plackets"
        XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl23.Appearance.Options.UseBackColor = True
        XtraScrollableControl23.Controls.Add(optPlacket2)
        XtraScrollableControl23.Controls.Add(optPlacket1)
        XtraScrollableControl23.Controls.Add(optPlacket0)
        XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl23.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl23.Name = "XtraScrollableControl23"
        XtraScrollableControl23.Size = New System.Drawing.Size(171, 69)
        XtraScrollableControl23.TabIndex = 0
        optPlacket2.Enabled = False
        optPlacket2.Location = New System.Drawing.Point(8, 53)
        optPlacket2.Name = "optPlacket2"
        optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket2.Properties.Appearance.Options.UseFont = True
        optPlacket2.Properties.Caption = "Bias Bound"
        optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket2.Properties.RadioGroupIndex = 1
        optPlacket2.Size = New System.Drawing.Size(89, 27)
        optPlacket2.TabIndex = 2
        optPlacket2.TabStop = False
        optPlacket2.Tag = "2"
        optPlacket1.Enabled = False
        optPlacket1.Location = New System.Drawing.Point(9, 28)
        optPlacket1.Name = "optPlacket1"
        optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket1.Properties.Appearance.Options.UseFont = True
        optPlacket1.Properties.Caption = "Tailored"
        optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket1.Properties.RadioGroupIndex = 1
        optPlacket1.Size = New System.Drawing.Size(89, 27)
        optPlacket1.TabIndex = 1
        optPlacket1.TabStop = False
        optPlacket1.Tag = "1"
        optPlacket0.EditValue = True
        optPlacket0.Location = New System.Drawing.Point(8, 3)
        optPlacket0.Name = "optPlacket0"
        optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket0.Properties.Appearance.Options.UseFont = True
        optPlacket0.Properties.Caption = "No Placket"
        optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket0.Properties.RadioGroupIndex = 1
        optPlacket0.Size = New System.Drawing.Size(89, 27)
        optPlacket0.TabIndex = 0
        optPlacket0.Tag = "0"
        grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        grpSlvGodet.Appearance.Options.UseBackColor = True
        grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvGodet.AppearanceCaption.Options.UseFont = True
        grpSlvGodet.Controls.Add(XtraScrollableControl21)
        grpSlvGodet.Location = New System.Drawing.Point(147, 591)
        grpSlvGodet.Name = "grpSlvGodet"
        grpSlvGodet.Size = New System.Drawing.Size(126, 118)
        grpSlvGodet.TabIndex = 47
        grpSlvGodet.Text = "Godet Style"
        XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl21.Appearance.Options.UseBackColor = True
        XtraScrollableControl21.Controls.Add(optSleeveGodet3)
        XtraScrollableControl21.Controls.Add(optSleeveGodet2)
        XtraScrollableControl21.Controls.Add(optSleeveGodet1)
        XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl21.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl21.Name = "XtraScrollableControl21"
        XtraScrollableControl21.Size = New System.Drawing.Size(122, 82)
        XtraScrollableControl21.TabIndex = 0
        optSleeveGodet3.Enabled = False
        optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        optSleeveGodet3.Name = "optSleeveGodet3"
        optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        optSleeveGodet3.Properties.Caption = "Circle"
        optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeveGodet3.Properties.RadioGroupIndex = 1
        optSleeveGodet3.Size = New System.Drawing.Size(95, 27)
        optSleeveGodet3.TabIndex = 2
        optSleeveGodet3.TabStop = False
        optSleeveGodet3.Tag = "3"
        optSleeveGodet2.Enabled = False
        optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        optSleeveGodet2.Name = "optSleeveGodet2"
        optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        optSleeveGodet2.Properties.Caption = "Semi-Circle"
        optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeveGodet2.Properties.RadioGroupIndex = 1
        optSleeveGodet2.Size = New System.Drawing.Size(95, 27)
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
        optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeveGodet1.Properties.RadioGroupIndex = 1
        optSleeveGodet1.Size = New System.Drawing.Size(95, 27)
        optSleeveGodet1.TabIndex = 0
        optSleeveGodet1.Tag = "1"
        grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        grpSlvRaglan.Appearance.Options.UseBackColor = True
        grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvRaglan.AppearanceCaption.Options.UseFont = True
        grpSlvRaglan.Controls.Add(XtraScrollableControl20)
        grpSlvRaglan.Location = New System.Drawing.Point(14, 591)
        grpSlvRaglan.Name = "grpSlvRaglan"
        grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        grpSlvRaglan.TabIndex = 46
        grpSlvRaglan.Text = "Raglan Style"
        XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl20.Appearance.Options.UseBackColor = True
        XtraScrollableControl20.Controls.Add(optRaglan3)
        XtraScrollableControl20.Controls.Add(optRaglan2)
        XtraScrollableControl20.Controls.Add(optRaglan1)
        XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl20.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl20.Name = "XtraScrollableControl20"
        XtraScrollableControl20.Size = New System.Drawing.Size(121, 81)
        XtraScrollableControl20.TabIndex = 0
        optRaglan3.Enabled = False
        optRaglan3.Location = New System.Drawing.Point(10, 58)
        optRaglan3.Name = "optRaglan3"
        optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan3.Properties.Appearance.Options.UseFont = True
        optRaglan3.Properties.Caption = "No Dart"
        optRaglan3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan3.Properties.RadioGroupIndex = 1
        optRaglan3.Size = New System.Drawing.Size(105, 27)
        optRaglan3.TabIndex = 2
        optRaglan3.TabStop = False
        optRaglan3.Tag = "3"
        optRaglan2.Enabled = False
        optRaglan2.Location = New System.Drawing.Point(10, 33)
        optRaglan2.Name = "optRaglan2"
        optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan2.Properties.Appearance.Options.UseFont = True
        optRaglan2.Properties.Caption = "Two Piece"
        optRaglan2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan2.Properties.RadioGroupIndex = 1
        optRaglan2.Size = New System.Drawing.Size(105, 27)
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
        optRaglan1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan1.Properties.RadioGroupIndex = 1
        optRaglan1.Size = New System.Drawing.Size(105, 27)
        optRaglan1.TabIndex = 0
        optRaglan1.Tag = "1"
        grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        grpSlvLength.Appearance.Options.UseBackColor = True
        grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvLength.AppearanceCaption.Options.UseFont = True
        grpSlvLength.Controls.Add(XtraScrollableControl19)
        grpSlvLength.Location = New System.Drawing.Point(283, 508)
        grpSlvLength.Name = "grpSlvLength"
        grpSlvLength.Size = New System.Drawing.Size(116, 183)
        grpSlvLength.TabIndex = 45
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
        XtraScrollableControl19.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New System.Drawing.Size(112, 147)
        XtraScrollableControl19.TabIndex = 0
        chkDetachable.Enabled = False
        chkDetachable.Location = New System.Drawing.Point(8, 128)
        chkDetachable.Name = "chkDetachable"
        chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDetachable.Properties.Appearance.Options.UseFont = True
        chkDetachable.Properties.Caption = "Convertible"
        chkDetachable.Size = New System.Drawing.Size(98, 27)
        chkDetachable.TabIndex = 24
        LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
    End Sub

End Class
