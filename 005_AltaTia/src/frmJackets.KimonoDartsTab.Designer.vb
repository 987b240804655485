Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        optSheathLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength1.Properties.Appearance.Options.UseFont = True
        optSheathLength1.Properties.Caption = "Short"
        optSheathLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength1.Properties.RadioGroupIndex = 1
        optSheathLength1.Size = New System.Drawing.Size(100, 19)
        optSheathLength1.TabIndex = 0
        optSheathLength1.Tag = "1"
        GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        GroupControl8.Appearance.Options.UseBackColor = True
        GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl8.AppearanceCaption.Options.UseFont = True
        GroupControl8.Controls.Add(Me.XtraScrollableControl54)
        GroupControl8.Location = New System.Drawing.Point(301, 462)
        GroupControl8.Name = "GroupControl8"
        GroupControl8.Size = New System.Drawing.Size(130, 90)
        GroupControl8.TabIndex = 28
        GroupControl8.Text = "Kimono/Dolman"
        XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl54.Appearance.Options.UseBackColor = True
        XtraScrollableControl54.Controls.Add(Me.optKimonoStyle2)
        XtraScrollableControl54.Controls.Add(Me.optKimonoStyle1)
        XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl54.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl54.Name = "XtraScrollableControl54"
        XtraScrollableControl54.Size = New System.Drawing.Size(126, 66)
        XtraScrollableControl54.TabIndex = 0
        optKimonoStyle2.Enabled = False
        optKimonoStyle2.Location = New System.Drawing.Point(10, 33)
        optKimonoStyle2.Name = "optKimonoStyle2"
        optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        optKimonoStyle2.Properties.Caption = "Squared"
        optKimonoStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle2.Properties.RadioGroupIndex = 1
        optKimonoStyle2.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle2.TabIndex = 1
        optKimonoStyle2.TabStop = False
        optKimonoStyle2.Tag = "2"
        optKimonoStyle1.EditValue = True
        optKimonoStyle1.Enabled = False
        optKimonoStyle1.Location = New System.Drawing.Point(10, 8)
        optKimonoStyle1.Name = "optKimonoStyle1"
        optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        optKimonoStyle1.Properties.Caption = "Rounded"
        optKimonoStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle1.Properties.RadioGroupIndex = 1
        optKimonoStyle1.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle1.TabIndex = 0
        optKimonoStyle1.Tag = "1"
        GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        GroupControl3.Appearance.Options.UseBackColor = True
        GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl3.AppearanceCaption.Options.UseFont = True
        GroupControl3.Controls.Add(Me.XtraScrollableControl48)
        GroupControl3.Location = New System.Drawing.Point(440, 462)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(108, 90)
        GroupControl3.TabIndex = 27
        GroupControl3.Text = "Center Back"
        XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl48.Appearance.Options.UseBackColor = True
        XtraScrollableControl48.Controls.Add(Me.optCbBack2)
        XtraScrollableControl48.Controls.Add(Me.optCbBack1)
        XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl48.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl48.Name = "XtraScrollableControl48"
        XtraScrollableControl48.Size = New System.Drawing.Size(104, 66)
        XtraScrollableControl48.TabIndex = 0
        optCbBack2.Location = New System.Drawing.Point(10, 33)
        optCbBack2.Name = "optCbBack2"
        optCbBack2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCbBack2.Properties.Appearance.Options.UseFont = True
        optCbBack2.Properties.Caption = "Shaped"
        optCbBack2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCbBack2.Properties.RadioGroupIndex = 1
        optCbBack2.Size = New System.Drawing.Size(79, 19)
        optCbBack2.TabIndex = 1
        optCbBack2.TabStop = False
        optCbBack2.Tag = "2"
        optCbBack1.EditValue = True
        optCbBack1.Location = New System.Drawing.Point(10, 8)
        optCbBack1.Name = "optCbBack1"
        optCbBack1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCbBack1.Properties.Appearance.Options.UseFont = True
        optCbBack1.Properties.Caption = "Straight"
        optCbBack1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCbBack1.Properties.RadioGroupIndex = 1
        optCbBack1.Size = New System.Drawing.Size(79, 19)
        optCbBack1.TabIndex = 0
        optCbBack1.Tag = "1"
        tabDarts.Controls.Add(Me.GroupControl4)
        tabDarts.Controls.Add(Me.GroupControl36)
        tabDarts.Controls.Add(Me.GroupControl37)
        tabDarts.Controls.Add(Me.grpUBDarts)
        tabDarts.Controls.Add(Me.GroupControl14)
        tabDarts.Controls.Add(Me.grpUFDarts)
        tabDarts.Controls.Add(Me.GroupControl17)
        tabDarts.Controls.Add(Me.GroupControl16)
        tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        tabDarts.Name = "tabDarts"
        tabDarts.Size = New System.Drawing.Size(808, 706)
        tabDarts.Text = "Darts"
        GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        GroupControl4.Appearance.Options.UseBackColor = True
        GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl4.AppearanceCaption.Options.UseFont = True
        GroupControl4.Controls.Add(Me.XtraScrollableControl34)
        GroupControl4.Location = New System.Drawing.Point(376, 90)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(208, 97)
        GroupControl4.TabIndex = 26
        GroupControl4.Text = "Torso Dart Position"
        XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl34.Appearance.Options.UseBackColor = True
        XtraScrollableControl34.Controls.Add(Me.cmbBTorsoDartPos)
        XtraScrollableControl34.Controls.Add(Me.LabelControl38)
        XtraScrollableControl34.Controls.Add(Me.cmbFTorsoDartPos)
        XtraScrollableControl34.Controls.Add(Me.LabelControl50)
        XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl34.Name = "XtraScrollableControl34"
        XtraScrollableControl34.Size = New System.Drawing.Size(204, 73)
        XtraScrollableControl34.TabIndex = 0
        cmbBTorsoDartPos.Location = New System.Drawing.Point(119, 37)
        cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
        cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
        cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        cmbBTorsoDartPos.TabIndex = 41
        LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl38.Appearance.Options.UseFont = True
        LabelControl38.Location = New System.Drawing.Point(9, 40)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(78, 13)
        LabelControl38.TabIndex = 39
        LabelControl38.Text = "1st Back Dart"
        cmbFTorsoDartPos.Location = New System.Drawing.Point(119, 11)
        cmbFTorsoDartPos.Name = "cmbFTorsoDartPos"
        cmbFTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFTorsoDartPos.Properties.Appearance.Options.UseFont = True
        cmbFTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbFTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        cmbFTorsoDartPos.TabIndex = 34
        LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl50.Appearance.Options.UseFont = True
        LabelControl50.Location = New System.Drawing.Point(9, 15)
        LabelControl50.Name = "LabelControl50"
        LabelControl50.Size = New System.Drawing.Size(84, 13)
        LabelControl50.TabIndex = 28
        LabelControl50.Text = "1st Front Dart:"
        GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        GroupControl36.Appearance.Options.UseBackColor = True
        GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl36.AppearanceCaption.Options.UseFont = True
        GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        GroupControl36.Location = New System.Drawing.Point(376, 193)
        GroupControl36.Name = "GroupControl36"
        GroupControl36.Size = New System.Drawing.Size(208, 139)
        GroupControl36.TabIndex = 25
        GroupControl36.Text = "Dart Lengths"
        XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl35.Appearance.Options.UseBackColor = True
        XtraScrollableControl35.Controls.Add(Me.cmbBLDartLength)
        XtraScrollableControl35.Controls.Add(Me.cmbBUDartLength)
        XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        XtraScrollableControl35.Controls.Add(Me.LabelControl45)
        XtraScrollableControl35.Controls.Add(Me.LabelControl46)
        XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        XtraScrollableControl35.Controls.Add(Me.cmbFUDartLength)
        XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl35.Name = "XtraScrollableControl35"
        XtraScrollableControl35.Size = New System.Drawing.Size(204, 115)
        XtraScrollableControl35.TabIndex = 0
        cmbBLDartLength.Location = New System.Drawing.Point(119, 83)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBLDartLength.TabIndex = 32
        cmbBUDartLength.Location = New System.Drawing.Point(119, 57)
        cmbBUDartLength.Name = "cmbBUDartLength"
        cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbBUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBUDartLength.TabIndex = 31
        cmbFLDartLength.Location = New System.Drawing.Point(119, 32)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFLDartLength.TabIndex = 30
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New System.Drawing.Point(9, 86)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(71, 13)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Lower Back:"
        LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl46.Appearance.Options.UseFont = True
        LabelControl46.Location = New System.Drawing.Point(9, 60)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New System.Drawing.Size(71, 13)
        LabelControl46.TabIndex = 25
        LabelControl46.Text = "Upper Back:"
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(8, 35)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(72, 13)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Lower Front:"
        LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New System.Drawing.Point(8, 9)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New System.Drawing.Size(72, 13)
        LabelControl48.TabIndex = 23
        LabelControl48.Text = "Upper Front:"
        cmbFUDartLength.Location = New System.Drawing.Point(119, 6)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFUDartLength.TabIndex = 22
        GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        GroupControl37.Appearance.Options.UseBackColor = True
        GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl37.AppearanceCaption.Options.UseFont = True
        GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        GroupControl37.Location = New System.Drawing.Point(376, 14)
        GroupControl37.Name = "GroupControl37"
        GroupControl37.Size = New System.Drawing.Size(208, 70)
        GroupControl37.TabIndex = 24
        GroupControl37.Text = "Dart Position"
        XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl36.Appearance.Options.UseBackColor = True
        XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
        XtraScrollableControl36.Controls.Add(Me.LabelControl40)
        XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl36.Name = "XtraScrollableControl36"
        XtraScrollableControl36.Size = New System.Drawing.Size(204, 46)
        XtraScrollableControl36.TabIndex = 0
        cmbShoulderDartPos.Location = New System.Drawing.Point(119, 8)
        cmbShoulderDartPos.Name = "cmbShoulderDartPos"
        cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
        cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
        cmbShoulderDartPos.TabIndex = 40
        LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl40.Appearance.Options.UseFont = True
        LabelControl40.Location = New System.Drawing.Point(9, 13)
        LabelControl40.Name = "LabelControl40"
        LabelControl40.Size = New System.Drawing.Size(85, 13)
        LabelControl40.TabIndex = 39
        LabelControl40.Text = "Shoulder Dart:"
        grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        grpUBDarts.Appearance.Options.UseBackColor = True
        grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUBDarts.AppearanceCaption.Options.UseFont = True
        grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        grpUBDarts.Location = New System.Drawing.Point(13, 144)
        grpUBDarts.Name = "grpUBDarts"
        grpUBDarts.Size = New System.Drawing.Size(160, 124)
        grpUBDarts.TabIndex = 22
        grpUBDarts.Text = "Back Styleline"
        XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl9.Appearance.Options.UseBackColor = True
        XtraScrollableControl9.Controls.Add(Me.optBDarts2)
        XtraScrollableControl9.Controls.Add(Me.optBDarts1)
        XtraScrollableControl9.Controls.Add(Me.optBDarts0)
        XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl9.Name = "XtraScrollableControl9"
        XtraScrollableControl9.Size = New System.Drawing.Size(156, 100)
        XtraScrollableControl9.TabIndex = 0
        optBDarts2.Location = New System.Drawing.Point(10, 63)
        optBDarts2.Name = "optBDarts2"
        optBDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDarts2.Properties.Appearance.Options.UseFont = True
        optBDarts2.Properties.Caption = "Armscye Princess"
        optBDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBDarts2.Properties.RadioGroupIndex = 1
        optBDarts2.Size = New System.Drawing.Size(125, 19)
        optBDarts2.TabIndex = 2
        optBDarts2.TabStop = False
        optBDarts2.Tag = "2"
        optBDarts1.Location = New System.Drawing.Point(10, 36)
        optBDarts1.Name = "optBDarts1"
        optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDarts1.Properties.Appearance.Options.UseFont = True
        optBDarts1.Properties.Caption = "Shoulder Princess"
        optBDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBDarts1.Properties.RadioGroupIndex = 1
        optBDarts1.Size = New System.Drawing.Size(125, 19)
        optBDarts1.TabIndex = 1
        optBDarts1.TabStop = False
        optBDarts1.Tag = "1"
        optBDarts0.EditValue = True
        optBDarts0.Location = New System.Drawing.Point(10, 9)
        optBDarts0.Name = "optBDarts0"
        optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDarts0.Properties.Appearance.Options.UseFont = True
        optBDarts0.Properties.Caption = "No Styleline"
        optBDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBDarts0.Properties.RadioGroupIndex = 1
        optBDarts0.Size = New System.Drawing.Size(125, 19)
        optBDarts0.TabIndex = 0
        optBDarts0.Tag = "0"
        GroupControl14.Appearance.BackColor = System.Drawing.Color.White
        GroupControl14.Appearance.Options.UseBackColor = True
        GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl14.AppearanceCaption.Options.UseFont = True
        GroupControl14.Controls.Add(Me.XtraScrollableControl50)
        GroupControl14.Location = New System.Drawing.Point(189, 215)
        GroupControl14.Name = "GroupControl14"
        GroupControl14.Size = New System.Drawing.Size(170, 90)
        GroupControl14.TabIndex = 23
        GroupControl14.Text = "Waist Pleats"
        XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl50.Appearance.Options.UseBackColor = True
        XtraScrollableControl50.Controls.Add(Me.chkBWaistPleats)
        XtraScrollableControl50.Controls.Add(Me.chkFWaistPleats)
        XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl50.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl50.Name = "XtraScrollableControl50"
        XtraScrollableControl50.Size = New System.Drawing.Size(166, 66)
        XtraScrollableControl50.TabIndex = 0
        chkBWaistPleats.Location = New System.Drawing.Point(15, 31)
        chkBWaistPleats.Name = "chkBWaistPleats"
        chkBWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBWaistPleats.Properties.Appearance.Options.UseFont = True
        chkBWaistPleats.Properties.Caption = "Back Waist"
        chkBWaistPleats.Size = New System.Drawing.Size(104, 19)
        chkBWaistPleats.TabIndex = 1
        chkFWaistPleats.Location = New System.Drawing.Point(15, 6)
        chkFWaistPleats.Name = "chkFWaistPleats"
        chkFWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFWaistPleats.Properties.Appearance.Options.UseFont = True
        chkFWaistPleats.Properties.Caption = "Front Waist"
        chkFWaistPleats.Size = New System.Drawing.Size(101, 19)
        chkFWaistPleats.TabIndex = 0
        grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        grpUFDarts.Appearance.Options.UseBackColor = True
        grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUFDarts.AppearanceCaption.Options.UseFont = True
        grpUFDarts.Controls.Add(Me.optFDarts15)
        grpUFDarts.Controls.Add(Me.XtraScrollableControl8)
        grpUFDarts.Controls.Add(Me.optFDarts14)
        grpUFDarts.Location = New System.Drawing.Point(13, 14)
        grpUFDarts.Name = "grpUFDarts"
        grpUFDarts.Size = New System.Drawing.Size(160, 124)
        grpUFDarts.TabIndex = 21
        grpUFDarts.Text = "Front Styleline"
        optFDarts15.Location = New System.Drawing.Point(7, 325)
        optFDarts15.Name = "optFDarts15"
        optFDarts15.Properties.Caption = "Intersecting"
        optFDarts15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts15.Properties.RadioGroupIndex = 1
        optFDarts15.Size = New System.Drawing.Size(105, 19)
        optFDarts15.TabIndex = 18
        optFDarts15.TabStop = False
        optFDarts15.Tag = "15"
        XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl8.Appearance.Options.UseBackColor = True
        XtraScrollableControl8.Controls.Add(Me.optFDarts2)
        XtraScrollableControl8.Controls.Add(Me.optFDarts1)
        XtraScrollableControl8.Controls.Add(Me.optFDarts0)
        XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl8.Name = "XtraScrollableControl8"
        XtraScrollableControl8.Size = New System.Drawing.Size(156, 100)
        XtraScrollableControl8.TabIndex = 0
        optFDarts2.Location = New System.Drawing.Point(10, 63)
        optFDarts2.Name = "optFDarts2"
        optFDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts2.Properties.Appearance.Options.UseFont = True
        optFDarts2.Properties.Caption = "Armscye Princess"
        optFDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts2.Properties.RadioGroupIndex = 1
        optFDarts2.Size = New System.Drawing.Size(125, 19)
        optFDarts2.TabIndex = 2
        optFDarts2.TabStop = False
        optFDarts2.Tag = "2"
        optFDarts1.Location = New System.Drawing.Point(10, 36)
        optFDarts1.Name = "optFDarts1"
        optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts1.Properties.Appearance.Options.UseFont = True
        optFDarts1.Properties.Caption = "Shoulder Princess"
        optFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts1.Properties.RadioGroupIndex = 1
        optFDarts1.Size = New System.Drawing.Size(125, 19)
        optFDarts1.TabIndex = 1
        optFDarts1.TabStop = False
        optFDarts1.Tag = "1"
        optFDarts0.EditValue = True
        optFDarts0.Location = New System.Drawing.Point(10, 10)
        optFDarts0.Name = "optFDarts0"
        optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts0.Properties.Appearance.Options.UseFont = True
        optFDarts0.Properties.Caption = "No Styleline"
        optFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts0.Properties.RadioGroupIndex = 1
        optFDarts0.Size = New System.Drawing.Size(125, 19)
        optFDarts0.TabIndex = 0
        optFDarts0.Tag = "0"
        optFDarts14.Location = New System.Drawing.Point(7, 306)
        optFDarts14.Name = "optFDarts14"
        optFDarts14.Properties.Caption = "Asymmetric"
        optFDarts14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts14.Properties.RadioGroupIndex = 1
        optFDarts14.Size = New System.Drawing.Size(105, 19)
        optFDarts14.TabIndex = 17
        optFDarts14.TabStop = False
        optFDarts14.Tag = "14"
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        GroupControl17.Location = New System.Drawing.Point(189, 112)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(170, 90)
        GroupControl17.TabIndex = 20
        GroupControl17.Text = "Back Torso Darts"
        XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl16.Appearance.Options.UseBackColor = True
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts1)
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts0)
        XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl16.Name = "XtraScrollableControl16"
        XtraScrollableControl16.Size = New System.Drawing.Size(166, 66)
        XtraScrollableControl16.TabIndex = 0
        optBTorsoDarts1.Location = New System.Drawing.Point(15, 31)
        optBTorsoDarts1.Name = "optBTorsoDarts1"
        optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts1.Properties.Caption = "1 Dart"
        optBTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts1.Properties.RadioGroupIndex = 1
        optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts1.TabIndex = 1
        optBTorsoDarts1.TabStop = False
        optBTorsoDarts1.Tag = "1"
        optBTorsoDarts0.EditValue = True
        optBTorsoDarts0.Location = New System.Drawing.Point(15, 5)
        optBTorsoDarts0.Name = "optBTorsoDarts0"
        optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts0.Properties.Caption = "0 Darts"
        optBTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBTorsoDarts0.Properties.RadioGroupIndex = 1
        optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts0.TabIndex = 0
        optBTorsoDarts0.Tag = "0"
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        GroupControl16.Location = New System.Drawing.Point(189, 14)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(170, 90)
        GroupControl16.TabIndex = 19
        GroupControl16.Text = "Front Torso Darts"
        XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl15.Appearance.Options.UseBackColor = True
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts1)
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts0)
        XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl15.Name = "XtraScrollableControl15"
        XtraScrollableControl15.Size = New System.Drawing.Size(166, 66)
        XtraScrollableControl15.TabIndex = 0
        optFTorsoDarts1.Location = New System.Drawing.Point(15, 36)
        optFTorsoDarts1.Name = "optFTorsoDarts1"
        optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts1.Properties.Caption = "1 Dart"
        optFTorsoDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts1.Properties.RadioGroupIndex = 1
        optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts1.TabIndex = 1
        optFTorsoDarts1.TabStop = False
        optFTorsoDarts1.Tag = "1"
        optFTorsoDarts0.EditValue = True
        optFTorsoDarts0.Location = New System.Drawing.Point(15, 8)
        optFTorsoDarts0.Name = "optFTorsoDarts0"
        optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts0.Properties.Caption = "0 Darts"
        optFTorsoDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFTorsoDarts0.Properties.RadioGroupIndex = 1
        optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts0.TabIndex = 0
        optFTorsoDarts0.Tag = "0"
        tabSleeve.Controls.Add(Me.grpSlvCap)
        tabSleeve.Controls.Add(Me.grpSlvPlacket)
        tabSleeve.Controls.Add(Me.grpSlvGodet)
        tabSleeve.Controls.Add(Me.grpSlvRaglan)
        tabSleeve.Controls.Add(Me.grpSlvLength)
        tabSleeve.Controls.Add(Me.grpSlvHemShape)
        tabSleeve.Controls.Add(Me.grpSlvCuff)
        tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        tabSleeve.Controls.Add(Me.grpSleeve)
        tabSleeve.Controls.Add(Me.grpSlvSettings)
        tabSleeve.Controls.Add(Me.optSleeve9)
        tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        tabSleeve.Name = "tabSleeve"
        tabSleeve.Size = New System.Drawing.Size(808, 706)
        tabSleeve.Text = "Sleeve"
        grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        grpSlvCap.Appearance.Options.UseBackColor = True
        grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCap.AppearanceCaption.Options.UseFont = True
        grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        grpSlvCap.Location = New System.Drawing.Point(562, 247)
        grpSlvCap.Name = "grpSlvCap"
        grpSlvCap.Size = New System.Drawing.Size(175, 170)
        grpSlvCap.TabIndex = 31
        grpSlvCap.Text = "Cap Settings"
        XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl25.Appearance.Options.UseBackColor = True
        XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        XtraScrollableControl25.Controls.Add(Me.cmbSleeveGathers)
        XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        XtraScrollableControl25.Controls.Add(Me.LabelControl12)
    End Sub

End Class
