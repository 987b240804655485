Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        cmbShoulderPoint.Location = New Point(113, 236)
        cmbShoulderPoint.Name = "cmbShoulderPoint"
        cmbShoulderPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderPoint.Properties.Appearance.Options.UseFont = True
        cmbShoulderPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbShoulderPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderPoint.Size = New Size(63, 20)
        cmbShoulderPoint.TabIndex = 139
        LabelControl72.Appearance.BackColor = Color.Gainsboro
        LabelControl72.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseBackColor = True
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl72.Location = New Point(19, 340)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New Size(134, 2)
        LabelControl72.TabIndex = 111
        LabelControl104.Appearance.BackColor = Color.Gainsboro
        LabelControl104.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl104.Appearance.Options.UseBackColor = True
        LabelControl104.Appearance.Options.UseFont = True
        LabelControl104.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl104.Location = New Point(19, 170)
        LabelControl104.Name = "LabelControl104"
        LabelControl104.Size = New Size(134, 2)
        LabelControl104.TabIndex = 110
        LabelControl71.Appearance.BackColor = Color.Gainsboro
        LabelControl71.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseBackColor = True
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl71.Location = New Point(19, 265)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New Size(134, 2)
        LabelControl71.TabIndex = 110
        LabelControl64.Appearance.BackColor = Color.Gainsboro
        LabelControl64.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl64.Appearance.Options.UseBackColor = True
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl64.Location = New Point(20, 96)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New Size(134, 2)
        LabelControl64.TabIndex = 109
        cmbFlareDepth.Enabled = False
        cmbFlareDepth.Location = New Point(112, 66)
        cmbFlareDepth.Name = "cmbFlareDepth"
        cmbFlareDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlareDepth.Size = New Size(63, 20)
        cmbFlareDepth.TabIndex = 37
        cmbCfExtension.Location = New Point(112, 279)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCfExtension.Properties.Appearance.Options.UseFont = True
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New Size(63, 20)
        cmbCfExtension.TabIndex = 35
        LabelControl63.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New Point(8, 69)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New Size(71, 13)
        LabelControl63.TabIndex = 36
        LabelControl63.Text = "Flare Depth:"
        cmbHipDepth.Location = New Point(112, 136)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New Size(63, 20)
        cmbHipDepth.TabIndex = 34
        cmbShoulderLength.Location = New Point(112, 210)
        cmbShoulderLength.Name = "cmbShoulderLength"
        cmbShoulderLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderLength.Size = New Size(63, 20)
        cmbShoulderLength.TabIndex = 33
        cmbShoulderHeight.Location = New Point(112, 184)
        cmbShoulderHeight.Name = "cmbShoulderHeight"
        cmbShoulderHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderHeight.Size = New Size(63, 20)
        cmbShoulderHeight.TabIndex = 32
        cmbButton.Location = New Point(113, 354)
        cmbButton.Name = "cmbButton"
        cmbButton.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbButton.Properties.Appearance.Options.UseFont = True
        cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbButton.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbButton.Size = New Size(63, 20)
        cmbButton.TabIndex = 31
        cmbArmhole.Location = New Point(112, 110)
        cmbArmhole.Name = "cmbArmhole"
        cmbArmhole.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbArmhole.Properties.Appearance.Options.UseFont = True
        cmbArmhole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbArmhole.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbArmhole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbArmhole.Size = New Size(63, 20)
        cmbArmhole.TabIndex = 31
        cmbCbExtension.Location = New Point(112, 305)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New Size(63, 20)
        cmbCbExtension.TabIndex = 30
        cmbFlare.Enabled = False
        cmbFlare.Location = New Point(112, 40)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New Size(63, 20)
        cmbFlare.TabIndex = 30
        LabelControl78.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl78.Appearance.Options.UseFont = True
        LabelControl78.Location = New Point(9, 282)
        LabelControl78.Name = "LabelControl78"
        LabelControl78.Size = New Size(77, 13)
        LabelControl78.TabIndex = 29
        LabelControl78.Text = "Cf Extension:"
        LabelControl79.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New Point(9, 139)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New Size(61, 13)
        LabelControl79.TabIndex = 28
        LabelControl79.Text = "Hip Depth:"
        LabelControl80.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New Point(9, 213)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New Size(98, 13)
        LabelControl80.TabIndex = 27
        LabelControl80.Text = "Shoulder Length:"
        LabelControl61.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl61.Appearance.Options.UseFont = True
        LabelControl61.Location = New Point(10, 357)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New Size(70, 13)
        LabelControl61.TabIndex = 25
        LabelControl61.Text = "Button Size:"
        LabelControl81.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl81.Appearance.Options.UseFont = True
        LabelControl81.Location = New Point(9, 187)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New Size(96, 13)
        LabelControl81.TabIndex = 26
        LabelControl81.Text = "Shoulder Height:"
        LabelControl42.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl42.Appearance.Options.UseFont = True
        LabelControl42.Location = New Point(8, 308)
        LabelControl42.Name = "LabelControl42"
        LabelControl42.Size = New Size(80, 13)
        LabelControl42.TabIndex = 24
        LabelControl42.Text = "Cb Extension:"
        LabelControl82.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl82.Appearance.Options.UseFont = True
        LabelControl82.Location = New Point(9, 113)
        LabelControl82.Name = "LabelControl82"
        LabelControl82.Size = New Size(91, 13)
        LabelControl82.TabIndex = 25
        LabelControl82.Text = "Armhole Depth:"
        LabelControl83.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.Location = New Point(9, 43)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New Size(75, 13)
        LabelControl83.TabIndex = 24
        LabelControl83.Text = "Blouse Flare:"
        LabelControl84.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl84.Appearance.Options.UseFont = True
        LabelControl84.Location = New Point(9, 17)
        LabelControl84.Name = "LabelControl84"
        LabelControl84.Size = New Size(85, 13)
        LabelControl84.TabIndex = 23
        LabelControl84.Text = "Blouse Length:"
        cmbLength.Location = New Point(112, 14)
        cmbLength.Name = "cmbLength"
        cmbLength.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLength.Properties.Appearance.Options.UseFont = True
        cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLength.Size = New Size(63, 20)
        cmbLength.TabIndex = 22
        GroupControl42.Appearance.BackColor = Color.White
        GroupControl42.Appearance.Options.UseBackColor = True
        GroupControl42.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl42.AppearanceCaption.Options.UseFont = True
        GroupControl42.Controls.Add(XtraScrollableControl41)
        GroupControl42.Location = New Point(16, 264)
        GroupControl42.Name = "GroupControl42"
        GroupControl42.Size = New Size(196, 171)
        GroupControl42.TabIndex = 11
        GroupControl42.Text = "Neckline Settings"
        XtraScrollableControl41.Appearance.BackColor = Color.White
        XtraScrollableControl41.Appearance.Options.UseBackColor = True
        XtraScrollableControl41.Controls.Add(cmbNeckSplit)
        XtraScrollableControl41.Controls.Add(LabelControl33)
        XtraScrollableControl41.Controls.Add(cmbNeckPoint)
        XtraScrollableControl41.Controls.Add(cmbNeckWidth)
        XtraScrollableControl41.Controls.Add(cmbBNeckDepth)
        XtraScrollableControl41.Controls.Add(LabelControl57)
        XtraScrollableControl41.Controls.Add(LabelControl58)
        XtraScrollableControl41.Controls.Add(LabelControl59)
        XtraScrollableControl41.Controls.Add(LabelControl60)
        XtraScrollableControl41.Controls.Add(cmbFNeckDepth)
        XtraScrollableControl41.Dock = DockStyle.Fill
        XtraScrollableControl41.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl41.Location = New Point(2, 22)
        XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl41.Name = "XtraScrollableControl41"
        XtraScrollableControl41.Size = New Size(192, 147)
        XtraScrollableControl41.TabIndex = 0
        cmbNeckSplit.Location = New Point(117, 114)
        cmbNeckSplit.Name = "cmbNeckSplit"
        cmbNeckSplit.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNeckSplit.Properties.Appearance.Options.UseFont = True
        cmbNeckSplit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbNeckSplit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckSplit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckSplit.Size = New Size(63, 20)
        cmbNeckSplit.TabIndex = 134
        LabelControl33.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl33.Appearance.Options.UseFont = True
        LabelControl33.Location = New Point(9, 117)
        LabelControl33.Name = "LabelControl33"
        LabelControl33.Size = New Size(62, 13)
        LabelControl33.TabIndex = 133
        LabelControl33.Text = "Neck Split:"
        cmbNeckPoint.Location = New Point(117, 88)
        cmbNeckPoint.Name = "cmbNeckPoint"
        cmbNeckPoint.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNeckPoint.Properties.Appearance.Options.UseFont = True
        cmbNeckPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbNeckPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckPoint.Size = New Size(63, 20)
        cmbNeckPoint.TabIndex = 32
        cmbNeckWidth.Location = New Point(117, 62)
        cmbNeckWidth.Name = "cmbNeckWidth"
        cmbNeckWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckWidth.Size = New Size(63, 20)
        cmbNeckWidth.TabIndex = 31
        cmbBNeckDepth.Location = New Point(117, 37)
        cmbBNeckDepth.Name = "cmbBNeckDepth"
        cmbBNeckDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBNeckDepth.Size = New Size(63, 20)
        cmbBNeckDepth.TabIndex = 30
        LabelControl57.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl57.Appearance.Options.UseFont = True
        LabelControl57.Location = New Point(9, 91)
        LabelControl57.Name = "LabelControl57"
        LabelControl57.Size = New Size(65, 13)
        LabelControl57.TabIndex = 26
        LabelControl57.Text = "Neck Point:"
        LabelControl58.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl58.Appearance.Options.UseFont = True
        LabelControl58.Location = New Point(9, 65)
        LabelControl58.Name = "LabelControl58"
        LabelControl58.Size = New Size(69, 13)
        LabelControl58.TabIndex = 25
        LabelControl58.Text = "Neck Width:"
        LabelControl59.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Location = New Point(8, 40)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New Size(103, 13)
        LabelControl59.TabIndex = 24
        LabelControl59.Text = "Back Neck Depth:"
        LabelControl60.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New Point(8, 14)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New Size(104, 13)
        LabelControl60.TabIndex = 23
        LabelControl60.Text = "Front Neck Depth:"
        cmbFNeckDepth.EditValue = ""
        cmbFNeckDepth.Location = New Point(117, 11)
        cmbFNeckDepth.Name = "cmbFNeckDepth"
        cmbFNeckDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFNeckDepth.Size = New Size(63, 20)
        cmbFNeckDepth.TabIndex = 22
        tabExtras.Controls.Add(optHemSweep3)
        tabExtras.Controls.Add(grpLength)
        tabExtras.Controls.Add(picBack)
        tabExtras.Controls.Add(optClosure15)
        tabExtras.Controls.Add(optFDarts15)
        tabExtras.Controls.Add(GroupControl15)
        tabExtras.Controls.Add(optClosure6)
        tabExtras.Controls.Add(picFront)
        tabExtras.Controls.Add(optClosure4)
        tabExtras.Controls.Add(chkSleeveCasing)
        tabExtras.Controls.Add(picStylePicFront)
        tabExtras.Controls.Add(picStylePicBack)
        tabExtras.Controls.Add(optFDarts14)
        tabExtras.Controls.Add(optSleeve21)
        tabExtras.Controls.Add(optWaistFit3)
        tabExtras.Controls.Add(optSleeve24)
        tabExtras.Controls.Add(GroupControl3)
        tabExtras.Controls.Add(optSleeve22)
        tabExtras.Controls.Add(optSleeve23)
        tabExtras.Controls.Add(cmbFDartPosition)
        tabExtras.Controls.Add(cmbBDartPosition)
        tabExtras.Controls.Add(LabelControl106)
        tabExtras.Controls.Add(LabelControl105)
        tabExtras.Name = "tabExtras"
        tabExtras.PageVisible = False
        tabExtras.Size = New Size(1061, 808)
        tabExtras.Text = "Extras"
        optHemSweep3.Location = New Point(268, 407)
        optHemSweep3.Name = "optHemSweep3"
        optHemSweep3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optHemSweep3.Properties.Appearance.Options.UseFont = True
        optHemSweep3.Properties.Caption = "Tapered"
        optHemSweep3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optHemSweep3.Properties.RadioGroupIndex = 1
        optHemSweep3.Size = New Size(79, 19)
        optHemSweep3.TabIndex = 127
        optHemSweep3.TabStop = False
        optHemSweep3.Tag = "3"
        optHemSweep3.Visible = False
        grpLength.Appearance.BackColor = Color.White
        grpLength.Appearance.Options.UseBackColor = True
        grpLength.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpLength.AppearanceCaption.Options.UseFont = True
        grpLength.Controls.Add(XtraScrollableControl22)
        grpLength.Location = New Point(78, 426)
        grpLength.Name = "grpLength"
        grpLength.Size = New Size(134, 153)
        grpLength.TabIndex = 128
        grpLength.Text = "Blouse Length"
        grpLength.Visible = False
        XtraScrollableControl22.Appearance.BackColor = Color.White
        XtraScrollableControl22.Appearance.Options.UseBackColor = True
        XtraScrollableControl22.Controls.Add(optSheathLength5)
        XtraScrollableControl22.Controls.Add(optSheathLength4)
        XtraScrollableControl22.Controls.Add(optSheathLength3)
        XtraScrollableControl22.Controls.Add(optSheathLength2)
        XtraScrollableControl22.Controls.Add(optSheathLength1)
        XtraScrollableControl22.Dock = DockStyle.Fill
        XtraScrollableControl22.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl22.Location = New Point(2, 22)
        XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl22.Name = "XtraScrollableControl22"
        XtraScrollableControl22.Size = New Size(130, 129)
        XtraScrollableControl22.TabIndex = 0
        optSheathLength5.Location = New Point(7, 97)
        optSheathLength5.Name = "optSheathLength5"
        optSheathLength5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSheathLength5.Properties.Appearance.Options.UseFont = True
        optSheathLength5.Properties.Caption = "Knee"
        optSheathLength5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSheathLength5.Properties.RadioGroupIndex = 1
        optSheathLength5.Size = New Size(79, 19)
        optSheathLength5.TabIndex = 3
        optSheathLength5.TabStop = False
        optSheathLength5.Tag = "5"
        optSheathLength4.Location = New Point(7, 74)
        optSheathLength4.Name = "optSheathLength4"
        optSheathLength4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSheathLength4.Properties.Appearance.Options.UseFont = True
        optSheathLength4.Properties.Caption = "Mid Thigh"
        optSheathLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSheathLength4.Properties.RadioGroupIndex = 1
        optSheathLength4.Size = New Size(79, 19)
        optSheathLength4.TabIndex = 3
        optSheathLength4.TabStop = False
        optSheathLength4.Tag = "4"
        optSheathLength3.Location = New Point(7, 52)
        optSheathLength3.Name = "optSheathLength3"
        optSheathLength3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSheathLength3.Properties.Appearance.Options.UseFont = True
        optSheathLength3.Properties.Caption = "Hip"
        optSheathLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSheathLength3.Properties.RadioGroupIndex = 1
        optSheathLength3.Size = New Size(79, 19)
        optSheathLength3.TabIndex = 2
        optSheathLength3.TabStop = False
        optSheathLength3.Tag = "3"
        optSheathLength2.Location = New Point(7, 30)
        optSheathLength2.Name = "optSheathLength2"
        optSheathLength2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSheathLength2.Properties.Appearance.Options.UseFont = True
        optSheathLength2.Properties.Caption = "High Hip"
        optSheathLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSheathLength2.Properties.RadioGroupIndex = 1
        optSheathLength2.Size = New Size(79, 19)
        optSheathLength2.TabIndex = 1
        optSheathLength2.TabStop = False
        optSheathLength2.Tag = "2"
        optSheathLength1.EditValue = True
        optSheathLength1.Location = New Point(7, 8)
        optSheathLength1.Name = "optSheathLength1"
        optSheathLength1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSheathLength1.Properties.Appearance.Options.UseFont = True
        optSheathLength1.Properties.Caption = "Waist"
        optSheathLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSheathLength1.Properties.RadioGroupIndex = 1
        optSheathLength1.Size = New Size(66, 19)
        optSheathLength1.TabIndex = 0
        optSheathLength1.Tag = "1"
        picBack.ImeMode = ImeMode.NoControl
        picBack.Location = New Point(450, 91)
        picBack.Name = "picBack"
        picBack.Size = New Size(82, 19)
        picBack.SizeMode = PictureBoxSizeMode.Zoom
        picBack.TabIndex = 126
        picBack.TabStop = False
        picBack.Visible = False
        optClosure15.Location = New Point(129, 270)
        optClosure15.Name = "optClosure15"
        optClosure15.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optClosure15.Properties.Appearance.Options.UseFont = True
        optClosure15.Properties.Caption = "Front Opening"
        optClosure15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure15.Properties.RadioGroupIndex = 1
        optClosure15.Size = New Size(105, 19)
        optClosure15.TabIndex = 0
        optClosure15.TabStop = False
        optClosure15.Tag = "15"
        optClosure15.Visible = False
        optFDarts15.Location = New Point(397, 376)
        optFDarts15.Name = "optFDarts15"
        optFDarts15.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optFDarts15.Properties.Appearance.Options.UseFont = True
        optFDarts15.Properties.Caption = "Intersecting"
        optFDarts15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFDarts15.Properties.RadioGroupIndex = 1
        optFDarts15.Size = New Size(105, 19)
        optFDarts15.TabIndex = 18
        optFDarts15.TabStop = False
        optFDarts15.Tag = "15"
        optFDarts15.Visible = False
        GroupControl15.Appearance.BackColor = Color.White
        GroupControl15.Appearance.Options.UseBackColor = True
        GroupControl15.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl15.AppearanceCaption.Options.UseFont = True
        GroupControl15.Controls.Add(XtraScrollableControl58)
        GroupControl15.Location = New Point(142, 110)
        GroupControl15.Name = "GroupControl15"
        GroupControl15.Size = New Size(134, 91)
        GroupControl15.TabIndex = 43
        GroupControl15.Text = "Closure Style"
        GroupControl15.Visible = False
        XtraScrollableControl58.Appearance.BackColor = Color.White
        XtraScrollableControl58.Appearance.Options.UseBackColor = True
        XtraScrollableControl58.Controls.Add(chkBClosureStyle)
        XtraScrollableControl58.Controls.Add(chkFClosureStyle)
        XtraScrollableControl58.Dock = DockStyle.Fill
        XtraScrollableControl58.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl58.Location = New Point(2, 22)
        XtraScrollableControl58.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl58.Name = "XtraScrollableControl58"
        XtraScrollableControl58.Size = New Size(130, 67)
        XtraScrollableControl58.TabIndex = 0
        chkBClosureStyle.Location = New Point(8, 39)
        chkBClosureStyle.Name = "chkBClosureStyle"
        chkBClosureStyle.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkBClosureStyle.Properties.Appearance.Options.UseFont = True
        chkBClosureStyle.Properties.Caption = "Split Back"
        chkBClosureStyle.Size = New Size(104, 19)
        chkBClosureStyle.TabIndex = 1
        chkFClosureStyle.Enabled = False
        chkFClosureStyle.Location = New Point(8, 12)
        chkFClosureStyle.Name = "chkFClosureStyle"
        chkFClosureStyle.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkFClosureStyle.Properties.Appearance.Options.UseFont = True
        chkFClosureStyle.Properties.Caption = "Split Front"
        chkFClosureStyle.Size = New Size(101, 19)
        chkFClosureStyle.TabIndex = 0
        optClosure6.Location = New Point(130, 220)
        optClosure6.Name = "optClosure6"
        optClosure6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optClosure6.Properties.Appearance.Options.UseFont = True
        optClosure6.Properties.Caption = "Back Button"
        optClosure6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure6.Properties.RadioGroupIndex = 1
        optClosure6.Size = New Size(105, 19)
        optClosure6.TabIndex = 3
        optClosure6.TabStop = False
        optClosure6.Tag = "6"
        optClosure6.Visible = False
        picFront.ImeMode = ImeMode.NoControl
        picFront.Location = New Point(450, 66)
        picFront.Name = "picFront"
        picFront.Size = New Size(80, 19)
        picFront.SizeMode = PictureBoxSizeMode.Zoom
        picFront.TabIndex = 125
        picFront.TabStop = False
        picFront.Visible = False
        optClosure4.Location = New Point(130, 245)
        optClosure4.Name = "optClosure4"
        optClosure4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optClosure4.Properties.Appearance.Options.UseFont = True
        optClosure4.Properties.Caption = "Back Zipper"
        optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optClosure4.Properties.RadioGroupIndex = 1
        optClosure4.Size = New Size(105, 19)
        optClosure4.TabIndex = 7
        optClosure4.TabStop = False
        optClosure4.Tag = "4"
        optClosure4.Visible = False
        chkSleeveCasing.Enabled = False
    End Sub
End Class
