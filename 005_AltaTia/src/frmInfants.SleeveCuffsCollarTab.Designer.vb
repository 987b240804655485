Partial Class frmInfants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfants))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl18.TabIndex = 28
        Me.LabelControl18.Text = "Cap Height:"
        '
        'grpSlvUnderarm
        '
        Me.grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvUnderarm.Appearance.Options.UseBackColor = True
        Me.grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        Me.grpSlvUnderarm.Controls.Add(Me.XtraScrollableControl14)
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(11, 265)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(126, 93)
        Me.grpSlvUnderarm.TabIndex = 14
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(122, 69)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(10, 39)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(77, 19)
        Me.optUnderarmSeam2.TabIndex = 1
        Me.optUnderarmSeam2.TabStop = False
        Me.optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        Me.optUnderarmSeam1.EditValue = True
        Me.optUnderarmSeam1.Enabled = False
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(10, 9)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(77, 19)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'grpSleeve
        '
        Me.grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSleeve.Appearance.Options.UseBackColor = True
        Me.grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSleeve.AppearanceCaption.Options.UseFont = True
        Me.grpSleeve.Controls.Add(Me.XtraScrollableControl12)
        Me.grpSleeve.Location = New System.Drawing.Point(11, 16)
        Me.grpSleeve.Name = "grpSleeve"
        Me.grpSleeve.Size = New System.Drawing.Size(126, 240)
        Me.grpSleeve.TabIndex = 13
        Me.grpSleeve.Text = "Style"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(122, 216)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(10, 159)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve25
        '
        Me.optSleeve25.Location = New System.Drawing.Point(10, 184)
        Me.optSleeve25.Name = "optSleeve25"
        Me.optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve25.Properties.Appearance.Options.UseFont = True
        Me.optSleeve25.Properties.Caption = "Ruffle"
        Me.optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve25.Properties.RadioGroupIndex = 1
        Me.optSleeve25.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve25.TabIndex = 19
        Me.optSleeve25.TabStop = False
        Me.optSleeve25.Tag = "25"
        '
        'optSleeve13
        '
        Me.optSleeve13.Location = New System.Drawing.Point(10, 134)
        Me.optSleeve13.Name = "optSleeve13"
        Me.optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve13.Properties.Appearance.Options.UseFont = True
        Me.optSleeve13.Properties.Caption = "Circle"
        Me.optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve13.Properties.RadioGroupIndex = 1
        Me.optSleeve13.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve13.TabIndex = 11
        Me.optSleeve13.TabStop = False
        Me.optSleeve13.Tag = "13"
        '
        'optSleeve8
        '
        Me.optSleeve8.Location = New System.Drawing.Point(10, 109)
        Me.optSleeve8.Name = "optSleeve8"
        Me.optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve8.Properties.Appearance.Options.UseFont = True
        Me.optSleeve8.Properties.Caption = "Puff"
        Me.optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve8.Properties.RadioGroupIndex = 1
        Me.optSleeve8.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve8.TabIndex = 10
        Me.optSleeve8.TabStop = False
        Me.optSleeve8.Tag = "8"
        '
        'optSleeve4
        '
        Me.optSleeve4.Location = New System.Drawing.Point(10, 59)
        Me.optSleeve4.Name = "optSleeve4"
        Me.optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve4.Properties.Appearance.Options.UseFont = True
        Me.optSleeve4.Properties.Caption = "Petal"
        Me.optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve4.Properties.RadioGroupIndex = 1
        Me.optSleeve4.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve4.TabIndex = 6
        Me.optSleeve4.TabStop = False
        Me.optSleeve4.Tag = "4"
        '
        'optSleeve7
        '
        Me.optSleeve7.Location = New System.Drawing.Point(10, 84)
        Me.optSleeve7.Name = "optSleeve7"
        Me.optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve7.Properties.Appearance.Options.UseFont = True
        Me.optSleeve7.Properties.Caption = "Full Cap"
        Me.optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve7.Properties.RadioGroupIndex = 1
        Me.optSleeve7.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve7.TabIndex = 4
        Me.optSleeve7.TabStop = False
        Me.optSleeve7.Tag = "7"
        '
        'optSleeve2
        '
        Me.optSleeve2.Location = New System.Drawing.Point(10, 34)
        Me.optSleeve2.Name = "optSleeve2"
        Me.optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve2.Properties.Appearance.Options.UseFont = True
        Me.optSleeve2.Properties.Caption = "Set In"
        Me.optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve2.Properties.RadioGroupIndex = 1
        Me.optSleeve2.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve2.TabIndex = 1
        Me.optSleeve2.TabStop = False
        Me.optSleeve2.Tag = "2"
        '
        'optSleeve0
        '
        Me.optSleeve0.EditValue = True
        Me.optSleeve0.Location = New System.Drawing.Point(10, 9)
        Me.optSleeve0.Name = "optSleeve0"
        Me.optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve0.Properties.Appearance.Options.UseFont = True
        Me.optSleeve0.Properties.Caption = "No Sleeve"
        Me.optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSleeve0.Properties.RadioGroupIndex = 1
        Me.optSleeve0.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve0.TabIndex = 0
        Me.optSleeve0.Tag = "0"
        '
        'chkSleeveCasing
        '
        Me.chkSleeveCasing.Enabled = False
        Me.chkSleeveCasing.Location = New System.Drawing.Point(80, 470)
        Me.chkSleeveCasing.Name = "chkSleeveCasing"
        Me.chkSleeveCasing.Properties.Caption = "Casing"
        Me.chkSleeveCasing.Size = New System.Drawing.Size(87, 19)
        Me.chkSleeveCasing.TabIndex = 12
        Me.chkSleeveCasing.Visible = False
        '
        'grpSlvSettings
        '
        Me.grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvSettings.Appearance.Options.UseBackColor = True
        Me.grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvSettings.AppearanceCaption.Options.UseFont = True
        Me.grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        Me.grpSlvSettings.Location = New System.Drawing.Point(298, 16)
        Me.grpSlvSettings.Name = "grpSlvSettings"
        Me.grpSlvSettings.Size = New System.Drawing.Size(178, 83)
        Me.grpSlvSettings.TabIndex = 10
        Me.grpSlvSettings.Text = "Settings"
        '
        'XtraScrollableControl24
        '
        Me.XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl24.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemCir)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveLength)
        Me.XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl24.Name = "XtraScrollableControl24"
        Me.XtraScrollableControl24.Size = New System.Drawing.Size(174, 59)
        Me.XtraScrollableControl24.TabIndex = 0
        '
        'cmbSleeveHemCir
        '
        Me.cmbSleeveHemCir.Enabled = False
        Me.cmbSleeveHemCir.Location = New System.Drawing.Point(103, 32)
        Me.cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        Me.cmbSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveHemCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHemCir.TabIndex = 30
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(7, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl5.TabIndex = 24
        Me.LabelControl5.Text = "Hem Circum:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(7, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Sleeve Length:"
        '
        'cmbSleeveLength
        '
        Me.cmbSleeveLength.Enabled = False
        Me.cmbSleeveLength.Location = New System.Drawing.Point(103, 6)
        Me.cmbSleeveLength.Name = "cmbSleeveLength"
        Me.cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveLength.TabIndex = 22
        '
        'grpSlvCuff
        '
        Me.grpSlvCuff.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCuff.Appearance.Options.UseBackColor = True
        Me.grpSlvCuff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCuff.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCuff.Controls.Add(Me.XtraScrollableControl17)
        Me.grpSlvCuff.Location = New System.Drawing.Point(149, 16)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(138, 342)
        Me.grpSlvCuff.TabIndex = 3
        Me.grpSlvCuff.Text = "Cuffs"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff8)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff0)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff10)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff5)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff20)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff1)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(134, 318)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'optSlvCuff8
        '
        Me.optSlvCuff8.Enabled = False
        Me.optSlvCuff8.Location = New System.Drawing.Point(10, 84)
        Me.optSlvCuff8.Name = "optSlvCuff8"
        Me.optSlvCuff8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff8.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff8.Properties.Caption = "Ribbing"
        Me.optSlvCuff8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff8.Properties.RadioGroupIndex = 1
        Me.optSlvCuff8.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff8.TabIndex = 23
        Me.optSlvCuff8.TabStop = False
        Me.optSlvCuff8.Tag = "8"
        '
        'optSlvCuff0
        '
        Me.optSlvCuff0.EditValue = True
        Me.optSlvCuff0.Location = New System.Drawing.Point(10, 9)
        Me.optSlvCuff0.Name = "optSlvCuff0"
        Me.optSlvCuff0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff0.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff0.Properties.Caption = "No Cuff"
        Me.optSlvCuff0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff0.Properties.RadioGroupIndex = 1
        Me.optSlvCuff0.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff0.TabIndex = 22
        Me.optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(29, 205)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(31, 260)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Enabled = False
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(29, 280)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(67, 20)
        Me.cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Enabled = False
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(27, 224)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(67, 20)
        Me.cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(13, 192)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(105, 2)
        Me.LabelControl1.TabIndex = 17
        '
        'optSlvCuff10
        '
        Me.optSlvCuff10.Enabled = False
        Me.optSlvCuff10.Location = New System.Drawing.Point(11, 109)
        Me.optSlvCuff10.Name = "optSlvCuff10"
        Me.optSlvCuff10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff10.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff10.Properties.Caption = "Handkerchief"
        Me.optSlvCuff10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff10.Properties.RadioGroupIndex = 1
        Me.optSlvCuff10.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff10.TabIndex = 9
        Me.optSlvCuff10.TabStop = False
        Me.optSlvCuff10.Tag = "10"
        '
        'optSlvCuff5
        '
        Me.optSlvCuff5.Enabled = False
        Me.optSlvCuff5.Location = New System.Drawing.Point(10, 59)
        Me.optSlvCuff5.Name = "optSlvCuff5"
        Me.optSlvCuff5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff5.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff5.Properties.Caption = "Flounce"
        Me.optSlvCuff5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff5.Properties.RadioGroupIndex = 1
        Me.optSlvCuff5.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff5.TabIndex = 8
        Me.optSlvCuff5.TabStop = False
        Me.optSlvCuff5.Tag = "5"
        '
        'optSlvCuff20
        '
        Me.optSlvCuff20.Enabled = False
        Me.optSlvCuff20.Location = New System.Drawing.Point(11, 134)
        Me.optSlvCuff20.Name = "optSlvCuff20"
        Me.optSlvCuff20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff20.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff20.Properties.Caption = "Mittens"
        Me.optSlvCuff20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff20.Properties.RadioGroupIndex = 1
        Me.optSlvCuff20.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff20.TabIndex = 4
        Me.optSlvCuff20.TabStop = False
        Me.optSlvCuff20.Tag = "20"
        '
        'optSlvCuff1
        '
        Me.optSlvCuff1.Enabled = False
        Me.optSlvCuff1.Location = New System.Drawing.Point(10, 34)
        Me.optSlvCuff1.Name = "optSlvCuff1"
        Me.optSlvCuff1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff1.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff1.Properties.Caption = "Barrel"
        Me.optSlvCuff1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff1.Properties.RadioGroupIndex = 1
        Me.optSlvCuff1.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff1.TabIndex = 0
        Me.optSlvCuff1.TabStop = False
        Me.optSlvCuff1.Tag = "1"
        '
        'cmbSleeveGathers
        '
        Me.cmbSleeveGathers.Enabled = False
        Me.cmbSleeveGathers.Location = New System.Drawing.Point(80, 427)
        Me.cmbSleeveGathers.Name = "cmbSleeveGathers"
        Me.cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveGathers.Size = New System.Drawing.Size(54, 20)
        Me.cmbSleeveGathers.TabIndex = 35
        Me.cmbSleeveGathers.Visible = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(77, 408)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl11.TabIndex = 29
        Me.LabelControl11.Text = "Gather Ratio:"
        Me.LabelControl11.Visible = False
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.Label2)
        Me.tabCollar.Controls.Add(Me.cmbCollarBandWidth)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(633, 618)
        Me.tabCollar.Text = "Collar"
        '
        'grpCollarStyle
        '
        Me.grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarStyle.Appearance.Options.UseBackColor = True
        Me.grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarStyle.AppearanceCaption.Options.UseFont = True
        Me.grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        Me.grpCollarStyle.Location = New System.Drawing.Point(150, 10)
        Me.grpCollarStyle.Name = "grpCollarStyle"
        Me.grpCollarStyle.Size = New System.Drawing.Size(212, 126)
        Me.grpCollarStyle.TabIndex = 40
        Me.grpCollarStyle.Text = "Settings"
        '
        'XtraScrollableControl31
        '
        Me.XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl31.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl31.Controls.Add(Me.Label3)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarBandHeight)
        Me.XtraScrollableControl31.Controls.Add(Me.Label1)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollar)
        Me.XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl31.Name = "XtraScrollableControl31"
        Me.XtraScrollableControl31.Size = New System.Drawing.Size(208, 102)
        Me.XtraScrollableControl31.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Hood Height at CF:"
        '
        'cmbCollarBandHeight
        '
        Me.cmbCollarBandHeight.Enabled = False
        Me.cmbCollarBandHeight.Location = New System.Drawing.Point(126, 61)
        Me.cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        Me.cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarBandHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarBandHeight.TabIndex = 51
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 29)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Collar Width at Center Back:"
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(126, 19)
        Me.cmbCollar.Name = "cmbCollar"
        Me.cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollar.Properties.Appearance.Options.UseFont = True
        Me.cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollar.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollar.TabIndex = 24
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl13)
        Me.grpCollar.Location = New System.Drawing.Point(14, 10)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(125, 393)
        Me.grpCollar.TabIndex = 39
        Me.grpCollar.Text = "Style"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar15)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(121, 369)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optCollar22
        '
        Me.optCollar22.Location = New System.Drawing.Point(10, 312)
        Me.optCollar22.Name = "optCollar22"
        Me.optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar22.Properties.Appearance.Options.UseFont = True
        Me.optCollar22.Properties.Caption = "Flounce"
        Me.optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(90, 19)
        Me.optCollar22.TabIndex = 29
        Me.optCollar22.TabStop = False
        Me.optCollar22.Tag = "22"
        '
        'optCollar19
        '
        Me.optCollar19.Location = New System.Drawing.Point(10, 337)
        Me.optCollar19.Name = "optCollar19"
        Me.optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar19.Properties.Appearance.Options.UseFont = True
        Me.optCollar19.Properties.Caption = "Sailor"
        Me.optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar19.Properties.RadioGroupIndex = 1
        Me.optCollar19.Size = New System.Drawing.Size(90, 19)
        Me.optCollar19.TabIndex = 26
        Me.optCollar19.TabStop = False
        Me.optCollar19.Tag = "19"
        '
        'optCollar0
        '
        Me.optCollar0.EditValue = True
        Me.optCollar0.Location = New System.Drawing.Point(10, 12)
        Me.optCollar0.Name = "optCollar0"
        Me.optCollar0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar0.Properties.Appearance.Options.UseFont = True
        Me.optCollar0.Properties.Caption = "No Collar"
        Me.optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(90, 19)
        Me.optCollar0.TabIndex = 25
        Me.optCollar0.Tag = "0"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(10, 112)
        Me.optCollar35.Name = "optCollar35"
        Me.optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar35.Properties.Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(90, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(10, 162)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(90, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(10, 237)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(90, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(10, 212)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(90, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(10, 187)
        Me.optCollar12.Name = "optCollar12"
    End Sub

End Class
