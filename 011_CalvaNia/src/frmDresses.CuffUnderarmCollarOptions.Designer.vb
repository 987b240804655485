Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optSlvCuff11.Enabled = False
        Me.optSlvCuff11.Location = New System.Drawing.Point(10, 233)
        Me.optSlvCuff11.Name = "optSlvCuff11"
        Me.optSlvCuff11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff11.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff11.Properties.Caption = "Stand Out"
        Me.optSlvCuff11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff11.Properties.RadioGroupIndex = 1
        Me.optSlvCuff11.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff11.TabIndex = 10
        Me.optSlvCuff11.TabStop = False
        Me.optSlvCuff11.Tag = "11"
        '
        'optSlvCuff10
        '
        Me.optSlvCuff10.Enabled = False
        Me.optSlvCuff10.Location = New System.Drawing.Point(10, 458)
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
        Me.optSlvCuff5.Location = New System.Drawing.Point(10, 408)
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
        'optSlvCuff4
        '
        Me.optSlvCuff4.Enabled = False
        Me.optSlvCuff4.Location = New System.Drawing.Point(10, 133)
        Me.optSlvCuff4.Name = "optSlvCuff4"
        Me.optSlvCuff4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff4.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff4.Properties.Caption = "Western"
        Me.optSlvCuff4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff4.Properties.RadioGroupIndex = 1
        Me.optSlvCuff4.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff4.TabIndex = 7
        Me.optSlvCuff4.TabStop = False
        Me.optSlvCuff4.Tag = "4"
        '
        'optSlvCuff3
        '
        Me.optSlvCuff3.Enabled = False
        Me.optSlvCuff3.Location = New System.Drawing.Point(10, 358)
        Me.optSlvCuff3.Name = "optSlvCuff3"
        Me.optSlvCuff3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff3.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff3.Properties.Caption = "Band"
        Me.optSlvCuff3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff3.Properties.RadioGroupIndex = 1
        Me.optSlvCuff3.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff3.TabIndex = 6
        Me.optSlvCuff3.TabStop = False
        Me.optSlvCuff3.Tag = "3"
        '
        'optSlvCuff9
        '
        Me.optSlvCuff9.Enabled = False
        Me.optSlvCuff9.Location = New System.Drawing.Point(10, 158)
        Me.optSlvCuff9.Name = "optSlvCuff9"
        Me.optSlvCuff9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff9.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff9.Properties.Caption = "Wing"
        Me.optSlvCuff9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff9.Properties.RadioGroupIndex = 1
        Me.optSlvCuff9.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff9.TabIndex = 5
        Me.optSlvCuff9.TabStop = False
        Me.optSlvCuff9.Tag = "9"
        '
        'optSlvCuff7
        '
        Me.optSlvCuff7.Enabled = False
        Me.optSlvCuff7.Location = New System.Drawing.Point(10, 483)
        Me.optSlvCuff7.Name = "optSlvCuff7"
        Me.optSlvCuff7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff7.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff7.Properties.Caption = "Roll Up"
        Me.optSlvCuff7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff7.Properties.RadioGroupIndex = 1
        Me.optSlvCuff7.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff7.TabIndex = 4
        Me.optSlvCuff7.TabStop = False
        Me.optSlvCuff7.Tag = "7"
        '
        'optSlvCuff6
        '
        Me.optSlvCuff6.Enabled = False
        Me.optSlvCuff6.Location = New System.Drawing.Point(10, 433)
        Me.optSlvCuff6.Name = "optSlvCuff6"
        Me.optSlvCuff6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff6.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff6.Properties.Caption = "Offset"
        Me.optSlvCuff6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff6.Properties.RadioGroupIndex = 1
        Me.optSlvCuff6.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff6.TabIndex = 3
        Me.optSlvCuff6.TabStop = False
        Me.optSlvCuff6.Tag = "6"
        '
        'optSlvCuff14
        '
        Me.optSlvCuff14.Enabled = False
        Me.optSlvCuff14.Location = New System.Drawing.Point(10, 108)
        Me.optSlvCuff14.Name = "optSlvCuff14"
        Me.optSlvCuff14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff14.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff14.Properties.Caption = "Mock French"
        Me.optSlvCuff14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff14.Properties.RadioGroupIndex = 1
        Me.optSlvCuff14.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff14.TabIndex = 2
        Me.optSlvCuff14.TabStop = False
        Me.optSlvCuff14.Tag = "14"
        '
        'optSlvCuff2
        '
        Me.optSlvCuff2.Enabled = False
        Me.optSlvCuff2.Location = New System.Drawing.Point(10, 83)
        Me.optSlvCuff2.Name = "optSlvCuff2"
        Me.optSlvCuff2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff2.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff2.Properties.Caption = "French"
        Me.optSlvCuff2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optSlvCuff2.Properties.RadioGroupIndex = 1
        Me.optSlvCuff2.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff2.TabIndex = 1
        Me.optSlvCuff2.TabStop = False
        Me.optSlvCuff2.Tag = "2"
        '
        'optSlvCuff1
        '
        Me.optSlvCuff1.Enabled = False
        Me.optSlvCuff1.Location = New System.Drawing.Point(10, 33)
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
        'grpSlvUnderarm
        '
        Me.grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvUnderarm.Appearance.Options.UseBackColor = True
        Me.grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        Me.grpSlvUnderarm.Controls.Add(Me.XtraScrollableControl14)
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(285, 14)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(116, 241)
        Me.grpSlvUnderarm.TabIndex = 16
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.chkSleeveGusset)
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl98)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam6)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam5)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam4)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam3)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(112, 217)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        Me.chkSleeveGusset.TabIndex = 18
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseBackColor = True
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl98.Location = New System.Drawing.Point(5, 166)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl98.TabIndex = 19
        '
        'optUnderarmSeam6
        '
        Me.optUnderarmSeam6.Enabled = False
        Me.optUnderarmSeam6.Location = New System.Drawing.Point(8, 135)
        Me.optUnderarmSeam6.Name = "optUnderarmSeam6"
        Me.optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam6.Properties.Caption = "Flared"
        Me.optUnderarmSeam6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam6.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam6.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam6.TabIndex = 8
        Me.optUnderarmSeam6.TabStop = False
        Me.optUnderarmSeam6.Tag = "6"
        '
        'optUnderarmSeam5
        '
        Me.optUnderarmSeam5.Enabled = False
        Me.optUnderarmSeam5.Location = New System.Drawing.Point(8, 110)
        Me.optUnderarmSeam5.Name = "optUnderarmSeam5"
        Me.optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        Me.optUnderarmSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam5.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam5.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam5.TabIndex = 7
        Me.optUnderarmSeam5.TabStop = False
        Me.optUnderarmSeam5.Tag = "5"
        '
        'optUnderarmSeam4
        '
        Me.optUnderarmSeam4.Enabled = False
        Me.optUnderarmSeam4.Location = New System.Drawing.Point(8, 85)
        Me.optUnderarmSeam4.Name = "optUnderarmSeam4"
        Me.optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        Me.optUnderarmSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam4.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam4.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam4.TabIndex = 6
        Me.optUnderarmSeam4.TabStop = False
        Me.optUnderarmSeam4.Tag = "4"
        '
        'optUnderarmSeam3
        '
        Me.optUnderarmSeam3.Enabled = False
        Me.optUnderarmSeam3.Location = New System.Drawing.Point(8, 60)
        Me.optUnderarmSeam3.Name = "optUnderarmSeam3"
        Me.optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam3.Properties.Caption = "Curved"
        Me.optUnderarmSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam3.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam3.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam3.TabIndex = 2
        Me.optUnderarmSeam3.TabStop = False
        Me.optUnderarmSeam3.Tag = "3"
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(8, 35)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam2.TabIndex = 1
        Me.optUnderarmSeam2.TabStop = False
        Me.optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        Me.optUnderarmSeam1.EditValue = True
        Me.optUnderarmSeam1.Enabled = False
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(8, 10)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.GroupControl7)
        Me.tabCollar.Controls.Add(Me.GroupControl18)
        Me.tabCollar.Controls.Add(Me.grpCollarSettings)
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.grpCollarRoll)
        Me.tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarShawl)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(943, 735)
        Me.tabCollar.Text = "Collar"
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl22)
        Me.grpCollar.Location = New System.Drawing.Point(12, 16)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(268, 613)
        Me.grpCollar.TabIndex = 52
        Me.grpCollar.Text = "Collar Style"
        '
        'XtraScrollableControl22
        '
        Me.XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl22.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar28)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar26)
        Me.XtraScrollableControl22.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar38)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar25)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar40)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar31)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar24)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar39)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar42)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar37)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar23)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar27)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar21)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar20)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar36)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar32)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar18)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar34)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar33)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar30)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar41)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar17)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar15)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar11)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar10)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar6)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar4)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar43)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar7)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar3)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl22.Controls.Add(Me.optCollar1)
        Me.XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl22.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl22.Name = "XtraScrollableControl22"
        Me.XtraScrollableControl22.Size = New System.Drawing.Size(264, 589)
        Me.XtraScrollableControl22.TabIndex = 0
        '
        'optCollar28
        '
        Me.optCollar28.Location = New System.Drawing.Point(140, 240)
        Me.optCollar28.Name = "optCollar28"
        Me.optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar28.Properties.Appearance.Options.UseFont = True
        Me.optCollar28.Properties.Caption = "Revere"
        Me.optCollar28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar28.Properties.RadioGroupIndex = 1
        Me.optCollar28.Size = New System.Drawing.Size(105, 19)
        Me.optCollar28.TabIndex = 31
        Me.optCollar28.TabStop = False
        Me.optCollar28.Tag = "28"
        '
        'optCollar26
        '
        Me.optCollar26.Location = New System.Drawing.Point(140, 215)
        Me.optCollar26.Name = "optCollar26"
        Me.optCollar26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar26.Properties.Appearance.Options.UseFont = True
        Me.optCollar26.Properties.Caption = "Notched"
        Me.optCollar26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar26.Properties.RadioGroupIndex = 1
        Me.optCollar26.Size = New System.Drawing.Size(105, 19)
        Me.optCollar26.TabIndex = 30
        Me.optCollar26.TabStop = False
        Me.optCollar26.Tag = "26"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(130, 24)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(2, 525)
        Me.LabelControl15.TabIndex = 42
        '
        'optCollar38
        '
        Me.optCollar38.Location = New System.Drawing.Point(140, 15)
        Me.optCollar38.Name = "optCollar38"
        Me.optCollar38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar38.Properties.Appearance.Options.UseFont = True
        Me.optCollar38.Properties.Caption = "Binding"
        Me.optCollar38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar38.Properties.RadioGroupIndex = 1
        Me.optCollar38.Size = New System.Drawing.Size(105, 19)
        Me.optCollar38.TabIndex = 41
        Me.optCollar38.TabStop = False
        Me.optCollar38.Tag = "38"
        '
        'optCollar25
        '
        Me.optCollar25.Location = New System.Drawing.Point(140, 340)
        Me.optCollar25.Name = "optCollar25"
        Me.optCollar25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar25.Properties.Appearance.Options.UseFont = True
        Me.optCollar25.Properties.Caption = "Square Neck"
        Me.optCollar25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar25.Properties.RadioGroupIndex = 1
        Me.optCollar25.Size = New System.Drawing.Size(105, 19)
        Me.optCollar25.TabIndex = 35
        Me.optCollar25.TabStop = False
        Me.optCollar25.Tag = "25"
        '
        'optCollar40
        '
        Me.optCollar40.Location = New System.Drawing.Point(140, 315)
        Me.optCollar40.Name = "optCollar40"
        Me.optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar40.Properties.Appearance.Options.UseFont = True
        Me.optCollar40.Properties.Caption = "Cowl"
        Me.optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(105, 19)
        Me.optCollar40.TabIndex = 36
        Me.optCollar40.TabStop = False
        Me.optCollar40.Tag = "40"
        '
        'optCollar31
        '
        Me.optCollar31.Location = New System.Drawing.Point(140, 515)
        Me.optCollar31.Name = "optCollar31"
        Me.optCollar31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar31.Properties.Appearance.Options.UseFont = True
        Me.optCollar31.Properties.Caption = "Inset Cowl"
        Me.optCollar31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar31.Properties.RadioGroupIndex = 1
        Me.optCollar31.Size = New System.Drawing.Size(105, 19)
        Me.optCollar31.TabIndex = 36
        Me.optCollar31.TabStop = False
        Me.optCollar31.Tag = "31"
        '
        'optCollar24
        '
        Me.optCollar24.Location = New System.Drawing.Point(140, 290)
        Me.optCollar24.Name = "optCollar24"
        Me.optCollar24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar24.Properties.Appearance.Options.UseFont = True
        Me.optCollar24.Properties.Caption = "Scoop Neck"
        Me.optCollar24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar24.Properties.RadioGroupIndex = 1
        Me.optCollar24.Size = New System.Drawing.Size(105, 19)
        Me.optCollar24.TabIndex = 34
        Me.optCollar24.TabStop = False
        Me.optCollar24.Tag = "24"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(8, 265)
        Me.optCollar39.Name = "optCollar39"
        Me.optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar39.Properties.Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Pleated"
        Me.optCollar39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 36
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar42
        '
        Me.optCollar42.Location = New System.Drawing.Point(7, 440)
        Me.optCollar42.Name = "optCollar42"
        Me.optCollar42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar42.Properties.Appearance.Options.UseFont = True
        Me.optCollar42.Properties.Caption = "Henley"
        Me.optCollar42.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar42.Properties.RadioGroupIndex = 1
        Me.optCollar42.Size = New System.Drawing.Size(105, 19)
        Me.optCollar42.TabIndex = 10
        Me.optCollar42.TabStop = False
        Me.optCollar42.Tag = "42"
        '
        'optCollar37
        '
        Me.optCollar37.Location = New System.Drawing.Point(7, 390)
        Me.optCollar37.Name = "optCollar37"
        Me.optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar37.Properties.Appearance.Options.UseFont = True
        Me.optCollar37.Properties.Caption = "Sport"
        Me.optCollar37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar37.Properties.RadioGroupIndex = 1
        Me.optCollar37.Size = New System.Drawing.Size(105, 19)
        Me.optCollar37.TabIndex = 33
        Me.optCollar37.TabStop = False
        Me.optCollar37.Tag = "37"
        '
        'optCollar23
        '
        Me.optCollar23.Location = New System.Drawing.Point(140, 540)
        Me.optCollar23.Name = "optCollar23"
        Me.optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar23.Properties.Appearance.Options.UseFont = True
        Me.optCollar23.Properties.Caption = "Crossover"
        Me.optCollar23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar23.Properties.RadioGroupIndex = 1
        Me.optCollar23.Size = New System.Drawing.Size(105, 19)
        Me.optCollar23.TabIndex = 33
        Me.optCollar23.TabStop = False
        Me.optCollar23.Tag = "23"
        '
        'optCollar27
        '
        Me.optCollar27.Location = New System.Drawing.Point(140, 265)
        Me.optCollar27.Name = "optCollar27"
        Me.optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar27.Properties.Appearance.Options.UseFont = True
        Me.optCollar27.Properties.Caption = "Shawl"
        Me.optCollar27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar27.Properties.RadioGroupIndex = 1
        Me.optCollar27.Size = New System.Drawing.Size(105, 19)
        Me.optCollar27.TabIndex = 32
        Me.optCollar27.TabStop = False
        Me.optCollar27.Tag = "27"
        '
        'optCollar22
        '
        Me.optCollar22.Location = New System.Drawing.Point(140, 40)
        Me.optCollar22.Name = "optCollar22"
        Me.optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar22.Properties.Appearance.Options.UseFont = True
        Me.optCollar22.Properties.Caption = "Flounce"
        Me.optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(105, 19)
        Me.optCollar22.TabIndex = 29
        Me.optCollar22.TabStop = False
        Me.optCollar22.Tag = "22"
        '
        'optCollar21
        '
        Me.optCollar21.Location = New System.Drawing.Point(140, 490)
        Me.optCollar21.Name = "optCollar21"
        Me.optCollar21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar21.Properties.Appearance.Options.UseFont = True
        Me.optCollar21.Properties.Caption = "Italian"
        Me.optCollar21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar21.Properties.RadioGroupIndex = 1
        Me.optCollar21.Size = New System.Drawing.Size(105, 19)
        Me.optCollar21.TabIndex = 28
        Me.optCollar21.TabStop = False
        Me.optCollar21.Tag = "21"
        '
        'optCollar20
        '
        Me.optCollar20.Location = New System.Drawing.Point(140, 465)
        Me.optCollar20.Name = "optCollar20"
        Me.optCollar20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar20.Properties.Appearance.Options.UseFont = True
        Me.optCollar20.Properties.Caption = "Inset Sailor"
        Me.optCollar20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar20.Properties.RadioGroupIndex = 1
        Me.optCollar20.Size = New System.Drawing.Size(105, 19)
        Me.optCollar20.TabIndex = 27
        Me.optCollar20.TabStop = False
        Me.optCollar20.Tag = "20"
        '
        'optCollar19
        '
        Me.optCollar19.Location = New System.Drawing.Point(140, 440)
        Me.optCollar19.Name = "optCollar19"
        Me.optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar19.Properties.Appearance.Options.UseFont = True
        Me.optCollar19.Properties.Caption = "Sailor"
        Me.optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar19.Properties.RadioGroupIndex = 1
        Me.optCollar19.Size = New System.Drawing.Size(105, 19)
        Me.optCollar19.TabIndex = 26
        Me.optCollar19.TabStop = False
        Me.optCollar19.Tag = "19"
        '
        'optCollar0
        '
        Me.optCollar0.EditValue = True
        Me.optCollar0.Location = New System.Drawing.Point(8, 15)
        Me.optCollar0.Name = "optCollar0"
        Me.optCollar0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar0.Properties.Appearance.Options.UseFont = True
        Me.optCollar0.Properties.Caption = "No Collar"
        Me.optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(105, 19)
        Me.optCollar0.TabIndex = 25
        Me.optCollar0.Tag = "0"
        '
        'optCollar36
        '
        Me.optCollar36.Location = New System.Drawing.Point(8, 215)
        Me.optCollar36.Name = "optCollar36"
        Me.optCollar36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar36.Properties.Appearance.Options.UseFont = True
        Me.optCollar36.Properties.Caption = "Stand/Fall"
        Me.optCollar36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar36.Properties.RadioGroupIndex = 1
        Me.optCollar36.Size = New System.Drawing.Size(105, 19)
        Me.optCollar36.TabIndex = 24
        Me.optCollar36.TabStop = False
        Me.optCollar36.Tag = "36"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(8, 290)
        Me.optCollar35.Name = "optCollar35"
        Me.optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar35.Properties.Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(105, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(7, 515)
        Me.optCollar32.Name = "optCollar32"
        Me.optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar32.Properties.Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(105, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(140, 390)
        Me.optCollar18.Name = "optCollar18"
        Me.optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar18.Properties.Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(140, 365)
        Me.optCollar34.Name = "optCollar34"
        Me.optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar34.Properties.Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(140, 415)
        Me.optCollar33.Name = "optCollar33"
        Me.optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar33.Properties.Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(105, 19)
        Me.optCollar33.TabIndex = 19
        Me.optCollar33.TabStop = False
        Me.optCollar33.Tag = "33"
        '
        'optCollar30
        '
        Me.optCollar30.Location = New System.Drawing.Point(8, 240)
        Me.optCollar30.Name = "optCollar30"
        Me.optCollar30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar30.Properties.Appearance.Options.UseFont = True
        Me.optCollar30.Properties.Caption = "Darted"
        Me.optCollar30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(105, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(6, 465)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(105, 19)
    End Sub

End Class
