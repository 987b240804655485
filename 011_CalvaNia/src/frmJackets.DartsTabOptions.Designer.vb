Imports DevExpress.XtraEditors
Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.optBDarts9.TabStop = False
        Me.optBDarts9.Tag = "9"
        Me.optBDarts3.Location = New System.Drawing.Point(9, 90)
        Me.optBDarts3.Name = "optBDarts3"
        Me.optBDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBDarts3.Properties.Caption = "Armscye"
        Me.optBDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts3.Properties.RadioGroupIndex = 1
        Me.optBDarts3.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts3.TabIndex = 6
        Me.optBDarts3.TabStop = False
        Me.optBDarts3.Tag = "3"
        Me.optBDarts7.Location = New System.Drawing.Point(9, 220)
        Me.optBDarts7.Name = "optBDarts7"
        Me.optBDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts7.Properties.Appearance.Options.UseFont = True
        Me.optBDarts7.Properties.Caption = "Neckline Princess"
        Me.optBDarts7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts7.Properties.RadioGroupIndex = 1
        Me.optBDarts7.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts7.TabIndex = 5
        Me.optBDarts7.TabStop = False
        Me.optBDarts7.Tag = "7"
        Me.optBDarts6.Location = New System.Drawing.Point(9, 194)
        Me.optBDarts6.Name = "optBDarts6"
        Me.optBDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts6.Properties.Appearance.Options.UseFont = True
        Me.optBDarts6.Properties.Caption = "Armscye Princess"
        Me.optBDarts6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts6.Properties.RadioGroupIndex = 1
        Me.optBDarts6.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts6.TabIndex = 4
        Me.optBDarts6.TabStop = False
        Me.optBDarts6.Tag = "6"
        Me.optBDarts5.Location = New System.Drawing.Point(9, 168)
        Me.optBDarts5.Name = "optBDarts5"
        Me.optBDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts5.Properties.Appearance.Options.UseFont = True
        Me.optBDarts5.Properties.Caption = "Shoulder Princess"
        Me.optBDarts5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts5.Properties.RadioGroupIndex = 1
        Me.optBDarts5.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts5.TabIndex = 3
        Me.optBDarts5.TabStop = False
        Me.optBDarts5.Tag = "5"
        Me.optBDarts2.Location = New System.Drawing.Point(9, 64)
        Me.optBDarts2.Name = "optBDarts2"
        Me.optBDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBDarts2.Properties.Caption = "Neckline"
        Me.optBDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts2.Properties.RadioGroupIndex = 1
        Me.optBDarts2.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts2.TabIndex = 2
        Me.optBDarts2.TabStop = False
        Me.optBDarts2.Tag = "2"
        Me.optBDarts1.EditValue = True
        Me.optBDarts1.Location = New System.Drawing.Point(9, 37)
        Me.optBDarts1.Name = "optBDarts1"
        Me.optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBDarts1.Properties.Caption = "Shoulder"
        Me.optBDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts1.Properties.RadioGroupIndex = 1
        Me.optBDarts1.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts1.TabIndex = 1
        Me.optBDarts1.Tag = "1"
        Me.optBDarts0.Location = New System.Drawing.Point(9, 11)
        Me.optBDarts0.Name = "optBDarts0"
        Me.optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBDarts0.Properties.Caption = "No Darts"
        Me.optBDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts0.Properties.RadioGroupIndex = 1
        Me.optBDarts0.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts0.TabIndex = 0
        Me.optBDarts0.TabStop = False
        Me.optBDarts0.Tag = "0"
        Me.GroupControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl13.Appearance.Options.UseBackColor = True
        Me.GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl13.AppearanceCaption.Options.UseFont = True
        Me.GroupControl13.Controls.Add(Me.XtraScrollableControl50)
        Me.GroupControl13.Location = New System.Drawing.Point(182, 339)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(155, 95)
        Me.GroupControl13.TabIndex = 64
        Me.GroupControl13.Text = "Waist Pleats"
        Me.XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl50.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl50.Controls.Add(Me.chkBWaistPleats)
        Me.XtraScrollableControl50.Controls.Add(Me.chkFWaistPleats)
        Me.XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl50.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl50.Name = "XtraScrollableControl50"
        Me.XtraScrollableControl50.Size = New System.Drawing.Size(151, 59)
        Me.XtraScrollableControl50.TabIndex = 0
        Me.chkBWaistPleats.Location = New System.Drawing.Point(9, 40)
        Me.chkBWaistPleats.Name = "chkBWaistPleats"
        Me.chkBWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBWaistPleats.Properties.Appearance.Options.UseFont = True
        Me.chkBWaistPleats.Properties.Caption = "Back Waist"
        Me.chkBWaistPleats.Size = New System.Drawing.Size(104, 27)
        Me.chkBWaistPleats.TabIndex = 1
        Me.chkFWaistPleats.Location = New System.Drawing.Point(9, 10)
        Me.chkFWaistPleats.Name = "chkFWaistPleats"
        Me.chkFWaistPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFWaistPleats.Properties.Appearance.Options.UseFont = True
        Me.chkFWaistPleats.Properties.Caption = "Front Waist"
        Me.chkFWaistPleats.Size = New System.Drawing.Size(101, 27)
        Me.chkFWaistPleats.TabIndex = 0
        Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUFDarts.Appearance.Options.UseBackColor = True
        Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl15)
        Me.grpUFDarts.Location = New System.Drawing.Point(14, 14)
        Me.grpUFDarts.Name = "grpUFDarts"
        Me.grpUFDarts.Size = New System.Drawing.Size(154, 420)
        Me.grpUFDarts.TabIndex = 59
        Me.grpUFDarts.Text = "Front Darts"
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts11)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts16)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts10)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts13)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts12)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts9)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts5)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts4)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts3)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts8)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts7)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts6)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts2)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts1)
        Me.XtraScrollableControl15.Controls.Add(Me.optFDarts0)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(150, 384)
        Me.XtraScrollableControl15.TabIndex = 0
        Me.optFDarts11.Location = New System.Drawing.Point(9, 359)
        Me.optFDarts11.Name = "optFDarts11"
        Me.optFDarts11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts11.Properties.Appearance.Options.UseFont = True
        Me.optFDarts11.Properties.Caption = "Blouson"
        Me.optFDarts11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts11.Properties.RadioGroupIndex = 1
        Me.optFDarts11.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts11.TabIndex = 16
        Me.optFDarts11.TabStop = False
        Me.optFDarts11.Tag = "11"
        Me.optFDarts16.Location = New System.Drawing.Point(9, 59)
        Me.optFDarts16.Name = "optFDarts16"
        Me.optFDarts16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts16.Properties.Appearance.Options.UseFont = True
        Me.optFDarts16.Properties.Caption = "Side/Waist"
        Me.optFDarts16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts16.Properties.RadioGroupIndex = 1
        Me.optFDarts16.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts16.TabIndex = 16
        Me.optFDarts16.TabStop = False
        Me.optFDarts16.Tag = "16"
        Me.optFDarts10.Location = New System.Drawing.Point(9, 334)
        Me.optFDarts10.Name = "optFDarts10"
        Me.optFDarts10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts10.Properties.Appearance.Options.UseFont = True
        Me.optFDarts10.Properties.Caption = "Panel Styleline"
        Me.optFDarts10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts10.Properties.RadioGroupIndex = 1
        Me.optFDarts10.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts10.TabIndex = 15
        Me.optFDarts10.TabStop = False
        Me.optFDarts10.Tag = "10"
        Me.optFDarts13.Location = New System.Drawing.Point(9, 309)
        Me.optFDarts13.Name = "optFDarts13"
        Me.optFDarts13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts13.Properties.Appearance.Options.UseFont = True
        Me.optFDarts13.Properties.Caption = "Princess Panel"
        Me.optFDarts13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts13.Properties.RadioGroupIndex = 1
        Me.optFDarts13.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts13.TabIndex = 14
        Me.optFDarts13.TabStop = False
        Me.optFDarts13.Tag = "13"
        Me.optFDarts12.Location = New System.Drawing.Point(9, 284)
        Me.optFDarts12.Name = "optFDarts12"
        Me.optFDarts12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts12.Properties.Appearance.Options.UseFont = True
        Me.optFDarts12.Properties.Caption = "Neckline Princess"
        Me.optFDarts12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts12.Properties.RadioGroupIndex = 1
        Me.optFDarts12.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts12.TabIndex = 10
        Me.optFDarts12.TabStop = False
        Me.optFDarts12.Tag = "12"
        Me.optFDarts9.Location = New System.Drawing.Point(9, 259)
        Me.optFDarts9.Name = "optFDarts9"
        Me.optFDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts9.Properties.Appearance.Options.UseFont = True
        Me.optFDarts9.Properties.Caption = "Armscye Princess"
        Me.optFDarts9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts9.Properties.RadioGroupIndex = 1
        Me.optFDarts9.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts9.TabIndex = 9
        Me.optFDarts9.TabStop = False
        Me.optFDarts9.Tag = "9"
        Me.optFDarts5.Location = New System.Drawing.Point(9, 159)
        Me.optFDarts5.Name = "optFDarts5"
        Me.optFDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts5.Properties.Appearance.Options.UseFont = True
        Me.optFDarts5.Properties.Caption = "Armscye"
        Me.optFDarts5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts5.Properties.RadioGroupIndex = 1
        Me.optFDarts5.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts5.TabIndex = 8
        Me.optFDarts5.TabStop = False
        Me.optFDarts5.Tag = "5"
        Me.optFDarts4.Location = New System.Drawing.Point(9, 134)
        Me.optFDarts4.Name = "optFDarts4"
        Me.optFDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts4.Properties.Appearance.Options.UseFont = True
        Me.optFDarts4.Properties.Caption = "Shoulder"
        Me.optFDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts4.Properties.RadioGroupIndex = 1
        Me.optFDarts4.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts4.TabIndex = 7
        Me.optFDarts4.TabStop = False
        Me.optFDarts4.Tag = "4"
        Me.optFDarts3.Location = New System.Drawing.Point(9, 109)
        Me.optFDarts3.Name = "optFDarts3"
        Me.optFDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFDarts3.Properties.Caption = "Waist"
        Me.optFDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts3.Properties.RadioGroupIndex = 1
        Me.optFDarts3.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts3.TabIndex = 6
        Me.optFDarts3.TabStop = False
        Me.optFDarts3.Tag = "3"
        Me.optFDarts8.Location = New System.Drawing.Point(9, 234)
        Me.optFDarts8.Name = "optFDarts8"
        Me.optFDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts8.Properties.Appearance.Options.UseFont = True
        Me.optFDarts8.Properties.Caption = "Shoulder Princess"
        Me.optFDarts8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts8.Properties.RadioGroupIndex = 1
        Me.optFDarts8.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts8.TabIndex = 5
        Me.optFDarts8.TabStop = False
        Me.optFDarts8.Tag = "8"
        Me.optFDarts7.Location = New System.Drawing.Point(9, 209)
        Me.optFDarts7.Name = "optFDarts7"
        Me.optFDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts7.Properties.Appearance.Options.UseFont = True
        Me.optFDarts7.Properties.Caption = "Center Front"
        Me.optFDarts7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts7.Properties.RadioGroupIndex = 1
        Me.optFDarts7.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts7.TabIndex = 4
        Me.optFDarts7.TabStop = False
        Me.optFDarts7.Tag = "7"
        Me.optFDarts6.Location = New System.Drawing.Point(9, 184)
        Me.optFDarts6.Name = "optFDarts6"
        Me.optFDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts6.Properties.Appearance.Options.UseFont = True
        Me.optFDarts6.Properties.Caption = "Neckline"
        Me.optFDarts6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts6.Properties.RadioGroupIndex = 1
        Me.optFDarts6.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts6.TabIndex = 3
        Me.optFDarts6.TabStop = False
        Me.optFDarts6.Tag = "6"
        Me.optFDarts2.Location = New System.Drawing.Point(9, 84)
        Me.optFDarts2.Name = "optFDarts2"
        Me.optFDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFDarts2.Properties.Caption = "French"
        Me.optFDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts2.Properties.RadioGroupIndex = 1
        Me.optFDarts2.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts2.TabIndex = 2
        Me.optFDarts2.TabStop = False
        Me.optFDarts2.Tag = "2"
        Me.optFDarts1.EditValue = True
        Me.optFDarts1.Location = New System.Drawing.Point(9, 34)
        Me.optFDarts1.Name = "optFDarts1"
        Me.optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFDarts1.Properties.Caption = "Side"
        Me.optFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts1.Properties.RadioGroupIndex = 1
        Me.optFDarts1.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts1.TabIndex = 1
        Me.optFDarts1.Tag = "1"
        Me.optFDarts0.Location = New System.Drawing.Point(9, 9)
        Me.optFDarts0.Name = "optFDarts0"
        Me.optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFDarts0.Properties.Caption = "No Darts"
        Me.optFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts0.Properties.RadioGroupIndex = 1
        Me.optFDarts0.Size = New System.Drawing.Size(135, 27)
        Me.optFDarts0.TabIndex = 0
        Me.optFDarts0.TabStop = False
        Me.optFDarts0.Tag = "0"
        Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl37.Appearance.Options.UseBackColor = True
        Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.AppearanceCaption.Options.UseFont = True
        Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        Me.GroupControl37.Location = New System.Drawing.Point(513, 338)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(188, 182)
        Me.GroupControl37.TabIndex = 63
        Me.GroupControl37.Text = "Dart Position"
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbBTorsoDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl38)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbShoulderDartPos)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtHorz)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtVert)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl49)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl50)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(184, 146)
        Me.XtraScrollableControl36.TabIndex = 0
        Me.cmbBTorsoDartPos.Location = New System.Drawing.Point(111, 125)
        Me.cmbBTorsoDartPos.Name = "cmbBTorsoDartPos"
        Me.cmbBTorsoDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBTorsoDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbBTorsoDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBTorsoDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBTorsoDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBTorsoDartPos.Size = New System.Drawing.Size(63, 26)
        Me.cmbBTorsoDartPos.TabIndex = 42
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(10, 128)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(117, 20)
        Me.LabelControl38.TabIndex = 41
        Me.LabelControl38.Text = "1st Back Dart"
        Me.cmbShoulderDartPos.Location = New System.Drawing.Point(112, 81)
        Me.cmbShoulderDartPos.Name = "cmbShoulderDartPos"
        Me.cmbShoulderDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbShoulderDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShoulderDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShoulderDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShoulderDartPos.Size = New System.Drawing.Size(63, 26)
        Me.cmbShoulderDartPos.TabIndex = 40
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(10, 84)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(128, 20)
        Me.LabelControl39.TabIndex = 39
        Me.LabelControl39.Text = "Shoulder Dart:"
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseBackColor = True
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl40.Location = New System.Drawing.Point(31, 112)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl40.TabIndex = 38
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.Location = New System.Drawing.Point(31, 68)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl41.TabIndex = 38
        Me.cmbDartPtHorz.Location = New System.Drawing.Point(111, 34)
        Me.cmbDartPtHorz.Name = "cmbDartPtHorz"
        Me.cmbDartPtHorz.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartPtHorz.Properties.Appearance.Options.UseFont = True
        Me.cmbDartPtHorz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartPtHorz.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartPtHorz.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartPtHorz.Size = New System.Drawing.Size(63, 26)
        Me.cmbDartPtHorz.TabIndex = 35
        Me.cmbDartPtVert.Location = New System.Drawing.Point(111, 9)
        Me.cmbDartPtVert.Name = "cmbDartPtVert"
        Me.cmbDartPtVert.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartPtVert.Properties.Appearance.Options.UseFont = True
        Me.cmbDartPtVert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartPtVert.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartPtVert.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartPtVert.Size = New System.Drawing.Size(63, 26)
        Me.cmbDartPtVert.TabIndex = 34
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Location = New System.Drawing.Point(9, 37)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(113, 20)
        Me.LabelControl49.TabIndex = 29
        Me.LabelControl49.Text = "Dart Pt Horz:"
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(9, 12)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl50.TabIndex = 28
        Me.LabelControl50.Text = "Dart Pt Vert:"
        Me.GroupControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl35.Appearance.Options.UseBackColor = True
        Me.GroupControl35.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl35.AppearanceCaption.Options.UseFont = True
        Me.GroupControl35.Controls.Add(Me.XtraScrollableControl34)
        Me.GroupControl35.Location = New System.Drawing.Point(513, 220)
        Me.GroupControl35.Name = "GroupControl35"
        Me.GroupControl35.Size = New System.Drawing.Size(188, 105)
        Me.GroupControl35.TabIndex = 62
        Me.GroupControl35.Text = "Dart Size"
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cmbBraSize)
        Me.XtraScrollableControl34.Controls.Add(Me.lblBraSize)
        Me.XtraScrollableControl34.Controls.Add(Me.cmbDartOverride)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl43)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(184, 69)
        Me.XtraScrollableControl34.TabIndex = 0
        Me.cmbBraSize.Location = New System.Drawing.Point(111, 42)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraSize.Properties.Appearance.Options.UseFont = True
        Me.cmbBraSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraSize.Size = New System.Drawing.Size(63, 26)
        Me.cmbBraSize.TabIndex = 327
        Me.cmbBraSize.TabStop = False
        Me.lblBraSize.AutoSize = True
        Me.lblBraSize.BackColor = System.Drawing.Color.Transparent
        Me.lblBraSize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBraSize.ForeColor = System.Drawing.Color.Black
        Me.lblBraSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBraSize.Location = New System.Drawing.Point(9, 45)
        Me.lblBraSize.Name = "lblBraSize"
        Me.lblBraSize.Size = New System.Drawing.Size(131, 20)
        Me.lblBraSize.TabIndex = 328
        Me.lblBraSize.Text = "Bust Cup Adj:"
        Me.cmbDartOverride.Location = New System.Drawing.Point(111, 15)
        Me.cmbDartOverride.Name = "cmbDartOverride"
        Me.cmbDartOverride.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartOverride.Properties.Appearance.Options.UseFont = True
        Me.cmbDartOverride.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartOverride.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartOverride.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartOverride.Size = New System.Drawing.Size(63, 26)
        Me.cmbDartOverride.TabIndex = 35
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(10, 18)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(124, 20)
        Me.LabelControl43.TabIndex = 29
        Me.LabelControl43.Text = "Dart Override:"
        Me.GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl36.Appearance.Options.UseBackColor = True
        Me.GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl36.AppearanceCaption.Options.UseFont = True
        Me.GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        Me.GroupControl36.Location = New System.Drawing.Point(513, 14)
        Me.GroupControl36.Name = "GroupControl36"
        Me.GroupControl36.Size = New System.Drawing.Size(188, 200)
        Me.GroupControl36.TabIndex = 61
        Me.GroupControl36.Text = "Dart Lengths"
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBShoulderDartLen)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBLDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBUDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl102)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFUDartLength)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(184, 164)
        Me.XtraScrollableControl35.TabIndex = 0
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl45.Location = New System.Drawing.Point(31, 122)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl45.TabIndex = 39
        Me.cmbBShoulderDartLen.Location = New System.Drawing.Point(114, 138)
        Me.cmbBShoulderDartLen.Name = "cmbBShoulderDartLen"
        Me.cmbBShoulderDartLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBShoulderDartLen.Properties.Appearance.Options.UseFont = True
        Me.cmbBShoulderDartLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBShoulderDartLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBShoulderDartLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBShoulderDartLen.Size = New System.Drawing.Size(63, 26)
        Me.cmbBShoulderDartLen.TabIndex = 34
        Me.cmbBLDartLength.Location = New System.Drawing.Point(114, 87)
        Me.cmbBLDartLength.Name = "cmbBLDartLength"
        Me.cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBLDartLength.Size = New System.Drawing.Size(63, 26)
        Me.cmbBLDartLength.TabIndex = 32
        Me.cmbBUDartLength.Location = New System.Drawing.Point(114, 61)
        Me.cmbBUDartLength.Name = "cmbBUDartLength"
        Me.cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBUDartLength.Size = New System.Drawing.Size(63, 26)
        Me.cmbBUDartLength.TabIndex = 31
        Me.cmbFLDartLength.Location = New System.Drawing.Point(114, 36)
        Me.cmbFLDartLength.Name = "cmbFLDartLength"
        Me.cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFLDartLength.Size = New System.Drawing.Size(63, 26)
        Me.cmbFLDartLength.TabIndex = 30
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Location = New System.Drawing.Point(9, 141)
        Me.LabelControl46.Name = "LabelControl46"
    End Sub
End Class
