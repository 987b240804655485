Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optBodLength4.Location = New System.Drawing.Point(10, 60)
        Me.optBodLength4.Name = "optBodLength4"
        Me.optBodLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength4.Properties.Appearance.Options.UseFont = True
        Me.optBodLength4.Properties.Caption = "Drop Length"
        Me.optBodLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength4.Properties.RadioGroupIndex = 1
        Me.optBodLength4.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength4.TabIndex = 3
        Me.optBodLength4.TabStop = False
        Me.optBodLength4.Tag = "4"
        '
        'optBodLength1
        '
        Me.optBodLength1.EditValue = True
        Me.optBodLength1.Location = New System.Drawing.Point(10, 10)
        Me.optBodLength1.Name = "optBodLength1"
        Me.optBodLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength1.Properties.Appearance.Options.UseFont = True
        Me.optBodLength1.Properties.Caption = "Waist Length"
        Me.optBodLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength1.Properties.RadioGroupIndex = 1
        Me.optBodLength1.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength1.TabIndex = 1
        Me.optBodLength1.Tag = "1"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(365, 590)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Chemise"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(83, 19)
        Me.optStyle21.TabIndex = 15
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        Me.optStyle21.Visible = False
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(149, 386)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(138, 211)
        Me.grpUClosure.TabIndex = 19
        Me.grpUClosure.Text = "Front Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure8)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure7)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(134, 187)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure8
        '
        Me.optClosure8.Location = New System.Drawing.Point(10, 58)
        Me.optClosure8.Name = "optClosure8"
        Me.optClosure8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure8.Properties.Appearance.Options.UseFont = True
        Me.optClosure8.Properties.Caption = "Button Placket"
        Me.optClosure8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure8.Properties.RadioGroupIndex = 1
        Me.optClosure8.Size = New System.Drawing.Size(115, 19)
        Me.optClosure8.TabIndex = 0
        Me.optClosure8.TabStop = False
        Me.optClosure8.Tag = "8"
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(10, 158)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(115, 19)
        Me.optClosure0.TabIndex = 0
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure1
        '
        Me.optClosure1.EditValue = True
        Me.optClosure1.Location = New System.Drawing.Point(10, 8)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Single Breasted"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(115, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.Tag = "1"
        '
        'optClosure7
        '
        Me.optClosure7.Location = New System.Drawing.Point(10, 83)
        Me.optClosure7.Name = "optClosure7"
        Me.optClosure7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure7.Properties.Appearance.Options.UseFont = True
        Me.optClosure7.Properties.Caption = "Hidden Placket"
        Me.optClosure7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure7.Properties.RadioGroupIndex = 1
        Me.optClosure7.Size = New System.Drawing.Size(115, 19)
        Me.optClosure7.TabIndex = 4
        Me.optClosure7.TabStop = False
        Me.optClosure7.Tag = "7"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(10, 33)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Double Breasted"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(115, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(10, 133)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(115, 19)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(10, 108)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(115, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'GroupControl26
        '
        Me.GroupControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl26.Appearance.Options.UseBackColor = True
        Me.GroupControl26.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl26.AppearanceCaption.Options.UseFont = True
        Me.GroupControl26.Controls.Add(Me.XtraScrollableControl68)
        Me.GroupControl26.Location = New System.Drawing.Point(445, 386)
        Me.GroupControl26.Name = "GroupControl26"
        Me.GroupControl26.Size = New System.Drawing.Size(135, 99)
        Me.GroupControl26.TabIndex = 17
        Me.GroupControl26.Text = "Back Waist"
        '
        'XtraScrollableControl68
        '
        Me.XtraScrollableControl68.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl68.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl68.Controls.Add(Me.optBWaistStyle3)
        Me.XtraScrollableControl68.Controls.Add(Me.optBWaistStyle1)
        Me.XtraScrollableControl68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl68.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl68.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl68.Name = "XtraScrollableControl68"
        Me.XtraScrollableControl68.Size = New System.Drawing.Size(131, 75)
        Me.XtraScrollableControl68.TabIndex = 0
        '
        'optBWaistStyle3
        '
        Me.optBWaistStyle3.Enabled = False
        Me.optBWaistStyle3.Location = New System.Drawing.Point(9, 45)
        Me.optBWaistStyle3.Name = "optBWaistStyle3"
        Me.optBWaistStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistStyle3.Properties.Appearance.Options.UseFont = True
        Me.optBWaistStyle3.Properties.Caption = "Pointed Down"
        Me.optBWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBWaistStyle3.Properties.RadioGroupIndex = 1
        Me.optBWaistStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optBWaistStyle3.TabIndex = 1
        Me.optBWaistStyle3.TabStop = False
        Me.optBWaistStyle3.Tag = "3"
        '
        'optBWaistStyle1
        '
        Me.optBWaistStyle1.EditValue = True
        Me.optBWaistStyle1.Enabled = False
        Me.optBWaistStyle1.Location = New System.Drawing.Point(9, 14)
        Me.optBWaistStyle1.Name = "optBWaistStyle1"
        Me.optBWaistStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBWaistStyle1.Properties.Caption = "Straight"
        Me.optBWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBWaistStyle1.Properties.RadioGroupIndex = 1
        Me.optBWaistStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optBWaistStyle1.TabIndex = 0
        Me.optBWaistStyle1.Tag = "1"
        '
        'GroupControl25
        '
        Me.GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl25.Appearance.Options.UseBackColor = True
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.XtraScrollableControl67)
        Me.GroupControl25.Location = New System.Drawing.Point(445, 278)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(135, 99)
        Me.GroupControl25.TabIndex = 16
        Me.GroupControl25.Text = "Front Waist"
        '
        'XtraScrollableControl67
        '
        Me.XtraScrollableControl67.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl67.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle3)
        Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle1)
        Me.XtraScrollableControl67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl67.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl67.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl67.Name = "XtraScrollableControl67"
        Me.XtraScrollableControl67.Size = New System.Drawing.Size(131, 75)
        Me.XtraScrollableControl67.TabIndex = 0
        '
        'optFWaistStyle3
        '
        Me.optFWaistStyle3.Enabled = False
        Me.optFWaistStyle3.Location = New System.Drawing.Point(11, 45)
        Me.optFWaistStyle3.Name = "optFWaistStyle3"
        Me.optFWaistStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistStyle3.Properties.Appearance.Options.UseFont = True
        Me.optFWaistStyle3.Properties.Caption = "Pointed Down"
        Me.optFWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistStyle3.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optFWaistStyle3.TabIndex = 1
        Me.optFWaistStyle3.TabStop = False
        Me.optFWaistStyle3.Tag = "3"
        '
        'optFWaistStyle1
        '
        Me.optFWaistStyle1.EditValue = True
        Me.optFWaistStyle1.Enabled = False
        Me.optFWaistStyle1.Location = New System.Drawing.Point(10, 14)
        Me.optFWaistStyle1.Name = "optFWaistStyle1"
        Me.optFWaistStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistStyle1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistStyle1.Properties.Caption = "Straight"
        Me.optFWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistStyle1.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optFWaistStyle1.TabIndex = 0
        Me.optFWaistStyle1.Tag = "1"
        '
        'tabDarts
        '
        Me.tabDarts.Controls.Add(Me.GroupControl7)
        Me.tabDarts.Controls.Add(Me.GroupControl36)
        Me.tabDarts.Controls.Add(Me.GroupControl37)
        Me.tabDarts.Controls.Add(Me.grpUBDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl16)
        Me.tabDarts.Controls.Add(Me.grpUFDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl17)
        Me.tabDarts.Controls.Add(Me.GroupControl19)
        Me.tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDarts.Name = "tabDarts"
        Me.tabDarts.Size = New System.Drawing.Size(921, 722)
        Me.tabDarts.Text = "Darts"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl34)
        Me.GroupControl7.Location = New System.Drawing.Point(376, 95)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(208, 97)
        Me.GroupControl7.TabIndex = 26
        Me.GroupControl7.Text = "Torso Dart Position"
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cmbBTorsoDartPos)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl38)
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
        Me.cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbBTorsoDartPos.TabIndex = 41
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(9, 40)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl38.TabIndex = 39
        Me.LabelControl38.Text = "1st Back Dart"
        '
        'cmbFTorsoDartPos
        '
        Me.cmbFTorsoDartPos.Location = New System.Drawing.Point(119, 11)
        Me.cmbFTorsoDartPos.Name = "cmbFTorsoDartPos"
        Me.cmbFTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFTorsoDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbFTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.GroupControl36.Location = New System.Drawing.Point(376, 198)
        Me.GroupControl36.Name = "GroupControl36"
        Me.GroupControl36.Size = New System.Drawing.Size(208, 139)
        Me.GroupControl36.TabIndex = 25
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
        Me.cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.GroupControl37.Location = New System.Drawing.Point(376, 19)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(208, 70)
        Me.GroupControl37.TabIndex = 24
        Me.GroupControl37.Text = "Dart Position"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl40)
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
        Me.cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbShoulderDartPos.TabIndex = 40
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(9, 13)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl40.TabIndex = 39
        Me.LabelControl40.Text = "Shoulder Dart:"
        '
        'grpUBDarts
        '
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        Me.grpUBDarts.Location = New System.Drawing.Point(13, 149)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(160, 124)
        Me.grpUBDarts.TabIndex = 22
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
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl16.Location = New System.Drawing.Point(189, 220)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(170, 90)
        Me.GroupControl16.TabIndex = 23
        Me.GroupControl16.Text = "Waist Pleats"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.chkBWaistPleats)
        Me.XtraScrollableControl3.Controls.Add(Me.chkFWaistPleats)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(166, 66)
        Me.XtraScrollableControl3.TabIndex = 0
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
        Me.grpUFDarts.Location = New System.Drawing.Point(13, 19)
        Me.grpUFDarts.Name = "grpUFDarts"
        Me.grpUFDarts.Size = New System.Drawing.Size(160, 124)
        Me.grpUFDarts.TabIndex = 21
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
    End Sub

End Class
