Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        optSleeve13.Tag = "13"
        optSleeve8.Location = New Point(10, 361)
        optSleeve8.Name = "optSleeve8"
        optSleeve8.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve8.Properties.Appearance.Options.UseFont = True
        optSleeve8.Properties.Caption = "Puff"
        optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve8.Properties.RadioGroupIndex = 1
        optSleeve8.Size = New Size(105, 19)
        optSleeve8.TabIndex = 10
        optSleeve8.TabStop = False
        optSleeve8.Tag = "8"
        optSleeve20.Location = New Point(10, 286)
        optSleeve20.Name = "optSleeve20"
        optSleeve20.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve20.Properties.Appearance.Options.UseFont = True
        optSleeve20.Properties.Caption = "Cut On Flared"
        optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve20.Properties.RadioGroupIndex = 1
        optSleeve20.Size = New Size(105, 19)
        optSleeve20.TabIndex = 9
        optSleeve20.TabStop = False
        optSleeve20.Tag = "20"
        optSleeve21.Location = New Point(10, 311)
        optSleeve21.Name = "optSleeve21"
        optSleeve21.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve21.Properties.Appearance.Options.UseFont = True
        optSleeve21.Properties.Caption = "Short Cap"
        optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve21.Properties.RadioGroupIndex = 1
        optSleeve21.Size = New Size(105, 19)
        optSleeve21.TabIndex = 9
        optSleeve21.TabStop = False
        optSleeve21.Tag = "21"
        optSleeve12.Location = New Point(10, 186)
        optSleeve12.Name = "optSleeve12"
        optSleeve12.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve12.Properties.Appearance.Options.UseFont = True
        optSleeve12.Properties.Caption = "Bishop"
        optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve12.Properties.RadioGroupIndex = 1
        optSleeve12.Size = New Size(105, 19)
        optSleeve12.TabIndex = 8
        optSleeve12.TabStop = False
        optSleeve12.Tag = "12"
        optSleeve5.Location = New Point(10, 161)
        optSleeve5.Name = "optSleeve5"
        optSleeve5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve5.Properties.Appearance.Options.UseFont = True
        optSleeve5.Properties.Caption = "Bell"
        optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve5.Properties.RadioGroupIndex = 1
        optSleeve5.Size = New Size(105, 19)
        optSleeve5.TabIndex = 7
        optSleeve5.TabStop = False
        optSleeve5.Tag = "5"
        optSleeve4.Location = New Point(10, 136)
        optSleeve4.Name = "optSleeve4"
        optSleeve4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve4.Properties.Appearance.Options.UseFont = True
        optSleeve4.Properties.Caption = "Petal"
        optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve4.Properties.RadioGroupIndex = 1
        optSleeve4.Size = New Size(105, 19)
        optSleeve4.TabIndex = 6
        optSleeve4.TabStop = False
        optSleeve4.Tag = "4"
        optSleeve16.Location = New Point(10, 261)
        optSleeve16.Name = "optSleeve16"
        optSleeve16.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve16.Properties.Appearance.Options.UseFont = True
        optSleeve16.Properties.Caption = "Cut On Cap"
        optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve16.Properties.RadioGroupIndex = 1
        optSleeve16.Size = New Size(105, 19)
        optSleeve16.TabIndex = 5
        optSleeve16.TabStop = False
        optSleeve16.Tag = "16"
        optSleeve7.Location = New Point(10, 236)
        optSleeve7.Name = "optSleeve7"
        optSleeve7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve7.Properties.Appearance.Options.UseFont = True
        optSleeve7.Properties.Caption = "Full Cap"
        optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve7.Properties.RadioGroupIndex = 1
        optSleeve7.Size = New Size(105, 19)
        optSleeve7.TabIndex = 4
        optSleeve7.TabStop = False
        optSleeve7.Tag = "7"
        optSleeve6.Location = New Point(10, 211)
        optSleeve6.Name = "optSleeve6"
        optSleeve6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve6.Properties.Appearance.Options.UseFont = True
        optSleeve6.Properties.Caption = "Split"
        optSleeve6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve6.Properties.RadioGroupIndex = 1
        optSleeve6.Size = New Size(105, 19)
        optSleeve6.TabIndex = 3
        optSleeve6.TabStop = False
        optSleeve6.Tag = "6"
        optSleeve3.Location = New Point(10, 111)
        optSleeve3.Name = "optSleeve3"
        optSleeve3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve3.Properties.Appearance.Options.UseFont = True
        optSleeve3.Properties.Caption = "Darted Cap"
        optSleeve3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve3.Properties.RadioGroupIndex = 1
        optSleeve3.Size = New Size(105, 19)
        optSleeve3.TabIndex = 2
        optSleeve3.TabStop = False
        optSleeve3.Tag = "3"
        optSleeve2.Location = New Point(10, 86)
        optSleeve2.Name = "optSleeve2"
        optSleeve2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve2.Properties.Appearance.Options.UseFont = True
        optSleeve2.Properties.Caption = "Set In"
        optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve2.Properties.RadioGroupIndex = 1
        optSleeve2.Size = New Size(105, 19)
        optSleeve2.TabIndex = 1
        optSleeve2.TabStop = False
        optSleeve2.Tag = "2"
        optSleeve1.Location = New Point(10, 36)
        optSleeve1.Name = "optSleeve1"
        optSleeve1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve1.Properties.Appearance.Options.UseFont = True
        optSleeve1.Properties.Caption = "Facing"
        optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve1.Properties.RadioGroupIndex = 1
        optSleeve1.Size = New Size(105, 19)
        optSleeve1.TabIndex = 0
        optSleeve1.TabStop = False
        optSleeve1.Tag = "1"
        grpSlvSettings.Appearance.BackColor = Color.White
        grpSlvSettings.Appearance.Options.UseBackColor = True
        grpSlvSettings.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSlvSettings.AppearanceCaption.Options.UseFont = True
        grpSlvSettings.Controls.Add(XtraScrollableControl24)
        grpSlvSettings.Location = New Point(569, 18)
        grpSlvSettings.Name = "grpSlvSettings"
        grpSlvSettings.Size = New Size(175, 220)
        grpSlvSettings.TabIndex = 21
        grpSlvSettings.Text = "Settings"
        XtraScrollableControl24.Appearance.BackColor = Color.White
        XtraScrollableControl24.Appearance.Options.UseBackColor = True
        XtraScrollableControl24.Controls.Add(cmbSleevePleatWidth)
        XtraScrollableControl24.Controls.Add(cmbSleeveFlare)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbow)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbowDepth)
        XtraScrollableControl24.Controls.Add(cmbSleeveHemWidth)
        XtraScrollableControl24.Controls.Add(cmbSleeveHemCir)
        XtraScrollableControl24.Controls.Add(LabelControl10)
        XtraScrollableControl24.Controls.Add(LabelControl9)
        XtraScrollableControl24.Controls.Add(LabelControl8)
        XtraScrollableControl24.Controls.Add(LabelControl7)
        XtraScrollableControl24.Controls.Add(LabelControl6)
        XtraScrollableControl24.Controls.Add(LabelControl5)
        XtraScrollableControl24.Controls.Add(LabelControl4)
        XtraScrollableControl24.Controls.Add(cmbSleeveLength)
        XtraScrollableControl24.Dock = DockStyle.Fill
        XtraScrollableControl24.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl24.Location = New Point(2, 22)
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New Size(171, 196)
        XtraScrollableControl24.TabIndex = 0
        cmbSleevePleatWidth.Enabled = False
        cmbSleevePleatWidth.Location = New Point(97, 164)
        cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        cmbSleevePleatWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleevePleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleevePleatWidth.Size = New Size(63, 20)
        cmbSleevePleatWidth.TabIndex = 35
        cmbSleeveFlare.Enabled = False
        cmbSleeveFlare.Location = New Point(97, 139)
        cmbSleeveFlare.Name = "cmbSleeveFlare"
        cmbSleeveFlare.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveFlare.Size = New Size(63, 20)
        cmbSleeveFlare.TabIndex = 34
        cmbSleeveElbow.Enabled = False
        cmbSleeveElbow.Location = New Point(97, 114)
        cmbSleeveElbow.Name = "cmbSleeveElbow"
        cmbSleeveElbow.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbow.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbow.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbow.Size = New Size(63, 20)
        cmbSleeveElbow.TabIndex = 33
        cmbSleeveElbowDepth.Enabled = False
        cmbSleeveElbowDepth.Location = New Point(97, 88)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbowDepth.Size = New Size(63, 20)
        cmbSleeveElbowDepth.TabIndex = 32
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New Point(97, 62)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHemWidth.Size = New Size(63, 20)
        cmbSleeveHemWidth.TabIndex = 31
        cmbSleeveHemCir.Enabled = False
        cmbSleeveHemCir.Location = New Point(97, 37)
        cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        cmbSleeveHemCir.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHemCir.Size = New Size(63, 20)
        cmbSleeveHemCir.TabIndex = 30
        LabelControl10.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New Point(9, 167)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New Size(69, 13)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        LabelControl9.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New Point(9, 142)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(71, 13)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        LabelControl8.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New Point(9, 117)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New Size(83, 13)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        LabelControl7.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New Point(9, 91)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(76, 13)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        LabelControl6.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New Point(9, 65)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(65, 13)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow:"
        LabelControl5.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New Point(8, 40)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(76, 13)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        LabelControl4.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New Point(8, 14)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(86, 13)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New Point(97, 11)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveLength.Size = New Size(63, 20)
        cmbSleeveLength.TabIndex = 22
        optSleeve9.Location = New Point(611, 557)
        optSleeve9.Name = "optSleeve9"
        optSleeve9.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve9.Properties.Appearance.Options.UseFont = True
        optSleeve9.Properties.Caption = "Darted Split"
        optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve9.Properties.RadioGroupIndex = 1
        optSleeve9.Size = New Size(105, 19)
        optSleeve9.TabIndex = 14
        optSleeve9.TabStop = False
        optSleeve9.Tag = "9"
        optSleeve9.Visible = False
        tabCollar.Controls.Add(grpCollarStyle)
        tabCollar.Controls.Add(grpCollar)
        tabCollar.Controls.Add(GroupControl24)
        tabCollar.Controls.Add(GroupControl27)
        tabCollar.Controls.Add(GroupControl28)
        tabCollar.Controls.Add(grpCollarRoll)
        tabCollar.Controls.Add(grpCollarShawlNotch)
        tabCollar.Controls.Add(grpCollarNotch)
        tabCollar.Controls.Add(grpCollarShawl)
        tabCollar.Controls.Add(optCollar40)
        tabCollar.Controls.Add(optCollar11)
        tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), Image)
        tabCollar.Name = "tabCollar"
        tabCollar.Size = New Size(836, 723)
        tabCollar.Text = "Collar"
        grpCollarStyle.Appearance.BackColor = Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(XtraScrollableControl31)
        grpCollarStyle.Location = New Point(451, 19)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New Size(219, 478)
        grpCollarStyle.TabIndex = 50
        grpCollarStyle.Text = "Style Line"
        XtraScrollableControl31.Appearance.BackColor = Color.White
        XtraScrollableControl31.Appearance.Options.UseBackColor = True
        XtraScrollableControl31.Controls.Add(Label3)
        XtraScrollableControl31.Controls.Add(cmbCollarBandHeight)
        XtraScrollableControl31.Controls.Add(cmbPeakDepth)
        XtraScrollableControl31.Controls.Add(cmbNotchPoint)
        XtraScrollableControl31.Controls.Add(Label2)
        XtraScrollableControl31.Controls.Add(cmbLapelAngle)
        XtraScrollableControl31.Controls.Add(cmbCollarBandWidth)
        XtraScrollableControl31.Controls.Add(cmbLapelWidth)
        XtraScrollableControl31.Controls.Add(chkCollarBand)
        XtraScrollableControl31.Controls.Add(cmbNotchAngle)
        XtraScrollableControl31.Controls.Add(LabelControl41)
        XtraScrollableControl31.Controls.Add(cmbNotchDepth)
        XtraScrollableControl31.Controls.Add(Label1)
        XtraScrollableControl31.Controls.Add(LabelControl15)
        XtraScrollableControl31.Controls.Add(cmbCollar)
        XtraScrollableControl31.Controls.Add(LabelControl16)
        XtraScrollableControl31.Controls.Add(LabelControl26)
        XtraScrollableControl31.Controls.Add(LabelControl17)
        XtraScrollableControl31.Controls.Add(LabelControl22)
        XtraScrollableControl31.Controls.Add(LabelControl18)
        XtraScrollableControl31.Controls.Add(LabelControl23)
        XtraScrollableControl31.Controls.Add(LabelControl19)
        XtraScrollableControl31.Controls.Add(cmbCollarSpread)
        XtraScrollableControl31.Controls.Add(LabelControl20)
        XtraScrollableControl31.Controls.Add(cmbCollarPoints)
        XtraScrollableControl31.Controls.Add(LabelControl21)
        XtraScrollableControl31.Controls.Add(LabelControl24)
        XtraScrollableControl31.Controls.Add(cmbNotchWidth)
        XtraScrollableControl31.Dock = DockStyle.Fill
        XtraScrollableControl31.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl31.Location = New Point(2, 22)
        XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl31.Name = "XtraScrollableControl31"
        XtraScrollableControl31.Size = New Size(215, 454)
        XtraScrollableControl31.TabIndex = 0
        Label3.AutoSize = True
        Label3.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New Point(15, 208)
        Label3.Name = "Label3"
        Label3.Size = New Size(82, 13)
        Label3.TabIndex = 48
        Label3.Text = "Height at CF:"
        cmbCollarBandHeight.Enabled = False
        cmbCollarBandHeight.Location = New Point(123, 205)
        cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        cmbCollarBandHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandHeight.Size = New Size(63, 20)
        cmbCollarBandHeight.TabIndex = 47
        cmbPeakDepth.Location = New Point(123, 415)
        cmbPeakDepth.Name = "cmbPeakDepth"
        cmbPeakDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbPeakDepth.Properties.Appearance.Options.UseFont = True
        cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPeakDepth.Size = New Size(63, 20)
        cmbPeakDepth.TabIndex = 35
        cmbNotchPoint.Location = New Point(123, 383)
        cmbNotchPoint.Name = "cmbNotchPoint"
        cmbNotchPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNotchPoint.Properties.Appearance.Options.UseFont = True
        cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchPoint.Size = New Size(63, 20)
        cmbNotchPoint.TabIndex = 34
        Label2.AutoSize = True
        Label2.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New Point(17, 178)
        Label2.Name = "Label2"
        Label2.Size = New Size(80, 13)
        Label2.TabIndex = 36
        Label2.Text = "Width at CB:"
        cmbLapelAngle.Location = New Point(123, 358)
        cmbLapelAngle.Name = "cmbLapelAngle"
        cmbLapelAngle.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLapelAngle.Properties.Appearance.Options.UseFont = True
        cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLapelAngle.Size = New Size(63, 20)
        cmbLapelAngle.TabIndex = 33
        cmbCollarBandWidth.Enabled = False
        cmbCollarBandWidth.Location = New Point(123, 175)
        cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        cmbCollarBandWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandWidth.Size = New Size(63, 20)
        cmbCollarBandWidth.TabIndex = 35
        cmbLapelWidth.Location = New Point(123, 332)
        cmbLapelWidth.Name = "cmbLapelWidth"
        cmbLapelWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLapelWidth.Properties.Appearance.Options.UseFont = True
        cmbLapelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLapelWidth.Size = New Size(63, 20)
        cmbLapelWidth.TabIndex = 32
        chkCollarBand.Enabled = False
        chkCollarBand.Location = New Point(16, 146)
        chkCollarBand.Name = "chkCollarBand"
        chkCollarBand.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkCollarBand.Properties.Appearance.Options.UseFont = True
        chkCollarBand.Properties.Caption = "Collar Band"
        chkCollarBand.Size = New Size(91, 19)
        chkCollarBand.TabIndex = 34
        cmbNotchAngle.Location = New Point(123, 306)
        cmbNotchAngle.Name = "cmbNotchAngle"
        cmbNotchAngle.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNotchAngle.Properties.Appearance.Options.UseFont = True
        cmbNotchAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchAngle.Size = New Size(63, 20)
        cmbNotchAngle.TabIndex = 31
        LabelControl41.Appearance.BackColor = Color.Gainsboro
        LabelControl41.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl41.Appearance.Options.UseBackColor = True
        LabelControl41.Appearance.Options.UseFont = True
        LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl41.Location = New Point(32, 131)
        LabelControl41.Name = "LabelControl41"
        LabelControl41.Size = New Size(140, 2)
        LabelControl41.TabIndex = 33
        cmbNotchDepth.Location = New Point(123, 281)
        cmbNotchDepth.Name = "cmbNotchDepth"
        cmbNotchDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNotchDepth.Properties.Appearance.Options.UseFont = True
        cmbNotchDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchDepth.Size = New Size(63, 20)
        cmbNotchDepth.TabIndex = 30
        Label1.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New Point(15, 90)
        Label1.Name = "Label1"
        Label1.Size = New Size(94, 29)
        Label1.TabIndex = 25
        Label1.Text = "Collar Width at Center Back:"
        LabelControl15.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Location = New Point(18, 419)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New Size(71, 13)
        LabelControl15.TabIndex = 29
        LabelControl15.Text = "Peak Depth:"
        cmbCollar.Location = New Point(121, 95)
        cmbCollar.Name = "cmbCollar"
        cmbCollar.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCollar.Properties.Appearance.Options.UseFont = True
        cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollar.Size = New Size(63, 20)
        cmbCollar.TabIndex = 24
        LabelControl16.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Location = New Point(18, 387)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New Size(71, 13)
        LabelControl16.TabIndex = 28
        LabelControl16.Text = "Collar Point:"
        LabelControl26.Appearance.BackColor = Color.Gainsboro
        LabelControl26.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl26.Appearance.Options.UseBackColor = True
        LabelControl26.Appearance.Options.UseFont = True
        LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl26.Location = New Point(32, 73)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New Size(140, 2)
        LabelControl26.TabIndex = 23
        LabelControl17.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Location = New Point(18, 362)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(71, 13)
        LabelControl17.TabIndex = 27
        LabelControl17.Text = "Lapel Angle:"
        LabelControl22.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Location = New Point(16, 14)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New Size(77, 13)
        LabelControl22.TabIndex = 21
        LabelControl22.Text = "Collar Points:"
        LabelControl18.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New Point(18, 336)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New Size(71, 13)
        LabelControl18.TabIndex = 26
        LabelControl18.Text = "Lapel Width:"
        LabelControl23.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl23.Appearance.Options.UseFont = True
        LabelControl23.Location = New Point(16, 42)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New Size(84, 13)
        LabelControl23.TabIndex = 20
        LabelControl23.Text = "Collar Spread:"
        LabelControl19.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New Point(18, 310)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New Size(73, 13)
        LabelControl19.TabIndex = 25
        LabelControl19.Text = "Notch Angle:"
        cmbCollarSpread.Location = New Point(121, 39)
        cmbCollarSpread.Name = "cmbCollarSpread"
    End Sub

End Class
