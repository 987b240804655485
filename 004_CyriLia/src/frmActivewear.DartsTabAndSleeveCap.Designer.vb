Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(128, 139)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.EditValue = True
        Me.optClosure0.Location = New System.Drawing.Point(10, 9)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optClosure0.TabIndex = 1
        Me.optClosure0.Tag = "0"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(10, 87)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Back Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(105, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure7
        '
        Me.optClosure7.Location = New System.Drawing.Point(10, 112)
        Me.optClosure7.Name = "optClosure7"
        Me.optClosure7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure7.Properties.Appearance.Options.UseFont = True
        Me.optClosure7.Properties.Caption = "Front Opening"
        Me.optClosure7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure7.Properties.RadioGroupIndex = 1
        Me.optClosure7.Size = New System.Drawing.Size(105, 19)
        Me.optClosure7.TabIndex = 144
        Me.optClosure7.TabStop = False
        Me.optClosure7.Tag = "7"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(10, 61)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Front Zipper"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(105, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure1
        '
        Me.optClosure1.Location = New System.Drawing.Point(10, 35)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Front Button"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(105, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        '
        'tabDarts
        '
        Me.tabDarts.Controls.Add(Me.cmbBLDartLength)
        Me.tabDarts.Controls.Add(Me.optBDarts4)
        Me.tabDarts.Controls.Add(Me.cmbFLDartLength)
        Me.tabDarts.Controls.Add(Me.optFDarts5)
        Me.tabDarts.Controls.Add(Me.optFDarts6)
        Me.tabDarts.Controls.Add(Me.LabelControl19)
        Me.tabDarts.Controls.Add(Me.GroupControl3)
        Me.tabDarts.Controls.Add(Me.GroupControl37)
        Me.tabDarts.Controls.Add(Me.LabelControl47)
        Me.tabDarts.Controls.Add(Me.GroupControl36)
        Me.tabDarts.Controls.Add(Me.grpUBDarts)
        Me.tabDarts.Controls.Add(Me.grpUFDarts)
        Me.tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDarts.Name = "tabDarts"
        Me.tabDarts.Size = New System.Drawing.Size(855, 725)
        Me.tabDarts.Text = "Styleline"
        '
        'optBDarts4
        '
        Me.optBDarts4.Location = New System.Drawing.Point(397, 382)
        Me.optBDarts4.Name = "optBDarts4"
        Me.optBDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts4.Properties.Appearance.Options.UseFont = True
        Me.optBDarts4.Properties.Caption = "Princess Panel"
        Me.optBDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts4.Properties.RadioGroupIndex = 1
        Me.optBDarts4.Size = New System.Drawing.Size(124, 19)
        Me.optBDarts4.TabIndex = 2
        Me.optBDarts4.TabStop = False
        Me.optBDarts4.Tag = "4"
        Me.optBDarts4.Visible = False
        '
        'optFDarts5
        '
        Me.optFDarts5.Location = New System.Drawing.Point(397, 357)
        Me.optFDarts5.Name = "optFDarts5"
        Me.optFDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts5.Properties.Appearance.Options.UseFont = True
        Me.optFDarts5.Properties.Caption = "Princess Panel"
        Me.optFDarts5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts5.Properties.RadioGroupIndex = 1
        Me.optFDarts5.Size = New System.Drawing.Size(134, 19)
        Me.optFDarts5.TabIndex = 2
        Me.optFDarts5.TabStop = False
        Me.optFDarts5.Tag = "4"
        Me.optFDarts5.Visible = False
        '
        'optFDarts6
        '
        Me.optFDarts6.Name = "optFDarts6"
        Me.optFDarts6.Properties.Caption = "Cross Bodice"
        Me.optFDarts6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts6.Properties.RadioGroupIndex = 1
        Me.optFDarts6.Tag = "6"
        Me.optFDarts6.Visible = False
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl20)
        Me.GroupControl3.Location = New System.Drawing.Point(185, 229)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(184, 63)
        Me.GroupControl3.TabIndex = 136
        Me.GroupControl3.Text = "Dart Override"
        '
        'XtraScrollableControl20
        '
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.cmbDartOverride)
        Me.XtraScrollableControl20.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl20.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(180, 39)
        Me.XtraScrollableControl20.TabIndex = 0
        '
        'cmbDartOverride
        '
        Me.cmbDartOverride.Enabled = False
        Me.cmbDartOverride.Location = New System.Drawing.Point(106, 10)
        Me.cmbDartOverride.Name = "cmbDartOverride"
        Me.cmbDartOverride.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartOverride.Properties.Appearance.Options.UseFont = True
        Me.cmbDartOverride.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartOverride.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartOverride.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartOverride.Size = New System.Drawing.Size(63, 20)
        Me.cmbDartOverride.TabIndex = 45
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(14, 13)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl15.TabIndex = 44
        Me.LabelControl15.Text = "Dart Override:"
        '
        'GroupControl37
        '
        Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl37.Appearance.Options.UseBackColor = True
        Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.AppearanceCaption.Options.UseFont = True
        Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        Me.GroupControl37.Location = New System.Drawing.Point(185, 126)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(185, 90)
        Me.GroupControl37.TabIndex = 138
        Me.GroupControl37.Text = "Dart Position"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbBTorsoDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl17)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(181, 66)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmbBTorsoDartPos
        '
        Me.cmbBTorsoDartPos.Enabled = False
        Me.cmbBTorsoDartPos.Location = New System.Drawing.Point(98, 35)
        Me.cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
        Me.cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbBTorsoDartPos.TabIndex = 42
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(6, 38)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl16.TabIndex = 41
        Me.LabelControl16.Text = "1st Back Dart"
        '
        'cmbShoulderDartPos
        '
        Me.cmbShoulderDartPos.Enabled = False
        Me.cmbShoulderDartPos.Location = New System.Drawing.Point(98, 9)
        Me.cmbShoulderDartPos.Name = "cmbShoulderDartPos"
        Me.cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbShoulderDartPos.TabIndex = 40
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(6, 13)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl17.TabIndex = 39
        Me.LabelControl17.Text = "Shoulder Dart:"
        '
        'GroupControl36
        '
        Me.GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl36.Appearance.Options.UseBackColor = True
        Me.GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl36.AppearanceCaption.Options.UseFont = True
        Me.GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        Me.GroupControl36.Location = New System.Drawing.Point(185, 12)
        Me.GroupControl36.Name = "GroupControl36"
        Me.GroupControl36.Size = New System.Drawing.Size(185, 103)
        Me.GroupControl36.TabIndex = 137
        Me.GroupControl36.Text = "Dart Lengths"
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBUDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFUDartLength)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(181, 79)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'cmbBLDartLength
        '
        Me.cmbBLDartLength.Enabled = False
        Me.cmbBLDartLength.Location = New System.Drawing.Point(559, 244)
        Me.cmbBLDartLength.Name = "cmbBLDartLength"
        Me.cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBLDartLength.TabIndex = 32
        Me.cmbBLDartLength.Visible = False
        '
        'cmbBUDartLength
        '
        Me.cmbBUDartLength.Enabled = False
        Me.cmbBUDartLength.Location = New System.Drawing.Point(98, 37)
        Me.cmbBUDartLength.Name = "cmbBUDartLength"
        Me.cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBUDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBUDartLength.TabIndex = 31
        '
        'cmbFLDartLength
        '
        Me.cmbFLDartLength.Enabled = False
        Me.cmbFLDartLength.Location = New System.Drawing.Point(559, 193)
        Me.cmbFLDartLength.Name = "cmbFLDartLength"
        Me.cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFLDartLength.TabIndex = 30
        Me.cmbFLDartLength.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(470, 247)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl19.TabIndex = 26
        Me.LabelControl19.Text = "Lower Back:"
        Me.LabelControl19.Visible = False
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(9, 40)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl20.TabIndex = 25
        Me.LabelControl20.Text = "Upper Back:"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(469, 196)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl47.TabIndex = 24
        Me.LabelControl47.Text = "Lower Front:"
        Me.LabelControl47.Visible = False
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl48.TabIndex = 23
        Me.LabelControl48.Text = "Upper Front:"
        '
        'cmbFUDartLength
        '
        Me.cmbFUDartLength.Enabled = False
        Me.cmbFUDartLength.Location = New System.Drawing.Point(98, 11)
        Me.cmbFUDartLength.Name = "cmbFUDartLength"
        Me.cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFUDartLength.TabIndex = 22
        '
        'grpUBDarts
        '
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        Me.grpUBDarts.Location = New System.Drawing.Point(9, 193)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(165, 150)
        Me.grpUBDarts.TabIndex = 9
        Me.grpUBDarts.Text = "Back Styleline"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts3)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts2)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts0)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(161, 126)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optBDarts3
        '
        Me.optBDarts3.Location = New System.Drawing.Point(10, 93)
        Me.optBDarts3.Name = "optBDarts3"
        Me.optBDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBDarts3.Properties.Caption = "Neckline Princess"
        Me.optBDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts3.Properties.RadioGroupIndex = 1
        Me.optBDarts3.Size = New System.Drawing.Size(125, 19)
        Me.optBDarts3.TabIndex = 2
        Me.optBDarts3.TabStop = False
        Me.optBDarts3.Tag = "3"
        '
        'optBDarts2
        '
        Me.optBDarts2.Location = New System.Drawing.Point(10, 67)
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
        Me.optBDarts1.Location = New System.Drawing.Point(10, 41)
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
        Me.optBDarts0.Location = New System.Drawing.Point(10, 15)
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
        'grpUFDarts
        '
        Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUFDarts.Appearance.Options.UseBackColor = True
        Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl8)
        Me.grpUFDarts.Controls.Add(Me.optFDarts14)
        Me.grpUFDarts.Location = New System.Drawing.Point(9, 12)
        Me.grpUFDarts.Name = "grpUFDarts"
        Me.grpUFDarts.Size = New System.Drawing.Size(165, 171)
        Me.grpUFDarts.TabIndex = 8
        Me.grpUFDarts.Text = "Front Styleline"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts3)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts2)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts4)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts1)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDarts0)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(161, 147)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optFDarts3
        '
        Me.optFDarts3.Location = New System.Drawing.Point(10, 116)
        Me.optFDarts3.Name = "optFDarts3"
        Me.optFDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFDarts3.Properties.Caption = "Neckline Princess"
        Me.optFDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts3.Properties.RadioGroupIndex = 1
        Me.optFDarts3.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts3.TabIndex = 2
        Me.optFDarts3.TabStop = False
        Me.optFDarts3.Tag = "3"
        '
        'optFDarts2
        '
        Me.optFDarts2.Location = New System.Drawing.Point(10, 89)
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
        'optFDarts4
        '
        Me.optFDarts4.Location = New System.Drawing.Point(10, 37)
        Me.optFDarts4.Name = "optFDarts4"
        Me.optFDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts4.Properties.Appearance.Options.UseFont = True
        Me.optFDarts4.Properties.Caption = "Side Dart"
        Me.optFDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts4.Properties.RadioGroupIndex = 1
        Me.optFDarts4.Size = New System.Drawing.Size(125, 19)
        Me.optFDarts4.TabIndex = 1
        Me.optFDarts4.TabStop = False
        Me.optFDarts4.Tag = "4"
        '
        'optFDarts1
        '
        Me.optFDarts1.Location = New System.Drawing.Point(10, 62)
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
        Me.optFDarts0.Location = New System.Drawing.Point(10, 12)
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
        Me.optFDarts14.Enabled = False
        Me.optFDarts14.Location = New System.Drawing.Point(7, 312)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts14.TabIndex = 17
        Me.optFDarts14.TabStop = False
        Me.optFDarts14.Tag = "14"
        Me.optFDarts14.Visible = False
        '
        'tabSleeve
        '
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.grpSlvGodet)
        Me.tabSleeve.Controls.Add(Me.grpSlvLength)
        Me.tabSleeve.Controls.Add(Me.grpSlvHemShape)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(855, 725)
        Me.tabSleeve.Text = "Sleeve"
        '
        'grpSlvCap
        '
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = True
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(551, 241)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 173)
        Me.grpSlvCap.TabIndex = 15
        Me.grpSlvCap.Text = "Cap Settings"
        '
        'XtraScrollableControl25
        '
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveGathers)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 149)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdCapReset
        '
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = True
        Me.cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        '
        'cmdCapUp
        '
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = True
        Me.cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        '
        'cmdCapDown
        '
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = True
        Me.cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(27, 78)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        '
        'lblCapEase
        '
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = False
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = False
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = False
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = True
        Me.lblCapEase.ReadOnly = True
        Me.lblCapEase.ReplaceApostrophe = False
        Me.lblCapEase.ReplaceChar = False
        Me.lblCapEase.SelectAllText = False
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        '
        'cmbSleeveGathers
        '
        Me.cmbSleeveGathers.Enabled = False
        Me.cmbSleeveGathers.Location = New System.Drawing.Point(98, 117)
        Me.cmbSleeveGathers.Name = "cmbSleeveGathers"
        Me.cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveGathers.TabIndex = 35
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Enabled = False
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(98, 92)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(13, 120)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl11.TabIndex = 29
    End Sub
End Class
