Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        chkBeltFront.Location = New System.Drawing.Point(10, 244)
        chkBeltFront.Name = "chkBeltFront"
        chkBeltFront.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBeltFront.Properties.Appearance.Options.UseFont = True
        chkBeltFront.Properties.Caption = "Belted Front"
        chkBeltFront.Size = New System.Drawing.Size(110, 27)
        chkBeltFront.TabIndex = 3
        optPeplum9.Enabled = False
        optPeplum9.Location = New System.Drawing.Point(10, 210)
        optPeplum9.Name = "optPeplum9"
        optPeplum9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum9.Properties.Appearance.Options.UseFont = True
        optPeplum9.Properties.Caption = "Waistband"
        optPeplum9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum9.Properties.RadioGroupIndex = 1
        optPeplum9.Size = New System.Drawing.Size(110, 27)
        optPeplum9.TabIndex = 2
        optPeplum9.TabStop = False
        optPeplum9.Tag = "9"
        optPeplum8.Enabled = False
        optPeplum8.Location = New System.Drawing.Point(10, 185)
        optPeplum8.Name = "optPeplum8"
        optPeplum8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum8.Properties.Appearance.Options.UseFont = True
        optPeplum8.Properties.Caption = "Handkerchief"
        optPeplum8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum8.Properties.RadioGroupIndex = 1
        optPeplum8.Size = New System.Drawing.Size(110, 27)
        optPeplum8.TabIndex = 2
        optPeplum8.TabStop = False
        optPeplum8.Tag = "8"
        optPeplum7.Enabled = False
        optPeplum7.Location = New System.Drawing.Point(10, 160)
        optPeplum7.Name = "optPeplum7"
        optPeplum7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum7.Properties.Appearance.Options.UseFont = True
        optPeplum7.Properties.Caption = "Petal"
        optPeplum7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum7.Properties.RadioGroupIndex = 1
        optPeplum7.Size = New System.Drawing.Size(110, 27)
        optPeplum7.TabIndex = 2
        optPeplum7.TabStop = False
        optPeplum7.Tag = "7"
        optPeplum6.Enabled = False
        optPeplum6.Location = New System.Drawing.Point(10, 135)
        optPeplum6.Name = "optPeplum6"
        optPeplum6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum6.Properties.Appearance.Options.UseFont = True
        optPeplum6.Properties.Caption = "Pleated"
        optPeplum6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum6.Properties.RadioGroupIndex = 1
        optPeplum6.Size = New System.Drawing.Size(110, 27)
        optPeplum6.TabIndex = 2
        optPeplum6.TabStop = False
        optPeplum6.Tag = "6"
        optPeplum5.Enabled = False
        optPeplum5.Location = New System.Drawing.Point(10, 110)
        optPeplum5.Name = "optPeplum5"
        optPeplum5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum5.Properties.Appearance.Options.UseFont = True
        optPeplum5.Properties.Caption = "Split"
        optPeplum5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum5.Properties.RadioGroupIndex = 1
        optPeplum5.Size = New System.Drawing.Size(110, 27)
        optPeplum5.TabIndex = 2
        optPeplum5.TabStop = False
        optPeplum5.Tag = "5"
        optPeplum4.Enabled = False
        optPeplum4.Location = New System.Drawing.Point(10, 85)
        optPeplum4.Name = "optPeplum4"
        optPeplum4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum4.Properties.Appearance.Options.UseFont = True
        optPeplum4.Properties.Caption = "Graduated"
        optPeplum4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum4.Properties.RadioGroupIndex = 1
        optPeplum4.Size = New System.Drawing.Size(110, 27)
        optPeplum4.TabIndex = 2
        optPeplum4.TabStop = False
        optPeplum4.Tag = "4"
        optPeplum3.Enabled = False
        optPeplum3.Location = New System.Drawing.Point(10, 60)
        optPeplum3.Name = "optPeplum3"
        optPeplum3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum3.Properties.Appearance.Options.UseFont = True
        optPeplum3.Properties.Caption = "Flounce"
        optPeplum3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum3.Properties.RadioGroupIndex = 1
        optPeplum3.Size = New System.Drawing.Size(110, 27)
        optPeplum3.TabIndex = 2
        optPeplum3.TabStop = False
        optPeplum3.Tag = "3"
        optPeplum2.Enabled = False
        optPeplum2.Location = New System.Drawing.Point(10, 35)
        optPeplum2.Name = "optPeplum2"
        optPeplum2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum2.Properties.Appearance.Options.UseFont = True
        optPeplum2.Properties.Caption = "Gathered"
        optPeplum2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum2.Properties.RadioGroupIndex = 1
        optPeplum2.Size = New System.Drawing.Size(110, 27)
        optPeplum2.TabIndex = 1
        optPeplum2.TabStop = False
        optPeplum2.Tag = "2"
        optPeplum1.EditValue = True
        optPeplum1.Enabled = False
        optPeplum1.Location = New System.Drawing.Point(10, 10)
        optPeplum1.Name = "optPeplum1"
        optPeplum1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum1.Properties.Appearance.Options.UseFont = True
        optPeplum1.Properties.Caption = "Straight"
        optPeplum1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPeplum1.Properties.RadioGroupIndex = 1
        optPeplum1.Size = New System.Drawing.Size(110, 27)
        optPeplum1.TabIndex = 0
        optPeplum1.Tag = "1"
        chkFKickPleat.Enabled = False
        chkFKickPleat.Location = New System.Drawing.Point(629, 585)
        chkFKickPleat.Name = "chkFKickPleat"
        chkFKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFKickPleat.Properties.Appearance.Options.UseFont = True
        chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        chkFKickPleat.Size = New System.Drawing.Size(131, 27)
        chkFKickPleat.TabIndex = 52
        chkFKickPleat.Visible = False
        grpPleats.Appearance.BackColor = System.Drawing.Color.White
        grpPleats.Appearance.Options.UseBackColor = True
        grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpPleats.AppearanceCaption.Options.UseFont = True
        grpPleats.Controls.Add(XtraScrollableControl11)
        grpPleats.Location = New System.Drawing.Point(317, 352)
        grpPleats.Name = "grpPleats"
        grpPleats.Size = New System.Drawing.Size(155, 164)
        grpPleats.TabIndex = 46
        grpPleats.Text = "Pleats/Plackets"
        XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl11.Appearance.Options.UseBackColor = True
        XtraScrollableControl11.Controls.Add(chkBKickPleat)
        XtraScrollableControl11.Controls.Add(LabelControl92)
        XtraScrollableControl11.Controls.Add(LabelControl36)
        XtraScrollableControl11.Controls.Add(chkShoulderPlacket)
        XtraScrollableControl11.Controls.Add(chkCbBoxPleat)
        XtraScrollableControl11.Controls.Add(chkSFPleat)
        XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl11.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl11.Name = "XtraScrollableControl11"
        XtraScrollableControl11.Size = New System.Drawing.Size(151, 128)
        XtraScrollableControl11.TabIndex = 0
        chkBKickPleat.Enabled = False
        chkBKickPleat.Location = New System.Drawing.Point(11, 47)
        chkBKickPleat.Name = "chkBKickPleat"
        chkBKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBKickPleat.Properties.Appearance.Options.UseFont = True
        chkBKickPleat.Properties.Caption = "Back Vent"
        chkBKickPleat.Size = New System.Drawing.Size(135, 27)
        chkBKickPleat.TabIndex = 53
        LabelControl92.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl92.Appearance.Options.UseBackColor = True
        LabelControl92.Appearance.Options.UseFont = True
        LabelControl92.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl92.Location = New System.Drawing.Point(23, 39)
        LabelControl92.Name = "LabelControl92"
        LabelControl92.Size = New System.Drawing.Size(87, 2)
        LabelControl92.TabIndex = 20
        LabelControl36.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl36.Appearance.Options.UseBackColor = True
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl36.Location = New System.Drawing.Point(26, 101)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(87, 2)
        LabelControl36.TabIndex = 20
        chkShoulderPlacket.Location = New System.Drawing.Point(11, 110)
        chkShoulderPlacket.Name = "chkShoulderPlacket"
        chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        chkShoulderPlacket.Size = New System.Drawing.Size(135, 27)
        chkShoulderPlacket.TabIndex = 19
        chkCbBoxPleat.Location = New System.Drawing.Point(11, 9)
        chkCbBoxPleat.Name = "chkCbBoxPleat"
        chkCbBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        chkCbBoxPleat.Properties.Caption = "Center Back Pleat"
        chkCbBoxPleat.Size = New System.Drawing.Size(135, 27)
        chkCbBoxPleat.TabIndex = 1
        chkSFPleat.Location = New System.Drawing.Point(11, 72)
        chkSFPleat.Name = "chkSFPleat"
        chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSFPleat.Properties.Appearance.Options.UseFont = True
        chkSFPleat.Properties.Caption = "Side Vent"
        chkSFPleat.Size = New System.Drawing.Size(135, 27)
        chkSFPleat.TabIndex = 0
        GroupControl38.Appearance.BackColor = System.Drawing.Color.White
        GroupControl38.Appearance.Options.UseBackColor = True
        GroupControl38.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl38.AppearanceCaption.Options.UseFont = True
        GroupControl38.Controls.Add(XtraScrollableControl37)
        GroupControl38.Location = New System.Drawing.Point(317, 15)
        GroupControl38.Name = "GroupControl38"
        GroupControl38.Size = New System.Drawing.Size(218, 325)
        GroupControl38.TabIndex = 47
        GroupControl38.Text = "Settings"
        XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl37.Appearance.Options.UseBackColor = True
        XtraScrollableControl37.Controls.Add(cmbBeltWidth)
        XtraScrollableControl37.Controls.Add(LabelControl64)
        XtraScrollableControl37.Controls.Add(cmbKickPleat)
        XtraScrollableControl37.Controls.Add(cmbPleatWidth)
        XtraScrollableControl37.Controls.Add(LabelControl51)
        XtraScrollableControl37.Controls.Add(lblBackVent)
        XtraScrollableControl37.Controls.Add(LabelControl52)
        XtraScrollableControl37.Controls.Add(LabelControl85)
        XtraScrollableControl37.Controls.Add(cmbFHemDepth)
        XtraScrollableControl37.Controls.Add(cmbGodetWidth)
        XtraScrollableControl37.Controls.Add(cmbGodetHeight)
        XtraScrollableControl37.Controls.Add(cmbRuffleGathers)
        XtraScrollableControl37.Controls.Add(LabelControl53)
        XtraScrollableControl37.Controls.Add(LabelControl54)
        XtraScrollableControl37.Controls.Add(LabelControl55)
        XtraScrollableControl37.Controls.Add(LabelControl74)
        XtraScrollableControl37.Controls.Add(LabelControl88)
        XtraScrollableControl37.Controls.Add(cmbRuffleWidth)
        XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl37.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl37.Name = "XtraScrollableControl37"
        XtraScrollableControl37.Size = New System.Drawing.Size(214, 289)
        XtraScrollableControl37.TabIndex = 0
        cmbBeltWidth.Enabled = False
        cmbBeltWidth.Location = New System.Drawing.Point(137, 265)
        cmbBeltWidth.Name = "cmbBeltWidth"
        cmbBeltWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBeltWidth.Properties.Appearance.Options.UseFont = True
        cmbBeltWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBeltWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBeltWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBeltWidth.Size = New System.Drawing.Size(63, 26)
        cmbBeltWidth.TabIndex = 115
        LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.Location = New System.Drawing.Point(12, 268)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(99, 20)
        LabelControl64.TabIndex = 114
        LabelControl64.Text = "Belt Width:"
        cmbKickPleat.Enabled = False
        cmbKickPleat.Location = New System.Drawing.Point(137, 213)
        cmbKickPleat.Name = "cmbKickPleat"
        cmbKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKickPleat.Properties.Appearance.Options.UseFont = True
        cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKickPleat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKickPleat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKickPleat.Size = New System.Drawing.Size(63, 26)
        cmbKickPleat.TabIndex = 43
        cmbPleatWidth.Enabled = False
        cmbPleatWidth.Location = New System.Drawing.Point(137, 239)
        cmbPleatWidth.Name = "cmbPleatWidth"
        cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPleatWidth.Size = New System.Drawing.Size(63, 26)
        cmbPleatWidth.TabIndex = 113
        LabelControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl51.Appearance.Options.UseFont = True
        LabelControl51.Location = New System.Drawing.Point(12, 242)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New System.Drawing.Size(107, 20)
        LabelControl51.TabIndex = 112
        LabelControl51.Text = "Pleat Width:"
        lblBackVent.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblBackVent.Appearance.Options.UseFont = True
        lblBackVent.Location = New System.Drawing.Point(12, 215)
        lblBackVent.Name = "lblBackVent"
        lblBackVent.Size = New System.Drawing.Size(158, 20)
        lblBackVent.TabIndex = 42
        lblBackVent.Text = "Back Vent Height:"
        LabelControl52.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl52.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl52.Appearance.Options.UseBackColor = True
        LabelControl52.Appearance.Options.UseFont = True
        LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl52.Location = New System.Drawing.Point(13, 191)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New System.Drawing.Size(175, 2)
        LabelControl52.TabIndex = 39
        LabelControl85.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl85.Appearance.Options.UseBackColor = True
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl85.Location = New System.Drawing.Point(13, 114)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New System.Drawing.Size(175, 2)
        LabelControl85.TabIndex = 39
        cmbFHemDepth.Enabled = False
        cmbFHemDepth.Location = New System.Drawing.Point(137, 71)
        cmbFHemDepth.Name = "cmbFHemDepth"
        cmbFHemDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFHemDepth.Properties.Appearance.Options.UseFont = True
        cmbFHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFHemDepth.Size = New System.Drawing.Size(63, 26)
        cmbFHemDepth.TabIndex = 32
        cmbGodetWidth.Enabled = False
        cmbGodetWidth.Location = New System.Drawing.Point(137, 160)
        cmbGodetWidth.Name = "cmbGodetWidth"
        cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetWidth.Size = New System.Drawing.Size(63, 26)
        cmbGodetWidth.TabIndex = 33
        cmbGodetHeight.Enabled = False
        cmbGodetHeight.Location = New System.Drawing.Point(137, 134)
        cmbGodetHeight.Name = "cmbGodetHeight"
        cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGodetHeight.Size = New System.Drawing.Size(63, 26)
        cmbGodetHeight.TabIndex = 32
        cmbRuffleGathers.Enabled = False
        cmbRuffleGathers.Location = New System.Drawing.Point(137, 44)
        cmbRuffleGathers.Name = "cmbRuffleGathers"
        cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleGathers.Size = New System.Drawing.Size(63, 26)
        cmbRuffleGathers.TabIndex = 30
        LabelControl53.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.Location = New System.Drawing.Point(13, 74)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(166, 20)
        LabelControl53.TabIndex = 26
        LabelControl53.Text = "Hem Shape Depth:"
        LabelControl54.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl54.Appearance.Options.UseFont = True
        LabelControl54.Location = New System.Drawing.Point(13, 163)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(116, 20)
        LabelControl54.TabIndex = 27
        LabelControl54.Text = "Godet Width:"
        LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl55.Appearance.Options.UseFont = True
        LabelControl55.Location = New System.Drawing.Point(13, 137)
        LabelControl55.Name = "LabelControl55"
        LabelControl55.Size = New System.Drawing.Size(122, 20)
        LabelControl55.TabIndex = 26
        LabelControl55.Text = "Godet Height:"
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(12, 47)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(152, 20)
        LabelControl74.TabIndex = 24
        LabelControl74.Text = "Hemline Gathers:"
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(12, 21)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(136, 20)
        LabelControl88.TabIndex = 23
        LabelControl88.Text = "Hemline Width:"
        cmbRuffleWidth.Enabled = False
        cmbRuffleWidth.Location = New System.Drawing.Point(137, 18)
        cmbRuffleWidth.Name = "cmbRuffleWidth"
        cmbRuffleWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRuffleWidth.Size = New System.Drawing.Size(63, 26)
        cmbRuffleWidth.TabIndex = 22
        chkCfBoxPleat.Enabled = False
        chkCfBoxPleat.Location = New System.Drawing.Point(629, 610)
        chkCfBoxPleat.Name = "chkCfBoxPleat"
        chkCfBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCfBoxPleat.Properties.Appearance.Options.UseFont = True
        chkCfBoxPleat.Properties.Caption = "Center Front Pleat"
        chkCfBoxPleat.Size = New System.Drawing.Size(140, 27)
        chkCfBoxPleat.TabIndex = 0
        chkCfBoxPleat.Visible = False
        GroupControl23.Appearance.BackColor = System.Drawing.Color.White
        GroupControl23.Appearance.Options.UseBackColor = True
        GroupControl23.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl23.AppearanceCaption.Options.UseFont = True
        GroupControl23.Controls.Add(XtraScrollableControl65)
        GroupControl23.Location = New System.Drawing.Point(167, 352)
        GroupControl23.Name = "GroupControl23"
        GroupControl23.Size = New System.Drawing.Size(139, 164)
        GroupControl23.TabIndex = 51
        GroupControl23.Text = "Belt Style"
        XtraScrollableControl65.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl65.Appearance.Options.UseBackColor = True
        XtraScrollableControl65.Controls.Add(optMidriffStyle4)
        XtraScrollableControl65.Controls.Add(optMidriffStyle3)
        XtraScrollableControl65.Controls.Add(optMidriffStyle2)
        XtraScrollableControl65.Controls.Add(optMidriffStyle1)
        XtraScrollableControl65.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl65.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl65.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl65.Name = "XtraScrollableControl65"
        XtraScrollableControl65.Size = New System.Drawing.Size(135, 128)
        XtraScrollableControl65.TabIndex = 0
        optMidriffStyle4.Enabled = False
        optMidriffStyle4.Location = New System.Drawing.Point(10, 100)
        optMidriffStyle4.Name = "optMidriffStyle4"
        optMidriffStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optMidriffStyle4.Properties.Appearance.Options.UseFont = True
        optMidriffStyle4.Properties.Caption = "Cummerbund"
        optMidriffStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optMidriffStyle4.Properties.RadioGroupIndex = 1
        optMidriffStyle4.Size = New System.Drawing.Size(110, 27)
        optMidriffStyle4.TabIndex = 1
        optMidriffStyle4.TabStop = False
        optMidriffStyle4.Tag = "4"
        optMidriffStyle3.Enabled = False
        optMidriffStyle3.Location = New System.Drawing.Point(10, 71)
        optMidriffStyle3.Name = "optMidriffStyle3"
        optMidriffStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optMidriffStyle3.Properties.Appearance.Options.UseFont = True
        optMidriffStyle3.Properties.Caption = "Pleated"
        optMidriffStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optMidriffStyle3.Properties.RadioGroupIndex = 1
        optMidriffStyle3.Size = New System.Drawing.Size(110, 27)
        optMidriffStyle3.TabIndex = 1
        optMidriffStyle3.TabStop = False
        optMidriffStyle3.Tag = "3"
        optMidriffStyle2.Enabled = False
        optMidriffStyle2.Location = New System.Drawing.Point(10, 42)
        optMidriffStyle2.Name = "optMidriffStyle2"
        optMidriffStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optMidriffStyle2.Properties.Appearance.Options.UseFont = True
        optMidriffStyle2.Properties.Caption = "Gathered"
        optMidriffStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optMidriffStyle2.Properties.RadioGroupIndex = 1
        optMidriffStyle2.Size = New System.Drawing.Size(110, 27)
        optMidriffStyle2.TabIndex = 1
        optMidriffStyle2.TabStop = False
        optMidriffStyle2.Tag = "2"
        optMidriffStyle1.EditValue = True
        optMidriffStyle1.Enabled = False
        optMidriffStyle1.Location = New System.Drawing.Point(10, 13)
        optMidriffStyle1.Name = "optMidriffStyle1"
        optMidriffStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optMidriffStyle1.Properties.Appearance.Options.UseFont = True
        optMidriffStyle1.Properties.Caption = "Straight"
        optMidriffStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optMidriffStyle1.Properties.RadioGroupIndex = 1
        optMidriffStyle1.Size = New System.Drawing.Size(110, 27)
        optMidriffStyle1.TabIndex = 0
        optMidriffStyle1.Tag = "1"
        GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        GroupControl41.Appearance.Options.UseBackColor = True
        GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl41.AppearanceCaption.Options.UseFont = True
        GroupControl41.Controls.Add(XtraScrollableControl40)
        GroupControl41.Location = New System.Drawing.Point(14, 15)
        GroupControl41.Name = "GroupControl41"
        GroupControl41.Size = New System.Drawing.Size(140, 273)
        GroupControl41.TabIndex = 49
        GroupControl41.Text = "Hem Shape"
        XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl40.Appearance.Options.UseBackColor = True
        XtraScrollableControl40.Controls.Add(optHemShape9)
        XtraScrollableControl40.Controls.Add(optHemShape6)
        XtraScrollableControl40.Controls.Add(optHemShape7)
        XtraScrollableControl40.Controls.Add(optHemShape5)
        XtraScrollableControl40.Controls.Add(optHemShape4)
        XtraScrollableControl40.Controls.Add(optHemShape3)
        XtraScrollableControl40.Controls.Add(optHemShape2)
        XtraScrollableControl40.Controls.Add(optHemShape1)
        XtraScrollableControl40.Controls.Add(optHemShape10)
        XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl40.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl40.Name = "XtraScrollableControl40"
        XtraScrollableControl40.Size = New System.Drawing.Size(136, 237)
        XtraScrollableControl40.TabIndex = 0
        optHemShape9.Location = New System.Drawing.Point(8, 185)
        optHemShape9.Name = "optHemShape9"
        optHemShape9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape9.Properties.Appearance.Options.UseFont = True
        optHemShape9.Properties.Caption = "High/Low"
        optHemShape9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape9.Properties.RadioGroupIndex = 1
        optHemShape9.Size = New System.Drawing.Size(84, 27)
        optHemShape9.TabIndex = 35
        optHemShape9.TabStop = False
        optHemShape9.Tag = "9"
        optHemShape6.Location = New System.Drawing.Point(8, 160)
        optHemShape6.Name = "optHemShape6"
        optHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape6.Properties.Appearance.Options.UseFont = True
        optHemShape6.Properties.Caption = "Rounded"
        optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape6.Properties.RadioGroupIndex = 1
        optHemShape6.Size = New System.Drawing.Size(86, 27)
        optHemShape6.TabIndex = 9
        optHemShape6.TabStop = False
        optHemShape6.Tag = "6"
        optHemShape7.Location = New System.Drawing.Point(8, 135)
        optHemShape7.Name = "optHemShape7"
        optHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape7.Properties.Appearance.Options.UseFont = True
        optHemShape7.Properties.Caption = "V-Back"
        optHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape7.Properties.RadioGroupIndex = 1
        optHemShape7.Size = New System.Drawing.Size(86, 27)
        optHemShape7.TabIndex = 8
        optHemShape7.TabStop = False
        optHemShape7.Tag = "7"
        optHemShape5.Location = New System.Drawing.Point(8, 110)
        optHemShape5.Name = "optHemShape5"
        optHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape5.Properties.Appearance.Options.UseFont = True
        optHemShape5.Properties.Caption = "V-Side"
        optHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape5.Properties.RadioGroupIndex = 1
        optHemShape5.Size = New System.Drawing.Size(86, 27)
        optHemShape5.TabIndex = 7
        optHemShape5.TabStop = False
        optHemShape5.Tag = "5"
        optHemShape4.Location = New System.Drawing.Point(8, 85)
        optHemShape4.Name = "optHemShape4"
        optHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape4.Properties.Appearance.Options.UseFont = True
        optHemShape4.Properties.Caption = "V-Center"
        optHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape4.Properties.RadioGroupIndex = 1
        optHemShape4.Size = New System.Drawing.Size(86, 27)
        optHemShape4.TabIndex = 6
        optHemShape4.TabStop = False
        optHemShape4.Tag = "4"
        optHemShape3.Location = New System.Drawing.Point(8, 60)
        optHemShape3.Name = "optHemShape3"
        optHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape3.Properties.Appearance.Options.UseFont = True
        optHemShape3.Properties.Caption = "V-Front"
        optHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemShape3.Properties.RadioGroupIndex = 1
        optHemShape3.Size = New System.Drawing.Size(86, 27)
        optHemShape3.TabIndex = 2
        optHemShape3.TabStop = False
        optHemShape3.Tag = "3"
        optHemShape2.Location = New System.Drawing.Point(8, 35)
        optHemShape2.Name = "optHemShape2"
        optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape2.Properties.Appearance.Options.UseFont = True
        optHemShape2.Properties.Caption = "Shirt Tail"
    End Sub

End Class
