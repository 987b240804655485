Partial Class frmWSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWSlopers))
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl15.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(139, 86)
        Me.XtraScrollableControl15.TabIndex = 0
        Me.optFWaistDarts3.Enabled = False
        Me.optFWaistDarts3.Location = New System.Drawing.Point(8, 61)
        Me.optFWaistDarts3.Name = "optFWaistDarts3"
        Me.optFWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optFWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts3.Properties.Caption = "3 Darts"
        Me.optFWaistDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts3.Size = New System.Drawing.Size(78, 22)
        Me.optFWaistDarts3.TabIndex = 2
        Me.optFWaistDarts3.TabStop = False
        Me.optFWaistDarts3.Tag = "3"
        Me.optFWaistDarts2.Location = New System.Drawing.Point(8, 37)
        Me.optFWaistDarts2.Name = "optFWaistDarts2"
        Me.optFWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optFWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts2.Properties.Caption = "2 Darts"
        Me.optFWaistDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts2.Size = New System.Drawing.Size(78, 22)
        Me.optFWaistDarts2.TabIndex = 1
        Me.optFWaistDarts2.TabStop = False
        Me.optFWaistDarts2.Tag = "2"
        Me.optFWaistDarts1.EditValue = True
        Me.optFWaistDarts1.Location = New System.Drawing.Point(8, 13)
        Me.optFWaistDarts1.Name = "optFWaistDarts1"
        Me.optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts1.Properties.Caption = "1 Dart"
        Me.optFWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts1.Size = New System.Drawing.Size(78, 22)
        Me.optFWaistDarts1.TabIndex = 0
        Me.optFWaistDarts1.Tag = "1"
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        Me.grpUBDarts.Location = New System.Drawing.Point(168, 20)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(143, 85)
        Me.grpUBDarts.TabIndex = 142
        Me.grpUBDarts.Text = "Back Darts"
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts0)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl9.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(139, 54)
        Me.XtraScrollableControl9.TabIndex = 0
        Me.optBDarts1.EditValue = True
        Me.optBDarts1.Location = New System.Drawing.Point(8, 29)
        Me.optBDarts1.Name = "optBDarts1"
        Me.optBDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optBDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBDarts1.Properties.Caption = "Shoulder"
        Me.optBDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts1.Properties.RadioGroupIndex = 1
        Me.optBDarts1.Size = New System.Drawing.Size(105, 22)
        Me.optBDarts1.TabIndex = 1
        Me.optBDarts1.Tag = "1"
        Me.optBDarts0.Location = New System.Drawing.Point(9, 7)
        Me.optBDarts0.Name = "optBDarts0"
        Me.optBDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optBDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBDarts0.Properties.Caption = "No Darts"
        Me.optBDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBDarts0.Properties.RadioGroupIndex = 1
        Me.optBDarts0.Size = New System.Drawing.Size(105, 22)
        Me.optBDarts0.TabIndex = 0
        Me.optBDarts0.TabStop = False
        Me.optBDarts0.Tag = "0"
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl4.Location = New System.Drawing.Point(16, 390)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(145, 170)
        Me.GroupControl4.TabIndex = 141
        Me.GroupControl4.Text = "Leg Cut"
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl2.Controls.Add(Me.chkCrotchPanel)
        Me.XtraScrollableControl2.Controls.Add(Me.optLeotardLeg2)
        Me.XtraScrollableControl2.Controls.Add(Me.optLeotardLeg4)
        Me.XtraScrollableControl2.Controls.Add(Me.optLeotardLeg3)
        Me.XtraScrollableControl2.Controls.Add(Me.optLeotardLeg1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(141, 139)
        Me.XtraScrollableControl2.TabIndex = 0
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(12, 112)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl5.TabIndex = 137
        Me.chkCrotchPanel.EditValue = True
        Me.chkCrotchPanel.Enabled = False
        Me.chkCrotchPanel.Location = New System.Drawing.Point(10, 120)
        Me.chkCrotchPanel.Name = "chkCrotchPanel"
        Me.chkCrotchPanel.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.chkCrotchPanel.Properties.Appearance.Options.UseFont = True
        Me.chkCrotchPanel.Properties.Caption = "Crotch Panel"
        Me.chkCrotchPanel.Size = New System.Drawing.Size(100, 22)
        Me.chkCrotchPanel.TabIndex = 0
        Me.optLeotardLeg2.Enabled = False
        Me.optLeotardLeg2.Location = New System.Drawing.Point(7, 34)
        Me.optLeotardLeg2.Name = "optLeotardLeg2"
        Me.optLeotardLeg2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optLeotardLeg2.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLeg2.Properties.Caption = "High Hip Cut"
        Me.optLeotardLeg2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLeg2.Properties.RadioGroupIndex = 1
        Me.optLeotardLeg2.Size = New System.Drawing.Size(114, 22)
        Me.optLeotardLeg2.TabIndex = 2
        Me.optLeotardLeg2.TabStop = False
        Me.optLeotardLeg2.Tag = "2"
        Me.optLeotardLeg4.Enabled = False
        Me.optLeotardLeg4.Location = New System.Drawing.Point(7, 84)
        Me.optLeotardLeg4.Name = "optLeotardLeg4"
        Me.optLeotardLeg4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optLeotardLeg4.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLeg4.Properties.Caption = "Thigh Cut"
        Me.optLeotardLeg4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLeg4.Properties.RadioGroupIndex = 1
        Me.optLeotardLeg4.Size = New System.Drawing.Size(101, 22)
        Me.optLeotardLeg4.TabIndex = 1
        Me.optLeotardLeg4.TabStop = False
        Me.optLeotardLeg4.Tag = "4"
        Me.optLeotardLeg3.Enabled = False
        Me.optLeotardLeg3.Location = New System.Drawing.Point(7, 59)
        Me.optLeotardLeg3.Name = "optLeotardLeg3"
        Me.optLeotardLeg3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optLeotardLeg3.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLeg3.Properties.Caption = "High Cut"
        Me.optLeotardLeg3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLeg3.Properties.RadioGroupIndex = 1
        Me.optLeotardLeg3.Size = New System.Drawing.Size(78, 22)
        Me.optLeotardLeg3.TabIndex = 1
        Me.optLeotardLeg3.TabStop = False
        Me.optLeotardLeg3.Tag = "3"
        Me.optLeotardLeg1.EditValue = True
        Me.optLeotardLeg1.Enabled = False
        Me.optLeotardLeg1.Location = New System.Drawing.Point(7, 9)
        Me.optLeotardLeg1.Name = "optLeotardLeg1"
        Me.optLeotardLeg1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optLeotardLeg1.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLeg1.Properties.Caption = "Hip Cut"
        Me.optLeotardLeg1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLeg1.Properties.RadioGroupIndex = 1
        Me.optLeotardLeg1.Size = New System.Drawing.Size(78, 22)
        Me.optLeotardLeg1.TabIndex = 1
        Me.optLeotardLeg1.Tag = "1"
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.Appearance.Options.UseFont = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl20.Controls.Add(Me.CheckEdit6)
        Me.GroupControl20.Location = New System.Drawing.Point(168, 360)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(143, 96)
        Me.GroupControl20.TabIndex = 140
        Me.GroupControl20.Text = "Waist Fit"
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl53.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(139, 65)
        Me.XtraScrollableControl53.TabIndex = 0
        Me.optWaistFit3.Location = New System.Drawing.Point(9, 38)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(105, 22)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(9, 11)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(105, 22)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.Tag = "1"
        Me.CheckEdit6.Location = New System.Drawing.Point(21, 262)
        Me.CheckEdit6.Name = "CheckEdit6"
        Me.CheckEdit6.Properties.Caption = "Curved"
        Me.CheckEdit6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.CheckEdit6.Properties.RadioGroupIndex = 1
        Me.CheckEdit6.Size = New System.Drawing.Size(93, 20)
        Me.CheckEdit6.TabIndex = 9
        Me.CheckEdit6.TabStop = False
        Me.CheckEdit6.Tag = "10"
        Me.CheckEdit6.Visible = False
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl5)
        Me.grpStyle.Location = New System.Drawing.Point(16, 20)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(145, 364)
        Me.grpStyle.TabIndex = 133
        Me.grpStyle.Text = "Style"
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl5.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(141, 333)
        Me.XtraScrollableControl5.TabIndex = 0
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(10, 249)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(111, 2)
        Me.LabelControl9.TabIndex = 18
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(10, 163)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(111, 2)
        Me.LabelControl6.TabIndex = 18
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(12, 105)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(111, 2)
        Me.LabelControl10.TabIndex = 18
        Me.optStyle9.Location = New System.Drawing.Point(8, 218)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Knit Skirt"
        Me.optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(105, 22)
        Me.optStyle9.TabIndex = 6
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        Me.optStyle8.Location = New System.Drawing.Point(8, 195)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Knit Pants"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(105, 22)
        Me.optStyle8.TabIndex = 6
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        Me.optStyle6.Location = New System.Drawing.Point(8, 135)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Skirt"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(91, 22)
        Me.optStyle6.TabIndex = 6
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        Me.optStyle5.Location = New System.Drawing.Point(8, 113)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Slacks"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(91, 22)
        Me.optStyle5.TabIndex = 6
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        Me.optStyle4.Location = New System.Drawing.Point(8, 78)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Dress"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(78, 22)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        Me.optStyle7.Location = New System.Drawing.Point(9, 172)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Knit Sheath"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(104, 22)
        Me.optStyle7.TabIndex = 2
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        Me.optStyle3.Location = New System.Drawing.Point(8, 56)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Strapless Sheath"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(126, 22)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        Me.optStyle11.Location = New System.Drawing.Point(8, 281)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Bodysuit"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(90, 22)
        Me.optStyle11.TabIndex = 1
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        Me.optStyle10.Location = New System.Drawing.Point(8, 259)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Leotard"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(91, 22)
        Me.optStyle10.TabIndex = 1
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        Me.optStyle2.Location = New System.Drawing.Point(8, 33)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Princess Sheath"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(126, 22)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(8, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Sheath"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(105, 22)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        Me.optStyle12.Location = New System.Drawing.Point(8, 306)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Bra"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(78, 22)
        Me.optStyle12.TabIndex = 0
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        Me.grpBras.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBras.Appearance.Options.UseBackColor = True
        Me.grpBras.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBras.AppearanceCaption.Options.UseFont = True
        Me.grpBras.Controls.Add(Me.XtraScrollableControl7)
        Me.grpBras.Location = New System.Drawing.Point(317, 20)
        Me.grpBras.Name = "grpBras"
        Me.grpBras.Size = New System.Drawing.Size(168, 205)
        Me.grpBras.TabIndex = 139
        Me.grpBras.Text = "Bra Cup Shape"
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl7.Controls.Add(Me.chkMastectomy)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape0)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape1)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape2)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape3)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape4)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl7.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(164, 174)
        Me.XtraScrollableControl7.TabIndex = 0
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(15, 139)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl16.TabIndex = 18
        Me.chkMastectomy.Enabled = False
        Me.chkMastectomy.Location = New System.Drawing.Point(12, 153)
        Me.chkMastectomy.Name = "chkMastectomy"
        Me.chkMastectomy.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMastectomy.Properties.Appearance.Options.UseFont = True
        Me.chkMastectomy.Properties.Caption = "Mastectomy"
        Me.chkMastectomy.Size = New System.Drawing.Size(105, 22)
        Me.chkMastectomy.TabIndex = 5
        Me.optBraShape0.Enabled = False
        Me.optBraShape0.Location = New System.Drawing.Point(12, 110)
        Me.optBraShape0.Name = "optBraShape0"
        Me.optBraShape0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape0.Properties.Appearance.Options.UseFont = True
        Me.optBraShape0.Properties.Caption = "Minimizer"
        Me.optBraShape0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape0.Properties.RadioGroupIndex = 1
        Me.optBraShape0.Size = New System.Drawing.Size(83, 22)
        Me.optBraShape0.TabIndex = 4
        Me.optBraShape0.TabStop = False
        Me.optBraShape0.Tag = "0"
        Me.optBraShape1.Enabled = False
        Me.optBraShape1.Location = New System.Drawing.Point(13, 85)
        Me.optBraShape1.Name = "optBraShape1"
        Me.optBraShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape1.Properties.Appearance.Options.UseFont = True
        Me.optBraShape1.Properties.Caption = "Flat"
        Me.optBraShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape1.Properties.RadioGroupIndex = 1
        Me.optBraShape1.Size = New System.Drawing.Size(83, 22)
        Me.optBraShape1.TabIndex = 4
        Me.optBraShape1.TabStop = False
        Me.optBraShape1.Tag = "1"
        Me.optBraShape2.Enabled = False
        Me.optBraShape2.Location = New System.Drawing.Point(13, 60)
        Me.optBraShape2.Name = "optBraShape2"
        Me.optBraShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape2.Properties.Appearance.Options.UseFont = True
        Me.optBraShape2.Properties.Caption = "Oval"
        Me.optBraShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape2.Properties.RadioGroupIndex = 1
        Me.optBraShape2.Size = New System.Drawing.Size(83, 22)
        Me.optBraShape2.TabIndex = 4
        Me.optBraShape2.TabStop = False
        Me.optBraShape2.Tag = "2"
        Me.optBraShape3.Enabled = False
        Me.optBraShape3.Location = New System.Drawing.Point(13, 35)
        Me.optBraShape3.Name = "optBraShape3"
        Me.optBraShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape3.Properties.Appearance.Options.UseFont = True
        Me.optBraShape3.Properties.Caption = "Round"
        Me.optBraShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape3.Properties.RadioGroupIndex = 1
        Me.optBraShape3.Size = New System.Drawing.Size(83, 22)
        Me.optBraShape3.TabIndex = 4
        Me.optBraShape3.TabStop = False
        Me.optBraShape3.Tag = "3"
        Me.optBraShape4.EditValue = True
        Me.optBraShape4.Enabled = False
        Me.optBraShape4.Location = New System.Drawing.Point(13, 11)
        Me.optBraShape4.Name = "optBraShape4"
        Me.optBraShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape4.Properties.Appearance.Options.UseFont = True
        Me.optBraShape4.Properties.Caption = "Roundest"
        Me.optBraShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape4.Properties.RadioGroupIndex = 1
        Me.optBraShape4.Size = New System.Drawing.Size(105, 22)
        Me.optBraShape4.TabIndex = 3
        Me.optBraShape4.Tag = "4"
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(455, 477)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(82, 40)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 126
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(366, 476)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 40)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 125
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        Me.picStylePicBack.Location = New System.Drawing.Point(464, 523)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(72, 37)
        Me.picStylePicBack.TabIndex = 124
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        Me.picStylePicFront.Location = New System.Drawing.Point(366, 523)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(80, 36)
        Me.picStylePicFront.TabIndex = 123
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        Me.tabSettings.Controls.Add(Me.GroupControl5)
        Me.tabSettings.Controls.Add(Me.GroupControl13)
        Me.tabSettings.Controls.Add(Me.GroupControl21)
        Me.tabSettings.Controls.Add(Me.GroupControl24)
        Me.tabSettings.Controls.Add(Me.GroupControl1)
        Me.tabSettings.Controls.Add(Me.cmbTummyAdj)
        Me.tabSettings.Controls.Add(Me.LabelControl107)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.Controls.Add(Me.GroupControl2)
        Me.tabSettings.Controls.Add(Me.GroupControl44)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl45)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(683, 678)
        Me.tabSettings.Text = "Settings"
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(229, 173)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(205, 147)
        Me.GroupControl5.TabIndex = 148
        Me.GroupControl5.Text = "Settings"
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.cmbHipDepth)
        Me.XtraScrollableControl4.Controls.Add(Me.LabelControl79)
        Me.XtraScrollableControl4.Controls.Add(Me.cmbInseamLength)
        Me.XtraScrollableControl4.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl4.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl4.Controls.Add(Me.cmbLength)
        Me.XtraScrollableControl4.Controls.Add(Me.LabelControl73)
        Me.XtraScrollableControl4.Controls.Add(Me.cmbLowWaist)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl4.LookAndFeel.SkinName = "Metropolis"
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(201, 116)
        Me.XtraScrollableControl4.TabIndex = 0
        Me.cmbHipDepth.Location = New System.Drawing.Point(124, 93)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbHipDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbHipDepth.Size = New System.Drawing.Size(63, 24)
        Me.cmbHipDepth.TabIndex = 37
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Location = New System.Drawing.Point(10, 94)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(79, 18)
        Me.LabelControl79.TabIndex = 36
        Me.LabelControl79.Text = "Hip Depth:"
        Me.cmbInseamLength.Enabled = False
        Me.cmbInseamLength.Location = New System.Drawing.Point(124, 38)
        Me.cmbInseamLength.Name = "cmbInseamLength"
        Me.cmbInseamLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbInseamLength.Properties.Appearance.Options.UseFont = True
        Me.cmbInseamLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInseamLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbInseamLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    End Sub
End Class
