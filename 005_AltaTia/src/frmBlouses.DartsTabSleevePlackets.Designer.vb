Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.optStyle1.Size = New System.Drawing.Size(110, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        Me.tabDarts.Controls.Add(Me.GroupControl10)
        Me.tabDarts.Controls.Add(Me.GroupControl36)
        Me.tabDarts.Controls.Add(Me.GroupControl37)
        Me.tabDarts.Controls.Add(Me.grpUBDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl4)
        Me.tabDarts.Controls.Add(Me.grpUFDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl17)
        Me.tabDarts.Controls.Add(Me.GroupControl16)
        Me.tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDarts.Name = "tabDarts"
        Me.tabDarts.Size = New System.Drawing.Size(815, 714)
        Me.tabDarts.Text = "Darts"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl34)
        Me.GroupControl10.Location = New System.Drawing.Point(373, 86)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(208, 97)
        Me.GroupControl10.TabIndex = 18
        Me.GroupControl10.Text = "Torso Dart Position"
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cmbBTorsoDartPos)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl34.Controls.Add(Me.cmbFTorsoDartPos)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl50)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(204, 73)
        Me.XtraScrollableControl34.TabIndex = 0
        '
        'cmbBTorsoDartPos
        '
        Me.cmbBTorsoDartPos.Location = New System.Drawing.Point(119, 37)
        Me.cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
        Me.cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbBTorsoDartPos.TabIndex = 41
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(9, 40)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl39.TabIndex = 39
        Me.LabelControl39.Text = "1st Back Dart"
        '
        'cmbFTorsoDartPos
        '
        Me.cmbFTorsoDartPos.Location = New System.Drawing.Point(119, 11)
        Me.cmbFTorsoDartPos.Name = "cmbFTorsoDartPos"
        Me.cmbFTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFTorsoDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbFTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbFTorsoDartPos.TabIndex = 34
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(9, 15)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl50.TabIndex = 28
        Me.LabelControl50.Text = "1st Front Dart:"
        '
        'GroupControl36
        '
        Me.GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl36.Appearance.Options.UseBackColor = True
        Me.GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl36.AppearanceCaption.Options.UseFont = True
        Me.GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        Me.GroupControl36.Location = New System.Drawing.Point(373, 189)
        Me.GroupControl36.Name = "GroupControl36"
        Me.GroupControl36.Size = New System.Drawing.Size(208, 139)
        Me.GroupControl36.TabIndex = 17
        Me.GroupControl36.Text = "Dart Lengths"
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBLDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBUDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFUDartLength)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(204, 115)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'cmbBLDartLength
        '
        Me.cmbBLDartLength.Location = New System.Drawing.Point(119, 83)
        Me.cmbBLDartLength.Name = "cmbBLDartLength"
        Me.cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBLDartLength.TabIndex = 32
        '
        'cmbBUDartLength
        '
        Me.cmbBUDartLength.Location = New System.Drawing.Point(119, 57)
        Me.cmbBUDartLength.Name = "cmbBUDartLength"
        Me.cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBUDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBUDartLength.TabIndex = 31
        '
        'cmbFLDartLength
        '
        Me.cmbFLDartLength.Location = New System.Drawing.Point(119, 32)
        Me.cmbFLDartLength.Name = "cmbFLDartLength"
        Me.cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFLDartLength.TabIndex = 30
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Location = New System.Drawing.Point(9, 86)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl45.TabIndex = 26
        Me.LabelControl45.Text = "Lower Back:"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Location = New System.Drawing.Point(9, 60)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl46.TabIndex = 25
        Me.LabelControl46.Text = "Upper Back:"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(8, 35)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl47.TabIndex = 24
        Me.LabelControl47.Text = "Lower Front:"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl48.TabIndex = 23
        Me.LabelControl48.Text = "Upper Front:"
        '
        'cmbFUDartLength
        '
        Me.cmbFUDartLength.Location = New System.Drawing.Point(119, 6)
        Me.cmbFUDartLength.Name = "cmbFUDartLength"
        Me.cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFUDartLength.TabIndex = 22
        '
        'GroupControl37
        '
        Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl37.Appearance.Options.UseBackColor = True
        Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.AppearanceCaption.Options.UseFont = True
        Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        Me.GroupControl37.Location = New System.Drawing.Point(373, 10)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(208, 70)
        Me.GroupControl37.TabIndex = 16
        Me.GroupControl37.Text = "Dart Position"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl38)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(204, 46)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmbShoulderDartPos
        '
        Me.cmbShoulderDartPos.Location = New System.Drawing.Point(119, 8)
        Me.cmbShoulderDartPos.Name = "cmbShoulderDartPos"
        Me.cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbShoulderDartPos.TabIndex = 40
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(9, 13)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl38.TabIndex = 39
        Me.LabelControl38.Text = "Shoulder Dart:"
        '
        'grpUBDarts
        '
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        Me.grpUBDarts.Location = New System.Drawing.Point(10, 140)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(160, 124)
        Me.grpUBDarts.TabIndex = 9
        Me.grpUBDarts.Text = "Back Styleline"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts2)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts0)
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(156, 100)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optBDarts2
        '
        Me.optBDarts2.Location = New System.Drawing.Point(10, 63)
        Me.optBDarts2.Name = "optBDarts2"
        Me.optBDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBDarts2.Properties.Caption = "Armscye Princess"
        Me.optBDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts2.Properties.RadioGroupIndex = 1
        Me.optBDarts2.Size = New System.Drawing.Size(125, 19)
        Me.optBDarts2.TabIndex = 2
        Me.optBDarts2.TabStop = False
        Me.optBDarts2.Tag = "2"
        '
        'optBDarts1
        '
        Me.optBDarts1.Location = New System.Drawing.Point(10, 36)
        Me.optBDarts1.Name = "optBDarts1"
        Me.optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBDarts1.Properties.Caption = "Shoulder Princess"
        Me.optBDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts1.Properties.RadioGroupIndex = 1
        Me.optBDarts1.Size = New System.Drawing.Size(125, 19)
        Me.optBDarts1.TabIndex = 1
        Me.optBDarts1.TabStop = False
        Me.optBDarts1.Tag = "1"
        '
        'optBDarts0
        '
        Me.optBDarts0.EditValue = True
        Me.optBDarts0.Location = New System.Drawing.Point(10, 9)
        Me.optBDarts0.Name = "optBDarts0"
        Me.optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBDarts0.Properties.Caption = "No Styleline"
        Me.optBDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts0.Properties.RadioGroupIndex = 1
        Me.optBDarts0.Size = New System.Drawing.Size(125, 19)
        Me.optBDarts0.TabIndex = 0
        Me.optBDarts0.Tag = "0"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl50)
        Me.GroupControl4.Location = New System.Drawing.Point(186, 211)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl4.TabIndex = 15
        Me.GroupControl4.Text = "Waist Pleats"
        '
        'XtraScrollableControl50
        '
        Me.XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl50.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl50.Controls.Add(Me.chkBWaistPleats)
        Me.XtraScrollableControl50.Controls.Add(Me.chkFWaistPleats)
        Me.XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl50.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl50.Name = "XtraScrollableControl50"
        Me.XtraScrollableControl50.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl50.TabIndex = 0
        '
        'chkBWaistPleats
        '
        Me.chkBWaistPleats.Location = New System.Drawing.Point(15, 31)
        Me.chkBWaistPleats.Name = "chkBWaistPleats"
        Me.chkBWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBWaistPleats.Properties.Appearance.Options.UseFont = True
        Me.chkBWaistPleats.Properties.Caption = "Back Waist"
        Me.chkBWaistPleats.Size = New System.Drawing.Size(104, 19)
        Me.chkBWaistPleats.TabIndex = 1
        '
        'chkFWaistPleats
        '
        Me.chkFWaistPleats.Location = New System.Drawing.Point(15, 6)
        Me.chkFWaistPleats.Name = "chkFWaistPleats"
        Me.chkFWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFWaistPleats.Properties.Appearance.Options.UseFont = True
        Me.chkFWaistPleats.Properties.Caption = "Front Waist"
        Me.chkFWaistPleats.Size = New System.Drawing.Size(101, 19)
        Me.chkFWaistPleats.TabIndex = 0
        '
        'grpUFDarts
        '
        Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUFDarts.Appearance.Options.UseBackColor = True
        Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUFDarts.Controls.Add(Me.optFDarts15)
        Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl8)
        Me.grpUFDarts.Controls.Add(Me.optFDarts14)
        Me.grpUFDarts.Location = New System.Drawing.Point(10, 10)
        Me.grpUFDarts.Name = "grpUFDarts"
        Me.grpUFDarts.Size = New System.Drawing.Size(160, 124)
        Me.grpUFDarts.TabIndex = 8
        Me.grpUFDarts.Text = "Front Styleline"
        '
        'optFDarts15
        '
        Me.optFDarts15.Location = New System.Drawing.Point(7, 325)
        Me.optFDarts15.Name = "optFDarts15"
        Me.optFDarts15.Properties.Caption = "Intersecting"
        Me.optFDarts15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts15.Properties.RadioGroupIndex = 1
        Me.optFDarts15.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts15.TabIndex = 18
        Me.optFDarts15.TabStop = False
        Me.optFDarts15.Tag = "15"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts2)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts1)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts0)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(156, 100)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optFDarts2
        '
        Me.optFDarts2.Location = New System.Drawing.Point(10, 63)
        Me.optFDarts2.Name = "optFDarts2"
        Me.optFDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFDarts2.Properties.Caption = "Armscye Princess"
        Me.optFDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts2.Properties.RadioGroupIndex = 1
        Me.optFDarts2.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts2.TabIndex = 2
        Me.optFDarts2.TabStop = False
        Me.optFDarts2.Tag = "2"
        '
        'optFDarts1
        '
        Me.optFDarts1.Location = New System.Drawing.Point(10, 36)
        Me.optFDarts1.Name = "optFDarts1"
        Me.optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFDarts1.Properties.Caption = "Shoulder Princess"
        Me.optFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts1.Properties.RadioGroupIndex = 1
        Me.optFDarts1.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts1.TabIndex = 1
        Me.optFDarts1.TabStop = False
        Me.optFDarts1.Tag = "1"
        '
        'optFDarts0
        '
        Me.optFDarts0.EditValue = True
        Me.optFDarts0.Location = New System.Drawing.Point(10, 10)
        Me.optFDarts0.Name = "optFDarts0"
        Me.optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFDarts0.Properties.Caption = "No Styleline"
        Me.optFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts0.Properties.RadioGroupIndex = 1
        Me.optFDarts0.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts0.TabIndex = 0
        Me.optFDarts0.Tag = "0"
        '
        'optFDarts14
        '
        Me.optFDarts14.Location = New System.Drawing.Point(7, 306)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts14.TabIndex = 17
        Me.optFDarts14.TabStop = False
        Me.optFDarts14.Tag = "14"
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl17.Location = New System.Drawing.Point(186, 108)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl17.TabIndex = 4
        Me.GroupControl17.Text = "Back Torso Darts"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts1)
        Me.XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts0)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'optBTorsoDarts1
        '
        Me.optBTorsoDarts1.Location = New System.Drawing.Point(15, 31)
        Me.optBTorsoDarts1.Name = "optBTorsoDarts1"
        Me.optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optBTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts1.TabIndex = 1
        Me.optBTorsoDarts1.TabStop = False
        Me.optBTorsoDarts1.Tag = "1"
        '
        'optBTorsoDarts0
        '
        Me.optBTorsoDarts0.EditValue = True
        Me.optBTorsoDarts0.Location = New System.Drawing.Point(15, 5)
        Me.optBTorsoDarts0.Name = "optBTorsoDarts0"
        Me.optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optBTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optBTorsoDarts0.TabIndex = 0
        Me.optBTorsoDarts0.Tag = "0"
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(186, 10)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl16.TabIndex = 3
        Me.GroupControl16.Text = "Front Torso Darts"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts1)
        Me.XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts0)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optFTorsoDarts1
        '
        Me.optFTorsoDarts1.Location = New System.Drawing.Point(15, 36)
        Me.optFTorsoDarts1.Name = "optFTorsoDarts1"
        Me.optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts1.Properties.Caption = "1 Dart"
        Me.optFTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFTorsoDarts1.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts1.TabIndex = 1
        Me.optFTorsoDarts1.TabStop = False
        Me.optFTorsoDarts1.Tag = "1"
        '
        'optFTorsoDarts0
        '
        Me.optFTorsoDarts0.EditValue = True
        Me.optFTorsoDarts0.Location = New System.Drawing.Point(15, 8)
        Me.optFTorsoDarts0.Name = "optFTorsoDarts0"
        Me.optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFTorsoDarts0.Properties.Caption = "0 Darts"
        Me.optFTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFTorsoDarts0.Properties.RadioGroupIndex = 1
        Me.optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optFTorsoDarts0.TabIndex = 0
        Me.optFTorsoDarts0.Tag = "0"
        '
        'tabSleeve
        '
        Me.tabSleeve.Controls.Add(Me.grpSlvPlacket)
        Me.tabSleeve.Controls.Add(Me.grpSlvGodet)
        Me.tabSleeve.Controls.Add(Me.grpSlvRaglan)
        Me.tabSleeve.Controls.Add(Me.grpSlvLength)
        Me.tabSleeve.Controls.Add(Me.grpSlvHemShape)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.optSleeve9)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(815, 714)
        Me.tabSleeve.Text = "Sleeve"
        '
        'grpSlvPlacket
        '
        Me.grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvPlacket.Appearance.Options.UseBackColor = True
        Me.grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        Me.grpSlvPlacket.Controls.Add(Me.XtraScrollableControl23)
        Me.grpSlvPlacket.Location = New System.Drawing.Point(563, 414)
        Me.grpSlvPlacket.Name = "grpSlvPlacket"
        Me.grpSlvPlacket.Size = New System.Drawing.Size(175, 120)
        Me.grpSlvPlacket.TabIndex = 20
        Me.grpSlvPlacket.Text = "Plackets"
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket2)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket1)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket0)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(171, 96)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'optPlacket2
        '
        Me.optPlacket2.Enabled = False
        Me.optPlacket2.Location = New System.Drawing.Point(15, 70)
        Me.optPlacket2.Name = "optPlacket2"
        Me.optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket2.Properties.Appearance.Options.UseFont = True
        Me.optPlacket2.Properties.Caption = "Bias Bound"
        Me.optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket2.Properties.RadioGroupIndex = 1
        Me.optPlacket2.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket2.TabIndex = 2
        Me.optPlacket2.TabStop = False
        Me.optPlacket2.Tag = "2"
        '
        'optPlacket1
        '
        Me.optPlacket1.Enabled = False
        Me.optPlacket1.Location = New System.Drawing.Point(15, 42)
        Me.optPlacket1.Name = "optPlacket1"
        Me.optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket1.Properties.Appearance.Options.UseFont = True
        Me.optPlacket1.Properties.Caption = "Tailored"
        Me.optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket1.Properties.RadioGroupIndex = 1
        Me.optPlacket1.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket1.TabIndex = 1
        Me.optPlacket1.TabStop = False
        Me.optPlacket1.Tag = "1"
        '
        'optPlacket0
        '
        Me.optPlacket0.EditValue = True
        Me.optPlacket0.Location = New System.Drawing.Point(15, 14)
        Me.optPlacket0.Name = "optPlacket0"
        Me.optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket0.Properties.Appearance.Options.UseFont = True
        Me.optPlacket0.Properties.Caption = "No Placket"
        Me.optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket0.Properties.RadioGroupIndex = 1
        Me.optPlacket0.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket0.TabIndex = 0
        Me.optPlacket0.Tag = "0"
        '
        'grpSlvGodet
        '
        Me.grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvGodet.Appearance.Options.UseBackColor = True
        Me.grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvGodet.AppearanceCaption.Options.UseFont = True
        Me.grpSlvGodet.Controls.Add(Me.XtraScrollableControl21)
        Me.grpSlvGodet.Location = New System.Drawing.Point(157, 469)
        Me.grpSlvGodet.Name = "grpSlvGodet"
        Me.grpSlvGodet.Size = New System.Drawing.Size(124, 118)
        Me.grpSlvGodet.TabIndex = 19
        Me.grpSlvGodet.Text = "Godet Style"
        '
        'XtraScrollableControl21
        '
        Me.XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl21.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet3)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet2)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet1)
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(120, 94)
        Me.XtraScrollableControl21.TabIndex = 0
        '
        'optSleeveGodet3
        '
        Me.optSleeveGodet3.Enabled = False
        Me.optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        Me.optSleeveGodet3.Name = "optSleeveGodet3"
        Me.optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet3.Properties.Caption = "Circle"
        Me.optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet3.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet3.TabIndex = 2
        Me.optSleeveGodet3.TabStop = False
        Me.optSleeveGodet3.Tag = "3"
        '
        'optSleeveGodet2
        '
        Me.optSleeveGodet2.Enabled = False
        Me.optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        Me.optSleeveGodet2.Name = "optSleeveGodet2"
        Me.optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet2.Properties.Caption = "Semi-Circle"
        Me.optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet2.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet2.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet2.TabIndex = 1
        Me.optSleeveGodet2.TabStop = False
        Me.optSleeveGodet2.Tag = "2"
        '
        'optSleeveGodet1
        '
        Me.optSleeveGodet1.EditValue = True
        Me.optSleeveGodet1.Enabled = False
        Me.optSleeveGodet1.Location = New System.Drawing.Point(10, 8)
        Me.optSleeveGodet1.Name = "optSleeveGodet1"
        Me.optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet1.Properties.Caption = "Triangle"
        Me.optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet1.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet1.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet1.TabIndex = 0
        Me.optSleeveGodet1.Tag = "1"
        '
        'grpSlvRaglan
        '
        Me.grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvRaglan.Appearance.Options.UseBackColor = True
        Me.grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvRaglan.AppearanceCaption.Options.UseFont = True

    End Sub
End Class
