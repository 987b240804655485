Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    <DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        optBDarts2.Properties.Appearance.Options.UseFont = True
        optBDarts2.Properties.Caption = "Neckline"
        optBDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optBDarts2.Properties.RadioGroupIndex = 1
        optBDarts2.Size = New System.Drawing.Size(135, 19)
        optBDarts2.TabIndex = 2
        optBDarts2.TabStop = False
        optBDarts2.Tag = "2"
        '
        'optBDarts1
        '
        optBDarts1.EditValue = System.Convert.ToBoolean(True, Global.System.Globalization.CultureInfo.CurrentCulture)
        optBDarts1.Location = New System.Drawing.Point(9, 34)
        optBDarts1.Name = "optBDarts1"
        optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDarts1.Properties.Appearance.Options.UseFont = True
        optBDarts1.Properties.Caption = "Shoulder"
        optBDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optBDarts1.Properties.RadioGroupIndex = 1
        optBDarts1.Size = New System.Drawing.Size(135, 19)
        optBDarts1.TabIndex = 1
        optBDarts1.Tag = "1"
        '
        'optBDarts0
        '
        optBDarts0.Location = New System.Drawing.Point(9, 9)
        optBDarts0.Name = "optBDarts0"
        optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDarts0.Properties.Appearance.Options.UseFont = True
        optBDarts0.Properties.Caption = "No Darts"
        optBDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optBDarts0.Properties.RadioGroupIndex = 1
        optBDarts0.Size = New System.Drawing.Size(135, 19)
        optBDarts0.TabIndex = 0
        optBDarts0.TabStop = False
        optBDarts0.Tag = "0"
        '
        'GroupControl16
        '
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(XtraScrollableControl16)
        GroupControl16.Location = New System.Drawing.Point(181, 316)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(156, 95)
        GroupControl16.TabIndex = 64
        GroupControl16.Text = "Waist Pleats"
        '
        'XtraScrollableControl16
        '
        XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl16.Appearance.Options.UseBackColor = True
        XtraScrollableControl16.Controls.Add(chkBWaistPleats)
        XtraScrollableControl16.Controls.Add(chkFWaistPleats)
        XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl16.Name = "XtraScrollableControl16"
        XtraScrollableControl16.Size = New System.Drawing.Size(152, 71)
        XtraScrollableControl16.TabIndex = 0
        '
        'chkBWaistPleats
        '
        chkBWaistPleats.Location = New System.Drawing.Point(9, 40)
        chkBWaistPleats.Name = "chkBWaistPleats"
        chkBWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBWaistPleats.Properties.Appearance.Options.UseFont = True
        chkBWaistPleats.Properties.Caption = "Back Waist"
        chkBWaistPleats.Size = New System.Drawing.Size(104, 19)
        chkBWaistPleats.TabIndex = 1
        '
        'chkFWaistPleats
        '
        chkFWaistPleats.Location = New System.Drawing.Point(9, 10)
        chkFWaistPleats.Name = "chkFWaistPleats"
        chkFWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFWaistPleats.Properties.Appearance.Options.UseFont = True
        chkFWaistPleats.Properties.Caption = "Front Waist"
        chkFWaistPleats.Size = New System.Drawing.Size(101, 19)
        chkFWaistPleats.TabIndex = 0
        '
        'grpUFDarts
        '
        grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        grpUFDarts.Appearance.Options.UseBackColor = True
        grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUFDarts.AppearanceCaption.Options.UseFont = True
        grpUFDarts.Controls.Add(XtraScrollableControl34)
        grpUFDarts.Location = New System.Drawing.Point(15, 15)
        grpUFDarts.Name = "grpUFDarts"
        grpUFDarts.Size = New System.Drawing.Size(154, 396)
        grpUFDarts.TabIndex = 59
        grpUFDarts.Text = "Front Darts"
        '
        'XtraScrollableControl34
        '
        XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl34.Appearance.Options.UseBackColor = True
        XtraScrollableControl34.Controls.Add(optFDarts11)
        XtraScrollableControl34.Controls.Add(optFDarts13)
        XtraScrollableControl34.Controls.Add(optFDarts12)
        XtraScrollableControl34.Controls.Add(optFDarts9)
        XtraScrollableControl34.Controls.Add(optFDarts5)
        XtraScrollableControl34.Controls.Add(optFDarts4)
        XtraScrollableControl34.Controls.Add(optFDarts3)
        XtraScrollableControl34.Controls.Add(optFDarts8)
        XtraScrollableControl34.Controls.Add(optFDarts7)
        XtraScrollableControl34.Controls.Add(optFDarts6)
        XtraScrollableControl34.Controls.Add(optFDarts2)
        XtraScrollableControl34.Controls.Add(optFDarts1)
        XtraScrollableControl34.Controls.Add(optFDarts0)
        XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl34.Name = "XtraScrollableControl34"
        XtraScrollableControl34.Size = New System.Drawing.Size(150, 372)
        XtraScrollableControl34.TabIndex = 0
        '
        'optFDarts11
        '
        optFDarts11.Location = New System.Drawing.Point(9, 309)
        optFDarts11.Name = "optFDarts11"
        optFDarts11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts11.Properties.Appearance.Options.UseFont = True
        optFDarts11.Properties.Caption = "Blouson"
        optFDarts11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts11.Properties.RadioGroupIndex = 1
        optFDarts11.Size = New System.Drawing.Size(135, 19)
        optFDarts11.TabIndex = 16
        optFDarts11.TabStop = False
        optFDarts11.Tag = "11"
        '
        'optFDarts13
        '
        optFDarts13.Location = New System.Drawing.Point(9, 284)
        optFDarts13.Name = "optFDarts13"
        optFDarts13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts13.Properties.Appearance.Options.UseFont = True
        optFDarts13.Properties.Caption = "Princess Panel"
        optFDarts13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts13.Properties.RadioGroupIndex = 1
        optFDarts13.Size = New System.Drawing.Size(135, 19)
        optFDarts13.TabIndex = 14
        optFDarts13.TabStop = False
        optFDarts13.Tag = "13"
        '
        'optFDarts12
        '
        optFDarts12.Location = New System.Drawing.Point(9, 259)
        optFDarts12.Name = "optFDarts12"
        optFDarts12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts12.Properties.Appearance.Options.UseFont = True
        optFDarts12.Properties.Caption = "Neckline Princess"
        optFDarts12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts12.Properties.RadioGroupIndex = 1
        optFDarts12.Size = New System.Drawing.Size(135, 19)
        optFDarts12.TabIndex = 10
        optFDarts12.TabStop = False
        optFDarts12.Tag = "12"
        '
        'optFDarts9
        '
        optFDarts9.Location = New System.Drawing.Point(9, 234)
        optFDarts9.Name = "optFDarts9"
        optFDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts9.Properties.Appearance.Options.UseFont = True
        optFDarts9.Properties.Caption = "Armscye Princess"
        optFDarts9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts9.Properties.RadioGroupIndex = 1
        optFDarts9.Size = New System.Drawing.Size(135, 19)
        optFDarts9.TabIndex = 9
        optFDarts9.TabStop = False
        optFDarts9.Tag = "9"
        '
        'optFDarts5
        '
        optFDarts5.Location = New System.Drawing.Point(9, 134)
        optFDarts5.Name = "optFDarts5"
        optFDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts5.Properties.Appearance.Options.UseFont = True
        optFDarts5.Properties.Caption = "Armscye"
        optFDarts5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts5.Properties.RadioGroupIndex = 1
        optFDarts5.Size = New System.Drawing.Size(135, 19)
        optFDarts5.TabIndex = 8
        optFDarts5.TabStop = False
        optFDarts5.Tag = "5"
        '
        'optFDarts4
        '
        optFDarts4.Location = New System.Drawing.Point(9, 109)
        optFDarts4.Name = "optFDarts4"
        optFDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts4.Properties.Appearance.Options.UseFont = True
        optFDarts4.Properties.Caption = "Shoulder"
        optFDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts4.Properties.RadioGroupIndex = 1
        optFDarts4.Size = New System.Drawing.Size(135, 19)
        optFDarts4.TabIndex = 7
        optFDarts4.TabStop = False
        optFDarts4.Tag = "4"
        '
        'optFDarts3
        '
        optFDarts3.Location = New System.Drawing.Point(9, 84)
        optFDarts3.Name = "optFDarts3"
        optFDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts3.Properties.Appearance.Options.UseFont = True
        optFDarts3.Properties.Caption = "Waist"
        optFDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts3.Properties.RadioGroupIndex = 1
        optFDarts3.Size = New System.Drawing.Size(135, 19)
        optFDarts3.TabIndex = 6
        optFDarts3.TabStop = False
        optFDarts3.Tag = "3"
        '
        'optFDarts8
        '
        optFDarts8.Location = New System.Drawing.Point(9, 209)
        optFDarts8.Name = "optFDarts8"
        optFDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts8.Properties.Appearance.Options.UseFont = True
        optFDarts8.Properties.Caption = "Shoulder Princess"
        optFDarts8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts8.Properties.RadioGroupIndex = 1
        optFDarts8.Size = New System.Drawing.Size(135, 19)
        optFDarts8.TabIndex = 5
        optFDarts8.TabStop = False
        optFDarts8.Tag = "8"
        '
        'optFDarts7
        '
        optFDarts7.Location = New System.Drawing.Point(9, 184)
        optFDarts7.Name = "optFDarts7"
        optFDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts7.Properties.Appearance.Options.UseFont = True
        optFDarts7.Properties.Caption = "Center Front"
        optFDarts7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts7.Properties.RadioGroupIndex = 1
        optFDarts7.Size = New System.Drawing.Size(135, 19)
        optFDarts7.TabIndex = 4
        optFDarts7.TabStop = False
        optFDarts7.Tag = "7"
        '
        'optFDarts6
        '
        optFDarts6.Location = New System.Drawing.Point(9, 159)
        optFDarts6.Name = "optFDarts6"
        optFDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts6.Properties.Appearance.Options.UseFont = True
        optFDarts6.Properties.Caption = "Neckline"
        optFDarts6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts6.Properties.RadioGroupIndex = 1
        optFDarts6.Size = New System.Drawing.Size(135, 19)
        optFDarts6.TabIndex = 3
        optFDarts6.TabStop = False
        optFDarts6.Tag = "6"
        '
        'optFDarts2
        '
        optFDarts2.Location = New System.Drawing.Point(9, 59)
        optFDarts2.Name = "optFDarts2"
        optFDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts2.Properties.Appearance.Options.UseFont = True
        optFDarts2.Properties.Caption = "French"
        optFDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts2.Properties.RadioGroupIndex = 1
        optFDarts2.Size = New System.Drawing.Size(135, 19)
        optFDarts2.TabIndex = 2
        optFDarts2.TabStop = False
        optFDarts2.Tag = "2"
        '
        'optFDarts1
        '
        optFDarts1.EditValue = System.Convert.ToBoolean(True, Global.System.Globalization.CultureInfo.CurrentCulture)
        optFDarts1.Location = New System.Drawing.Point(9, 34)
        optFDarts1.Name = "optFDarts1"
        optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts1.Properties.Appearance.Options.UseFont = True
        optFDarts1.Properties.Caption = "Side"
        optFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts1.Properties.RadioGroupIndex = 1
        optFDarts1.Size = New System.Drawing.Size(135, 19)
        optFDarts1.TabIndex = 1
        optFDarts1.Tag = "1"
        '
        'optFDarts0
        '
        optFDarts0.Location = New System.Drawing.Point(9, 9)
        optFDarts0.Name = "optFDarts0"
        optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts0.Properties.Appearance.Options.UseFont = True
        optFDarts0.Properties.Caption = "No Darts"
        optFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optFDarts0.Properties.RadioGroupIndex = 1
        optFDarts0.Size = New System.Drawing.Size(135, 19)
        optFDarts0.TabIndex = 0
        optFDarts0.TabStop = False
        optFDarts0.Tag = "0"
        '
        'GroupControl37
        '
        GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        GroupControl37.Appearance.Options.UseBackColor = True
        GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl37.AppearanceCaption.Options.UseFont = True
        GroupControl37.Controls.Add(XtraScrollableControl36)
        GroupControl37.Location = New System.Drawing.Point(517, 337)
        GroupControl37.Name = "GroupControl37"
        GroupControl37.Size = New System.Drawing.Size(188, 182)
        GroupControl37.TabIndex = 63
        GroupControl37.Text = "Dart Position"
        '
        'XtraScrollableControl36
        '
        XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl36.Appearance.Options.UseBackColor = True
        XtraScrollableControl36.Controls.Add(cmbBTorsoDartPos)
        XtraScrollableControl36.Controls.Add(LabelControl38)
        XtraScrollableControl36.Controls.Add(cmbShoulderDartPos)
        XtraScrollableControl36.Controls.Add(LabelControl39)
        XtraScrollableControl36.Controls.Add(LabelControl40)
        XtraScrollableControl36.Controls.Add(LabelControl41)
        XtraScrollableControl36.Controls.Add(cmbDartPtHorz)
        XtraScrollableControl36.Controls.Add(cmbDartPtVert)
        XtraScrollableControl36.Controls.Add(LabelControl49)
        XtraScrollableControl36.Controls.Add(LabelControl50)
        XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl36.Name = "XtraScrollableControl36"
        XtraScrollableControl36.Size = New System.Drawing.Size(184, 158)
        XtraScrollableControl36.TabIndex = 0
        '
        'cmbBTorsoDartPos
        '
        cmbBTorsoDartPos.Location = New System.Drawing.Point(111, 125)
        cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
        cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
        cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        cmbBTorsoDartPos.TabIndex = 42
        '
        'LabelControl38
        '
        LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl38.Appearance.Options.UseFont = True
        LabelControl38.Location = New System.Drawing.Point(10, 128)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(78, 13)
        LabelControl38.TabIndex = 41
        LabelControl38.Text = "1st Back Dart"
        '
        'cmbShoulderDartPos
        '
        cmbShoulderDartPos.Location = New System.Drawing.Point(112, 81)
        cmbShoulderDartPos.Name = "cmbShoulderDartPos"
        cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
        cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
        cmbShoulderDartPos.TabIndex = 40
        '
        'LabelControl39
        '
        LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl39.Appearance.Options.UseFont = True
        LabelControl39.Location = New System.Drawing.Point(10, 84)
        LabelControl39.Name = "LabelControl39"
        LabelControl39.Size = New System.Drawing.Size(85, 13)
        LabelControl39.TabIndex = 39
        LabelControl39.Text = "Shoulder Dart:"
        '
        'LabelControl40
        '
        LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl40.Appearance.Options.UseBackColor = True
        LabelControl40.Appearance.Options.UseFont = True
        LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl40.Location = New System.Drawing.Point(31, 112)
        LabelControl40.Name = "LabelControl40"
        LabelControl40.Size = New System.Drawing.Size(122, 2)
        LabelControl40.TabIndex = 38
        '
        'LabelControl41
        '
        LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl41.Appearance.Options.UseBackColor = True
        LabelControl41.Appearance.Options.UseFont = True
        LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl41.Location = New System.Drawing.Point(31, 68)
        LabelControl41.Name = "LabelControl41"
        LabelControl41.Size = New System.Drawing.Size(122, 2)
        LabelControl41.TabIndex = 38
        '
        'cmbDartPtHorz
        '
        cmbDartPtHorz.Location = New System.Drawing.Point(111, 34)
        cmbDartPtHorz.Name = "cmbDartPtHorz"
        cmbDartPtHorz.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbDartPtHorz.Properties.Appearance.Options.UseFont = True
        cmbDartPtHorz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbDartPtHorz.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbDartPtHorz.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbDartPtHorz.Size = New System.Drawing.Size(63, 20)
        cmbDartPtHorz.TabIndex = 35
        '
        'cmbDartPtVert
        '
        cmbDartPtVert.Location = New System.Drawing.Point(111, 9)
        cmbDartPtVert.Name = "cmbDartPtVert"
        cmbDartPtVert.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbDartPtVert.Properties.Appearance.Options.UseFont = True
        cmbDartPtVert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbDartPtVert.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbDartPtVert.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbDartPtVert.Size = New System.Drawing.Size(63, 20)
        cmbDartPtVert.TabIndex = 34
        '
        'LabelControl49
        '
        LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl49.Appearance.Options.UseFont = True
        LabelControl49.Location = New System.Drawing.Point(9, 37)
        LabelControl49.Name = "LabelControl49"
        LabelControl49.Size = New System.Drawing.Size(75, 13)
        LabelControl49.TabIndex = 29
        LabelControl49.Text = "Dart Pt Horz:"
        '
        'LabelControl50
        '
        LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl50.Appearance.Options.UseFont = True
        LabelControl50.Location = New System.Drawing.Point(9, 12)
        LabelControl50.Name = "LabelControl50"
        LabelControl50.Size = New System.Drawing.Size(73, 13)
        LabelControl50.TabIndex = 28
        LabelControl50.Text = "Dart Pt Vert:"
        '
        'GroupControl35
        '
        GroupControl35.Appearance.BackColor = System.Drawing.Color.White
        GroupControl35.Appearance.Options.UseBackColor = True
        GroupControl35.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl35.AppearanceCaption.Options.UseFont = True
        GroupControl35.Controls.Add(XtraScrollableControl35)
        GroupControl35.Location = New System.Drawing.Point(517, 219)
        GroupControl35.Name = "GroupControl35"
        GroupControl35.Size = New System.Drawing.Size(188, 105)
        GroupControl35.TabIndex = 62
        GroupControl35.Text = "Dart Size"
        '
        'XtraScrollableControl35
        '
        XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(cmbBraSize)
        XtraScrollableControl35.Controls.Add(lblBraSize)
        XtraScrollableControl35.Controls.Add(cmbDartOverride)
        XtraScrollableControl35.Controls.Add(LabelControl43)
        XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New System.Drawing.Size(184, 81)
        XtraScrollableControl35.TabIndex = 0
        '
        'cmbBraSize
        '
        cmbBraSize.Location = New System.Drawing.Point(111, 42)
        cmbBraSize.Name = "cmbBraSize"
        cmbBraSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBraSize.Properties.Appearance.Options.UseFont = True
        cmbBraSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBraSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBraSize.Size = New System.Drawing.Size(63, 20)
        cmbBraSize.TabIndex = 327
        cmbBraSize.TabStop = False
        '
        'lblBraSize
        '
        lblBraSize.AutoSize = True
        lblBraSize.BackColor = System.Drawing.Color.Transparent
        lblBraSize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblBraSize.ForeColor = System.Drawing.Color.Black
        lblBraSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblBraSize.Location = New System.Drawing.Point(9, 45)
        lblBraSize.Name = "lblBraSize"
        lblBraSize.Size = New System.Drawing.Size(87, 13)
        lblBraSize.TabIndex = 328
        lblBraSize.Text = "Bust Cup Adj:"
        '
        'cmbDartOverride
        '
        cmbDartOverride.Location = New System.Drawing.Point(111, 15)
        cmbDartOverride.Name = "cmbDartOverride"
        cmbDartOverride.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbDartOverride.Properties.Appearance.Options.UseFont = True
        cmbDartOverride.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbDartOverride.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbDartOverride.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbDartOverride.Size = New System.Drawing.Size(63, 20)
        cmbDartOverride.TabIndex = 35
        '
        'LabelControl43
        '
        LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl43.Appearance.Options.UseFont = True
        LabelControl43.Location = New System.Drawing.Point(10, 18)
        LabelControl43.Name = "LabelControl43"
        LabelControl43.Size = New System.Drawing.Size(84, 13)
        LabelControl43.TabIndex = 29
        LabelControl43.Text = "Dart Override:"
        '
        'GroupControl36
        '
        GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(XtraScrollableControl56)
        GroupControl36.Location = New System.Drawing.Point(517, 13)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New System.Drawing.Size(188, 200)
        GroupControl36.TabIndex = 61
        GroupControl36.Text = "Dart Lengths"
        '
        'XtraScrollableControl56
        '
        XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl56.Appearance.Options.UseBackColor = True
        XtraScrollableControl56.Controls.Add(LabelControl45)
        XtraScrollableControl56.Controls.Add(cmbBShoulderDartLen)
        XtraScrollableControl56.Controls.Add(cmbBLDartLength)
        XtraScrollableControl56.Controls.Add(cmbBUDartLength)
        XtraScrollableControl56.Controls.Add(cmbFLDartLength)
        XtraScrollableControl56.Controls.Add(LabelControl46)
        XtraScrollableControl56.Controls.Add(LabelControl47)
        XtraScrollableControl56.Controls.Add(LabelControl48)
        XtraScrollableControl56.Controls.Add(LabelControl88)
        XtraScrollableControl56.Controls.Add(LabelControl102)
        XtraScrollableControl56.Controls.Add(cmbFUDartLength)
        XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl56.Name = "XtraScrollableControl56"
        XtraScrollableControl56.Size = New System.Drawing.Size(184, 176)
        XtraScrollableControl56.TabIndex = 0
        '
        'LabelControl45
        '
        LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseBackColor = True
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl45.Location = New System.Drawing.Point(31, 122)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(122, 2)
        LabelControl45.TabIndex = 39
        '
        'cmbBShoulderDartLen
        '
        cmbBShoulderDartLen.Location = New System.Drawing.Point(114, 138)
        cmbBShoulderDartLen.Name = "cmbBShoulderDartLen"
        cmbBShoulderDartLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBShoulderDartLen.Properties.Appearance.Options.UseFont = True
        cmbBShoulderDartLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBShoulderDartLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBShoulderDartLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBShoulderDartLen.Size = New System.Drawing.Size(63, 20)
        cmbBShoulderDartLen.TabIndex = 34
        '
        'cmbBLDartLength
        '
        cmbBLDartLength.Location = New System.Drawing.Point(114, 87)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBLDartLength.TabIndex = 32
        '
        'cmbBUDartLength
        '
        cmbBUDartLength.Location = New System.Drawing.Point(114, 61)
        cmbBUDartLength.Name = "cmbBUDartLength"
        cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBUDartLength.TabIndex = 31
        '
        'cmbFLDartLength
        '
        cmbFLDartLength.Location = New System.Drawing.Point(114, 36)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFLDartLength.TabIndex = 30
        '
        'LabelControl46
        '
        LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl46.Appearance.Options.UseFont = True
        LabelControl46.Location = New System.Drawing.Point(9, 141)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New System.Drawing.Size(88, 13)
        LabelControl46.TabIndex = 28
        LabelControl46.Text = "Back Shoulder:"
        '
        'LabelControl47
        '
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(9, 90)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(71, 13)
        LabelControl47.TabIndex = 26
        LabelControl47.Text = "Lower Back:"
        '
        'LabelControl48
        '
        LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New System.Drawing.Point(9, 64)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New System.Drawing.Size(71, 13)
        LabelControl48.TabIndex = 25
        LabelControl48.Text = "Upper Back:"
        '
        'LabelControl88
        '
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(8, 39)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(72, 13)
        LabelControl88.TabIndex = 24
        LabelControl88.Text = "Lower Front:"
        '
        'LabelControl102
        '
        LabelControl102.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl102.Appearance.Options.UseFont = True
        LabelControl102.Location = New System.Drawing.Point(8, 13)
        LabelControl102.Name = "LabelControl102"
        LabelControl102.Size = New System.Drawing.Size(72, 13)
        LabelControl102.TabIndex = 23
        LabelControl102.Text = "Upper Front:"
        '
        'cmbFUDartLength
        '
        cmbFUDartLength.Location = New System.Drawing.Point(114, 10)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFUDartLength.TabIndex = 22
        '
        'GroupControl17
        '
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(XtraScrollableControl57)
        GroupControl17.Location = New System.Drawing.Point(355, 194)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(143, 170)
        GroupControl17.TabIndex = 58
        GroupControl17.Text = "Back Torso Darts"
        '
        'XtraScrollableControl57
        '
        XtraScrollableControl57.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl57.Appearance.Options.UseBackColor = True
        XtraScrollableControl57.Controls.Add(optBTorsoDarts2)
        XtraScrollableControl57.Controls.Add(optBTorsoDarts4)
        XtraScrollableControl57.Controls.Add(optBTorsoDarts3)
        XtraScrollableControl57.Controls.Add(optBTorsoDarts1)
        XtraScrollableControl57.Controls.Add(optBTorsoDarts0)
        XtraScrollableControl57.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl57.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl57.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl57.Name = "XtraScrollableControl57"
        XtraScrollableControl57.Size = New System.Drawing.Size(139, 146)
        XtraScrollableControl57.TabIndex = 0
        '
        'optBTorsoDarts2
        '
        optBTorsoDarts2.Location = New System.Drawing.Point(9, 62)
        optBTorsoDarts2.Name = "optBTorsoDarts2"
        optBTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
