Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        Me.optLegCut5.Properties.Appearance.Options.UseFont = true
        Me.optLegCut5.Properties.Caption = "Boot Cut"
        Me.optLegCut5.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut5.Properties.RadioGroupIndex = 1
        Me.optLegCut5.Size = New System.Drawing.Size(125, 19)
        Me.optLegCut5.TabIndex = 7
        Me.optLegCut5.TabStop = false
        Me.optLegCut5.Tag = "5"
        Me.optLegCut3.Enabled = false
        Me.optLegCut3.Location = New System.Drawing.Point(10, 88)
        Me.optLegCut3.Name = "optLegCut3"
        Me.optLegCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optLegCut3.Properties.Appearance.Options.UseFont = true
        Me.optLegCut3.Properties.Caption = "Flared"
        Me.optLegCut3.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut3.Properties.RadioGroupIndex = 1
        Me.optLegCut3.Size = New System.Drawing.Size(125, 19)
        Me.optLegCut3.TabIndex = 2
        Me.optLegCut3.TabStop = false
        Me.optLegCut3.Tag = "3"
        Me.optLegCut1.EditValue = true
        Me.optLegCut1.Enabled = false
        Me.optLegCut1.Location = New System.Drawing.Point(10, 13)
        Me.optLegCut1.Name = "optLegCut1"
        Me.optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optLegCut1.Properties.Appearance.Options.UseFont = true
        Me.optLegCut1.Properties.Caption = "Slim Cut"
        Me.optLegCut1.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut1.Properties.RadioGroupIndex = 1
        Me.optLegCut1.Size = New System.Drawing.Size(125, 19)
        Me.optLegCut1.TabIndex = 0
        Me.optLegCut1.Tag = "1"
        Me.optLegCut4.Enabled = false
        Me.optLegCut4.Location = New System.Drawing.Point(10, 63)
        Me.optLegCut4.Name = "optLegCut4"
        Me.optLegCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optLegCut4.Properties.Appearance.Options.UseFont = true
        Me.optLegCut4.Properties.Caption = "Straight"
        Me.optLegCut4.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut4.Properties.RadioGroupIndex = 1
        Me.optLegCut4.Size = New System.Drawing.Size(125, 19)
        Me.optLegCut4.TabIndex = 6
        Me.optLegCut4.TabStop = false
        Me.optLegCut4.Tag = "4"
        Me.optLegCut2.Enabled = false
        Me.optLegCut2.Location = New System.Drawing.Point(10, 38)
        Me.optLegCut2.Name = "optLegCut2"
        Me.optLegCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optLegCut2.Properties.Appearance.Options.UseFont = true
        Me.optLegCut2.Properties.Caption = "Tapered"
        Me.optLegCut2.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut2.Properties.RadioGroupIndex = 1
        Me.optLegCut2.Size = New System.Drawing.Size(125, 19)
        Me.optLegCut2.TabIndex = 1
        Me.optLegCut2.TabStop = false
        Me.optLegCut2.Tag = "2"
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = true
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = true
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(171, 280)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(131, 120)
        Me.GroupControl40.TabIndex = 27
        Me.GroupControl40.Text = "Godet Style"
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(127, 96)
        Me.XtraScrollableControl39.TabIndex = 0
        Me.optGodetStyle3.Enabled = false
        Me.optGodetStyle3.Location = New System.Drawing.Point(11, 64)
        Me.optGodetStyle3.Name = "optGodetStyle3"
        Me.optGodetStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optGodetStyle3.Properties.Appearance.Options.UseFont = true
        Me.optGodetStyle3.Properties.Caption = "Circle"
        Me.optGodetStyle3.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle3.Properties.RadioGroupIndex = 1
        Me.optGodetStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle3.TabIndex = 2
        Me.optGodetStyle3.TabStop = false
        Me.optGodetStyle3.Tag = "3"
        Me.optGodetStyle2.Enabled = false
        Me.optGodetStyle2.Location = New System.Drawing.Point(11, 37)
        Me.optGodetStyle2.Name = "optGodetStyle2"
        Me.optGodetStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optGodetStyle2.Properties.Appearance.Options.UseFont = true
        Me.optGodetStyle2.Properties.Caption = "Semi-Circle"
        Me.optGodetStyle2.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle2.Properties.RadioGroupIndex = 1
        Me.optGodetStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle2.TabIndex = 1
        Me.optGodetStyle2.TabStop = false
        Me.optGodetStyle2.Tag = "2"
        Me.optGodetStyle1.EditValue = true
        Me.optGodetStyle1.Enabled = false
        Me.optGodetStyle1.Location = New System.Drawing.Point(11, 11)
        Me.optGodetStyle1.Name = "optGodetStyle1"
        Me.optGodetStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optGodetStyle1.Properties.Appearance.Options.UseFont = true
        Me.optGodetStyle1.Properties.Caption = "Triangle"
        Me.optGodetStyle1.Properties.CheckStyle = CType(-1,DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle1.Properties.RadioGroupIndex = 1
        Me.optGodetStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle1.TabIndex = 0
        Me.optGodetStyle1.Tag = "1"
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = true
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = true
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl49)
        Me.GroupControl2.Location = New System.Drawing.Point(453, 15)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(194, 231)
        Me.GroupControl2.TabIndex = 24
        Me.GroupControl2.Text = "Settings"
        Me.XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl49.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl35)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbSkirtLength)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbPantFlare)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl42)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbKneeDepth)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbKneeWidth)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbHemCir)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl98)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl99)
        Me.XtraScrollableControl49.Controls.Add(Me.LabelControl100)
        Me.XtraScrollableControl49.Controls.Add(Me.cmbPantLength)
        Me.XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl49.Name = "XtraScrollableControl49"
        Me.XtraScrollableControl49.Size = New System.Drawing.Size(190, 207)
        Me.XtraScrollableControl49.TabIndex = 0
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl35.Appearance.Options.UseFont = true
        Me.LabelControl35.Location = New System.Drawing.Point(9, 41)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl35.TabIndex = 115
        Me.LabelControl35.Text = "Skirt Length:"
        Me.cmbSkirtLength.Enabled = false
        Me.cmbSkirtLength.Location = New System.Drawing.Point(115, 38)
        Me.cmbSkirtLength.Name = "cmbSkirtLength"
        Me.cmbSkirtLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbSkirtLength.Properties.Appearance.Options.UseFont = true
        Me.cmbSkirtLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbSkirtLength.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbSkirtLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSkirtLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSkirtLength.TabIndex = 114
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl40.Appearance.Options.UseBackColor = true
        Me.LabelControl40.Appearance.Options.UseFont = true
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Location = New System.Drawing.Point(26, 168)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl40.TabIndex = 113
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl21.Appearance.Options.UseBackColor = true
        Me.LabelControl21.Appearance.Options.UseFont = true
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Location = New System.Drawing.Point(26, 102)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl21.TabIndex = 112
        Me.cmbPantFlare.Enabled = false
        Me.cmbPantFlare.Location = New System.Drawing.Point(113, 179)
        Me.cmbPantFlare.Name = "cmbPantFlare"
        Me.cmbPantFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbPantFlare.Properties.Appearance.Options.UseFont = true
        Me.cmbPantFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbPantFlare.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbPantFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPantFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbPantFlare.TabIndex = 59
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl42.Appearance.Options.UseFont = true
        Me.LabelControl42.Location = New System.Drawing.Point(8, 182)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl42.TabIndex = 58
        Me.LabelControl42.Text = "Flare:"
        Me.cmbKneeDepth.Enabled = false
        Me.cmbKneeDepth.Location = New System.Drawing.Point(113, 138)
        Me.cmbKneeDepth.Name = "cmbKneeDepth"
        Me.cmbKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbKneeDepth.Properties.Appearance.Options.UseFont = true
        Me.cmbKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbKneeDepth.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbKneeDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbKneeDepth.TabIndex = 45
        Me.cmbKneeWidth.Enabled = false
        Me.cmbKneeWidth.Location = New System.Drawing.Point(114, 112)
        Me.cmbKneeWidth.Name = "cmbKneeWidth"
        Me.cmbKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbKneeWidth.Properties.Appearance.Options.UseFont = true
        Me.cmbKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbKneeWidth.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbKneeWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbKneeWidth.TabIndex = 44
        Me.cmbHemCir.Enabled = false
        Me.cmbHemCir.Location = New System.Drawing.Point(115, 67)
        Me.cmbHemCir.Name = "cmbHemCir"
        Me.cmbHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbHemCir.Properties.Appearance.Options.UseFont = true
        Me.cmbHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbHemCir.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbHemCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbHemCir.TabIndex = 43
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl96.Appearance.Options.UseFont = true
        Me.LabelControl96.Location = New System.Drawing.Point(9, 141)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl96.TabIndex = 42
        Me.LabelControl96.Text = "Knee Depth"
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl98.Appearance.Options.UseFont = true
        Me.LabelControl98.Location = New System.Drawing.Point(9, 115)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl98.TabIndex = 41
        Me.LabelControl98.Text = "Knee Width:"
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl99.Appearance.Options.UseFont = true
        Me.LabelControl99.Location = New System.Drawing.Point(9, 70)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl99.TabIndex = 40
        Me.LabelControl99.Text = "Hem Circum:"
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl100.Appearance.Options.UseFont = true
        Me.LabelControl100.Location = New System.Drawing.Point(9, 15)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl100.TabIndex = 39
        Me.LabelControl100.Text = "Pant Length:"
        Me.cmbPantLength.Enabled = false
        Me.cmbPantLength.Location = New System.Drawing.Point(115, 12)
        Me.cmbPantLength.Name = "cmbPantLength"
        Me.cmbPantLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbPantLength.Properties.Appearance.Options.UseFont = true
        Me.cmbPantLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbPantLength.Properties.EditFormat.FormatType = CType(1,DevExpress.Utils.FormatType)
        Me.cmbPantLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPantLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbPantLength.TabIndex = 38
        Me.tabSettings.Controls.Add(Me.GroupControl8)
        Me.tabSettings.Controls.Add(Me.GroupControl11)
        Me.tabSettings.Controls.Add(Me.GroupControl45)
        Me.tabSettings.Controls.Add(Me.GroupControl21)
        Me.tabSettings.Controls.Add(Me.GroupControl13)
        Me.tabSettings.Controls.Add(Me.picBack)
        Me.tabSettings.Controls.Add(Me.picFront)
        Me.tabSettings.Controls.Add(Me.picStylePicFront)
        Me.tabSettings.Controls.Add(Me.picStylePicBack)
        Me.tabSettings.Controls.Add(Me.GroupControl44)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl46)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"),System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(855, 725)
        Me.tabSettings.Text = "Settings"
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = true
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = true
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl27)
        Me.GroupControl8.Location = New System.Drawing.Point(413, 12)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl8.TabIndex = 142
        Me.GroupControl8.Text = "Neckline Shape"
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl27.Controls.Add(Me.seBNeckLeftRight)
        Me.XtraScrollableControl27.Controls.Add(Me.seFNeckLeftRight)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl94)
        Me.XtraScrollableControl27.Controls.Add(Me.btnBNeckReset)
        Me.XtraScrollableControl27.Controls.Add(Me.btnFNeckReset)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl108)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl123)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl124)
        Me.XtraScrollableControl27.Controls.Add(Me.seBNeckUpDown)
        Me.XtraScrollableControl27.Controls.Add(Me.seFNeckUpDown)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl27.TabIndex = 0
        Me.seBNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBNeckLeftRight.Name = "seBNeckLeftRight"
        Me.seBNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seBNeckLeftRight.Properties.Appearance.Options.UseFont = true
        Me.seBNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seBNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seBNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBNeckLeftRight.TabIndex = 132
        Me.seFNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFNeckLeftRight.Name = "seFNeckLeftRight"
        Me.seFNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seFNeckLeftRight.Properties.Appearance.Options.UseFont = true
        Me.seFNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seFNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seFNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFNeckLeftRight.TabIndex = 132
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl94.Appearance.Options.UseFont = true
        Me.LabelControl94.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl94.TabIndex = 31
        Me.LabelControl94.Text = "Left/Right"
        Me.btnBNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBNeckReset.Appearance.Options.UseBackColor = true
        Me.btnBNeckReset.Appearance.Options.UseFont = true
        Me.btnBNeckReset.AutoSize = true
        Me.btnBNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBNeckReset.ImageOptions.Image = CType(resources.GetObject("btnBNeckReset.ImageOptions.Image"),System.Drawing.Image)
        Me.btnBNeckReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBNeckReset.Name = "btnBNeckReset"
        Me.btnBNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBNeckReset.TabIndex = 47
        Me.btnFNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnFNeckReset.Appearance.Options.UseBackColor = true
        Me.btnFNeckReset.Appearance.Options.UseFont = true
        Me.btnFNeckReset.AutoSize = true
        Me.btnFNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFNeckReset.ImageOptions.Image = CType(resources.GetObject("btnFNeckReset.ImageOptions.Image"),System.Drawing.Image)
        Me.btnFNeckReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFNeckReset.Name = "btnFNeckReset"
        Me.btnFNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFNeckReset.TabIndex = 47
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl108.Appearance.Options.UseFont = true
        Me.LabelControl108.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl108.TabIndex = 31
        Me.LabelControl108.Text = "Up/Down"
        Me.LabelControl123.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl123.Appearance.Options.UseFont = true
        Me.LabelControl123.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl123.TabIndex = 31
        Me.LabelControl123.Text = "Front:"
        Me.LabelControl124.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl124.Appearance.Options.UseFont = true
        Me.LabelControl124.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl124.TabIndex = 30
        Me.LabelControl124.Text = "Back:"
        Me.seBNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBNeckUpDown.Name = "seBNeckUpDown"
        Me.seBNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seBNeckUpDown.Properties.Appearance.Options.UseFont = true
        Me.seBNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seBNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBNeckUpDown.TabIndex = 132
        Me.seFNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFNeckUpDown.Name = "seFNeckUpDown"
        Me.seFNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seFNeckUpDown.Properties.Appearance.Options.UseFont = true
        Me.seFNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seFNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFNeckUpDown.TabIndex = 132
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = true
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = true
        Me.GroupControl11.Controls.Add(Me.XtraScrollableControl48)
        Me.GroupControl11.Location = New System.Drawing.Point(413, 141)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl11.TabIndex = 141
        Me.GroupControl11.Text = "Armhole Shape"
        Me.XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl48.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl37)
        Me.XtraScrollableControl48.Controls.Add(Me.btnBArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.btnFArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl93)
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmUpDown)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmUpDown)
        Me.XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl48.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl48.Name = "XtraScrollableControl48"
        Me.XtraScrollableControl48.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl48.TabIndex = 0
        Me.seBArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seBArmLeftRight.Properties.Appearance.Options.UseFont = true
        Me.seBArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seBArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seBArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBArmLeftRight.TabIndex = 132
        Me.seFArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFArmLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFArmLeftRight.Name = "seFArmLeftRight"
        Me.seFArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seFArmLeftRight.Properties.Appearance.Options.UseFont = true
        Me.seFArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seFArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seFArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFArmLeftRight.TabIndex = 132
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl37.Appearance.Options.UseFont = true
        Me.LabelControl37.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl37.TabIndex = 31
        Me.LabelControl37.Text = "Left/Right"
        Me.btnBArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBArmReset.Appearance.Options.UseBackColor = true
        Me.btnBArmReset.Appearance.Options.UseFont = true
        Me.btnBArmReset.AutoSize = true
        Me.btnBArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBArmReset.ImageOptions.Image = CType(resources.GetObject("btnBArmReset.ImageOptions.Image"),System.Drawing.Image)
        Me.btnBArmReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBArmReset.Name = "btnBArmReset"
        Me.btnBArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBArmReset.TabIndex = 47
        Me.btnFArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnFArmReset.Appearance.Options.UseBackColor = true
        Me.btnFArmReset.Appearance.Options.UseFont = true
        Me.btnFArmReset.AutoSize = true
        Me.btnFArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFArmReset.ImageOptions.Image = CType(resources.GetObject("btnFArmReset.ImageOptions.Image"),System.Drawing.Image)
        Me.btnFArmReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFArmReset.Name = "btnFArmReset"
        Me.btnFArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFArmReset.TabIndex = 47
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl91.Appearance.Options.UseFont = true
        Me.LabelControl91.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl91.TabIndex = 31
        Me.LabelControl91.Text = "Up/Down"
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl92.Appearance.Options.UseFont = true
        Me.LabelControl92.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl92.TabIndex = 31
        Me.LabelControl92.Text = "Front:"
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl93.Appearance.Options.UseFont = true
        Me.LabelControl93.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl93.TabIndex = 30
        Me.LabelControl93.Text = "Back:"
        Me.seBArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBArmUpDown.Name = "seBArmUpDown"
        Me.seBArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seBArmUpDown.Properties.Appearance.Options.UseFont = true
        Me.seBArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seBArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBArmUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBArmUpDown.TabIndex = 132
        Me.seFArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFArmUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFArmUpDown.Name = "seFArmUpDown"
        Me.seFArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.seFArmUpDown.Properties.Appearance.Options.UseFont = true
        Me.seFArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5,DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.seFArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFArmUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFArmUpDown.TabIndex = 132
        Me.GroupControl45.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl45.Appearance.Options.UseBackColor = true
        Me.GroupControl45.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl45.AppearanceCaption.Options.UseFont = true
        Me.GroupControl45.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl45.Location = New System.Drawing.Point(10, 405)
        Me.GroupControl45.Name = "GroupControl45"
        Me.GroupControl45.Size = New System.Drawing.Size(196, 113)
        Me.GroupControl45.TabIndex = 135
        Me.GroupControl45.Text = "Sideseam Placement"
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = true
        Me.XtraScrollableControl15.Controls.Add(Me.cmbSideHipPoint)
        Me.XtraScrollableControl15.Controls.Add(Me.cmbSideWaistPoint)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl77)
        Me.XtraScrollableControl15.Controls.Add(Me.cmbSideArmPoint)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = false
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(192, 89)
        Me.XtraScrollableControl15.TabIndex = 0
        Me.cmbSideHipPoint.Location = New System.Drawing.Point(117, 60)
        Me.cmbSideHipPoint.Name = "cmbSideHipPoint"
    End Sub

End Class
