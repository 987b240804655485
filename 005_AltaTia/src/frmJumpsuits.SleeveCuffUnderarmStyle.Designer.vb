Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        'optSlvCuff0
        '
        optSlvCuff0.Properties.Appearance.Options.UseFont = True
        optSlvCuff0.Properties.Caption = "No Cuff"
        optSlvCuff0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff0.Properties.RadioGroupIndex = 1
        optSlvCuff0.Size = New System.Drawing.Size(105, 19)
        optSlvCuff0.TabIndex = 22
        optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(26, 525)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(71, 13)
        LabelControl3.TabIndex = 21
        LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(29, 573)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(65, 13)
        LabelControl2.TabIndex = 20
        LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        cmbSleeveCuffWidth.Enabled = False
        cmbSleeveCuffWidth.Location = New System.Drawing.Point(26, 593)
        cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCuffWidth.Size = New System.Drawing.Size(78, 20)
        cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        cmbSleeveCuffLength.Enabled = False
        cmbSleeveCuffLength.Location = New System.Drawing.Point(24, 544)
        cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCuffLength.Size = New System.Drawing.Size(78, 20)
        cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl34
        '
        LabelControl34.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseBackColor = True
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl34.Location = New System.Drawing.Point(18, 513)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New System.Drawing.Size(87, 2)
        LabelControl34.TabIndex = 17
        '
        'optSlvCuff15
        '
        optSlvCuff15.Enabled = False
        optSlvCuff15.Location = New System.Drawing.Point(10, 258)
        optSlvCuff15.Name = "optSlvCuff15"
        optSlvCuff15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff15.Properties.Appearance.Options.UseFont = True
        optSlvCuff15.Properties.Caption = "Petal"
        optSlvCuff15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff15.Properties.RadioGroupIndex = 1
        optSlvCuff15.Size = New System.Drawing.Size(105, 19)
        optSlvCuff15.TabIndex = 16
        optSlvCuff15.TabStop = False
        optSlvCuff15.Tag = "15"
        '
        'optSlvCuff13
        '
        optSlvCuff13.Enabled = False
        optSlvCuff13.Location = New System.Drawing.Point(10, 208)
        optSlvCuff13.Name = "optSlvCuff13"
        optSlvCuff13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff13.Properties.Appearance.Options.UseFont = True
        optSlvCuff13.Properties.Caption = "Tab"
        optSlvCuff13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff13.Properties.RadioGroupIndex = 1
        optSlvCuff13.Size = New System.Drawing.Size(105, 19)
        optSlvCuff13.TabIndex = 15
        optSlvCuff13.TabStop = False
        optSlvCuff13.Tag = "13"
        '
        'optSlvCuff12
        '
        optSlvCuff12.Enabled = False
        optSlvCuff12.Location = New System.Drawing.Point(10, 183)
        optSlvCuff12.Name = "optSlvCuff12"
        optSlvCuff12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff12.Properties.Appearance.Options.UseFont = True
        optSlvCuff12.Properties.Caption = "Angled"
        optSlvCuff12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff12.Properties.RadioGroupIndex = 1
        optSlvCuff12.Size = New System.Drawing.Size(105, 19)
        optSlvCuff12.TabIndex = 14
        optSlvCuff12.TabStop = False
        optSlvCuff12.Tag = "12"
        '
        'optSlvCuff11
        '
        optSlvCuff11.Enabled = False
        optSlvCuff11.Location = New System.Drawing.Point(10, 233)
        optSlvCuff11.Name = "optSlvCuff11"
        optSlvCuff11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff11.Properties.Appearance.Options.UseFont = True
        optSlvCuff11.Properties.Caption = "Stand Out"
        optSlvCuff11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff11.Properties.RadioGroupIndex = 1
        optSlvCuff11.Size = New System.Drawing.Size(105, 19)
        optSlvCuff11.TabIndex = 10
        optSlvCuff11.TabStop = False
        optSlvCuff11.Tag = "11"
        '
        'optSlvCuff10
        '
        optSlvCuff10.Enabled = False
        optSlvCuff10.Location = New System.Drawing.Point(10, 458)
        optSlvCuff10.Name = "optSlvCuff10"
        optSlvCuff10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff10.Properties.Appearance.Options.UseFont = True
        optSlvCuff10.Properties.Caption = "Handkerchief"
        optSlvCuff10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff10.Properties.RadioGroupIndex = 1
        optSlvCuff10.Size = New System.Drawing.Size(105, 19)
        optSlvCuff10.TabIndex = 9
        optSlvCuff10.TabStop = False
        optSlvCuff10.Tag = "10"
        '
        'optSlvCuff5
        '
        optSlvCuff5.Enabled = False
        optSlvCuff5.Location = New System.Drawing.Point(10, 408)
        optSlvCuff5.Name = "optSlvCuff5"
        optSlvCuff5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff5.Properties.Appearance.Options.UseFont = True
        optSlvCuff5.Properties.Caption = "Flounce"
        optSlvCuff5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff5.Properties.RadioGroupIndex = 1
        optSlvCuff5.Size = New System.Drawing.Size(105, 19)
        optSlvCuff5.TabIndex = 8
        optSlvCuff5.TabStop = False
        optSlvCuff5.Tag = "5"
        '
        'optSlvCuff4
        '
        optSlvCuff4.Enabled = False
        optSlvCuff4.Location = New System.Drawing.Point(10, 133)
        optSlvCuff4.Name = "optSlvCuff4"
        optSlvCuff4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff4.Properties.Appearance.Options.UseFont = True
        optSlvCuff4.Properties.Caption = "Western"
        optSlvCuff4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff4.Properties.RadioGroupIndex = 1
        optSlvCuff4.Size = New System.Drawing.Size(105, 19)
        optSlvCuff4.TabIndex = 7
        optSlvCuff4.TabStop = False
        optSlvCuff4.Tag = "4"
        '
        'optSlvCuff3
        '
        optSlvCuff3.Enabled = False
        optSlvCuff3.Location = New System.Drawing.Point(10, 358)
        optSlvCuff3.Name = "optSlvCuff3"
        optSlvCuff3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff3.Properties.Appearance.Options.UseFont = True
        optSlvCuff3.Properties.Caption = "Band"
        optSlvCuff3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff3.Properties.RadioGroupIndex = 1
        optSlvCuff3.Size = New System.Drawing.Size(105, 19)
        optSlvCuff3.TabIndex = 6
        optSlvCuff3.TabStop = False
        optSlvCuff3.Tag = "3"
        '
        'optSlvCuff9
        '
        optSlvCuff9.Enabled = False
        optSlvCuff9.Location = New System.Drawing.Point(10, 158)
        optSlvCuff9.Name = "optSlvCuff9"
        optSlvCuff9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff9.Properties.Appearance.Options.UseFont = True
        optSlvCuff9.Properties.Caption = "Wing"
        optSlvCuff9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff9.Properties.RadioGroupIndex = 1
        optSlvCuff9.Size = New System.Drawing.Size(105, 19)
        optSlvCuff9.TabIndex = 5
        optSlvCuff9.TabStop = False
        optSlvCuff9.Tag = "9"
        '
        'optSlvCuff7
        '
        optSlvCuff7.Enabled = False
        optSlvCuff7.Location = New System.Drawing.Point(10, 483)
        optSlvCuff7.Name = "optSlvCuff7"
        optSlvCuff7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff7.Properties.Appearance.Options.UseFont = True
        optSlvCuff7.Properties.Caption = "Roll Up"
        optSlvCuff7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff7.Properties.RadioGroupIndex = 1
        optSlvCuff7.Size = New System.Drawing.Size(105, 19)
        optSlvCuff7.TabIndex = 4
        optSlvCuff7.TabStop = False
        optSlvCuff7.Tag = "7"
        '
        'optSlvCuff6
        '
        optSlvCuff6.Enabled = False
        optSlvCuff6.Location = New System.Drawing.Point(10, 433)
        optSlvCuff6.Name = "optSlvCuff6"
        optSlvCuff6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff6.Properties.Appearance.Options.UseFont = True
        optSlvCuff6.Properties.Caption = "Offset"
        optSlvCuff6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff6.Properties.RadioGroupIndex = 1
        optSlvCuff6.Size = New System.Drawing.Size(105, 19)
        optSlvCuff6.TabIndex = 3
        optSlvCuff6.TabStop = False
        optSlvCuff6.Tag = "6"
        '
        'optSlvCuff14
        '
        optSlvCuff14.Enabled = False
        optSlvCuff14.Location = New System.Drawing.Point(10, 108)
        optSlvCuff14.Name = "optSlvCuff14"
        optSlvCuff14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff14.Properties.Appearance.Options.UseFont = True
        optSlvCuff14.Properties.Caption = "Mock French"
        optSlvCuff14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff14.Properties.RadioGroupIndex = 1
        optSlvCuff14.Size = New System.Drawing.Size(105, 19)
        optSlvCuff14.TabIndex = 2
        optSlvCuff14.TabStop = False
        optSlvCuff14.Tag = "14"
        '
        'optSlvCuff2
        '
        optSlvCuff2.Enabled = False
        optSlvCuff2.Location = New System.Drawing.Point(10, 83)
        optSlvCuff2.Name = "optSlvCuff2"
        optSlvCuff2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff2.Properties.Appearance.Options.UseFont = True
        optSlvCuff2.Properties.Caption = "French"
        optSlvCuff2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff2.Properties.RadioGroupIndex = 1
        optSlvCuff2.Size = New System.Drawing.Size(105, 19)
        optSlvCuff2.TabIndex = 1
        optSlvCuff2.TabStop = False
        optSlvCuff2.Tag = "2"
        '
        'optSlvCuff1
        '
        optSlvCuff1.Enabled = False
        optSlvCuff1.Location = New System.Drawing.Point(10, 33)
        optSlvCuff1.Name = "optSlvCuff1"
        optSlvCuff1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff1.Properties.Appearance.Options.UseFont = True
        optSlvCuff1.Properties.Caption = "Barrel"
        optSlvCuff1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvCuff1.Properties.RadioGroupIndex = 1
        optSlvCuff1.Size = New System.Drawing.Size(105, 19)
        optSlvCuff1.TabIndex = 0
        optSlvCuff1.TabStop = False
        optSlvCuff1.Tag = "1"
        '
        'grpSlvUnderarm
        '
        grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        grpSlvUnderarm.Appearance.Options.UseBackColor = True
        grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        grpSlvUnderarm.Controls.Add(XtraScrollableControl14)
        grpSlvUnderarm.Location = New System.Drawing.Point(299, 18)
        grpSlvUnderarm.Name = "grpSlvUnderarm"
        grpSlvUnderarm.Size = New System.Drawing.Size(116, 235)
        grpSlvUnderarm.TabIndex = 24
        grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl14.Appearance.Options.UseBackColor = True
        XtraScrollableControl14.Controls.Add(chkSleeveGusset)
        XtraScrollableControl14.Controls.Add(LabelControl35)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam6)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam5)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam4)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam3)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam2)
        XtraScrollableControl14.Controls.Add(optUnderarmSeam1)
        XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl14.Name = "XtraScrollableControl14"
        XtraScrollableControl14.Size = New System.Drawing.Size(112, 211)
        XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        chkSleeveGusset.Name = "chkSleeveGusset"
        chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        chkSleeveGusset.Properties.Caption = "Gusset"
        chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        chkSleeveGusset.TabIndex = 18
        '
        'LabelControl35
        '
        LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl35.Appearance.Options.UseBackColor = True
        LabelControl35.Appearance.Options.UseFont = True
        LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl35.Location = New System.Drawing.Point(5, 166)
        LabelControl35.Name = "LabelControl35"
        LabelControl35.Size = New System.Drawing.Size(87, 2)
        LabelControl35.TabIndex = 19
        '
        'optUnderarmSeam6
        '
        optUnderarmSeam6.Enabled = False
        optUnderarmSeam6.Location = New System.Drawing.Point(8, 135)
        optUnderarmSeam6.Name = "optUnderarmSeam6"
        optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam6.Properties.Caption = "Flared"
        optUnderarmSeam6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam6.Properties.RadioGroupIndex = 1
        optUnderarmSeam6.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam6.TabIndex = 8
        optUnderarmSeam6.TabStop = False
        optUnderarmSeam6.Tag = "6"
        '
        'optUnderarmSeam5
        '
        optUnderarmSeam5.Enabled = False
        optUnderarmSeam5.Location = New System.Drawing.Point(8, 110)
        optUnderarmSeam5.Name = "optUnderarmSeam5"
        optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        optUnderarmSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam5.Properties.RadioGroupIndex = 1
        optUnderarmSeam5.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam5.TabIndex = 7
        optUnderarmSeam5.TabStop = False
        optUnderarmSeam5.Tag = "5"
        '
        'optUnderarmSeam4
        '
        optUnderarmSeam4.Enabled = False
        optUnderarmSeam4.Location = New System.Drawing.Point(8, 85)
        optUnderarmSeam4.Name = "optUnderarmSeam4"
        optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        optUnderarmSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam4.Properties.RadioGroupIndex = 1
        optUnderarmSeam4.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam4.TabIndex = 6
        optUnderarmSeam4.TabStop = False
        optUnderarmSeam4.Tag = "4"
        '
        'optUnderarmSeam3
        '
        optUnderarmSeam3.Enabled = False
        optUnderarmSeam3.Location = New System.Drawing.Point(8, 60)
        optUnderarmSeam3.Name = "optUnderarmSeam3"
        optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam3.Properties.Caption = "Curved"
        optUnderarmSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam3.Properties.RadioGroupIndex = 1
        optUnderarmSeam3.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam3.TabIndex = 2
        optUnderarmSeam3.TabStop = False
        optUnderarmSeam3.Tag = "3"
        '
        'optUnderarmSeam2
        '
        optUnderarmSeam2.Enabled = False
        optUnderarmSeam2.Location = New System.Drawing.Point(8, 35)
        optUnderarmSeam2.Name = "optUnderarmSeam2"
        optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam2.Properties.Caption = "Straight"
        optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam2.Properties.RadioGroupIndex = 1
        optUnderarmSeam2.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam2.TabIndex = 1
        optUnderarmSeam2.TabStop = False
        optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        optUnderarmSeam1.EditValue = True
        optUnderarmSeam1.Enabled = False
        optUnderarmSeam1.Location = New System.Drawing.Point(8, 10)
        optUnderarmSeam1.Name = "optUnderarmSeam1"
        optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        optUnderarmSeam1.Properties.Caption = "Tapered"
        optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optUnderarmSeam1.Properties.RadioGroupIndex = 1
        optUnderarmSeam1.Size = New System.Drawing.Size(90, 19)
        optUnderarmSeam1.TabIndex = 0
        optUnderarmSeam1.Tag = "1"
        '
        'grpSleeve
        '
        grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        grpSleeve.Appearance.Options.UseBackColor = True
        grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSleeve.AppearanceCaption.Options.UseFont = True
        grpSleeve.Controls.Add(XtraScrollableControl6)
        grpSleeve.Location = New System.Drawing.Point(18, 18)
        grpSleeve.Name = "grpSleeve"
        grpSleeve.Size = New System.Drawing.Size(270, 455)
        grpSleeve.TabIndex = 23
        grpSleeve.Text = "Sleeve Style"
        '
        'XtraScrollableControl6
        '
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(LabelControl86)
        XtraScrollableControl6.Controls.Add(optSleeve34)
        XtraScrollableControl6.Controls.Add(optSleeve35)
        XtraScrollableControl6.Controls.Add(optSleeve29)
        XtraScrollableControl6.Controls.Add(optSleeve24)
        XtraScrollableControl6.Controls.Add(optSleeve27)
        XtraScrollableControl6.Controls.Add(optSleeve22)
        XtraScrollableControl6.Controls.Add(optSleeve28)
        XtraScrollableControl6.Controls.Add(optSleeve26)
        XtraScrollableControl6.Controls.Add(optSleeve19)
        XtraScrollableControl6.Controls.Add(optSleeve18)
        XtraScrollableControl6.Controls.Add(optSleeve0)
        XtraScrollableControl6.Controls.Add(optSleeve17)
        XtraScrollableControl6.Controls.Add(optSleeve25)
        XtraScrollableControl6.Controls.Add(optSleeve23)
        XtraScrollableControl6.Controls.Add(optSleeve15)
        XtraScrollableControl6.Controls.Add(optSleeve11)
        XtraScrollableControl6.Controls.Add(optSleeve10)
        XtraScrollableControl6.Controls.Add(optSleeve14)
        XtraScrollableControl6.Controls.Add(optSleeve13)
        XtraScrollableControl6.Controls.Add(optSleeve8)
        XtraScrollableControl6.Controls.Add(optSleeve20)
        XtraScrollableControl6.Controls.Add(optSleeve21)
        XtraScrollableControl6.Controls.Add(optSleeve12)
        XtraScrollableControl6.Controls.Add(optSleeve5)
        XtraScrollableControl6.Controls.Add(optSleeve4)
        XtraScrollableControl6.Controls.Add(optSleeve16)
        XtraScrollableControl6.Controls.Add(optSleeve7)
        XtraScrollableControl6.Controls.Add(optSleeve6)
        XtraScrollableControl6.Controls.Add(optSleeve3)
        XtraScrollableControl6.Controls.Add(optSleeve2)
        XtraScrollableControl6.Controls.Add(optSleeve1)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(266, 431)
        XtraScrollableControl6.TabIndex = 0
        '
        'LabelControl86
        '
        LabelControl86.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl86.Appearance.Options.UseBackColor = True
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl86.Location = New System.Drawing.Point(127, 9)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New System.Drawing.Size(2, 385)
        LabelControl86.TabIndex = 45
        '
        'optSleeve34
        '
        optSleeve34.Location = New System.Drawing.Point(10, 336)
        optSleeve34.Name = "optSleeve34"
        optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve34.Properties.Appearance.Options.UseFont = True
        optSleeve34.Properties.Caption = "Puffed Cap"
        optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve34.Properties.RadioGroupIndex = 1
        optSleeve34.Size = New System.Drawing.Size(105, 19)
        optSleeve34.TabIndex = 33
        optSleeve34.TabStop = False
        optSleeve34.Tag = "34"
        '
        'optSleeve35
        '
        optSleeve35.Location = New System.Drawing.Point(10, 386)
        optSleeve35.Name = "optSleeve35"
        optSleeve35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve35.Properties.Appearance.Options.UseFont = True
        optSleeve35.Properties.Caption = "Center Placket"
        optSleeve35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve35.Properties.RadioGroupIndex = 1
        optSleeve35.Size = New System.Drawing.Size(115, 19)
        optSleeve35.TabIndex = 33
        optSleeve35.TabStop = False
        optSleeve35.Tag = "35"
        '
        'optSleeve29
        '
        optSleeve29.Location = New System.Drawing.Point(144, 361)
        optSleeve29.Name = "optSleeve29"
        optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve29.Properties.Appearance.Options.UseFont = True
        optSleeve29.Properties.Caption = "Flange"
        optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve29.Properties.RadioGroupIndex = 1
        optSleeve29.Size = New System.Drawing.Size(115, 19)
        optSleeve29.TabIndex = 33
        optSleeve29.TabStop = False
        optSleeve29.Tag = "29"
        '
        'optSleeve24
        '
        optSleeve24.Location = New System.Drawing.Point(144, 286)
        optSleeve24.Name = "optSleeve24"
        optSleeve24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve24.Properties.Appearance.Options.UseFont = True
        optSleeve24.Properties.Caption = "Fit/Flare"
        optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve24.Properties.RadioGroupIndex = 1
        optSleeve24.Size = New System.Drawing.Size(115, 19)
        optSleeve24.TabIndex = 31
        optSleeve24.TabStop = False
        optSleeve24.Tag = "24"
        '
        'optSleeve27
        '
        optSleeve27.Location = New System.Drawing.Point(144, 336)
        optSleeve27.Name = "optSleeve27"
        optSleeve27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve27.Properties.Appearance.Options.UseFont = True
        optSleeve27.Properties.Caption = "Short Flange"
        optSleeve27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve27.Properties.RadioGroupIndex = 1
        optSleeve27.Size = New System.Drawing.Size(115, 19)
        optSleeve27.TabIndex = 30
        optSleeve27.TabStop = False
        optSleeve27.Tag = "27"
        '
        'optSleeve22
        '
        optSleeve22.Location = New System.Drawing.Point(144, 111)
        optSleeve22.Name = "optSleeve22"
        optSleeve22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve22.Properties.Appearance.Options.UseFont = True
        optSleeve22.Properties.Caption = "Slit"
        optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve22.Properties.RadioGroupIndex = 1
        optSleeve22.Size = New System.Drawing.Size(115, 19)
        optSleeve22.TabIndex = 32
        optSleeve22.TabStop = False
        optSleeve22.Tag = "22"
        '
        'optSleeve28
        '
        optSleeve28.Location = New System.Drawing.Point(144, 86)
        optSleeve28.Name = "optSleeve28"
        optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve28.Properties.Appearance.Options.UseFont = True
        optSleeve28.Properties.Caption = "Half Circle"
        optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve28.Properties.RadioGroupIndex = 1
        optSleeve28.Size = New System.Drawing.Size(115, 19)
        optSleeve28.TabIndex = 32
        optSleeve28.TabStop = False
        optSleeve28.Tag = "28"
        '
        'optSleeve26
        '
        optSleeve26.Location = New System.Drawing.Point(144, 311)
        optSleeve26.Name = "optSleeve26"
        optSleeve26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve26.Properties.Appearance.Options.UseFont = True
        optSleeve26.Properties.Caption = "Flared Gored"
        optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve26.Properties.RadioGroupIndex = 1
        optSleeve26.Size = New System.Drawing.Size(115, 19)
        optSleeve26.TabIndex = 28
        optSleeve26.TabStop = False
        optSleeve26.Tag = "26"
        '
        'optSleeve19
        '
        optSleeve19.Location = New System.Drawing.Point(144, 236)
        optSleeve19.Name = "optSleeve19"
        optSleeve19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve19.Properties.Appearance.Options.UseFont = True
        optSleeve19.Properties.Caption = "Lantern"
        optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve19.Properties.RadioGroupIndex = 1
        optSleeve19.Size = New System.Drawing.Size(115, 19)
        optSleeve19.TabIndex = 24
        optSleeve19.TabStop = False
        optSleeve19.Tag = "19"
        '
        'optSleeve18
        '
        optSleeve18.Location = New System.Drawing.Point(144, 211)
        optSleeve18.Name = "optSleeve18"
        optSleeve18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve18.Properties.Appearance.Options.UseFont = True
        optSleeve18.Properties.Caption = "Leg O Mutton"
        optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve18.Properties.RadioGroupIndex = 1
        optSleeve18.Size = New System.Drawing.Size(115, 19)
        optSleeve18.TabIndex = 23
        optSleeve18.TabStop = False
        optSleeve18.Tag = "18"
        '
        'optSleeve0
        '
        optSleeve0.EditValue = True
        optSleeve0.Location = New System.Drawing.Point(10, 11)
        optSleeve0.Name = "optSleeve0"
        optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve0.Properties.Appearance.Options.UseFont = True
        optSleeve0.Properties.Caption = "No Sleeve"
        optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve0.Properties.RadioGroupIndex = 1
        optSleeve0.Size = New System.Drawing.Size(105, 19)
        optSleeve0.TabIndex = 22
        optSleeve0.Tag = "0"
        '
        'optSleeve17
        '
        optSleeve17.Location = New System.Drawing.Point(144, 186)
        optSleeve17.Name = "optSleeve17"
        optSleeve17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve17.Properties.Appearance.Options.UseFont = True
        optSleeve17.Properties.Caption = "Overarm Seam"
        optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve17.Properties.RadioGroupIndex = 1
        optSleeve17.Size = New System.Drawing.Size(115, 19)
        optSleeve17.TabIndex = 22
        optSleeve17.TabStop = False
        optSleeve17.Tag = "17"
        '
        'optSleeve25
        '
        optSleeve25.Location = New System.Drawing.Point(144, 261)
        optSleeve25.Name = "optSleeve25"
        optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve25.Properties.Appearance.Options.UseFont = True
        optSleeve25.Properties.Caption = "Ruffle"
        optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve25.Properties.RadioGroupIndex = 1
        optSleeve25.Size = New System.Drawing.Size(115, 19)
        optSleeve25.TabIndex = 19
        optSleeve25.TabStop = False
        optSleeve25.Tag = "25"
        '
        'optSleeve23
        '
        optSleeve23.Location = New System.Drawing.Point(144, 161)
        optSleeve23.Name = "optSleeve23"
        optSleeve23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve23.Properties.Appearance.Options.UseFont = True
        optSleeve23.Properties.Caption = "Ruched"
        optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve23.Properties.RadioGroupIndex = 1
        optSleeve23.Size = New System.Drawing.Size(115, 19)
        optSleeve23.TabIndex = 17
        optSleeve23.TabStop = False
        optSleeve23.Tag = "23"
        '
        'optSleeve15
        '
        optSleeve15.Location = New System.Drawing.Point(10, 61)
        optSleeve15.Name = "optSleeve15"
        optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve15.Properties.Appearance.Options.UseFont = True
        optSleeve15.Properties.Caption = "Binding"
        optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve15.Properties.RadioGroupIndex = 1
        optSleeve15.Size = New System.Drawing.Size(105, 19)
        optSleeve15.TabIndex = 17
        optSleeve15.TabStop = False
        optSleeve15.Tag = "15"
        '
        'optSleeve11
        '
        optSleeve11.Location = New System.Drawing.Point(144, 36)
        optSleeve11.Name = "optSleeve11"
        optSleeve11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve11.Properties.Appearance.Options.UseFont = True
        optSleeve11.Properties.Caption = "Pleated"
        optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve11.Properties.RadioGroupIndex = 1
        optSleeve11.Size = New System.Drawing.Size(115, 19)
        optSleeve11.TabIndex = 16
        optSleeve11.TabStop = False
        optSleeve11.Tag = "11"
        '
        'optSleeve10
        '
        optSleeve10.Location = New System.Drawing.Point(144, 11)
        optSleeve10.Name = "optSleeve10"
        optSleeve10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve10.Properties.Appearance.Options.UseFont = True
        optSleeve10.Properties.Caption = "Cowl"
        optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve10.Properties.RadioGroupIndex = 1
        optSleeve10.Size = New System.Drawing.Size(115, 19)
        optSleeve10.TabIndex = 15
        optSleeve10.TabStop = False
        optSleeve10.Tag = "10"
        '
        'optSleeve14
        '
        optSleeve14.Location = New System.Drawing.Point(144, 136)
        optSleeve14.Name = "optSleeve14"
        optSleeve14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve14.Properties.Appearance.Options.UseFont = True
        optSleeve14.Properties.Caption = "Juliet"
        optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve14.Properties.RadioGroupIndex = 1
        optSleeve14.Size = New System.Drawing.Size(115, 19)
        optSleeve14.TabIndex = 13
        optSleeve14.TabStop = False
        optSleeve14.Tag = "14"
        '
        'optSleeve13
        '
        optSleeve13.Location = New System.Drawing.Point(144, 61)
        optSleeve13.Name = "optSleeve13"
        optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve13.Properties.Appearance.Options.UseFont = True
        optSleeve13.Properties.Caption = "Circle"
        optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve13.Properties.RadioGroupIndex = 1
        optSleeve13.Size = New System.Drawing.Size(115, 19)
        optSleeve13.TabIndex = 12
        optSleeve13.TabStop = False
    End Sub

End Class
