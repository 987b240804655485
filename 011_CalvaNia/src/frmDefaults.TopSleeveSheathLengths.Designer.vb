Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        GroupControl25.Location = New System.Drawing.Point(557, 375)
        GroupControl25.Name = "GroupControl25"
        GroupControl25.Size = New System.Drawing.Size(175, 241)
        GroupControl25.TabIndex = 47
        GroupControl25.Text = "Blouse Length"
        GroupControl25.Visible = False
        '
        'XtraScrollableControl25
        '
        XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl25.Appearance.Options.UseBackColor = True
        XtraScrollableControl25.Controls.Add(Label1)
        XtraScrollableControl25.Controls.Add(cmbTopWaistLen)
        XtraScrollableControl25.Controls.Add(optTopLength5)
        XtraScrollableControl25.Controls.Add(optTopLength4)
        XtraScrollableControl25.Controls.Add(optTopLength3)
        XtraScrollableControl25.Controls.Add(cmbTopKneeLen)
        XtraScrollableControl25.Controls.Add(optTopLength1)
        XtraScrollableControl25.Controls.Add(optTopLength2)
        XtraScrollableControl25.Controls.Add(cmbTopMidThighLen)
        XtraScrollableControl25.Controls.Add(cmbTopHipLen)
        XtraScrollableControl25.Controls.Add(cmbTopHighHipLen)
        XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl25.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl25.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl25.Name = "XtraScrollableControl25"
        XtraScrollableControl25.Size = New System.Drawing.Size(171, 217)
        XtraScrollableControl25.TabIndex = 0
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(98, 19)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(62, 26)
        Label1.TabIndex = 41
        Label1.Text = "Cb/Hem Length"
        '
        'cmbTopWaistLen
        '
        cmbTopWaistLen.Location = New System.Drawing.Point(99, 176)
        cmbTopWaistLen.Name = "cmbTopWaistLen"
        cmbTopWaistLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbTopWaistLen.Properties.Appearance.Options.UseFont = True
        cmbTopWaistLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbTopWaistLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbTopWaistLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbTopWaistLen.Size = New System.Drawing.Size(54, 20)
        cmbTopWaistLen.TabIndex = 35
        cmbTopWaistLen.Visible = False
        '
        'optTopLength5
        '
        optTopLength5.Location = New System.Drawing.Point(10, 151)
        optTopLength5.Name = "optTopLength5"
        optTopLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTopLength5.Properties.Appearance.Options.UseFont = True
        optTopLength5.Properties.Caption = "Knee"
        optTopLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTopLength5.Properties.RadioGroupIndex = 1
        optTopLength5.Size = New System.Drawing.Size(68, 19)
        optTopLength5.TabIndex = 4
        optTopLength5.TabStop = False
        optTopLength5.Tag = "5"
        '
        'optTopLength4
        '
        optTopLength4.Location = New System.Drawing.Point(10, 120)
        optTopLength4.Name = "optTopLength4"
        optTopLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTopLength4.Properties.Appearance.Options.UseFont = True
        optTopLength4.Properties.Caption = "Mid Thigh"
        optTopLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTopLength4.Properties.RadioGroupIndex = 1
        optTopLength4.Size = New System.Drawing.Size(82, 19)
        optTopLength4.TabIndex = 3
        optTopLength4.TabStop = False
        optTopLength4.Tag = "4"
        '
        'optTopLength3
        '
        optTopLength3.Location = New System.Drawing.Point(10, 90)
        optTopLength3.Name = "optTopLength3"
        optTopLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTopLength3.Properties.Appearance.Options.UseFont = True
        optTopLength3.Properties.Caption = "Hip"
        optTopLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTopLength3.Properties.RadioGroupIndex = 1
        optTopLength3.Size = New System.Drawing.Size(82, 19)
        optTopLength3.TabIndex = 2
        optTopLength3.TabStop = False
        optTopLength3.Tag = "3"
        '
        'cmbTopKneeLen
        '
        cmbTopKneeLen.Location = New System.Drawing.Point(99, 150)
        cmbTopKneeLen.Name = "cmbTopKneeLen"
        cmbTopKneeLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbTopKneeLen.Properties.Appearance.Options.UseFont = True
        cmbTopKneeLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbTopKneeLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbTopKneeLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbTopKneeLen.Size = New System.Drawing.Size(54, 20)
        cmbTopKneeLen.TabIndex = 32
        '
        'optTopLength1
        '
        optTopLength1.Location = New System.Drawing.Point(9, 175)
        optTopLength1.Name = "optTopLength1"
        optTopLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTopLength1.Properties.Appearance.Options.UseFont = True
        optTopLength1.Properties.Caption = "Waist"
        optTopLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTopLength1.Properties.RadioGroupIndex = 1
        optTopLength1.Size = New System.Drawing.Size(69, 19)
        optTopLength1.TabIndex = 0
        optTopLength1.TabStop = False
        optTopLength1.Tag = "1"
        optTopLength1.Visible = False
        '
        'optTopLength2
        '
        optTopLength2.Location = New System.Drawing.Point(10, 59)
        optTopLength2.Name = "optTopLength2"
        optTopLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTopLength2.Properties.Appearance.Options.UseFont = True
        optTopLength2.Properties.Caption = "High Hip"
        optTopLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTopLength2.Properties.RadioGroupIndex = 1
        optTopLength2.Size = New System.Drawing.Size(69, 19)
        optTopLength2.TabIndex = 1
        optTopLength2.TabStop = False
        optTopLength2.Tag = "2"
        '
        'cmbTopMidThighLen
        '
        cmbTopMidThighLen.Location = New System.Drawing.Point(99, 119)
        cmbTopMidThighLen.Name = "cmbTopMidThighLen"
        cmbTopMidThighLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbTopMidThighLen.Properties.Appearance.Options.UseFont = True
        cmbTopMidThighLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbTopMidThighLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbTopMidThighLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbTopMidThighLen.Size = New System.Drawing.Size(54, 20)
        cmbTopMidThighLen.TabIndex = 31
        '
        'cmbTopHipLen
        '
        cmbTopHipLen.Location = New System.Drawing.Point(99, 89)
        cmbTopHipLen.Name = "cmbTopHipLen"
        cmbTopHipLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbTopHipLen.Properties.Appearance.Options.UseFont = True
        cmbTopHipLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbTopHipLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbTopHipLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbTopHipLen.Size = New System.Drawing.Size(54, 20)
        cmbTopHipLen.TabIndex = 30
        '
        'cmbTopHighHipLen
        '
        cmbTopHighHipLen.Location = New System.Drawing.Point(99, 58)
        cmbTopHighHipLen.Name = "cmbTopHighHipLen"
        cmbTopHighHipLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbTopHighHipLen.Properties.Appearance.Options.UseFont = True
        cmbTopHighHipLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbTopHighHipLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbTopHighHipLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbTopHighHipLen.Size = New System.Drawing.Size(54, 20)
        cmbTopHighHipLen.TabIndex = 22
        '
        'GroupControl6
        '
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(XtraScrollableControl8)
        GroupControl6.Location = New System.Drawing.Point(22, 20)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(234, 241)
        GroupControl6.TabIndex = 14
        GroupControl6.Text = "Sleeve Length/Hem"
        '
        'XtraScrollableControl8
        '
        XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl8.Appearance.Options.UseBackColor = True
        XtraScrollableControl8.Controls.Add(optSlvLength4)
        XtraScrollableControl8.Controls.Add(Label7)
        XtraScrollableControl8.Controls.Add(optSlvLength3)
        XtraScrollableControl8.Controls.Add(optSlvLength2)
        XtraScrollableControl8.Controls.Add(Label8)
        XtraScrollableControl8.Controls.Add(optSlvLength1)
        XtraScrollableControl8.Controls.Add(cmbSleeveThreeHem)
        XtraScrollableControl8.Controls.Add(cmbSleeveElbowHem)
        XtraScrollableControl8.Controls.Add(cmbSleeveShortHem)
        XtraScrollableControl8.Controls.Add(cmbSleeveWristHem)
        XtraScrollableControl8.Controls.Add(cmbSleeveWrist)
        XtraScrollableControl8.Controls.Add(cmbSleeveThree)
        XtraScrollableControl8.Controls.Add(cmbSleeveElbowLen)
        XtraScrollableControl8.Controls.Add(cmbSleeveShort)
        XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl8.Name = "XtraScrollableControl8"
        XtraScrollableControl8.Size = New System.Drawing.Size(230, 217)
        XtraScrollableControl8.TabIndex = 0
        '
        'optSlvLength4
        '
        optSlvLength4.Location = New System.Drawing.Point(9, 167)
        optSlvLength4.Name = "optSlvLength4"
        optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength4.Properties.Appearance.Options.UseFont = True
        optSlvLength4.Properties.Caption = "Wrist"
        optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength4.Properties.RadioGroupIndex = 1
        optSlvLength4.Size = New System.Drawing.Size(72, 19)
        optSlvLength4.TabIndex = 6
        optSlvLength4.TabStop = False
        optSlvLength4.Tag = "4"
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(167, 15)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(59, 28)
        Label7.TabIndex = 41
        Label7.Text = "Hem Circum."
        '
        'optSlvLength3
        '
        optSlvLength3.Location = New System.Drawing.Point(9, 130)
        optSlvLength3.Name = "optSlvLength3"
        optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength3.Properties.Appearance.Options.UseFont = True
        optSlvLength3.Properties.Caption = "Three Qtr"
        optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength3.Properties.RadioGroupIndex = 1
        optSlvLength3.Size = New System.Drawing.Size(88, 19)
        optSlvLength3.TabIndex = 2
        optSlvLength3.TabStop = False
        optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        optSlvLength2.Location = New System.Drawing.Point(10, 95)
        optSlvLength2.Name = "optSlvLength2"
        optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength2.Properties.Appearance.Options.UseFont = True
        optSlvLength2.Properties.Caption = "Elbow"
        optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength2.Properties.RadioGroupIndex = 1
        optSlvLength2.Size = New System.Drawing.Size(71, 19)
        optSlvLength2.TabIndex = 1
        optSlvLength2.TabStop = False
        optSlvLength2.Tag = "2"
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(99, 15)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(72, 28)
        Label8.TabIndex = 40
        Label8.Text = "Underarm Length"
        '
        'optSlvLength1
        '
        optSlvLength1.Location = New System.Drawing.Point(10, 59)
        optSlvLength1.Name = "optSlvLength1"
        optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength1.Properties.Appearance.Options.UseFont = True
        optSlvLength1.Properties.Caption = "Short"
        optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength1.Properties.RadioGroupIndex = 1
        optSlvLength1.Size = New System.Drawing.Size(71, 19)
        optSlvLength1.TabIndex = 0
        optSlvLength1.TabStop = False
        optSlvLength1.Tag = "1"
        '
        'cmbSleeveThreeHem
        '
        cmbSleeveThreeHem.Location = New System.Drawing.Point(161, 130)
        cmbSleeveThreeHem.Name = "cmbSleeveThreeHem"
        cmbSleeveThreeHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveThreeHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveThreeHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveThreeHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveThreeHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveThreeHem.Size = New System.Drawing.Size(53, 20)
        cmbSleeveThreeHem.TabIndex = 39
        '
        'cmbSleeveElbowHem
        '
        cmbSleeveElbowHem.Location = New System.Drawing.Point(161, 96)
        cmbSleeveElbowHem.Name = "cmbSleeveElbowHem"
        cmbSleeveElbowHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbowHem.Size = New System.Drawing.Size(53, 20)
        cmbSleeveElbowHem.TabIndex = 35
        '
        'cmbSleeveShortHem
        '
        cmbSleeveShortHem.Location = New System.Drawing.Point(161, 60)
        cmbSleeveShortHem.Name = "cmbSleeveShortHem"
        cmbSleeveShortHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveShortHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveShortHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveShortHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveShortHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveShortHem.Size = New System.Drawing.Size(53, 20)
        cmbSleeveShortHem.TabIndex = 34
        '
        'cmbSleeveWristHem
        '
        cmbSleeveWristHem.Location = New System.Drawing.Point(161, 166)
        cmbSleeveWristHem.Name = "cmbSleeveWristHem"
        cmbSleeveWristHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveWristHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveWristHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveWristHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveWristHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveWristHem.Size = New System.Drawing.Size(53, 20)
        cmbSleeveWristHem.TabIndex = 33
        '
        'cmbSleeveWrist
        '
        cmbSleeveWrist.Location = New System.Drawing.Point(102, 165)
        cmbSleeveWrist.Name = "cmbSleeveWrist"
        cmbSleeveWrist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveWrist.Properties.Appearance.Options.UseFont = True
        cmbSleeveWrist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveWrist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveWrist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveWrist.Size = New System.Drawing.Size(53, 20)
        cmbSleeveWrist.TabIndex = 32
        '
        'cmbSleeveThree
        '
        cmbSleeveThree.Location = New System.Drawing.Point(102, 129)
        cmbSleeveThree.Name = "cmbSleeveThree"
        cmbSleeveThree.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveThree.Properties.Appearance.Options.UseFont = True
        cmbSleeveThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveThree.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveThree.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveThree.Size = New System.Drawing.Size(53, 20)
        cmbSleeveThree.TabIndex = 31
        '
        'cmbSleeveElbowLen
        '
        cmbSleeveElbowLen.Location = New System.Drawing.Point(102, 96)
        cmbSleeveElbowLen.Name = "cmbSleeveElbowLen"
        cmbSleeveElbowLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowLen.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbowLen.Size = New System.Drawing.Size(53, 20)
        cmbSleeveElbowLen.TabIndex = 30
        '
        'cmbSleeveShort
        '
        cmbSleeveShort.Location = New System.Drawing.Point(102, 60)
        cmbSleeveShort.Name = "cmbSleeveShort"
        cmbSleeveShort.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveShort.Properties.Appearance.Options.UseFont = True
        cmbSleeveShort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveShort.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveShort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveShort.Size = New System.Drawing.Size(53, 20)
        cmbSleeveShort.TabIndex = 22
        '
        'GroupControl16
        '
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(XtraScrollableControl17)
        GroupControl16.Location = New System.Drawing.Point(280, 20)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(173, 241)
        GroupControl16.TabIndex = 46
        GroupControl16.Text = "Sheath/Jacket Length"
        '
        'XtraScrollableControl17
        '
        XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl17.Appearance.Options.UseBackColor = True
        XtraScrollableControl17.Controls.Add(Label12)
        XtraScrollableControl17.Controls.Add(optSheathLength6)
        XtraScrollableControl17.Controls.Add(optSheathLength5)
        XtraScrollableControl17.Controls.Add(optSheathLength4)
        XtraScrollableControl17.Controls.Add(cmbSheathShort)
        XtraScrollableControl17.Controls.Add(cmbSheathFloor)
        XtraScrollableControl17.Controls.Add(optSheathLength3)
        XtraScrollableControl17.Controls.Add(cmbSheathMaxi)
        XtraScrollableControl17.Controls.Add(optSheathLength2)
        XtraScrollableControl17.Controls.Add(cmbSheathMidi)
        XtraScrollableControl17.Controls.Add(optSheathLength1)
        XtraScrollableControl17.Controls.Add(cmbSheathKnee)
        XtraScrollableControl17.Controls.Add(cmbSheathMini)
        XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl17.Name = "XtraScrollableControl17"
        XtraScrollableControl17.Size = New System.Drawing.Size(169, 217)
        XtraScrollableControl17.TabIndex = 0
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(85, 9)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(62, 26)
        Label12.TabIndex = 41
        Label12.Text = "Cb/Hem Length"
        '
        'optSheathLength6
        '
        optSheathLength6.Location = New System.Drawing.Point(13, 182)
        optSheathLength6.Name = "optSheathLength6"
        optSheathLength6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength6.Properties.Appearance.Options.UseFont = True
        optSheathLength6.Properties.Caption = "Floor"
        optSheathLength6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength6.Properties.RadioGroupIndex = 1
        optSheathLength6.Size = New System.Drawing.Size(66, 19)
        optSheathLength6.TabIndex = 5
        optSheathLength6.TabStop = False
        optSheathLength6.Tag = "6"
        '
        'optSheathLength5
        '
        optSheathLength5.Location = New System.Drawing.Point(13, 154)
        optSheathLength5.Name = "optSheathLength5"
        optSheathLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength5.Properties.Appearance.Options.UseFont = True
        optSheathLength5.Properties.Caption = "Maxi"
        optSheathLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength5.Properties.RadioGroupIndex = 1
        optSheathLength5.Size = New System.Drawing.Size(66, 19)
        optSheathLength5.TabIndex = 4
        optSheathLength5.TabStop = False
        optSheathLength5.Tag = "5"
        '
        'optSheathLength4
        '
        optSheathLength4.Location = New System.Drawing.Point(13, 126)
        optSheathLength4.Name = "optSheathLength4"
        optSheathLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength4.Properties.Appearance.Options.UseFont = True
        optSheathLength4.Properties.Caption = "Midi"
        optSheathLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength4.Properties.RadioGroupIndex = 1
        optSheathLength4.Size = New System.Drawing.Size(66, 19)
        optSheathLength4.TabIndex = 3
        optSheathLength4.TabStop = False
        optSheathLength4.Tag = "4"
        '
        'cmbSheathShort
        '
        cmbSheathShort.Location = New System.Drawing.Point(88, 44)
        cmbSheathShort.Name = "cmbSheathShort"
        cmbSheathShort.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathShort.Properties.Appearance.Options.UseFont = True
        cmbSheathShort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathShort.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathShort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathShort.Size = New System.Drawing.Size(53, 20)
        cmbSheathShort.TabIndex = 35
        '
        'cmbSheathFloor
        '
        cmbSheathFloor.Location = New System.Drawing.Point(88, 182)
        cmbSheathFloor.Name = "cmbSheathFloor"
        cmbSheathFloor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathFloor.Properties.Appearance.Options.UseFont = True
        cmbSheathFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathFloor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathFloor.Size = New System.Drawing.Size(53, 20)
        cmbSheathFloor.TabIndex = 34
        '
        'optSheathLength3
        '
        optSheathLength3.Location = New System.Drawing.Point(13, 100)
        optSheathLength3.Name = "optSheathLength3"
        optSheathLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength3.Properties.Appearance.Options.UseFont = True
        optSheathLength3.Properties.Caption = "Knee"
        optSheathLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength3.Properties.RadioGroupIndex = 1
        optSheathLength3.Size = New System.Drawing.Size(66, 19)
        optSheathLength3.TabIndex = 2
        optSheathLength3.TabStop = False
        optSheathLength3.Tag = "3"
        '
        'cmbSheathMaxi
        '
        cmbSheathMaxi.Location = New System.Drawing.Point(88, 154)
        cmbSheathMaxi.Name = "cmbSheathMaxi"
        cmbSheathMaxi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathMaxi.Properties.Appearance.Options.UseFont = True
        cmbSheathMaxi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathMaxi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathMaxi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathMaxi.Size = New System.Drawing.Size(53, 20)
        cmbSheathMaxi.TabIndex = 32
        '
        'optSheathLength2
        '
        optSheathLength2.Location = New System.Drawing.Point(13, 72)
        optSheathLength2.Name = "optSheathLength2"
        optSheathLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength2.Properties.Appearance.Options.UseFont = True
        optSheathLength2.Properties.Caption = "Mini"
        optSheathLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength2.Properties.RadioGroupIndex = 1
        optSheathLength2.Size = New System.Drawing.Size(66, 19)
        optSheathLength2.TabIndex = 1
        optSheathLength2.TabStop = False
        optSheathLength2.Tag = "2"
        '
        'cmbSheathMidi
        '
        cmbSheathMidi.Location = New System.Drawing.Point(88, 126)
        cmbSheathMidi.Name = "cmbSheathMidi"
        cmbSheathMidi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathMidi.Properties.Appearance.Options.UseFont = True
        cmbSheathMidi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathMidi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathMidi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathMidi.Size = New System.Drawing.Size(53, 20)
        cmbSheathMidi.TabIndex = 31
        '
        'optSheathLength1
        '
        optSheathLength1.Location = New System.Drawing.Point(12, 44)
        optSheathLength1.Name = "optSheathLength1"
        optSheathLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSheathLength1.Properties.Appearance.Options.UseFont = True
        optSheathLength1.Properties.Caption = "Short"
        optSheathLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSheathLength1.Properties.RadioGroupIndex = 1
        optSheathLength1.Size = New System.Drawing.Size(71, 19)
        optSheathLength1.TabIndex = 0
        optSheathLength1.TabStop = False
        optSheathLength1.Tag = "1"
        '
        'cmbSheathKnee
        '
        cmbSheathKnee.Location = New System.Drawing.Point(88, 100)
        cmbSheathKnee.Name = "cmbSheathKnee"
        cmbSheathKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathKnee.Properties.Appearance.Options.UseFont = True
        cmbSheathKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathKnee.Size = New System.Drawing.Size(53, 20)
        cmbSheathKnee.TabIndex = 30
        '
        'cmbSheathMini
        '
        cmbSheathMini.Location = New System.Drawing.Point(88, 72)
        cmbSheathMini.Name = "cmbSheathMini"
        cmbSheathMini.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSheathMini.Properties.Appearance.Options.UseFont = True
        cmbSheathMini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSheathMini.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSheathMini.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSheathMini.Size = New System.Drawing.Size(53, 20)
        cmbSheathMini.TabIndex = 22
        '
        'GroupControl9
        '
        GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        GroupControl9.Appearance.Options.UseBackColor = True
        GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl9.AppearanceCaption.Options.UseFont = True
        GroupControl9.Controls.Add(XtraScrollableControl9)
        GroupControl9.Location = New System.Drawing.Point(18, 278)
        GroupControl9.Name = "GroupControl9"
        GroupControl9.Size = New System.Drawing.Size(234, 205)
        GroupControl9.TabIndex = 44
        GroupControl9.Text = "Pant Length/Hem"
        '
        'XtraScrollableControl9
        '
        XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl9.Appearance.Options.UseBackColor = True
        XtraScrollableControl9.Controls.Add(optPantLength5)
        XtraScrollableControl9.Controls.Add(cmbPantAnkleHem)
        XtraScrollableControl9.Controls.Add(optPantLength4)
        XtraScrollableControl9.Controls.Add(optPantLength3)
        XtraScrollableControl9.Controls.Add(cmbPantAnkle)
        XtraScrollableControl9.Controls.Add(optPantLength2)
        XtraScrollableControl9.Controls.Add(optPantLength1)
        XtraScrollableControl9.Controls.Add(Label9)
        XtraScrollableControl9.Controls.Add(Label10)
        XtraScrollableControl9.Controls.Add(cmbPantKneeHem)
        XtraScrollableControl9.Controls.Add(cmbPantBermudaHem)
        XtraScrollableControl9.Controls.Add(cmbPantShortsHem)
        XtraScrollableControl9.Controls.Add(cmbPantCapriHem)
        XtraScrollableControl9.Controls.Add(cmbPantCapri)
        XtraScrollableControl9.Controls.Add(cmbPantKnee)
        XtraScrollableControl9.Controls.Add(cmbPantBermuda)
        XtraScrollableControl9.Controls.Add(cmbPantShorts)
        XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl9.Name = "XtraScrollableControl9"
        XtraScrollableControl9.Size = New System.Drawing.Size(230, 181)
        XtraScrollableControl9.TabIndex = 0
        '
        'optPantLength5
        '
        optPantLength5.Location = New System.Drawing.Point(7, 145)
        optPantLength5.Name = "optPantLength5"
        optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength5.Properties.Appearance.Options.UseFont = True
        optPantLength5.Properties.Caption = "Pant"
        optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPantLength5.Properties.RadioGroupIndex = 1
        optPantLength5.Size = New System.Drawing.Size(66, 19)
        optPantLength5.TabIndex = 4
        optPantLength5.TabStop = False
        optPantLength5.Tag = "5"
        '
        'cmbPantAnkleHem
        '
        cmbPantAnkleHem.Location = New System.Drawing.Point(158, 146)
        cmbPantAnkleHem.Name = "cmbPantAnkleHem"
        cmbPantAnkleHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPantAnkleHem.Properties.Appearance.Options.UseFont = True
        cmbPantAnkleHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPantAnkleHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantAnkleHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantAnkleHem.Size = New System.Drawing.Size(53, 20)
        cmbPantAnkleHem.TabIndex = 44
        '
        'optPantLength4
        '
        optPantLength4.Location = New System.Drawing.Point(7, 117)
        optPantLength4.Name = "optPantLength4"
        optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPantLength4.Properties.Appearance.Options.UseFont = True
        optPantLength4.Properties.Caption = "Capri"
        optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPantLength4.Properties.RadioGroupIndex = 1
        optPantLength4.Size = New System.Drawing.Size(66, 19)
        optPantLength4.TabIndex = 3
    End Sub

End Class
