Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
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
        grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        grpSlvSettings.Appearance.Options.UseBackColor = True
        grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvSettings.AppearanceCaption.Options.UseFont = True
        grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        grpSlvSettings.Location = New System.Drawing.Point(562, 10)
        grpSlvSettings.Name = "grpSlvSettings"
        grpSlvSettings.Size = New System.Drawing.Size(175, 220)
        grpSlvSettings.TabIndex = 10
        grpSlvSettings.Text = "Settings"
        XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl24.Appearance.Options.UseBackColor = True
        XtraScrollableControl24.Controls.Add(Me.cmbSleevePleatWidth)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveFlare)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbow)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbowDepth)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemWidth)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemCir)
        XtraScrollableControl24.Controls.Add(Me.LabelControl10)
        XtraScrollableControl24.Controls.Add(Me.LabelControl9)
        XtraScrollableControl24.Controls.Add(Me.LabelControl8)
        XtraScrollableControl24.Controls.Add(Me.LabelControl7)
        XtraScrollableControl24.Controls.Add(Me.LabelControl6)
        XtraScrollableControl24.Controls.Add(Me.LabelControl5)
        XtraScrollableControl24.Controls.Add(Me.LabelControl4)
        XtraScrollableControl24.Controls.Add(Me.cmbSleeveLength)
        XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New System.Drawing.Size(171, 196)
        XtraScrollableControl24.TabIndex = 0
        cmbSleevePleatWidth.Enabled = False
        cmbSleevePleatWidth.Location = New System.Drawing.Point(97, 164)
        cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        cmbSleevePleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleevePleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleevePleatWidth.Size = New System.Drawing.Size(63, 20)
        cmbSleevePleatWidth.TabIndex = 35
        cmbSleeveFlare.Enabled = False
        cmbSleeveFlare.Location = New System.Drawing.Point(97, 139)
        cmbSleeveFlare.Name = "cmbSleeveFlare"
        cmbSleeveFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveFlare.Size = New System.Drawing.Size(63, 20)
        cmbSleeveFlare.TabIndex = 34
        cmbSleeveElbow.Enabled = False
        cmbSleeveElbow.Location = New System.Drawing.Point(97, 114)
        cmbSleeveElbow.Name = "cmbSleeveElbow"
        cmbSleeveElbow.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbow.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbow.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbow.Size = New System.Drawing.Size(63, 20)
        cmbSleeveElbow.TabIndex = 33
        cmbSleeveElbowDepth.Enabled = False
        cmbSleeveElbowDepth.Location = New System.Drawing.Point(97, 88)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbowDepth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveElbowDepth.TabIndex = 32
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New System.Drawing.Point(97, 62)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHemWidth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHemWidth.TabIndex = 31
        cmbSleeveHemCir.Enabled = False
        cmbSleeveHemCir.Location = New System.Drawing.Point(97, 37)
        cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        cmbSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHemCir.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHemCir.TabIndex = 30
        LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(9, 167)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(69, 13)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(9, 142)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(71, 13)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(9, 117)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(83, 13)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(9, 91)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(76, 13)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New System.Drawing.Point(9, 65)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(65, 13)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow:"
        LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New System.Drawing.Point(8, 40)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(76, 13)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New System.Drawing.Point(8, 14)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(86, 13)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New System.Drawing.Point(97, 11)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        cmbSleeveLength.TabIndex = 22
        optSleeve9.Location = New System.Drawing.Point(100, 653)
        optSleeve9.Name = "optSleeve9"
        optSleeve9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve9.Properties.Appearance.Options.UseFont = True
        optSleeve9.Properties.Caption = "Darted Split"
        optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve9.Properties.RadioGroupIndex = 1
        optSleeve9.Size = New System.Drawing.Size(115, 19)
        optSleeve9.TabIndex = 14
        optSleeve9.TabStop = False
        optSleeve9.Tag = "9"
        optSleeve9.Visible = False
        tabCollar.Controls.Add(Me.grpCollarStyle)
        tabCollar.Controls.Add(Me.GroupControl2)
        tabCollar.Controls.Add(Me.GroupControl7)
        tabCollar.Controls.Add(Me.GroupControl6)
        tabCollar.Controls.Add(Me.grpCollarRoll)
        tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        tabCollar.Controls.Add(Me.grpCollarNotch)
        tabCollar.Controls.Add(Me.grpCollarShawl)
        tabCollar.Controls.Add(Me.grpCollar)
        tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        tabCollar.Name = "tabCollar"
        tabCollar.Size = New System.Drawing.Size(815, 714)
        tabCollar.Text = "Collar"
        grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        grpCollarStyle.Location = New System.Drawing.Point(433, 10)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New System.Drawing.Size(219, 478)
        grpCollarStyle.TabIndex = 49
        grpCollarStyle.Text = "Style Line"
        XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl31.Appearance.Options.UseBackColor = True
        XtraScrollableControl31.Controls.Add(Me.Label3)
        XtraScrollableControl31.Controls.Add(Me.cmbCollarBandHeight)
        XtraScrollableControl31.Controls.Add(Me.cmbPeakDepth)
        XtraScrollableControl31.Controls.Add(Me.cmbNotchPoint)
        XtraScrollableControl31.Controls.Add(Me.Label2)
        XtraScrollableControl31.Controls.Add(Me.cmbLapelAngle)
        XtraScrollableControl31.Controls.Add(Me.cmbCollarBandWidth)
        XtraScrollableControl31.Controls.Add(Me.cmbLapelWidth)
        XtraScrollableControl31.Controls.Add(Me.chkCollarBand)
        XtraScrollableControl31.Controls.Add(Me.cmbNotchAngle)
        XtraScrollableControl31.Controls.Add(Me.LabelControl41)
        XtraScrollableControl31.Controls.Add(Me.cmbNotchDepth)
        XtraScrollableControl31.Controls.Add(Me.Label1)
        XtraScrollableControl31.Controls.Add(Me.LabelControl15)
        XtraScrollableControl31.Controls.Add(Me.cmbCollar)
        XtraScrollableControl31.Controls.Add(Me.LabelControl16)
        XtraScrollableControl31.Controls.Add(Me.LabelControl26)
        XtraScrollableControl31.Controls.Add(Me.LabelControl17)
        XtraScrollableControl31.Controls.Add(Me.LabelControl22)
        XtraScrollableControl31.Controls.Add(Me.LabelControl18)
        XtraScrollableControl31.Controls.Add(Me.LabelControl23)
        XtraScrollableControl31.Controls.Add(Me.LabelControl19)
        XtraScrollableControl31.Controls.Add(Me.cmbCollarSpread)
        XtraScrollableControl31.Controls.Add(Me.LabelControl20)
        XtraScrollableControl31.Controls.Add(Me.cmbCollarPoints)
        XtraScrollableControl31.Controls.Add(Me.LabelControl21)
        XtraScrollableControl31.Controls.Add(Me.LabelControl24)
        XtraScrollableControl31.Controls.Add(Me.cmbNotchWidth)
        XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl31.Name = "XtraScrollableControl31"
        XtraScrollableControl31.Size = New System.Drawing.Size(215, 454)
        XtraScrollableControl31.TabIndex = 0
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(15, 208)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(82, 13)
        Label3.TabIndex = 48
        Label3.Text = "Height at CF:"
        cmbCollarBandHeight.Enabled = False
        cmbCollarBandHeight.Location = New System.Drawing.Point(123, 205)
        cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarBandHeight.Size = New System.Drawing.Size(63, 20)
        cmbCollarBandHeight.TabIndex = 47
        cmbPeakDepth.Location = New System.Drawing.Point(123, 415)
        cmbPeakDepth.Name = "cmbPeakDepth"
        cmbPeakDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPeakDepth.Properties.Appearance.Options.UseFont = True
        cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPeakDepth.Size = New System.Drawing.Size(63, 20)
        cmbPeakDepth.TabIndex = 35
        cmbNotchPoint.Location = New System.Drawing.Point(123, 383)
        cmbNotchPoint.Name = "cmbNotchPoint"
        cmbNotchPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchPoint.Properties.Appearance.Options.UseFont = True
        cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNotchPoint.Size = New System.Drawing.Size(63, 20)
        cmbNotchPoint.TabIndex = 34
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(17, 178)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(80, 13)
        Label2.TabIndex = 36
        Label2.Text = "Width at CB:"
        cmbLapelAngle.Location = New System.Drawing.Point(123, 358)
        cmbLapelAngle.Name = "cmbLapelAngle"
        cmbLapelAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLapelAngle.Properties.Appearance.Options.UseFont = True
        cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLapelAngle.Size = New System.Drawing.Size(63, 20)
        cmbLapelAngle.TabIndex = 33
        cmbCollarBandWidth.Enabled = False
        cmbCollarBandWidth.Location = New System.Drawing.Point(123, 175)
        cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarBandWidth.Size = New System.Drawing.Size(63, 20)
        cmbCollarBandWidth.TabIndex = 35
        cmbLapelWidth.Location = New System.Drawing.Point(123, 332)
        cmbLapelWidth.Name = "cmbLapelWidth"
        cmbLapelWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLapelWidth.Properties.Appearance.Options.UseFont = True
        cmbLapelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLapelWidth.Size = New System.Drawing.Size(63, 20)
        cmbLapelWidth.TabIndex = 32
        chkCollarBand.Enabled = False
        chkCollarBand.Location = New System.Drawing.Point(16, 146)
        chkCollarBand.Name = "chkCollarBand"
        chkCollarBand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCollarBand.Properties.Appearance.Options.UseFont = True
        chkCollarBand.Properties.Caption = "Collar Band"
        chkCollarBand.Size = New System.Drawing.Size(91, 19)
        chkCollarBand.TabIndex = 34
        cmbNotchAngle.Location = New System.Drawing.Point(123, 306)
        cmbNotchAngle.Name = "cmbNotchAngle"
        cmbNotchAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchAngle.Properties.Appearance.Options.UseFont = True
        cmbNotchAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNotchAngle.Size = New System.Drawing.Size(63, 20)
        cmbNotchAngle.TabIndex = 31
        LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl41.Appearance.Options.UseBackColor = True
        LabelControl41.Appearance.Options.UseFont = True
        LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl41.Location = New System.Drawing.Point(32, 131)
        LabelControl41.Name = "LabelControl41"
        LabelControl41.Size = New System.Drawing.Size(140, 2)
        LabelControl41.TabIndex = 33
        cmbNotchDepth.Location = New System.Drawing.Point(123, 281)
        cmbNotchDepth.Name = "cmbNotchDepth"
        cmbNotchDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchDepth.Properties.Appearance.Options.UseFont = True
        cmbNotchDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNotchDepth.Size = New System.Drawing.Size(63, 20)
        cmbNotchDepth.TabIndex = 30
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(15, 90)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(94, 29)
        Label1.TabIndex = 25
        Label1.Text = "Collar Width at Center Back:"
        LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Location = New System.Drawing.Point(18, 419)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(71, 13)
        LabelControl15.TabIndex = 29
        LabelControl15.Text = "Peak Depth:"
        cmbCollar.Location = New System.Drawing.Point(121, 95)
        cmbCollar.Name = "cmbCollar"
        cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollar.Properties.Appearance.Options.UseFont = True
        cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollar.Size = New System.Drawing.Size(63, 20)
        cmbCollar.TabIndex = 24
        LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Location = New System.Drawing.Point(18, 387)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(71, 13)
        LabelControl16.TabIndex = 28
        LabelControl16.Text = "Collar Point:"
        LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl26.Appearance.Options.UseBackColor = True
        LabelControl26.Appearance.Options.UseFont = True
        LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl26.Location = New System.Drawing.Point(32, 73)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New System.Drawing.Size(140, 2)
        LabelControl26.TabIndex = 23
        LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Location = New System.Drawing.Point(18, 362)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(71, 13)
        LabelControl17.TabIndex = 27
        LabelControl17.Text = "Lapel Angle:"
        LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Location = New System.Drawing.Point(16, 14)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(77, 13)
        LabelControl22.TabIndex = 21
        LabelControl22.Text = "Collar Points:"
        LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New System.Drawing.Point(18, 336)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(71, 13)
        LabelControl18.TabIndex = 26
        LabelControl18.Text = "Lapel Width:"
        LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl23.Appearance.Options.UseFont = True
        LabelControl23.Location = New System.Drawing.Point(16, 42)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New System.Drawing.Size(84, 13)
        LabelControl23.TabIndex = 20
        LabelControl23.Text = "Collar Spread:"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(18, 310)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(73, 13)
        LabelControl19.TabIndex = 25
        LabelControl19.Text = "Notch Angle:"
        cmbCollarSpread.Location = New System.Drawing.Point(121, 39)
        cmbCollarSpread.Name = "cmbCollarSpread"
        cmbCollarSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarSpread.Properties.Appearance.Options.UseFont = True
        cmbCollarSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarSpread.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarSpread.Size = New System.Drawing.Size(63, 20)
        cmbCollarSpread.TabIndex = 19
        LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Location = New System.Drawing.Point(17, 285)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(75, 13)
        LabelControl20.TabIndex = 24
        LabelControl20.Text = "Notch Depth:"
        cmbCollarPoints.Location = New System.Drawing.Point(121, 13)
        cmbCollarPoints.Name = "cmbCollarPoints"
        cmbCollarPoints.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarPoints.Properties.Appearance.Options.UseFont = True
        cmbCollarPoints.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarPoints.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarPoints.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCollarPoints.Size = New System.Drawing.Size(63, 20)
        cmbCollarPoints.TabIndex = 18
        LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Location = New System.Drawing.Point(17, 259)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(73, 13)
        LabelControl21.TabIndex = 23
        LabelControl21.Text = "Notch Width:"
        LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl24.Appearance.Options.UseBackColor = True
        LabelControl24.Appearance.Options.UseFont = True
        LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl24.Location = New System.Drawing.Point(32, 240)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New System.Drawing.Size(140, 2)
        LabelControl24.TabIndex = 17
        cmbNotchWidth.Location = New System.Drawing.Point(123, 255)
        cmbNotchWidth.Name = "cmbNotchWidth"
        cmbNotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchWidth.Properties.Appearance.Options.UseFont = True
        cmbNotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNotchWidth.Size = New System.Drawing.Size(63, 20)
        cmbNotchWidth.TabIndex = 22
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(Me.XtraScrollableControl56)
        GroupControl2.Location = New System.Drawing.Point(544, 499)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(108, 118)
        GroupControl2.TabIndex = 48
        GroupControl2.Text = "Lapel Shape"
        XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl56.Appearance.Options.UseBackColor = True
        XtraScrollableControl56.Controls.Add(Me.optLapelShape2)
        XtraScrollableControl56.Controls.Add(Me.optLapelShape1)
        XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl56.Name = "XtraScrollableControl56"
        XtraScrollableControl56.Size = New System.Drawing.Size(104, 94)
        XtraScrollableControl56.TabIndex = 0
    End Sub

End Class
