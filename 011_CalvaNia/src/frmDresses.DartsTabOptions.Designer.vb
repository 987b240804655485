Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
		Me.XtraScrollableControl9.Controls.Add(Me.optFDartStyle1)
		Me.XtraScrollableControl9.Controls.Add(Me.optFDartStyle0)
		Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
		Me.XtraScrollableControl9.Size = New System.Drawing.Size(150, 93)
		Me.XtraScrollableControl9.TabIndex = 0
		Me.optFDartStyle2.Location = New System.Drawing.Point(8, 61)
		Me.optFDartStyle2.Name = "optFDartStyle2"
		Me.optFDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDartStyle2.Properties.Appearance.Options.UseFont = True
		Me.optFDartStyle2.Properties.Caption = "Gathers"
		Me.optFDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDartStyle2.Properties.RadioGroupIndex = 1
		Me.optFDartStyle2.Size = New System.Drawing.Size(105, 19)
		Me.optFDartStyle2.TabIndex = 5
		Me.optFDartStyle2.TabStop = False
		Me.optFDartStyle2.Tag = "2"
		Me.optFDartStyle1.Location = New System.Drawing.Point(9, 36)
		Me.optFDartStyle1.Name = "optFDartStyle1"
		Me.optFDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDartStyle1.Properties.Appearance.Options.UseFont = True
		Me.optFDartStyle1.Properties.Caption = "Curved"
		Me.optFDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDartStyle1.Properties.RadioGroupIndex = 1
		Me.optFDartStyle1.Size = New System.Drawing.Size(105, 19)
		Me.optFDartStyle1.TabIndex = 4
		Me.optFDartStyle1.TabStop = False
		Me.optFDartStyle1.Tag = "1"
		Me.optFDartStyle0.EditValue = True
		Me.optFDartStyle0.Location = New System.Drawing.Point(9, 11)
		Me.optFDartStyle0.Name = "optFDartStyle0"
		Me.optFDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDartStyle0.Properties.Appearance.Options.UseFont = True
		Me.optFDartStyle0.Properties.Caption = "Straight"
		Me.optFDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDartStyle0.Properties.RadioGroupIndex = 1
		Me.optFDartStyle0.Size = New System.Drawing.Size(105, 19)
		Me.optFDartStyle0.TabIndex = 3
		Me.optFDartStyle0.Tag = "0"
		Me.cmbSideDartPos.Location = New System.Drawing.Point(479, 631)
		Me.cmbSideDartPos.Name = "cmbSideDartPos"
		Me.cmbSideDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbSideDartPos.Properties.Appearance.Options.UseFont = True
		Me.cmbSideDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbSideDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbSideDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbSideDartPos.Size = New System.Drawing.Size(63, 20)
		Me.cmbSideDartPos.TabIndex = 68
		Me.cmbSideDartPos.Visible = False
		Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl38.Appearance.Options.UseFont = True
		Me.LabelControl38.Location = New System.Drawing.Point(403, 638)
		Me.LabelControl38.Name = "LabelControl38"
		Me.LabelControl38.Size = New System.Drawing.Size(59, 13)
		Me.LabelControl38.TabIndex = 66
		Me.LabelControl38.Text = "Side Dart:"
		Me.LabelControl38.Visible = False
		Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
		Me.grpUBDarts.Appearance.Options.UseBackColor = True
		Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
		Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl15)
		Me.grpUBDarts.Location = New System.Drawing.Point(186, 16)
		Me.grpUBDarts.Name = "grpUBDarts"
		Me.grpUBDarts.Size = New System.Drawing.Size(154, 311)
		Me.grpUBDarts.TabIndex = 60
		Me.grpUBDarts.Text = "Back Darts"
		Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts8)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts4)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts9)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts3)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts7)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts6)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts5)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts2)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts1)
		Me.XtraScrollableControl15.Controls.Add(Me.optBDarts0)
		Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
		Me.XtraScrollableControl15.Size = New System.Drawing.Size(150, 287)
		Me.XtraScrollableControl15.TabIndex = 0
		Me.optBDarts8.Location = New System.Drawing.Point(9, 245)
		Me.optBDarts8.Name = "optBDarts8"
		Me.optBDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts8.Properties.Appearance.Options.UseFont = True
		Me.optBDarts8.Properties.Caption = "Princess Panel"
		Me.optBDarts8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts8.Properties.RadioGroupIndex = 1
		Me.optBDarts8.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts8.TabIndex = 9
		Me.optBDarts8.TabStop = False
		Me.optBDarts8.Tag = "8"
		Me.optBDarts4.Location = New System.Drawing.Point(9, 141)
		Me.optBDarts4.Name = "optBDarts4"
		Me.optBDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts4.Properties.Appearance.Options.UseFont = True
		Me.optBDarts4.Properties.Caption = "Center Back"
		Me.optBDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts4.Properties.RadioGroupIndex = 1
		Me.optBDarts4.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts4.TabIndex = 8
		Me.optBDarts4.TabStop = False
		Me.optBDarts4.Tag = "4"
		Me.optBDarts9.Location = New System.Drawing.Point(9, 115)
		Me.optBDarts9.Name = "optBDarts9"
		Me.optBDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts9.Properties.Appearance.Options.UseFont = True
		Me.optBDarts9.Properties.Caption = "Armscye Unsewn"
		Me.optBDarts9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts9.Properties.RadioGroupIndex = 1
		Me.optBDarts9.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts9.TabIndex = 7
		Me.optBDarts9.TabStop = False
		Me.optBDarts9.Tag = "9"
		Me.optBDarts3.Location = New System.Drawing.Point(9, 89)
		Me.optBDarts3.Name = "optBDarts3"
		Me.optBDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts3.Properties.Appearance.Options.UseFont = True
		Me.optBDarts3.Properties.Caption = "Armscye"
		Me.optBDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts3.Properties.RadioGroupIndex = 1
		Me.optBDarts3.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts3.TabIndex = 6
		Me.optBDarts3.TabStop = False
		Me.optBDarts3.Tag = "3"
		Me.optBDarts7.Location = New System.Drawing.Point(9, 219)
		Me.optBDarts7.Name = "optBDarts7"
		Me.optBDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts7.Properties.Appearance.Options.UseFont = True
		Me.optBDarts7.Properties.Caption = "Neckline Princess"
		Me.optBDarts7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts7.Properties.RadioGroupIndex = 1
		Me.optBDarts7.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts7.TabIndex = 5
		Me.optBDarts7.TabStop = False
		Me.optBDarts7.Tag = "7"
		Me.optBDarts6.Location = New System.Drawing.Point(9, 193)
		Me.optBDarts6.Name = "optBDarts6"
		Me.optBDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts6.Properties.Appearance.Options.UseFont = True
		Me.optBDarts6.Properties.Caption = "Armscye Princess"
		Me.optBDarts6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts6.Properties.RadioGroupIndex = 1
		Me.optBDarts6.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts6.TabIndex = 4
		Me.optBDarts6.TabStop = False
		Me.optBDarts6.Tag = "6"
		Me.optBDarts5.Location = New System.Drawing.Point(9, 167)
		Me.optBDarts5.Name = "optBDarts5"
		Me.optBDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts5.Properties.Appearance.Options.UseFont = True
		Me.optBDarts5.Properties.Caption = "Shoulder Princess"
		Me.optBDarts5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts5.Properties.RadioGroupIndex = 1
		Me.optBDarts5.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts5.TabIndex = 3
		Me.optBDarts5.TabStop = False
		Me.optBDarts5.Tag = "5"
		Me.optBDarts2.Location = New System.Drawing.Point(9, 63)
		Me.optBDarts2.Name = "optBDarts2"
		Me.optBDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts2.Properties.Appearance.Options.UseFont = True
		Me.optBDarts2.Properties.Caption = "Neckline"
		Me.optBDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts2.Properties.RadioGroupIndex = 1
		Me.optBDarts2.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts2.TabIndex = 2
		Me.optBDarts2.TabStop = False
		Me.optBDarts2.Tag = "2"
		Me.optBDarts1.EditValue = True
		Me.optBDarts1.Location = New System.Drawing.Point(9, 37)
		Me.optBDarts1.Name = "optBDarts1"
		Me.optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts1.Properties.Appearance.Options.UseFont = True
		Me.optBDarts1.Properties.Caption = "Shoulder"
		Me.optBDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts1.Properties.RadioGroupIndex = 1
		Me.optBDarts1.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts1.TabIndex = 1
		Me.optBDarts1.Tag = "1"
		Me.optBDarts0.Location = New System.Drawing.Point(9, 11)
		Me.optBDarts0.Name = "optBDarts0"
		Me.optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBDarts0.Properties.Appearance.Options.UseFont = True
		Me.optBDarts0.Properties.Caption = "No Darts"
		Me.optBDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optBDarts0.Properties.RadioGroupIndex = 1
		Me.optBDarts0.Size = New System.Drawing.Size(135, 19)
		Me.optBDarts0.TabIndex = 0
		Me.optBDarts0.TabStop = False
		Me.optBDarts0.Tag = "0"
		Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl16.Appearance.Options.UseBackColor = True
		Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl16.AppearanceCaption.Options.UseFont = True
		Me.GroupControl16.Controls.Add(Me.XtraScrollableControl16)
		Me.GroupControl16.Location = New System.Drawing.Point(186, 333)
		Me.GroupControl16.Name = "GroupControl16"
		Me.GroupControl16.Size = New System.Drawing.Size(154, 95)
		Me.GroupControl16.TabIndex = 64
		Me.GroupControl16.Text = "Waist Pleats"
		Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl16.Controls.Add(Me.chkBWaistPleats)
		Me.XtraScrollableControl16.Controls.Add(Me.chkFWaistPleats)
		Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
		Me.XtraScrollableControl16.Size = New System.Drawing.Size(150, 71)
		Me.XtraScrollableControl16.TabIndex = 0
		Me.chkBWaistPleats.Location = New System.Drawing.Point(9, 40)
		Me.chkBWaistPleats.Name = "chkBWaistPleats"
		Me.chkBWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBWaistPleats.Properties.Appearance.Options.UseFont = True
		Me.chkBWaistPleats.Properties.Caption = "Back Waist"
		Me.chkBWaistPleats.Size = New System.Drawing.Size(104, 19)
		Me.chkBWaistPleats.TabIndex = 1
		Me.chkFWaistPleats.Location = New System.Drawing.Point(9, 10)
		Me.chkFWaistPleats.Name = "chkFWaistPleats"
		Me.chkFWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkFWaistPleats.Properties.Appearance.Options.UseFont = True
		Me.chkFWaistPleats.Properties.Caption = "Front Waist"
		Me.chkFWaistPleats.Size = New System.Drawing.Size(101, 19)
		Me.chkFWaistPleats.TabIndex = 0
		Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
		Me.grpUFDarts.Appearance.Options.UseBackColor = True
		Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
		Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl34)
		Me.grpUFDarts.Location = New System.Drawing.Point(18, 16)
		Me.grpUFDarts.Name = "grpUFDarts"
		Me.grpUFDarts.Size = New System.Drawing.Size(154, 412)
		Me.grpUFDarts.TabIndex = 59
		Me.grpUFDarts.Text = "Front Darts"
		Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts11)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts16)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts13)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts12)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts9)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts5)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts4)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts3)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts8)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts7)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts6)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts2)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts1)
		Me.XtraScrollableControl34.Controls.Add(Me.optFDarts0)
		Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
		Me.XtraScrollableControl34.Size = New System.Drawing.Size(150, 388)
		Me.XtraScrollableControl34.TabIndex = 0
		Me.optFDarts11.Location = New System.Drawing.Point(9, 335)
		Me.optFDarts11.Name = "optFDarts11"
		Me.optFDarts11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts11.Properties.Appearance.Options.UseFont = True
		Me.optFDarts11.Properties.Caption = "Blouson"
		Me.optFDarts11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts11.Properties.RadioGroupIndex = 1
		Me.optFDarts11.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts11.TabIndex = 16
		Me.optFDarts11.TabStop = False
		Me.optFDarts11.Tag = "11"
		Me.optFDarts16.Location = New System.Drawing.Point(9, 59)
		Me.optFDarts16.Name = "optFDarts16"
		Me.optFDarts16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts16.Properties.Appearance.Options.UseFont = True
		Me.optFDarts16.Properties.Caption = "Side/Waist"
		Me.optFDarts16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts16.Properties.RadioGroupIndex = 1
		Me.optFDarts16.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts16.TabIndex = 16
		Me.optFDarts16.TabStop = False
		Me.optFDarts16.Tag = "16"
		Me.optFDarts13.Location = New System.Drawing.Point(9, 309)
		Me.optFDarts13.Name = "optFDarts13"
		Me.optFDarts13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts13.Properties.Appearance.Options.UseFont = True
		Me.optFDarts13.Properties.Caption = "Princess Panel"
		Me.optFDarts13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts13.Properties.RadioGroupIndex = 1
		Me.optFDarts13.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts13.TabIndex = 14
		Me.optFDarts13.TabStop = False
		Me.optFDarts13.Tag = "13"
		Me.optFDarts12.Location = New System.Drawing.Point(9, 284)
		Me.optFDarts12.Name = "optFDarts12"
		Me.optFDarts12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts12.Properties.Appearance.Options.UseFont = True
		Me.optFDarts12.Properties.Caption = "Neckline Princess"
		Me.optFDarts12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts12.Properties.RadioGroupIndex = 1
		Me.optFDarts12.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts12.TabIndex = 10
		Me.optFDarts12.TabStop = False
		Me.optFDarts12.Tag = "12"
		Me.optFDarts9.Location = New System.Drawing.Point(9, 259)
		Me.optFDarts9.Name = "optFDarts9"
		Me.optFDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts9.Properties.Appearance.Options.UseFont = True
		Me.optFDarts9.Properties.Caption = "Armscye Princess"
		Me.optFDarts9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts9.Properties.RadioGroupIndex = 1
		Me.optFDarts9.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts9.TabIndex = 9
		Me.optFDarts9.TabStop = False
		Me.optFDarts9.Tag = "9"
		Me.optFDarts5.Location = New System.Drawing.Point(9, 159)
		Me.optFDarts5.Name = "optFDarts5"
		Me.optFDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts5.Properties.Appearance.Options.UseFont = True
		Me.optFDarts5.Properties.Caption = "Armscye"
		Me.optFDarts5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts5.Properties.RadioGroupIndex = 1
		Me.optFDarts5.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts5.TabIndex = 8
		Me.optFDarts5.TabStop = False
		Me.optFDarts5.Tag = "5"
		Me.optFDarts4.Location = New System.Drawing.Point(9, 134)
		Me.optFDarts4.Name = "optFDarts4"
		Me.optFDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts4.Properties.Appearance.Options.UseFont = True
		Me.optFDarts4.Properties.Caption = "Shoulder"
		Me.optFDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts4.Properties.RadioGroupIndex = 1
		Me.optFDarts4.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts4.TabIndex = 7
		Me.optFDarts4.TabStop = False
		Me.optFDarts4.Tag = "4"
		Me.optFDarts3.Location = New System.Drawing.Point(9, 109)
		Me.optFDarts3.Name = "optFDarts3"
		Me.optFDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts3.Properties.Appearance.Options.UseFont = True
		Me.optFDarts3.Properties.Caption = "Waist"
		Me.optFDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts3.Properties.RadioGroupIndex = 1
		Me.optFDarts3.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts3.TabIndex = 6
		Me.optFDarts3.TabStop = False
		Me.optFDarts3.Tag = "3"
		Me.optFDarts8.Location = New System.Drawing.Point(9, 234)
		Me.optFDarts8.Name = "optFDarts8"
		Me.optFDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts8.Properties.Appearance.Options.UseFont = True
		Me.optFDarts8.Properties.Caption = "Shoulder Princess"
		Me.optFDarts8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts8.Properties.RadioGroupIndex = 1
		Me.optFDarts8.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts8.TabIndex = 5
		Me.optFDarts8.TabStop = False
		Me.optFDarts8.Tag = "8"
		Me.optFDarts7.Location = New System.Drawing.Point(9, 209)
		Me.optFDarts7.Name = "optFDarts7"
		Me.optFDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts7.Properties.Appearance.Options.UseFont = True
		Me.optFDarts7.Properties.Caption = "Center Front"
		Me.optFDarts7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts7.Properties.RadioGroupIndex = 1
		Me.optFDarts7.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts7.TabIndex = 4
		Me.optFDarts7.TabStop = False
		Me.optFDarts7.Tag = "7"
		Me.optFDarts6.Location = New System.Drawing.Point(9, 184)
		Me.optFDarts6.Name = "optFDarts6"
		Me.optFDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts6.Properties.Appearance.Options.UseFont = True
		Me.optFDarts6.Properties.Caption = "Neckline"
		Me.optFDarts6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts6.Properties.RadioGroupIndex = 1
		Me.optFDarts6.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts6.TabIndex = 3
		Me.optFDarts6.TabStop = False
		Me.optFDarts6.Tag = "6"
		Me.optFDarts2.Location = New System.Drawing.Point(9, 84)
		Me.optFDarts2.Name = "optFDarts2"
		Me.optFDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts2.Properties.Appearance.Options.UseFont = True
		Me.optFDarts2.Properties.Caption = "French"
		Me.optFDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts2.Properties.RadioGroupIndex = 1
		Me.optFDarts2.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts2.TabIndex = 2
		Me.optFDarts2.TabStop = False
		Me.optFDarts2.Tag = "2"
		Me.optFDarts1.EditValue = True
		Me.optFDarts1.Location = New System.Drawing.Point(9, 34)
		Me.optFDarts1.Name = "optFDarts1"
		Me.optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts1.Properties.Appearance.Options.UseFont = True
		Me.optFDarts1.Properties.Caption = "Side"
		Me.optFDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts1.Properties.RadioGroupIndex = 1
		Me.optFDarts1.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts1.TabIndex = 1
		Me.optFDarts1.Tag = "1"
		Me.optFDarts0.Location = New System.Drawing.Point(9, 9)
		Me.optFDarts0.Name = "optFDarts0"
		Me.optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFDarts0.Properties.Appearance.Options.UseFont = True
		Me.optFDarts0.Properties.Caption = "No Darts"
		Me.optFDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
		Me.optFDarts0.Properties.RadioGroupIndex = 1
		Me.optFDarts0.Size = New System.Drawing.Size(135, 19)
		Me.optFDarts0.TabIndex = 0
		Me.optFDarts0.TabStop = False
		Me.optFDarts0.Tag = "0"
		Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl37.Appearance.Options.UseBackColor = True
		Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl37.AppearanceCaption.Options.UseFont = True
		Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
		Me.GroupControl37.Location = New System.Drawing.Point(512, 340)
		Me.GroupControl37.Name = "GroupControl37"
		Me.GroupControl37.Size = New System.Drawing.Size(188, 182)
		Me.GroupControl37.TabIndex = 63
		Me.GroupControl37.Text = "Dart Position"
		Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl36.Controls.Add(Me.cmbBTorsoDartPos)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl39)
		Me.XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl40)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl41)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl43)
		Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtHorz)
		Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtVert)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl49)
		Me.XtraScrollableControl36.Controls.Add(Me.LabelControl50)
		Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
		Me.XtraScrollableControl36.Size = New System.Drawing.Size(184, 158)
		Me.XtraScrollableControl36.TabIndex = 0
		Me.cmbBTorsoDartPos.Location = New System.Drawing.Point(111, 125)
		Me.cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
		Me.cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
		Me.cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 20)
		Me.cmbBTorsoDartPos.TabIndex = 42
		Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl39.Appearance.Options.UseFont = True
		Me.LabelControl39.Location = New System.Drawing.Point(10, 128)
		Me.LabelControl39.Name = "LabelControl39"
		Me.LabelControl39.Size = New System.Drawing.Size(78, 13)
		Me.LabelControl39.TabIndex = 41
		Me.LabelControl39.Text = "1st Back Dart"
		Me.cmbShoulderDartPos.Location = New System.Drawing.Point(112, 81)
		Me.cmbShoulderDartPos.Name = "cmbShoulderDartPos"
		Me.cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
		Me.cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbShoulderDartPos.Size = New System.Drawing.Size(63, 20)
		Me.cmbShoulderDartPos.TabIndex = 40
		Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl40.Appearance.Options.UseFont = True
		Me.LabelControl40.Location = New System.Drawing.Point(10, 84)
		Me.LabelControl40.Name = "LabelControl40"
		Me.LabelControl40.Size = New System.Drawing.Size(85, 13)
		Me.LabelControl40.TabIndex = 39
		Me.LabelControl40.Text = "Shoulder Dart:"
		Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
		Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl41.Appearance.Options.UseBackColor = True
		Me.LabelControl41.Appearance.Options.UseFont = True
		Me.LabelControl41.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
		Me.LabelControl41.Location = New System.Drawing.Point(31, 112)
		Me.LabelControl41.Name = "LabelControl41"
		Me.LabelControl41.Size = New System.Drawing.Size(122, 2)
		Me.LabelControl41.TabIndex = 38
		Me.LabelControl43.Appearance.BackColor = System.Drawing.Color.Gainsboro
		Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl43.Appearance.Options.UseBackColor = True
		Me.LabelControl43.Appearance.Options.UseFont = True
		Me.LabelControl43.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
		Me.LabelControl43.Location = New System.Drawing.Point(31, 68)
		Me.LabelControl43.Name = "LabelControl43"
		Me.LabelControl43.Size = New System.Drawing.Size(122, 2)
		Me.LabelControl43.TabIndex = 38
		Me.cmbDartPtHorz.Location = New System.Drawing.Point(111, 34)
		Me.cmbDartPtHorz.Name = "cmbDartPtHorz"
		Me.cmbDartPtHorz.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbDartPtHorz.Properties.Appearance.Options.UseFont = True
		Me.cmbDartPtHorz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbDartPtHorz.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbDartPtHorz.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbDartPtHorz.Size = New System.Drawing.Size(63, 20)
		Me.cmbDartPtHorz.TabIndex = 35
		Me.cmbDartPtVert.Location = New System.Drawing.Point(111, 9)
		Me.cmbDartPtVert.Name = "cmbDartPtVert"
		Me.cmbDartPtVert.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbDartPtVert.Properties.Appearance.Options.UseFont = True
		Me.cmbDartPtVert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbDartPtVert.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.cmbDartPtVert.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbDartPtVert.Size = New System.Drawing.Size(63, 20)
		Me.cmbDartPtVert.TabIndex = 34
		Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl49.Appearance.Options.UseFont = True
		Me.LabelControl49.Location = New System.Drawing.Point(9, 37)
		Me.LabelControl49.Name = "LabelControl49"
		Me.LabelControl49.Size = New System.Drawing.Size(75, 13)
		Me.LabelControl49.TabIndex = 29
		Me.LabelControl49.Text = "Dart Pt Horz:"
		Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl50.Appearance.Options.UseFont = True
		Me.LabelControl50.Location = New System.Drawing.Point(9, 12)
		Me.LabelControl50.Name = "LabelControl50"
		Me.LabelControl50.Size = New System.Drawing.Size(73, 13)
		Me.LabelControl50.TabIndex = 28
		Me.LabelControl50.Text = "Dart Pt Vert:"
		Me.GroupControl35.Appearance.BackColor = System.Drawing.Color.White
		Me.GroupControl35.Appearance.Options.UseBackColor = True
		Me.GroupControl35.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupControl35.AppearanceCaption.Options.UseFont = True
		Me.GroupControl35.Controls.Add(Me.XtraScrollableControl35)
		Me.GroupControl35.Location = New System.Drawing.Point(512, 222)
		Me.GroupControl35.Name = "GroupControl35"
		Me.GroupControl35.Size = New System.Drawing.Size(188, 105)
		Me.GroupControl35.TabIndex = 62
		Me.GroupControl35.Text = "Dart Size"
		Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
		Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
		Me.XtraScrollableControl35.Controls.Add(Me.cmbBraSize)
		Me.XtraScrollableControl35.Controls.Add(Me.lblBraSize)
		Me.XtraScrollableControl35.Controls.Add(Me.cmbDartOverride)
		Me.XtraScrollableControl35.Controls.Add(Me.LabelControl45)
		Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
		Me.XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
		Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
		Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
		Me.XtraScrollableControl35.Size = New System.Drawing.Size(184, 81)
		Me.XtraScrollableControl35.TabIndex = 0
		Me.cmbBraSize.Location = New System.Drawing.Point(111, 42)
		Me.cmbBraSize.Name = "cmbBraSize"
		Me.cmbBraSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbBraSize.Properties.Appearance.Options.UseFont = True
		Me.cmbBraSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbBraSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cmbBraSize.Size = New System.Drawing.Size(63, 20)
		Me.cmbBraSize.TabIndex = 327
		Me.cmbBraSize.TabStop = False
		Me.lblBraSize.AutoSize = True
		Me.lblBraSize.BackColor = System.Drawing.Color.Transparent
		Me.lblBraSize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBraSize.ForeColor = System.Drawing.Color.Black
		Me.lblBraSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblBraSize.Location = New System.Drawing.Point(9, 45)
		Me.lblBraSize.Name = "lblBraSize"
		Me.lblBraSize.Size = New System.Drawing.Size(87, 13)
		Me.lblBraSize.TabIndex = 328
		Me.lblBraSize.Text = "Bust Cup Adj:"
		Me.cmbDartOverride.Location = New System.Drawing.Point(111, 15)
		Me.cmbDartOverride.Name = "cmbDartOverride"
		Me.cmbDartOverride.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbDartOverride.Properties.Appearance.Options.UseFont = True
		Me.cmbDartOverride.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbDartOverride.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
	End Sub
End Class
