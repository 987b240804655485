Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseBackColor = True
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl88.Location = New System.Drawing.Point(20, 67)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(134, 2)
        LabelControl88.TabIndex = 111
        '
        'LabelControl85
        '
        LabelControl85.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl85.Appearance.Options.UseBackColor = True
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl85.Location = New System.Drawing.Point(20, 134)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New System.Drawing.Size(134, 2)
        LabelControl85.TabIndex = 111
        '
        'cmbBlousing
        '
        cmbBlousing.Enabled = False
        cmbBlousing.Location = New System.Drawing.Point(110, 147)
        cmbBlousing.Name = "cmbBlousing"
        cmbBlousing.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBlousing.Properties.Appearance.Options.UseFont = True
        cmbBlousing.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBlousing.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBlousing.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBlousing.Size = New System.Drawing.Size(63, 20)
        cmbBlousing.TabIndex = 35
        '
        'cmbShoulderLength
        '
        cmbShoulderLength.Location = New System.Drawing.Point(110, 78)
        cmbShoulderLength.Name = "cmbShoulderLength"
        cmbShoulderLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderLength.Size = New System.Drawing.Size(63, 20)
        cmbShoulderLength.TabIndex = 33
        '
        'LabelControl77
        '
        LabelControl77.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl77.Appearance.Options.UseFont = True
        LabelControl77.Location = New System.Drawing.Point(8, 40)
        LabelControl77.Name = "LabelControl77"
        LabelControl77.Size = New System.Drawing.Size(95, 13)
        LabelControl77.TabIndex = 23
        LabelControl77.Text = "Sideseam Move:"
        '
        'cmbSideArmPoint
        '
        cmbSideArmPoint.Location = New System.Drawing.Point(110, 37)
        cmbSideArmPoint.Name = "cmbSideArmPoint"
        cmbSideArmPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideArmPoint.Properties.Appearance.Options.UseFont = True
        cmbSideArmPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideArmPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideArmPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideArmPoint.Size = New System.Drawing.Size(63, 20)
        cmbSideArmPoint.TabIndex = 22
        '
        'cmbButton
        '
        cmbButton.Location = New System.Drawing.Point(110, 219)
        cmbButton.Name = "cmbButton"
        cmbButton.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbButton.Properties.Appearance.Options.UseFont = True
        cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbButton.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbButton.Size = New System.Drawing.Size(63, 20)
        cmbButton.TabIndex = 31
        '
        'cmbArmhole
        '
        cmbArmhole.Location = New System.Drawing.Point(110, 11)
        cmbArmhole.Name = "cmbArmhole"
        cmbArmhole.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbArmhole.Properties.Appearance.Options.UseFont = True
        cmbArmhole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbArmhole.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbArmhole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbArmhole.Size = New System.Drawing.Size(63, 20)
        cmbArmhole.TabIndex = 31
        '
        'cmbRaiseWaistline
        '
        cmbRaiseWaistline.Enabled = False
        cmbRaiseWaistline.Location = New System.Drawing.Point(110, 173)
        cmbRaiseWaistline.Name = "cmbRaiseWaistline"
        cmbRaiseWaistline.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRaiseWaistline.Properties.Appearance.Options.UseFont = True
        cmbRaiseWaistline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbRaiseWaistline.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbRaiseWaistline.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbRaiseWaistline.Size = New System.Drawing.Size(63, 20)
        cmbRaiseWaistline.TabIndex = 30
        '
        'LabelControl78
        '
        LabelControl78.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl78.Appearance.Options.UseFont = True
        LabelControl78.Location = New System.Drawing.Point(8, 150)
        LabelControl78.Name = "LabelControl78"
        LabelControl78.Size = New System.Drawing.Size(53, 13)
        LabelControl78.TabIndex = 29
        LabelControl78.Text = "Blousing:"
        '
        'LabelControl80
        '
        LabelControl80.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New System.Drawing.Point(8, 81)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New System.Drawing.Size(98, 13)
        LabelControl80.TabIndex = 27
        LabelControl80.Text = "Shoulder Length:"
        '
        'LabelControl61
        '
        LabelControl61.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Location = New System.Drawing.Point(8, 222)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New System.Drawing.Size(70, 13)
        LabelControl61.TabIndex = 25
        LabelControl61.Text = "Button Size:"
        '
        'lblRaise
        '
        lblRaise.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRaise.Appearance.Options.UseFont = True
        lblRaise.Location = New System.Drawing.Point(7, 176)
        lblRaise.Name = "lblRaise"
        lblRaise.Size = New System.Drawing.Size(91, 13)
        lblRaise.TabIndex = 24
        lblRaise.Text = "Raise Waistline:"
        '
        'LabelControl82
        '
        LabelControl82.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl82.Appearance.Options.UseFont = True
        LabelControl82.Location = New System.Drawing.Point(8, 14)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New System.Drawing.Size(91, 13)
        LabelControl82.TabIndex = 25
        LabelControl82.Text = "Armhole Depth:"
        '
        'GroupControl42
        '
        GroupControl42.Appearance.BackColor = System.Drawing.Color.White
        GroupControl42.Appearance.Options.UseBackColor = True
        GroupControl42.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl42.AppearanceCaption.Options.UseFont = True
        GroupControl42.Controls.Add(XtraScrollableControl41)
        GroupControl42.Location = New System.Drawing.Point(10, 273)
        GroupControl42.Name = "GroupControl42"
        GroupControl42.Size = New System.Drawing.Size(196, 139)
        GroupControl42.TabIndex = 11
        GroupControl42.Text = "Neckline Settings"
        '
        'XtraScrollableControl41
        '
        XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl41.Appearance.Options.UseBackColor = True
        XtraScrollableControl41.Controls.Add(cmbNeckPoint)
        XtraScrollableControl41.Controls.Add(cmbNeckWidth)
        XtraScrollableControl41.Controls.Add(cmbBNeckDepth)
        XtraScrollableControl41.Controls.Add(LabelControl57)
        XtraScrollableControl41.Controls.Add(LabelControl58)
        XtraScrollableControl41.Controls.Add(LabelControl59)
        XtraScrollableControl41.Controls.Add(LabelControl60)
        XtraScrollableControl41.Controls.Add(cmbFNeckDepth)
        XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl41.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl41.Name = "XtraScrollableControl41"
        XtraScrollableControl41.Size = New System.Drawing.Size(192, 115)
        XtraScrollableControl41.TabIndex = 0
        '
        'cmbNeckPoint
        '
        cmbNeckPoint.Location = New System.Drawing.Point(117, 87)
        cmbNeckPoint.Name = "cmbNeckPoint"
        cmbNeckPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNeckPoint.Properties.Appearance.Options.UseFont = True
        cmbNeckPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNeckPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckPoint.Size = New System.Drawing.Size(63, 20)
        cmbNeckPoint.TabIndex = 32
        '
        'cmbNeckWidth
        '
        cmbNeckWidth.Location = New System.Drawing.Point(117, 61)
        cmbNeckWidth.Name = "cmbNeckWidth"
        cmbNeckWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckWidth.Size = New System.Drawing.Size(63, 20)
        cmbNeckWidth.TabIndex = 31
        '
        'cmbBNeckDepth
        '
        cmbBNeckDepth.Location = New System.Drawing.Point(117, 36)
        cmbBNeckDepth.Name = "cmbBNeckDepth"
        cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        cmbBNeckDepth.TabIndex = 30
        '
        'LabelControl57
        '
        LabelControl57.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl57.Appearance.Options.UseFont = True
        LabelControl57.Location = New System.Drawing.Point(9, 90)
        LabelControl57.Name = "LabelControl57"
        LabelControl57.Size = New System.Drawing.Size(65, 13)
        LabelControl57.TabIndex = 26
        LabelControl57.Text = "Neck Point:"
        '
        'LabelControl58
        '
        LabelControl58.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl58.Appearance.Options.UseFont = True
        LabelControl58.Location = New System.Drawing.Point(9, 64)
        LabelControl58.Name = "LabelControl58"
        LabelControl58.Size = New System.Drawing.Size(69, 13)
        LabelControl58.TabIndex = 25
        LabelControl58.Text = "Neck Width:"
        '
        'LabelControl59
        '
        LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Location = New System.Drawing.Point(8, 39)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New System.Drawing.Size(103, 13)
        LabelControl59.TabIndex = 24
        LabelControl59.Text = "Back Neck Depth:"
        '
        'LabelControl60
        '
        LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New System.Drawing.Point(8, 13)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New System.Drawing.Size(104, 13)
        LabelControl60.TabIndex = 23
        LabelControl60.Text = "Front Neck Depth:"
        '
        'cmbFNeckDepth
        '
        cmbFNeckDepth.EditValue = ""
        cmbFNeckDepth.Location = New System.Drawing.Point(117, 10)
        cmbFNeckDepth.Name = "cmbFNeckDepth"
        cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        cmbFNeckDepth.TabIndex = 22
        '
        'tabExtras
        '
        tabExtras.Controls.Add(chkSFPleat)
        tabExtras.Controls.Add(optBClosure2)
        tabExtras.Controls.Add(chkShoulderPlacket)
        tabExtras.Controls.Add(optWaistFit2)
        tabExtras.Controls.Add(optBClosure4)
        tabExtras.Controls.Add(optClosure4)
        tabExtras.Controls.Add(optClosure6)
        tabExtras.Controls.Add(optSleeve33)
        tabExtras.Controls.Add(optFNeck30)
        tabExtras.Controls.Add(optClosure15)
        tabExtras.Controls.Add(optSleeve32)
        tabExtras.Controls.Add(GroupControl3)
        tabExtras.Controls.Add(optSleeve30)
        tabExtras.Controls.Add(optSleeve31)
        tabExtras.Controls.Add(optFNeck25)
        tabExtras.Controls.Add(GroupControl26)
        tabExtras.Controls.Add(GroupControl25)
        tabExtras.Controls.Add(optFNeck24)
        tabExtras.Controls.Add(grpPleats)
        tabExtras.Controls.Add(optFNeck7)
        tabExtras.Controls.Add(optFNeck22)
        tabExtras.Controls.Add(optStyle14)
        tabExtras.Controls.Add(optFNeck29)
        tabExtras.Controls.Add(optFNeck8)
        tabExtras.Controls.Add(optStyle11)
        tabExtras.Controls.Add(optClosure5)
        tabExtras.Controls.Add(optBodLength2)
        tabExtras.Controls.Add(optFNeck23)
        tabExtras.Controls.Add(optFNeck20)
        tabExtras.Controls.Add(optFNeck15)
        tabExtras.Name = "tabExtras"
        tabExtras.PageVisible = False
        tabExtras.Size = New System.Drawing.Size(836, 723)
        tabExtras.Text = "Extras"
        '
        'chkSFPleat
        '
        chkSFPleat.Location = New System.Drawing.Point(349, 182)
        chkSFPleat.Name = "chkSFPleat"
        chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSFPleat.Properties.Appearance.Options.UseFont = True
        chkSFPleat.Properties.Caption = "Sideseam Pleat"
        chkSFPleat.Size = New System.Drawing.Size(140, 19)
        chkSFPleat.TabIndex = 141
        chkSFPleat.Visible = False
        '
        'optBClosure2
        '
        optBClosure2.Location = New System.Drawing.Point(341, 269)
        optBClosure2.Name = "optBClosure2"
        optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBClosure2.Properties.Appearance.Options.UseFont = True
        optBClosure2.Properties.Caption = "Back Gusset"
        optBClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBClosure2.Properties.RadioGroupIndex = 1
        optBClosure2.Size = New System.Drawing.Size(103, 19)
        optBClosure2.TabIndex = 136
        optBClosure2.TabStop = False
        optBClosure2.Tag = "2"
        '
        'chkShoulderPlacket
        '
        chkShoulderPlacket.Location = New System.Drawing.Point(344, 376)
        chkShoulderPlacket.Name = "chkShoulderPlacket"
        chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        chkShoulderPlacket.Size = New System.Drawing.Size(124, 19)
        chkShoulderPlacket.TabIndex = 140
        chkShoulderPlacket.Visible = False
        '
        'optWaistFit2
        '
        optWaistFit2.Location = New System.Drawing.Point(349, 412)
        optWaistFit2.Name = "optWaistFit2"
        optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit2.Properties.Appearance.Options.UseFont = True
        optWaistFit2.Properties.Caption = "Semi-Fitted"
        optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optWaistFit2.Properties.RadioGroupIndex = 1
        optWaistFit2.Size = New System.Drawing.Size(105, 19)
        optWaistFit2.TabIndex = 137
        optWaistFit2.TabStop = False
        optWaistFit2.Tag = "2"
        optWaistFit2.Visible = False
        '
        'optBClosure4
        '
        optBClosure4.Location = New System.Drawing.Point(344, 344)
        optBClosure4.Name = "optBClosure4"
        optBClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBClosure4.Properties.Appearance.Options.UseFont = True
        optBClosure4.Properties.Caption = "Back Overlap"
        optBClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBClosure4.Properties.RadioGroupIndex = 1
        optBClosure4.Size = New System.Drawing.Size(103, 19)
        optBClosure4.TabIndex = 135
        optBClosure4.TabStop = False
        optBClosure4.Tag = "4"
        optBClosure4.Visible = False
        '
        'optClosure4
        '
        optClosure4.Location = New System.Drawing.Point(341, 294)
        optClosure4.Name = "optClosure4"
        optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure4.Properties.Appearance.Options.UseFont = True
        optClosure4.Properties.Caption = "Back Zipper"
        optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure4.Properties.RadioGroupIndex = 1
        optClosure4.Size = New System.Drawing.Size(105, 19)
        optClosure4.TabIndex = 139
        optClosure4.TabStop = False
        optClosure4.Tag = "4"
        optClosure4.Visible = False
        '
        'optClosure6
        '
        optClosure6.Location = New System.Drawing.Point(342, 319)
        optClosure6.Name = "optClosure6"
        optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure6.Properties.Appearance.Options.UseFont = True
        optClosure6.Properties.Caption = "Back Button"
        optClosure6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure6.Properties.RadioGroupIndex = 1
        optClosure6.Size = New System.Drawing.Size(105, 19)
        optClosure6.TabIndex = 138
        optClosure6.TabStop = False
        optClosure6.Tag = "6"
        optClosure6.Visible = False
        '
        'optSleeve33
        '
        optSleeve33.Location = New System.Drawing.Point(339, 91)
        optSleeve33.Name = "optSleeve33"
        optSleeve33.Properties.Caption = "Peasant"
        optSleeve33.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve33.Properties.RadioGroupIndex = 1
        optSleeve33.Size = New System.Drawing.Size(80, 19)
        optSleeve33.TabIndex = 38
        optSleeve33.TabStop = False
        optSleeve33.Tag = "24"
        optSleeve33.Visible = False
        '
        'optFNeck30
        '
        optFNeck30.Location = New System.Drawing.Point(227, 257)
        optFNeck30.Name = "optFNeck30"
        optFNeck30.Properties.Caption = "Diagonal"
        optFNeck30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck30.Properties.RadioGroupIndex = 1
        optFNeck30.Size = New System.Drawing.Size(105, 19)
        optFNeck30.TabIndex = 26
        optFNeck30.TabStop = False
        optFNeck30.Tag = "30"
        optFNeck30.Visible = False
        '
        'optClosure15
        '
        optClosure15.Location = New System.Drawing.Point(232, 415)
        optClosure15.Name = "optClosure15"
        optClosure15.Properties.Caption = "Scarf Front"
        optClosure15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure15.Properties.RadioGroupIndex = 1
        optClosure15.Size = New System.Drawing.Size(105, 19)
        optClosure15.TabIndex = 1
        optClosure15.TabStop = False
        optClosure15.Tag = "15"
        optClosure15.Visible = False
        '
        'optSleeve32
        '
        optSleeve32.Location = New System.Drawing.Point(339, 72)
        optSleeve32.Name = "optSleeve32"
        optSleeve32.Properties.Caption = "Kimono"
        optSleeve32.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve32.Properties.RadioGroupIndex = 1
        optSleeve32.Size = New System.Drawing.Size(105, 19)
        optSleeve32.TabIndex = 37
        optSleeve32.TabStop = False
        optSleeve32.Tag = "23"
        optSleeve32.Visible = False
        '
        'GroupControl3
        '
        GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        GroupControl3.Appearance.Options.UseBackColor = True
        GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl3.AppearanceCaption.Options.UseFont = True
        GroupControl3.Controls.Add(XtraScrollableControl55)
        GroupControl3.Location = New System.Drawing.Point(30, 24)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(131, 86)
        GroupControl3.TabIndex = 30
        GroupControl3.Text = "Pleats"
        GroupControl3.Visible = False
        '
        'XtraScrollableControl55
        '
        XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl55.Appearance.Options.UseBackColor = True
        XtraScrollableControl55.Controls.Add(chkBKickPleat)
        XtraScrollableControl55.Controls.Add(chkFKickPleat)
        XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl55.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl55.Name = "XtraScrollableControl55"
        XtraScrollableControl55.Size = New System.Drawing.Size(127, 62)
        XtraScrollableControl55.TabIndex = 0
        '
        'chkBKickPleat
        '
        chkBKickPleat.Enabled = False
        chkBKickPleat.Location = New System.Drawing.Point(8, 28)
        chkBKickPleat.Name = "chkBKickPleat"
        chkBKickPleat.Properties.Caption = "Back Kick Pleat"
        chkBKickPleat.Size = New System.Drawing.Size(110, 19)
        chkBKickPleat.TabIndex = 3
        '
        'chkFKickPleat
        '
        chkFKickPleat.Enabled = False
        chkFKickPleat.Location = New System.Drawing.Point(8, 7)
        chkFKickPleat.Name = "chkFKickPleat"
        chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        chkFKickPleat.Size = New System.Drawing.Size(110, 19)
        chkFKickPleat.TabIndex = 2
        '
        'optSleeve30
        '
        optSleeve30.Location = New System.Drawing.Point(339, 32)
        optSleeve30.Name = "optSleeve30"
        optSleeve30.Properties.Caption = "Raglan"
        optSleeve30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve30.Properties.RadioGroupIndex = 1
        optSleeve30.Size = New System.Drawing.Size(105, 19)
        optSleeve30.TabIndex = 35
        optSleeve30.TabStop = False
        optSleeve30.Tag = "21"
        optSleeve30.Visible = False
        '
        'optSleeve31
        '
        optSleeve31.Location = New System.Drawing.Point(339, 52)
        optSleeve31.Name = "optSleeve31"
        optSleeve31.Properties.Caption = "Dolman"
        optSleeve31.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve31.Properties.RadioGroupIndex = 1
        optSleeve31.Size = New System.Drawing.Size(105, 19)
        optSleeve31.TabIndex = 36
        optSleeve31.TabStop = False
        optSleeve31.Tag = "22"
        optSleeve31.Visible = False
        '
        'optFNeck25
        '
        optFNeck25.Location = New System.Drawing.Point(232, 390)
        optFNeck25.Name = "optFNeck25"
        optFNeck25.Properties.Caption = "Shirred"
        optFNeck25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck25.Properties.RadioGroupIndex = 1
        optFNeck25.Size = New System.Drawing.Size(72, 19)
        optFNeck25.TabIndex = 55
        optFNeck25.TabStop = False
        optFNeck25.Tag = "25"
        optFNeck25.Visible = False
        '
        'GroupControl26
        '
        GroupControl26.Appearance.BackColor = System.Drawing.Color.White
        GroupControl26.Appearance.Options.UseBackColor = True
        GroupControl26.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl26.AppearanceCaption.Options.UseFont = True
        GroupControl26.Controls.Add(XtraScrollableControl68)
        GroupControl26.Location = New System.Drawing.Point(37, 350)
        GroupControl26.Name = "GroupControl26"
        GroupControl26.Size = New System.Drawing.Size(131, 104)
        GroupControl26.TabIndex = 36
        GroupControl26.Text = "Back Waist Style"
        GroupControl26.Visible = False
        '
        'XtraScrollableControl68
        '
        XtraScrollableControl68.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl68.Appearance.Options.UseBackColor = True
        XtraScrollableControl68.Controls.Add(optBWaistStyle3)
        XtraScrollableControl68.Controls.Add(optBWaistStyle2)
        XtraScrollableControl68.Controls.Add(optBWaistStyle1)
        XtraScrollableControl68.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl68.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl68.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl68.Name = "XtraScrollableControl68"
        XtraScrollableControl68.Size = New System.Drawing.Size(127, 80)
        XtraScrollableControl68.TabIndex = 0
        '
        'optBWaistStyle3
        '
        optBWaistStyle3.Enabled = False
        optBWaistStyle3.Location = New System.Drawing.Point(7, 51)
        optBWaistStyle3.Name = "optBWaistStyle3"
        optBWaistStyle3.Properties.Caption = "Pointed Down"
        optBWaistStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBWaistStyle3.Properties.RadioGroupIndex = 1
        optBWaistStyle3.Size = New System.Drawing.Size(111, 19)
        optBWaistStyle3.TabIndex = 1
        optBWaistStyle3.TabStop = False
        optBWaistStyle3.Tag = "3"
        '
        'optBWaistStyle2
        '
        optBWaistStyle2.Enabled = False
        optBWaistStyle2.Location = New System.Drawing.Point(7, 30)
        optBWaistStyle2.Name = "optBWaistStyle2"
        optBWaistStyle2.Properties.Caption = "Pointed Up"
        optBWaistStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBWaistStyle2.Properties.RadioGroupIndex = 1
        optBWaistStyle2.Size = New System.Drawing.Size(111, 19)
        optBWaistStyle2.TabIndex = 1
        optBWaistStyle2.TabStop = False
        optBWaistStyle2.Tag = "2"
        '
        'optBWaistStyle1
        '
        optBWaistStyle1.EditValue = True
        optBWaistStyle1.Enabled = False
        optBWaistStyle1.Location = New System.Drawing.Point(7, 9)
        optBWaistStyle1.Name = "optBWaistStyle1"
        optBWaistStyle1.Properties.Caption = "Straight"
        optBWaistStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBWaistStyle1.Properties.RadioGroupIndex = 1
        optBWaistStyle1.Size = New System.Drawing.Size(79, 19)
        optBWaistStyle1.TabIndex = 0
        optBWaistStyle1.Tag = "1"
        '
        'GroupControl25
        '
        GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        GroupControl25.Appearance.Options.UseBackColor = True
        GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl25.AppearanceCaption.Options.UseFont = True
        GroupControl25.Controls.Add(XtraScrollableControl67)
        GroupControl25.Location = New System.Drawing.Point(33, 132)
        GroupControl25.Name = "GroupControl25"
        GroupControl25.Size = New System.Drawing.Size(131, 104)
        GroupControl25.TabIndex = 35
        GroupControl25.Text = "Front Waist Style"
        GroupControl25.Visible = False
        '
        'XtraScrollableControl67
        '
        XtraScrollableControl67.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl67.Appearance.Options.UseBackColor = True
        XtraScrollableControl67.Controls.Add(optFWaistStyle3)
        XtraScrollableControl67.Controls.Add(optFWaistStyle2)
        XtraScrollableControl67.Controls.Add(optFWaistStyle1)
        XtraScrollableControl67.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl67.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl67.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl67.Name = "XtraScrollableControl67"
        XtraScrollableControl67.Size = New System.Drawing.Size(127, 80)
        XtraScrollableControl67.TabIndex = 0
        '
        'optFWaistStyle3
        '
        optFWaistStyle3.Enabled = False
        optFWaistStyle3.Location = New System.Drawing.Point(7, 51)
        optFWaistStyle3.Name = "optFWaistStyle3"
        optFWaistStyle3.Properties.Caption = "Pointed Down"
        optFWaistStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFWaistStyle3.Properties.RadioGroupIndex = 1
        optFWaistStyle3.Size = New System.Drawing.Size(111, 19)
        optFWaistStyle3.TabIndex = 1
        optFWaistStyle3.TabStop = False
        optFWaistStyle3.Tag = "3"
        '
        'optFWaistStyle2
        '
        optFWaistStyle2.Enabled = False
        optFWaistStyle2.Location = New System.Drawing.Point(7, 30)
        optFWaistStyle2.Name = "optFWaistStyle2"
        optFWaistStyle2.Properties.Caption = "Pointed Up"
        optFWaistStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFWaistStyle2.Properties.RadioGroupIndex = 1
        optFWaistStyle2.Size = New System.Drawing.Size(111, 19)
        optFWaistStyle2.TabIndex = 1
        optFWaistStyle2.TabStop = False
        optFWaistStyle2.Tag = "2"
        '
        'optFWaistStyle1
        '
        optFWaistStyle1.EditValue = True
        optFWaistStyle1.Enabled = False
        optFWaistStyle1.Location = New System.Drawing.Point(7, 9)
        optFWaistStyle1.Name = "optFWaistStyle1"
        optFWaistStyle1.Properties.Caption = "Straight"
        optFWaistStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFWaistStyle1.Properties.RadioGroupIndex = 1
        optFWaistStyle1.Size = New System.Drawing.Size(79, 19)
        optFWaistStyle1.TabIndex = 0
        optFWaistStyle1.Tag = "1"
        '
        'optFNeck24
        '
        optFNeck24.Location = New System.Drawing.Point(232, 371)
        optFNeck24.Name = "optFNeck24"
        optFNeck24.Properties.Caption = "Pleated"
        optFNeck24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck24.Properties.RadioGroupIndex = 1
        optFNeck24.Size = New System.Drawing.Size(72, 19)
        optFNeck24.TabIndex = 54
        optFNeck24.TabStop = False
        optFNeck24.Tag = "24"
        optFNeck24.Visible = False
        '
        'grpPleats
        '
        grpPleats.Appearance.BackColor = System.Drawing.Color.White
        grpPleats.Appearance.Options.UseBackColor = True
        grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpPleats.AppearanceCaption.Options.UseFont = True
        grpPleats.Controls.Add(XtraScrollableControl54)
        grpPleats.Location = New System.Drawing.Point(35, 252)
        grpPleats.Name = "grpPleats"
        grpPleats.Size = New System.Drawing.Size(117, 85)
        grpPleats.TabIndex = 13
        grpPleats.Text = "Pleats"
        grpPleats.Visible = False
        '
        'XtraScrollableControl54
        '
        XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl54.Appearance.Options.UseBackColor = True
        XtraScrollableControl54.Controls.Add(chkCbBoxPleat)
        XtraScrollableControl54.Controls.Add(chkCfBoxPleat)
        XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl54.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl54.Name = "XtraScrollableControl54"
        XtraScrollableControl54.Size = New System.Drawing.Size(113, 61)
        XtraScrollableControl54.TabIndex = 0
        '
        'chkCbBoxPleat
        '
        chkCbBoxPleat.Location = New System.Drawing.Point(5, 34)
        chkCbBoxPleat.Name = "chkCbBoxPleat"
        chkCbBoxPleat.Properties.Caption = "Cb Box Pleat"
        chkCbBoxPleat.Size = New System.Drawing.Size(90, 19)
        chkCbBoxPleat.TabIndex = 1
        '
        'chkCfBoxPleat
        '
        chkCfBoxPleat.Location = New System.Drawing.Point(5, 8)
        chkCfBoxPleat.Name = "chkCfBoxPleat"
        chkCfBoxPleat.Properties.Caption = "Cf Box Pleat"
        chkCfBoxPleat.Size = New System.Drawing.Size(90, 19)
        chkCfBoxPleat.TabIndex = 0
        '
        'optFNeck7
        '
        optFNeck7.Location = New System.Drawing.Point(227, 32)
        optFNeck7.Name = "optFNeck7"
        optFNeck7.Properties.Caption = "Funnel"
        optFNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck7.Properties.RadioGroupIndex = 1
        optFNeck7.Size = New System.Drawing.Size(105, 19)
        optFNeck7.TabIndex = 5
        optFNeck7.TabStop = False
        optFNeck7.Tag = "7"
        optFNeck7.Visible = False
        '
        'optFNeck22
        '
        optFNeck22.Location = New System.Drawing.Point(232, 172)
        optFNeck22.Name = "optFNeck22"
        optFNeck22.Properties.Caption = "Straight"
        optFNeck22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck22.Properties.RadioGroupIndex = 1
        optFNeck22.Size = New System.Drawing.Size(76, 19)
        optFNeck22.TabIndex = 56
        optFNeck22.TabStop = False
        optFNeck22.Tag = "22"
        optFNeck22.Visible = False
        '
        'optStyle14
        '
        optStyle14.Location = New System.Drawing.Point(233, 197)
        optStyle14.Name = "optStyle14"
        optStyle14.Properties.Caption = "Straight Arm"
        optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optStyle14.Properties.RadioGroupIndex = 1
        optStyle14.Size = New System.Drawing.Size(105, 19)
        optStyle14.TabIndex = 15
        optStyle14.TabStop = False
        optStyle14.Tag = "14"
        optStyle14.Visible = False
        '
        'optFNeck29
        '
        optFNeck29.Location = New System.Drawing.Point(227, 238)
        optFNeck29.Name = "optFNeck29"
        optFNeck29.Properties.Caption = "Vee Front"
        optFNeck29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck29.Properties.RadioGroupIndex = 1
    End Sub

End Class
