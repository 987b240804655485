Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        cmbLPocketWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLPocketWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLPocketWidth.Size = New System.Drawing.Size(56, 20)
        cmbLPocketWidth.TabIndex = 24
        cmbLPocketWidth.Visible = False
        LabelControl27.Location = New System.Drawing.Point(429, 600)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New System.Drawing.Size(32, 13)
        LabelControl27.TabIndex = 25
        LabelControl27.Text = "Width:"
        LabelControl27.Visible = False
        GroupControl33.Appearance.BackColor = System.Drawing.Color.White
        GroupControl33.Appearance.Options.UseBackColor = True
        GroupControl33.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl33.AppearanceCaption.Options.UseFont = True
        GroupControl33.Controls.Add(XtraScrollableControl32)
        GroupControl33.Location = New System.Drawing.Point(369, 13)
        GroupControl33.Name = "GroupControl33"
        GroupControl33.Size = New System.Drawing.Size(175, 525)
        GroupControl33.TabIndex = 16
        GroupControl33.Text = "Integrated Pocket"
        XtraScrollableControl32.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl32.Appearance.Options.UseBackColor = True
        XtraScrollableControl32.Controls.Add(optLPocket11)
        XtraScrollableControl32.Controls.Add(optLPocket9)
        XtraScrollableControl32.Controls.Add(cmbLPocketHeight)
        XtraScrollableControl32.Controls.Add(LabelControl28)
        XtraScrollableControl32.Controls.Add(optLPocket8)
        XtraScrollableControl32.Controls.Add(LabelControl32)
        XtraScrollableControl32.Controls.Add(cmbPktBag)
        XtraScrollableControl32.Controls.Add(LabelControl25)
        XtraScrollableControl32.Controls.Add(LabelControl29)
        XtraScrollableControl32.Controls.Add(LabelControl30)
        XtraScrollableControl32.Controls.Add(cmbPktDepth)
        XtraScrollableControl32.Controls.Add(cmbPktOpen)
        XtraScrollableControl32.Controls.Add(LabelControl31)
        XtraScrollableControl32.Controls.Add(optLPocket5)
        XtraScrollableControl32.Controls.Add(optLPocket4)
        XtraScrollableControl32.Controls.Add(optLPocket3)
        XtraScrollableControl32.Controls.Add(optLPocket7)
        XtraScrollableControl32.Controls.Add(optLPocket10)
        XtraScrollableControl32.Controls.Add(optLPocket6)
        XtraScrollableControl32.Controls.Add(optLPocket2)
        XtraScrollableControl32.Controls.Add(optLPocket1)
        XtraScrollableControl32.Controls.Add(optLPocket0)
        XtraScrollableControl32.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl32.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl32.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl32.Name = "XtraScrollableControl32"
        XtraScrollableControl32.Size = New System.Drawing.Size(171, 501)
        XtraScrollableControl32.TabIndex = 0
        optLPocket11.Location = New System.Drawing.Point(14, 164)
        optLPocket11.Name = "optLPocket11"
        optLPocket11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket11.Properties.Appearance.Options.UseFont = True
        optLPocket11.Properties.Caption = "Inset"
        optLPocket11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket11.Properties.RadioGroupIndex = 1
        optLPocket11.Size = New System.Drawing.Size(105, 19)
        optLPocket11.TabIndex = 35
        optLPocket11.TabStop = False
        optLPocket11.Tag = "11"
        optLPocket9.Location = New System.Drawing.Point(14, 264)
        optLPocket9.Name = "optLPocket9"
        optLPocket9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket9.Properties.Appearance.Options.UseFont = True
        optLPocket9.Properties.Caption = "Jeans"
        optLPocket9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket9.Properties.RadioGroupIndex = 1
        optLPocket9.Size = New System.Drawing.Size(75, 19)
        optLPocket9.TabIndex = 34
        optLPocket9.TabStop = False
        optLPocket9.Tag = "9"
        cmbLPocketHeight.Enabled = False
        cmbLPocketHeight.Location = New System.Drawing.Point(94, 344)
        cmbLPocketHeight.Name = "cmbLPocketHeight"
        cmbLPocketHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbLPocketHeight.Properties.Appearance.Options.UseFont = True
        cmbLPocketHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbLPocketHeight.Properties.AppearanceDropDown.Options.UseFont = True
        cmbLPocketHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLPocketHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLPocketHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLPocketHeight.Size = New System.Drawing.Size(63, 22)
        cmbLPocketHeight.TabIndex = 23
        LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl28.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseBackColor = True
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl28.Location = New System.Drawing.Point(12, 327)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(140, 2)
        LabelControl28.TabIndex = 22
        optLPocket8.Location = New System.Drawing.Point(13, 114)
        optLPocket8.Name = "optLPocket8"
        optLPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket8.Properties.Appearance.Options.UseFont = True
        optLPocket8.Properties.Caption = "Slash"
        optLPocket8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket8.Properties.RadioGroupIndex = 1
        optLPocket8.Size = New System.Drawing.Size(75, 19)
        optLPocket8.TabIndex = 34
        optLPocket8.TabStop = False
        optLPocket8.Tag = "8"
        LabelControl32.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl32.Appearance.Options.UseFont = True
        LabelControl32.Location = New System.Drawing.Point(9, 460)
        LabelControl32.Name = "LabelControl32"
        LabelControl32.Size = New System.Drawing.Size(65, 13)
        LabelControl32.TabIndex = 33
        LabelControl32.Text = "Bag Depth:"
        cmbPktBag.Enabled = False
        cmbPktBag.Location = New System.Drawing.Point(94, 457)
        cmbPktBag.Name = "cmbPktBag"
        cmbPktBag.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktBag.Properties.Appearance.Options.UseFont = True
        cmbPktBag.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktBag.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktBag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktBag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktBag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPktBag.Size = New System.Drawing.Size(63, 22)
        cmbPktBag.TabIndex = 32
        LabelControl25.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.Location = New System.Drawing.Point(9, 347)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New System.Drawing.Size(41, 13)
        LabelControl25.TabIndex = 26
        LabelControl25.Text = "Height:"
        LabelControl29.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl29.Appearance.Options.UseFont = True
        LabelControl29.Location = New System.Drawing.Point(9, 400)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New System.Drawing.Size(52, 13)
        LabelControl29.TabIndex = 31
        LabelControl29.Text = "Opening:"
        LabelControl30.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl30.Appearance.Options.UseFont = True
        LabelControl30.Location = New System.Drawing.Point(8, 430)
        LabelControl30.Name = "LabelControl30"
        LabelControl30.Size = New System.Drawing.Size(39, 13)
        LabelControl30.TabIndex = 30
        LabelControl30.Text = "Depth:"
        cmbPktDepth.Enabled = False
        cmbPktDepth.Location = New System.Drawing.Point(94, 427)
        cmbPktDepth.Name = "cmbPktDepth"
        cmbPktDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktDepth.Properties.Appearance.Options.UseFont = True
        cmbPktDepth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktDepth.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPktDepth.Size = New System.Drawing.Size(63, 22)
        cmbPktDepth.TabIndex = 29
        cmbPktOpen.Enabled = False
        cmbPktOpen.Location = New System.Drawing.Point(94, 397)
        cmbPktOpen.Name = "cmbPktOpen"
        cmbPktOpen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktOpen.Properties.Appearance.Options.UseFont = True
        cmbPktOpen.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktOpen.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktOpen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPktOpen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPktOpen.Size = New System.Drawing.Size(63, 22)
        cmbPktOpen.TabIndex = 28
        LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl31.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl31.Appearance.Options.UseBackColor = True
        LabelControl31.Appearance.Options.UseFont = True
        LabelControl31.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl31.Location = New System.Drawing.Point(12, 380)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(140, 2)
        LabelControl31.TabIndex = 27
        optLPocket5.Location = New System.Drawing.Point(14, 214)
        optLPocket5.Name = "optLPocket5"
        optLPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket5.Properties.Appearance.Options.UseFont = True
        optLPocket5.Properties.Caption = "Trouser"
        optLPocket5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket5.Properties.RadioGroupIndex = 1
        optLPocket5.Size = New System.Drawing.Size(105, 19)
        optLPocket5.TabIndex = 8
        optLPocket5.TabStop = False
        optLPocket5.Tag = "5"
        optLPocket4.Location = New System.Drawing.Point(14, 189)
        optLPocket4.Name = "optLPocket4"
        optLPocket4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket4.Properties.Appearance.Options.UseFont = True
        optLPocket4.Properties.Caption = "Control"
        optLPocket4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket4.Properties.RadioGroupIndex = 1
        optLPocket4.Size = New System.Drawing.Size(87, 19)
        optLPocket4.TabIndex = 7
        optLPocket4.TabStop = False
        optLPocket4.Tag = "4"
        optLPocket3.Location = New System.Drawing.Point(13, 89)
        optLPocket3.Name = "optLPocket3"
        optLPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket3.Properties.Appearance.Options.UseFont = True
        optLPocket3.Properties.Caption = "Inseam"
        optLPocket3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket3.Properties.RadioGroupIndex = 1
        optLPocket3.Size = New System.Drawing.Size(105, 19)
        optLPocket3.TabIndex = 6
        optLPocket3.TabStop = False
        optLPocket3.Tag = "3"
        optLPocket7.Location = New System.Drawing.Point(14, 239)
        optLPocket7.Name = "optLPocket7"
        optLPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket7.Properties.Appearance.Options.UseFont = True
        optLPocket7.Properties.Caption = "Scoop"
        optLPocket7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket7.Properties.RadioGroupIndex = 1
        optLPocket7.Size = New System.Drawing.Size(105, 19)
        optLPocket7.TabIndex = 4
        optLPocket7.TabStop = False
        optLPocket7.Tag = "7"
        optLPocket10.Location = New System.Drawing.Point(13, 139)
        optLPocket10.Name = "optLPocket10"
        optLPocket10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket10.Properties.Appearance.Options.UseFont = True
        optLPocket10.Properties.Caption = "Front Hip"
        optLPocket10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket10.Properties.RadioGroupIndex = 1
        optLPocket10.Size = New System.Drawing.Size(105, 19)
        optLPocket10.TabIndex = 3
        optLPocket10.TabStop = False
        optLPocket10.Tag = "10"
        optLPocket6.Location = New System.Drawing.Point(14, 289)
        optLPocket6.Name = "optLPocket6"
        optLPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket6.Properties.Appearance.Options.UseFont = True
        optLPocket6.Properties.Caption = "Western"
        optLPocket6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket6.Properties.RadioGroupIndex = 1
        optLPocket6.Size = New System.Drawing.Size(105, 19)
        optLPocket6.TabIndex = 3
        optLPocket6.TabStop = False
        optLPocket6.Tag = "6"
        optLPocket2.Location = New System.Drawing.Point(14, 64)
        optLPocket2.Name = "optLPocket2"
        optLPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket2.Properties.Appearance.Options.UseFont = True
        optLPocket2.Properties.Caption = "Welt"
        optLPocket2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket2.Properties.RadioGroupIndex = 1
        optLPocket2.Size = New System.Drawing.Size(87, 19)
        optLPocket2.TabIndex = 2
        optLPocket2.TabStop = False
        optLPocket2.Tag = "2"
        optLPocket1.Location = New System.Drawing.Point(14, 39)
        optLPocket1.Name = "optLPocket1"
        optLPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket1.Properties.Appearance.Options.UseFont = True
        optLPocket1.Properties.Caption = "Zip Pouch"
        optLPocket1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket1.Properties.RadioGroupIndex = 1
        optLPocket1.Size = New System.Drawing.Size(87, 19)
        optLPocket1.TabIndex = 1
        optLPocket1.TabStop = False
        optLPocket1.Tag = "1"
        optLPocket0.EditValue = True
        optLPocket0.Location = New System.Drawing.Point(14, 14)
        optLPocket0.Name = "optLPocket0"
        optLPocket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket0.Properties.Appearance.Options.UseFont = True
        optLPocket0.Properties.Caption = "No Pocket"
        optLPocket0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket0.Properties.RadioGroupIndex = 1
        optLPocket0.Size = New System.Drawing.Size(105, 19)
        optLPocket0.TabIndex = 0
        optLPocket0.Tag = "0"
        XtraTabPage6.Controls.Add(GroupControl14)
        XtraTabPage6.Controls.Add(optHemShape4)
        XtraTabPage6.Controls.Add(optHemShape2)
        XtraTabPage6.Controls.Add(GroupControl15)
        XtraTabPage6.Controls.Add(optHemShape6)
        XtraTabPage6.Controls.Add(grpPleats)
        XtraTabPage6.Controls.Add(GroupControl18)
        XtraTabPage6.Controls.Add(GroupControl19)
        XtraTabPage6.Controls.Add(GroupControl41)
        XtraTabPage6.Controls.Add(GroupControl39)
        XtraTabPage6.Controls.Add(GroupControl40)
        XtraTabPage6.Controls.Add(GroupControl38)
        XtraTabPage6.ImageOptions.Image = CType(resources.GetObject("XtraTabPage6.ImageOptions.Image"), System.Drawing.Image)
        XtraTabPage6.Name = "XtraTabPage6"
        XtraTabPage6.Size = New System.Drawing.Size(726, 720)
        XtraTabPage6.Text = "Details"
        GroupControl14.Appearance.BackColor = System.Drawing.Color.White
        GroupControl14.Appearance.Options.UseBackColor = True
        GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl14.AppearanceCaption.Options.UseFont = True
        GroupControl14.Controls.Add(XtraScrollableControl17)
        GroupControl14.Location = New System.Drawing.Point(157, 541)
        GroupControl14.Name = "GroupControl14"
        GroupControl14.Size = New System.Drawing.Size(151, 65)
        GroupControl14.TabIndex = 45
        GroupControl14.Text = "Belt Loops"
        XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl17.Appearance.Options.UseBackColor = True
        XtraScrollableControl17.Controls.Add(chkBeltLoops)
        XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl17.Name = "XtraScrollableControl17"
        XtraScrollableControl17.Size = New System.Drawing.Size(147, 41)
        XtraScrollableControl17.TabIndex = 0
        chkBeltLoops.Location = New System.Drawing.Point(10, 9)
        chkBeltLoops.Name = "chkBeltLoops"
        chkBeltLoops.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBeltLoops.Properties.Appearance.Options.UseFont = True
        chkBeltLoops.Properties.Caption = "Belt Loops"
        chkBeltLoops.Size = New System.Drawing.Size(101, 19)
        chkBeltLoops.TabIndex = 5
        optHemShape4.Location = New System.Drawing.Point(521, 579)
        optHemShape4.Name = "optHemShape4"
        optHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape4.Properties.Appearance.Options.UseFont = True
        optHemShape4.Properties.Caption = "V-Center"
        optHemShape4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optHemShape4.Properties.RadioGroupIndex = 1
        optHemShape4.Size = New System.Drawing.Size(105, 19)
        optHemShape4.TabIndex = 6
        optHemShape4.TabStop = False
        optHemShape4.Tag = "4"
        optHemShape4.Visible = False
        optHemShape2.Location = New System.Drawing.Point(521, 526)
        optHemShape2.Name = "optHemShape2"
        optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape2.Properties.Appearance.Options.UseFont = True
        optHemShape2.Properties.Caption = "Shirt Tail"
        optHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optHemShape2.Properties.RadioGroupIndex = 1
        optHemShape2.Size = New System.Drawing.Size(87, 19)
        optHemShape2.TabIndex = 1
        optHemShape2.TabStop = False
        optHemShape2.Tag = "2"
        optHemShape2.Visible = False
        GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        GroupControl15.Appearance.Options.UseBackColor = True
        GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl15.AppearanceCaption.Options.UseFont = True
        GroupControl15.Controls.Add(XtraScrollableControl53)
        GroupControl15.Location = New System.Drawing.Point(156, 425)
        GroupControl15.Name = "GroupControl15"
        GroupControl15.Size = New System.Drawing.Size(152, 110)
        GroupControl15.TabIndex = 47
        GroupControl15.Text = "Train Hem"
        XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl53.Appearance.Options.UseBackColor = True
        XtraScrollableControl53.Controls.Add(optTrainHem3)
        XtraScrollableControl53.Controls.Add(optTrainHem2)
        XtraScrollableControl53.Controls.Add(optTrainHem1)
        XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl53.Name = "XtraScrollableControl53"
        XtraScrollableControl53.Size = New System.Drawing.Size(148, 86)
        XtraScrollableControl53.TabIndex = 0
        optTrainHem3.Enabled = False
        optTrainHem3.Location = New System.Drawing.Point(8, 57)
        optTrainHem3.Name = "optTrainHem3"
        optTrainHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainHem3.Properties.Appearance.Options.UseFont = True
        optTrainHem3.Properties.Caption = "Pointed"
        optTrainHem3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainHem3.Properties.RadioGroupIndex = 1
        optTrainHem3.Size = New System.Drawing.Size(100, 19)
        optTrainHem3.TabIndex = 2
        optTrainHem3.TabStop = False
        optTrainHem3.Tag = "3"
        optTrainHem2.Enabled = False
        optTrainHem2.Location = New System.Drawing.Point(8, 33)
        optTrainHem2.Name = "optTrainHem2"
        optTrainHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainHem2.Properties.Appearance.Options.UseFont = True
        optTrainHem2.Properties.Caption = "Oval"
        optTrainHem2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainHem2.Properties.RadioGroupIndex = 1
        optTrainHem2.Size = New System.Drawing.Size(100, 19)
        optTrainHem2.TabIndex = 1
        optTrainHem2.TabStop = False
        optTrainHem2.Tag = "2"
        optTrainHem1.EditValue = True
        optTrainHem1.Enabled = False
        optTrainHem1.Location = New System.Drawing.Point(8, 9)
        optTrainHem1.Name = "optTrainHem1"
        optTrainHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainHem1.Properties.Appearance.Options.UseFont = True
        optTrainHem1.Properties.Caption = "Straight"
        optTrainHem1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainHem1.Properties.RadioGroupIndex = 1
        optTrainHem1.Size = New System.Drawing.Size(100, 19)
        optTrainHem1.TabIndex = 0
        optTrainHem1.Tag = "1"
        optHemShape6.Location = New System.Drawing.Point(499, 478)
        optHemShape6.Name = "optHemShape6"
        optHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemShape6.Properties.Appearance.Options.UseFont = True
        optHemShape6.Properties.Caption = "Rounded"
        optHemShape6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optHemShape6.Properties.RadioGroupIndex = 1
        optHemShape6.Size = New System.Drawing.Size(109, 19)
        optHemShape6.TabIndex = 9
        optHemShape6.TabStop = False
        optHemShape6.Tag = "6"
        optHemShape6.Visible = False
        grpPleats.Appearance.BackColor = System.Drawing.Color.White
        grpPleats.Appearance.Options.UseBackColor = True
        grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpPleats.AppearanceCaption.Options.UseFont = True
        grpPleats.Controls.Add(XtraScrollableControl11)
        grpPleats.Location = New System.Drawing.Point(156, 10)
        grpPleats.Name = "grpPleats"
        grpPleats.Size = New System.Drawing.Size(152, 181)
        grpPleats.TabIndex = 11
        grpPleats.Text = "Pleats"
        XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl11.Appearance.Options.UseBackColor = True
        XtraScrollableControl11.Controls.Add(LabelControl17)
        XtraScrollableControl11.Controls.Add(chkSFPleat)
        XtraScrollableControl11.Controls.Add(LabelControl6)
        XtraScrollableControl11.Controls.Add(chkBKickPleat)
        XtraScrollableControl11.Controls.Add(chkFKickPleat)
        XtraScrollableControl11.Controls.Add(chkCbBoxPleat)
        XtraScrollableControl11.Controls.Add(chkCfBoxPleat)
        XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl11.Name = "XtraScrollableControl11"
        XtraScrollableControl11.Size = New System.Drawing.Size(148, 157)
        XtraScrollableControl11.TabIndex = 0
        LabelControl17.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseBackColor = True
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl17.Location = New System.Drawing.Point(17, 57)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(117, 2)
        LabelControl17.TabIndex = 50
        chkSFPleat.Location = New System.Drawing.Point(8, 65)
        chkSFPleat.Name = "chkSFPleat"
        chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSFPleat.Properties.Appearance.Options.UseFont = True
        chkSFPleat.Properties.Caption = "Sideseam"
        chkSFPleat.Size = New System.Drawing.Size(120, 19)
        chkSFPleat.TabIndex = 48
        LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseBackColor = True
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl6.Location = New System.Drawing.Point(17, 92)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(117, 2)
        LabelControl6.TabIndex = 47
        chkBKickPleat.Location = New System.Drawing.Point(8, 124)
        chkBKickPleat.Name = "chkBKickPleat"
        chkBKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBKickPleat.Properties.Appearance.Options.UseFont = True
        chkBKickPleat.Properties.Caption = "Back Kick Pleat"
        chkBKickPleat.Size = New System.Drawing.Size(120, 19)
        chkBKickPleat.TabIndex = 3
        chkFKickPleat.Enabled = False
        chkFKickPleat.Location = New System.Drawing.Point(8, 100)
        chkFKickPleat.Name = "chkFKickPleat"
        chkFKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFKickPleat.Properties.Appearance.Options.UseFont = True
        chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        chkFKickPleat.Size = New System.Drawing.Size(120, 19)
        chkFKickPleat.TabIndex = 2
        chkCbBoxPleat.Enabled = False
        chkCbBoxPleat.Location = New System.Drawing.Point(8, 32)
        chkCbBoxPleat.Name = "chkCbBoxPleat"
        chkCbBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        chkCbBoxPleat.Properties.Caption = "Center Back"
        chkCbBoxPleat.Size = New System.Drawing.Size(120, 19)
        chkCbBoxPleat.TabIndex = 1
        chkCfBoxPleat.Location = New System.Drawing.Point(8, 8)
        chkCfBoxPleat.Name = "chkCfBoxPleat"
        chkCfBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCfBoxPleat.Properties.Appearance.Options.UseFont = True
        chkCfBoxPleat.Properties.Caption = "Center Front"
        chkCfBoxPleat.Size = New System.Drawing.Size(120, 19)
        chkCfBoxPleat.TabIndex = 0
        GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        GroupControl18.Appearance.Options.UseBackColor = True
        GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl18.AppearanceCaption.Options.UseFont = True
        GroupControl18.Controls.Add(XtraScrollableControl51)
        GroupControl18.Location = New System.Drawing.Point(156, 312)
        GroupControl18.Name = "GroupControl18"
        GroupControl18.Size = New System.Drawing.Size(152, 109)
        GroupControl18.TabIndex = 46
        GroupControl18.Text = "Train Waist"
        XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl51.Appearance.Options.UseBackColor = True
        XtraScrollableControl51.Controls.Add(optTrainWaist3)
        XtraScrollableControl51.Controls.Add(optTrainWaist2)
        XtraScrollableControl51.Controls.Add(optTrainWaist1)
        XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl51.Name = "XtraScrollableControl51"
        XtraScrollableControl51.Size = New System.Drawing.Size(148, 85)
        XtraScrollableControl51.TabIndex = 0
        XtraScrollableControl51.Tag = "2"
        optTrainWaist3.Enabled = False
        optTrainWaist3.Location = New System.Drawing.Point(8, 59)
        optTrainWaist3.Name = "optTrainWaist3"
        optTrainWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainWaist3.Properties.Appearance.Options.UseFont = True
        optTrainWaist3.Properties.Caption = "Gathered"
        optTrainWaist3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainWaist3.Properties.RadioGroupIndex = 1
        optTrainWaist3.Size = New System.Drawing.Size(100, 19)
        optTrainWaist3.TabIndex = 2
        optTrainWaist3.TabStop = False
        optTrainWaist3.Tag = "3"
        optTrainWaist2.Enabled = False
        optTrainWaist2.Location = New System.Drawing.Point(8, 34)
        optTrainWaist2.Name = "optTrainWaist2"
        optTrainWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainWaist2.Properties.Appearance.Options.UseFont = True
        optTrainWaist2.Properties.Caption = "Pleated"
        optTrainWaist2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainWaist2.Properties.RadioGroupIndex = 1
        optTrainWaist2.Size = New System.Drawing.Size(100, 19)
        optTrainWaist2.TabIndex = 1
        optTrainWaist2.TabStop = False
        optTrainWaist2.Tag = "2"
        optTrainWaist1.EditValue = True
        optTrainWaist1.Enabled = False
        optTrainWaist1.Location = New System.Drawing.Point(8, 9)
        optTrainWaist1.Name = "optTrainWaist1"
        optTrainWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrainWaist1.Properties.Appearance.Options.UseFont = True
        optTrainWaist1.Properties.Caption = "Fitted"
        optTrainWaist1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrainWaist1.Properties.RadioGroupIndex = 1
        optTrainWaist1.Size = New System.Drawing.Size(100, 19)
        optTrainWaist1.TabIndex = 0
        optTrainWaist1.Tag = "1"
        GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        GroupControl19.Appearance.Options.UseBackColor = True
        GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl19.AppearanceCaption.Options.UseFont = True
        GroupControl19.Controls.Add(XtraScrollableControl22)
        GroupControl19.Location = New System.Drawing.Point(156, 200)
        GroupControl19.Name = "GroupControl19"
        GroupControl19.Size = New System.Drawing.Size(152, 108)
        GroupControl19.TabIndex = 45
        GroupControl19.Text = "Train Style"
        XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl22.Appearance.Options.UseBackColor = True
        XtraScrollableControl22.Controls.Add(optTrain2)
        XtraScrollableControl22.Controls.Add(optTrain1)
        XtraScrollableControl22.Controls.Add(optTrain0)
        XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl22.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl22.Name = "XtraScrollableControl22"
        XtraScrollableControl22.Size = New System.Drawing.Size(148, 84)
        XtraScrollableControl22.TabIndex = 0
        optTrain2.Location = New System.Drawing.Point(8, 58)
        optTrain2.Name = "optTrain2"
        optTrain2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTrain2.Properties.Appearance.Options.UseFont = True
        optTrain2.Properties.Caption = "Detachable"
        optTrain2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optTrain2.Properties.RadioGroupIndex = 1
    End Sub

End Class
