Partial Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'XtraScrollableControl41
        '
        XtraScrollableControl41.Size = New System.Drawing.Size(205, 115)
        XtraScrollableControl41.TabIndex = 0
        '
        'cmbNeckPoint
        '
        Me.cmbNeckPoint.Location = New System.Drawing.Point(117, 88)
        Me.cmbNeckPoint.Name = "cmbNeckPoint"
        Me.cmbNeckPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckPoint.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckPoint.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckPoint.TabIndex = 32
        '
        'cmbNeckWidth
        '
        Me.cmbNeckWidth.Location = New System.Drawing.Point(117, 62)
        Me.cmbNeckWidth.Name = "cmbNeckWidth"
        Me.cmbNeckWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckWidth.TabIndex = 31
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(117, 37)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBNeckDepth.TabIndex = 30
        '
        'LabelControl57
        '
        LabelControl57.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl57.Appearance.Options.UseFont = True
        LabelControl57.Location = New System.Drawing.Point(9, 91)
        LabelControl57.Name = "LabelControl57"
        LabelControl57.Size = New System.Drawing.Size(65, 13)
        LabelControl57.TabIndex = 26
        LabelControl57.Text = "Neck Point:"
        '
        'LabelControl58
        '
        LabelControl58.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl58.Appearance.Options.UseFont = True
        LabelControl58.Location = New System.Drawing.Point(9, 65)
        LabelControl58.Name = "LabelControl58"
        LabelControl58.Size = New System.Drawing.Size(69, 13)
        LabelControl58.TabIndex = 25
        LabelControl58.Text = "Neck Width:"
        '
        'LabelControl59
        '
        LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Location = New System.Drawing.Point(8, 40)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New System.Drawing.Size(103, 13)
        LabelControl59.TabIndex = 24
        LabelControl59.Text = "Back Neck Depth:"
        '
        'LabelControl60
        '
        LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New System.Drawing.Point(8, 14)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New System.Drawing.Size(104, 13)
        LabelControl60.TabIndex = 23
        LabelControl60.Text = "Front Neck Depth:"
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.EditValue = ""
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(117, 11)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFNeckDepth.TabIndex = 22
        '
        'GroupControl37
        '
        GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        GroupControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl37.Appearance.Options.UseBackColor = True
        GroupControl37.Appearance.Options.UseFont = True
        GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl37.AppearanceCaption.Options.UseFont = True
        GroupControl37.Controls.Add(XtraScrollableControl36)
        GroupControl37.Location = New System.Drawing.Point(209, 319)
        GroupControl37.Name = "GroupControl37"
        GroupControl37.Size = New System.Drawing.Size(198, 63)
        GroupControl37.TabIndex = 22
        GroupControl37.Text = "Leotard Crotch Width"
        '
        'XtraScrollableControl36
        '
        XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl36.Appearance.Options.UseBackColor = True
        XtraScrollableControl36.Controls.Add(Me.cmbCrotchWidth)
        XtraScrollableControl36.Controls.Add(LabelControl96)
        XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl36.Name = "XtraScrollableControl36"
        XtraScrollableControl36.Size = New System.Drawing.Size(194, 39)
        XtraScrollableControl36.TabIndex = 0
        '
        'cmbCrotchWidth
        '
        Me.cmbCrotchWidth.Enabled = False
        Me.cmbCrotchWidth.Location = New System.Drawing.Point(117, 10)
        Me.cmbCrotchWidth.Name = "cmbCrotchWidth"
        Me.cmbCrotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCrotchWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCrotchWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCrotchWidth.TabIndex = 45
        '
        'LabelControl96
        '
        LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl96.Appearance.Options.UseFont = True
        LabelControl96.Location = New System.Drawing.Point(14, 13)
        LabelControl96.Name = "LabelControl96"
        LabelControl96.Size = New System.Drawing.Size(74, 13)
        LabelControl96.TabIndex = 44
        LabelControl96.Text = "Crotch Width"
        '
        'GroupControl36
        '
        GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        GroupControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.Appearance.Options.UseFont = True
        GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(XtraScrollableControl35)
        GroupControl36.Location = New System.Drawing.Point(6, 380)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New System.Drawing.Size(196, 99)
        GroupControl36.TabIndex = 20
        GroupControl36.Text = "Dart Lengths"
        '
        'XtraScrollableControl35
        '
        XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(Me.cmbBLDartLength)
        XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        XtraScrollableControl35.Controls.Add(LabelControl45)
        XtraScrollableControl35.Controls.Add(LabelControl47)
        XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New System.Drawing.Size(192, 75)
        XtraScrollableControl35.TabIndex = 0
        '
        'cmbBLDartLength
        '
        Me.cmbBLDartLength.Enabled = False
        Me.cmbBLDartLength.Location = New System.Drawing.Point(117, 38)
        Me.cmbBLDartLength.Name = "cmbBLDartLength"
        Me.cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBLDartLength.TabIndex = 32
        '
        'cmbFLDartLength
        '
        Me.cmbFLDartLength.Enabled = False
        Me.cmbFLDartLength.Location = New System.Drawing.Point(117, 12)
        Me.cmbFLDartLength.Name = "cmbFLDartLength"
        Me.cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFLDartLength.TabIndex = 30
        '
        'LabelControl45
        '
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New System.Drawing.Point(9, 41)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(71, 13)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Lower Back:"
        '
        'LabelControl47
        '
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(8, 15)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(72, 13)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Lower Front:"
        '
        'GroupControl2
        '
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.Appearance.Options.UseFont = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New System.Drawing.Point(209, 13)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(198, 300)
        GroupControl2.TabIndex = 19
        GroupControl2.Text = "Settings"
        '
        'XtraScrollableControl49
        '
        XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(Me.cmbHipDepth)
        XtraScrollableControl49.Controls.Add(LabelControl79)
        XtraScrollableControl49.Controls.Add(Me.cmbBCrotchExt)
        XtraScrollableControl49.Controls.Add(Me.cmbFCrotchExt)
        XtraScrollableControl49.Controls.Add(Me.cmbHipShape)
        XtraScrollableControl49.Controls.Add(Me.cmbSsDrop)
        XtraScrollableControl49.Controls.Add(Me.cmbLowWaist)
        XtraScrollableControl49.Controls.Add(Me.cmbCbDrop)
        XtraScrollableControl49.Controls.Add(Me.cmbCfDrop)
        XtraScrollableControl49.Controls.Add(LabelControl64)
        XtraScrollableControl49.Controls.Add(LabelControl71)
        XtraScrollableControl49.Controls.Add(LabelControl72)
        XtraScrollableControl49.Controls.Add(LabelControl73)
        XtraScrollableControl49.Controls.Add(LabelControl74)
        XtraScrollableControl49.Controls.Add(LabelControl86)
        XtraScrollableControl49.Controls.Add(LabelControl87)
        XtraScrollableControl49.Controls.Add(LabelControl88)
        XtraScrollableControl49.Controls.Add(Me.cmbSsMove)
        XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(194, 276)
        XtraScrollableControl49.TabIndex = 0
        '
        'cmbHipDepth
        '
        Me.cmbHipDepth.Enabled = False
        Me.cmbHipDepth.Location = New System.Drawing.Point(117, 238)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipDepth.TabIndex = 37
        '
        'LabelControl79
        '
        LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(8, 241)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(61, 13)
        LabelControl79.TabIndex = 36
        LabelControl79.Text = "Hip Depth:"
        '
        'cmbBCrotchExt
        '
        Me.cmbBCrotchExt.Enabled = False
        Me.cmbBCrotchExt.Location = New System.Drawing.Point(118, 151)
        Me.cmbBCrotchExt.Name = "cmbBCrotchExt"
        Me.cmbBCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        Me.cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBCrotchExt.Size = New System.Drawing.Size(63, 20)
        Me.cmbBCrotchExt.TabIndex = 34
        '
        'cmbFCrotchExt
        '
        Me.cmbFCrotchExt.Enabled = False
        Me.cmbFCrotchExt.Location = New System.Drawing.Point(118, 126)
        Me.cmbFCrotchExt.Name = "cmbFCrotchExt"
        Me.cmbFCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        Me.cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFCrotchExt.Size = New System.Drawing.Size(63, 20)
        Me.cmbFCrotchExt.TabIndex = 33
        '
        'cmbHipShape
        '
        Me.cmbHipShape.Enabled = False
        Me.cmbHipShape.Location = New System.Drawing.Point(118, 212)
        Me.cmbHipShape.Name = "cmbHipShape"
        Me.cmbHipShape.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipShape.Properties.Appearance.Options.UseFont = True
        Me.cmbHipShape.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipShape.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipShape.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipShape.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipShape.TabIndex = 32
        '
        'cmbSsDrop
        '
        Me.cmbSsDrop.Enabled = False
        Me.cmbSsDrop.Location = New System.Drawing.Point(118, 94)
        Me.cmbSsDrop.Name = "cmbSsDrop"
        Me.cmbSsDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSsDrop.Properties.Appearance.Options.UseFont = True
        Me.cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSsDrop.Size = New System.Drawing.Size(63, 20)
        Me.cmbSsDrop.TabIndex = 32
        '
        'cmbLowWaist
        '
        Me.cmbLowWaist.Enabled = False
        Me.cmbLowWaist.Location = New System.Drawing.Point(118, 186)
        Me.cmbLowWaist.Name = "cmbLowWaist"
        Me.cmbLowWaist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLowWaist.Properties.Appearance.Options.UseFont = True
        Me.cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLowWaist.Size = New System.Drawing.Size(63, 20)
        Me.cmbLowWaist.TabIndex = 31
        '
        'cmbCbDrop
        '
        Me.cmbCbDrop.Enabled = False
        Me.cmbCbDrop.Location = New System.Drawing.Point(118, 68)
        Me.cmbCbDrop.Name = "cmbCbDrop"
        Me.cmbCbDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCbDrop.Properties.Appearance.Options.UseFont = True
        Me.cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCbDrop.Size = New System.Drawing.Size(63, 20)
        Me.cmbCbDrop.TabIndex = 31
        '
        'cmbCfDrop
        '
        Me.cmbCfDrop.Enabled = False
        Me.cmbCfDrop.Location = New System.Drawing.Point(118, 43)
        Me.cmbCfDrop.Name = "cmbCfDrop"
        Me.cmbCfDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfDrop.Properties.Appearance.Options.UseFont = True
        Me.cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfDrop.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfDrop.TabIndex = 30
        '
        'LabelControl64
        '
        LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl64.Appearance.Options.UseFont = True
        LabelControl64.Location = New System.Drawing.Point(9, 154)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(97, 13)
        LabelControl64.TabIndex = 28
        LabelControl64.Text = "Back Crotch Ext:"
        '
        'LabelControl71
        '
        LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New System.Drawing.Point(9, 215)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New System.Drawing.Size(63, 13)
        LabelControl71.TabIndex = 26
        LabelControl71.Text = "Hip Shape:"
        '
        'LabelControl72
        '
        LabelControl72.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.Location = New System.Drawing.Point(9, 129)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(98, 13)
        LabelControl72.TabIndex = 27
        LabelControl72.Text = "Front Crotch Ext:"
        '
        'LabelControl73
        '
        LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New System.Drawing.Point(7, 189)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New System.Drawing.Size(97, 13)
        LabelControl73.TabIndex = 25
        LabelControl73.Text = "Skirt/Pant Waist:"
        '
        'LabelControl74
        '
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(9, 97)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(98, 13)
        LabelControl74.TabIndex = 26
        LabelControl74.Text = "Side/Waist Drop:"
        '
        'LabelControl86
        '
        LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.Location = New System.Drawing.Point(9, 71)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New System.Drawing.Size(89, 13)
        LabelControl86.TabIndex = 25
        LabelControl86.Text = "Cb/Waist Drop:"
        '
        'LabelControl87
        '
        LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New System.Drawing.Point(8, 46)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(86, 13)
        LabelControl87.TabIndex = 24
        LabelControl87.Text = "Cf/Waist Drop:"
        '
        'LabelControl88
        '
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(8, 16)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(95, 13)
        LabelControl88.TabIndex = 23
        LabelControl88.Text = "Sideseam Move:"
        '
        'cmbSsMove
        '
        Me.cmbSsMove.Enabled = False
        Me.cmbSsMove.Location = New System.Drawing.Point(118, 13)
        Me.cmbSsMove.Name = "cmbSsMove"
        Me.cmbSsMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSsMove.Properties.Appearance.Options.UseFont = True
        Me.cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSsMove.Size = New System.Drawing.Size(63, 20)
        Me.cmbSsMove.TabIndex = 22
        '
        'GroupControl44
        '
        GroupControl44.Appearance.BackColor = System.Drawing.Color.White
        GroupControl44.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.Appearance.Options.UseFont = True
        GroupControl44.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(6, 81)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(196, 141)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        '
        'XtraScrollableControl43
        '
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(Me.cmbCrotchEase)
        XtraScrollableControl43.Controls.Add(LabelControl2)
        XtraScrollableControl43.Controls.Add(Me.cmbHipEase)
        XtraScrollableControl43.Controls.Add(Me.cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(Me.cmbChestEase)
        XtraScrollableControl43.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(192, 117)
        XtraScrollableControl43.TabIndex = 0
        '
        'cmbCrotchEase
        '
        Me.cmbCrotchEase.Enabled = False
        Me.cmbCrotchEase.Location = New System.Drawing.Point(117, 83)
        Me.cmbCrotchEase.Name = "cmbCrotchEase"
        Me.cmbCrotchEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        Me.cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCrotchEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbCrotchEase.TabIndex = 33
        '
        'LabelControl2
        '
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(9, 86)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(74, 13)
        LabelControl2.TabIndex = 32
        LabelControl2.Text = "Crotch Ease:"
        '
        'cmbHipEase
        '
        Me.cmbHipEase.Location = New System.Drawing.Point(117, 57)
        Me.cmbHipEase.Name = "cmbHipEase"
        Me.cmbHipEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipEase.Properties.Appearance.Options.UseFont = True
        Me.cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipEase.TabIndex = 31
        '
        'cmbWaistEase
        '
        Me.cmbWaistEase.Location = New System.Drawing.Point(117, 32)
        Me.cmbWaistEase.Name = "cmbWaistEase"
        Me.cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWaistEase.Properties.Appearance.Options.UseFont = True
        Me.cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbWaistEase.TabIndex = 30
        '
        'LabelControl68
        '
        LabelControl68.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New System.Drawing.Point(9, 60)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        '
        'LabelControl69
        '
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(8, 35)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        '
        'LabelControl70
        '
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(8, 9)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(69, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest Ease:"
        '
        'cmbChestEase
        '
        Me.cmbChestEase.Location = New System.Drawing.Point(117, 6)
        Me.cmbChestEase.Name = "cmbChestEase"
        Me.cmbChestEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChestEase.Properties.Appearance.Options.UseFont = True
        Me.cmbChestEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbChestEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbChestEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbChestEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbChestEase.TabIndex = 22
        '
        'GroupControl43
        '
        GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        GroupControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.Appearance.Options.UseFont = True
        GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(6, 13)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(196, 62)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        '
        'XtraScrollableControl42
        '
        XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(Me.cmbSeams)
        XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New System.Drawing.Size(192, 38)
        XtraScrollableControl42.TabIndex = 0
        '
        'LabelControl67
        '
        LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(8, 9)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(117, 6)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSeams.Properties.Appearance.Options.UseFont = True
        Me.cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSeams.Size = New System.Drawing.Size(63, 20)
        Me.cmbSeams.TabIndex = 22
        '
        'GroupControl45
        '
        GroupControl45.Appearance.BackColor = System.Drawing.Color.White
        GroupControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl45.Appearance.Options.UseBackColor = True
        GroupControl45.Appearance.Options.UseFont = True
        GroupControl45.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl45.AppearanceCaption.Options.UseFont = True
        GroupControl45.Controls.Add(XtraScrollableControl44)
        GroupControl45.Location = New System.Drawing.Point(6, 228)
        GroupControl45.Name = "GroupControl45"
        GroupControl45.Size = New System.Drawing.Size(196, 148)
        GroupControl45.TabIndex = 11
        GroupControl45.Text = "Top Adjustments"
        '
        'XtraScrollableControl44
        '
        XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl44.Appearance.Options.UseBackColor = True

    End Sub

End Class
