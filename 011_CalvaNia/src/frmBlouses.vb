Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.optSlvCuff6.Properties.Caption = "Offset"
        Me.optSlvCuff6.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSlvCuff14.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSlvCuff2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSlvCuff1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(283, 10)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(116, 235)
        Me.grpSlvUnderarm.TabIndex = 2
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.chkSleeveGusset)
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl34)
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
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(112, 211)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(12, 179)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        Me.chkSleeveGusset.TabIndex = 18
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseBackColor = True
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(7, 168)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl34.TabIndex = 19
        '
        'optUnderarmSeam6
        '
        Me.optUnderarmSeam6.Enabled = False
        Me.optUnderarmSeam6.Location = New System.Drawing.Point(10, 137)
        Me.optUnderarmSeam6.Name = "optUnderarmSeam6"
        Me.optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam6.Properties.Caption = "Flared"
        Me.optUnderarmSeam6.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam6.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam6.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam6.TabIndex = 8
        Me.optUnderarmSeam6.TabStop = False
        Me.optUnderarmSeam6.Tag = "6"
        '
        'optUnderarmSeam5
        '
        Me.optUnderarmSeam5.Enabled = False
        Me.optUnderarmSeam5.Location = New System.Drawing.Point(10, 112)
        Me.optUnderarmSeam5.Name = "optUnderarmSeam5"
        Me.optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        Me.optUnderarmSeam5.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam5.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam5.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam5.TabIndex = 7
        Me.optUnderarmSeam5.TabStop = False
        Me.optUnderarmSeam5.Tag = "5"
        '
        'optUnderarmSeam4
        '
        Me.optUnderarmSeam4.Enabled = False
        Me.optUnderarmSeam4.Location = New System.Drawing.Point(10, 87)
        Me.optUnderarmSeam4.Name = "optUnderarmSeam4"
        Me.optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        Me.optUnderarmSeam4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam4.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam4.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam4.TabIndex = 6
        Me.optUnderarmSeam4.TabStop = False
        Me.optUnderarmSeam4.Tag = "4"
        '
        'optUnderarmSeam3
        '
        Me.optUnderarmSeam3.Enabled = False
        Me.optUnderarmSeam3.Location = New System.Drawing.Point(10, 62)
        Me.optUnderarmSeam3.Name = "optUnderarmSeam3"
        Me.optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam3.Properties.Caption = "Curved"
        Me.optUnderarmSeam3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam3.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam3.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam3.TabIndex = 2
        Me.optUnderarmSeam3.TabStop = False
        Me.optUnderarmSeam3.Tag = "3"
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(10, 37)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(10, 12)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.GroupControl12)
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.GroupControl7)
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.grpCollarSettings)
        Me.tabCollar.Controls.Add(Me.grpCollarRoll)
        Me.tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarShawl)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(1061, 808)
        Me.tabCollar.Text = "Collar"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl56)
        Me.GroupControl12.Location = New System.Drawing.Point(531, 503)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(108, 118)
        Me.GroupControl12.TabIndex = 41
        Me.GroupControl12.Text = "Lapel Shape"
        '
        'XtraScrollableControl56
        '
        Me.XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl56.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl56.Controls.Add(Me.optLapelShape2)
        Me.XtraScrollableControl56.Controls.Add(Me.optLapelShape1)
        Me.XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl56.Name = "XtraScrollableControl56"
        Me.XtraScrollableControl56.Size = New System.Drawing.Size(104, 94)
        Me.XtraScrollableControl56.TabIndex = 0
        '
        'optLapelShape2
        '
        Me.optLapelShape2.Location = New System.Drawing.Point(8, 48)
        Me.optLapelShape2.Name = "optLapelShape2"
        Me.optLapelShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape2.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape2.Properties.Caption = "Clover"
        Me.optLapelShape2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapelShape2.Properties.RadioGroupIndex = 1
        Me.optLapelShape2.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape2.TabIndex = 1
        Me.optLapelShape2.TabStop = False
        Me.optLapelShape2.Tag = "2"
        '
        'optLapelShape1
        '
        Me.optLapelShape1.EditValue = True
        Me.optLapelShape1.Location = New System.Drawing.Point(8, 18)
        Me.optLapelShape1.Name = "optLapelShape1"
        Me.optLapelShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape1.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape1.Properties.Caption = "Straight"
        Me.optLapelShape1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapelShape1.Properties.RadioGroupIndex = 1
        Me.optLapelShape1.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape1.TabIndex = 0
        Me.optLapelShape1.Tag = "1"
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl13)
        Me.grpCollar.Location = New System.Drawing.Point(17, 10)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(251, 613)
        Me.grpCollar.TabIndex = 39
        Me.grpCollar.Text = "Collar Style"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar28)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar26)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl89)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar38)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar25)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar40)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar43)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar31)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar24)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar23)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar39)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar37)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar27)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar21)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar20)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar36)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar32)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar18)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar34)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar33)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar30)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar41)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar17)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar15)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar42)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar11)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar10)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar6)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar4)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar7)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar3)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl13.Controls.Add(Me.optCollar1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(247, 589)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optCollar28
        '
        Me.optCollar28.Location = New System.Drawing.Point(139, 240)
        Me.optCollar28.Name = "optCollar28"
        Me.optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar28.Properties.Appearance.Options.UseFont = True
        Me.optCollar28.Properties.Caption = "Revere"
        Me.optCollar28.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar28.Properties.RadioGroupIndex = 1
        Me.optCollar28.Size = New System.Drawing.Size(105, 19)
        Me.optCollar28.TabIndex = 31
        Me.optCollar28.TabStop = False
        Me.optCollar28.Tag = "28"
        '
        'optCollar26
        '
        Me.optCollar26.Location = New System.Drawing.Point(139, 215)
        Me.optCollar26.Name = "optCollar26"
        Me.optCollar26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar26.Properties.Appearance.Options.UseFont = True
        Me.optCollar26.Properties.Caption = "Notched"
        Me.optCollar26.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar26.Properties.RadioGroupIndex = 1
        Me.optCollar26.Size = New System.Drawing.Size(105, 19)
        Me.optCollar26.TabIndex = 30
        Me.optCollar26.TabStop = False
        Me.optCollar26.Tag = "26"
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseBackColor = True
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl89.Location = New System.Drawing.Point(129, 24)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(2, 525)
        Me.LabelControl89.TabIndex = 42
        '
        'optCollar38
        '
        Me.optCollar38.Location = New System.Drawing.Point(139, 15)
        Me.optCollar38.Name = "optCollar38"
        Me.optCollar38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar38.Properties.Appearance.Options.UseFont = True
        Me.optCollar38.Properties.Caption = "Binding"
        Me.optCollar38.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar38.Properties.RadioGroupIndex = 1
        Me.optCollar38.Size = New System.Drawing.Size(105, 19)
        Me.optCollar38.TabIndex = 41
        Me.optCollar38.TabStop = False
        Me.optCollar38.Tag = "38"
        '
        'optCollar25
        '
        Me.optCollar25.Location = New System.Drawing.Point(139, 340)
        Me.optCollar25.Name = "optCollar25"
        Me.optCollar25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar25.Properties.Appearance.Options.UseFont = True
        Me.optCollar25.Properties.Caption = "Square Neck"
        Me.optCollar25.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar25.Properties.RadioGroupIndex = 1
        Me.optCollar25.Size = New System.Drawing.Size(105, 19)
        Me.optCollar25.TabIndex = 35
        Me.optCollar25.TabStop = False
        Me.optCollar25.Tag = "25"
        '
        'optCollar40
        '
        Me.optCollar40.Location = New System.Drawing.Point(139, 315)
        Me.optCollar40.Name = "optCollar40"
        Me.optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar40.Properties.Appearance.Options.UseFont = True
        Me.optCollar40.Properties.Caption = "Cowl"
        Me.optCollar40.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(105, 19)
        Me.optCollar40.TabIndex = 36
        Me.optCollar40.TabStop = False
        Me.optCollar40.Tag = "40"
        '
        'optCollar43
        '
        Me.optCollar43.Location = New System.Drawing.Point(8, 365)
        Me.optCollar43.Name = "optCollar43"
        Me.optCollar43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar43.Properties.Appearance.Options.UseFont = True
        Me.optCollar43.Properties.Caption = "Mock Turtleneck"
        Me.optCollar43.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar43.Properties.RadioGroupIndex = 1
        Me.optCollar43.Size = New System.Drawing.Size(118, 19)
        Me.optCollar43.TabIndex = 36
        Me.optCollar43.TabStop = False
        Me.optCollar43.Tag = "43"
        '
        'optCollar31
        '
        Me.optCollar31.Location = New System.Drawing.Point(139, 515)
        Me.optCollar31.Name = "optCollar31"
        Me.optCollar31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar31.Properties.Appearance.Options.UseFont = True
        Me.optCollar31.Properties.Caption = "Inset Cowl"
        Me.optCollar31.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar31.Properties.RadioGroupIndex = 1
        Me.optCollar31.Size = New System.Drawing.Size(105, 19)
        Me.optCollar31.TabIndex = 36
        Me.optCollar31.TabStop = False
        Me.optCollar31.Tag = "31"
        '
        'optCollar24
        '
        Me.optCollar24.Location = New System.Drawing.Point(139, 290)
        Me.optCollar24.Name = "optCollar24"
        Me.optCollar24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar24.Properties.Appearance.Options.UseFont = True
        Me.optCollar24.Properties.Caption = "Scoop Neck"
        Me.optCollar24.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar24.Properties.RadioGroupIndex = 1
        Me.optCollar24.Size = New System.Drawing.Size(105, 19)
        Me.optCollar24.TabIndex = 34
        Me.optCollar24.TabStop = False
        Me.optCollar24.Tag = "24"
        '
        'optCollar23
        '
        Me.optCollar23.Location = New System.Drawing.Point(139, 540)
        Me.optCollar23.Name = "optCollar23"
        Me.optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar23.Properties.Appearance.Options.UseFont = True
        Me.optCollar23.Properties.Caption = "Crossover"
        Me.optCollar23.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar23.Properties.RadioGroupIndex = 1
        Me.optCollar23.Size = New System.Drawing.Size(105, 19)
        Me.optCollar23.TabIndex = 33
        Me.optCollar23.TabStop = False
        Me.optCollar23.Tag = "23"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(8, 265)
        Me.optCollar39.Name = "optCollar39"
        Me.optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar39.Properties.Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Pleated"
        Me.optCollar39.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 36
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar37
        '
        Me.optCollar37.Location = New System.Drawing.Point(8, 391)
        Me.optCollar37.Name = "optCollar37"
        Me.optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar37.Properties.Appearance.Options.UseFont = True
        Me.optCollar37.Properties.Caption = "Sport"
        Me.optCollar37.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar37.Properties.RadioGroupIndex = 1
        Me.optCollar37.Size = New System.Drawing.Size(105, 19)
        Me.optCollar37.TabIndex = 33
        Me.optCollar37.TabStop = False
        Me.optCollar37.Tag = "37"
        '
        'optCollar27
        '
        Me.optCollar27.Location = New System.Drawing.Point(139, 265)
        Me.optCollar27.Name = "optCollar27"
        Me.optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar27.Properties.Appearance.Options.UseFont = True
        Me.optCollar27.Properties.Caption = "Shawl"
        Me.optCollar27.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar27.Properties.RadioGroupIndex = 1
        Me.optCollar27.Size = New System.Drawing.Size(105, 19)
        Me.optCollar27.TabIndex = 32
        Me.optCollar27.TabStop = False
        Me.optCollar27.Tag = "27"
        '
        'optCollar22
        '
        Me.optCollar22.Location = New System.Drawing.Point(139, 40)
        Me.optCollar22.Name = "optCollar22"
        Me.optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar22.Properties.Appearance.Options.UseFont = True
        Me.optCollar22.Properties.Caption = "Flounce"
        Me.optCollar22.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(105, 19)
        Me.optCollar22.TabIndex = 29
        Me.optCollar22.TabStop = False
        Me.optCollar22.Tag = "22"
        '
        'optCollar21
        '
        Me.optCollar21.Location = New System.Drawing.Point(139, 490)
        Me.optCollar21.Name = "optCollar21"
        Me.optCollar21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar21.Properties.Appearance.Options.UseFont = True
        Me.optCollar21.Properties.Caption = "Italian"
        Me.optCollar21.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar21.Properties.RadioGroupIndex = 1
        Me.optCollar21.Size = New System.Drawing.Size(105, 19)
        Me.optCollar21.TabIndex = 28
        Me.optCollar21.TabStop = False
        Me.optCollar21.Tag = "21"
        '
        'optCollar20
        '
        Me.optCollar20.Location = New System.Drawing.Point(139, 465)
        Me.optCollar20.Name = "optCollar20"
        Me.optCollar20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar20.Properties.Appearance.Options.UseFont = True
        Me.optCollar20.Properties.Caption = "Inset Sailor"
        Me.optCollar20.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar20.Properties.RadioGroupIndex = 1
        Me.optCollar20.Size = New System.Drawing.Size(105, 19)
        Me.optCollar20.TabIndex = 27
        Me.optCollar20.TabStop = False
        Me.optCollar20.Tag = "20"
        '
        'optCollar19
        '
        Me.optCollar19.Location = New System.Drawing.Point(139, 440)
        Me.optCollar19.Name = "optCollar19"
        Me.optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar19.Properties.Appearance.Options.UseFont = True
        Me.optCollar19.Properties.Caption = "Sailor"
        Me.optCollar19.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optCollar0.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optCollar36.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optCollar35.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(105, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(8, 491)
        Me.optCollar32.Name = "optCollar32"
        Me.optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar32.Properties.Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(105, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(139, 390)
        Me.optCollar18.Name = "optCollar18"
        Me.optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar18.Properties.Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(139, 365)
        Me.optCollar34.Name = "optCollar34"
        Me.optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar34.Properties.Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(139, 415)
        Me.optCollar33.Name = "optCollar33"
        Me.optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar33.Properties.Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optCollar30.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(105, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(8, 441)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(105, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(139, 90)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(105, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(139, 65)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(105, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(8, 516)
        Me.optCollar12.Name = "optCollar12"
        Me.optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar12.Properties.Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(105, 19)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar41
        '
        Me.optCollar41.Location = New System.Drawing.Point(139, 190)
        Me.optCollar41.Name = "optCollar41"
        Me.optCollar41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar41.Properties.Appearance.Options.UseFont = True
        Me.optCollar41.Properties.Caption = "Sport Hood"
        Me.optCollar41.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Radio Or DevExpress.XtraEditors.Controls.CheckStyles.UseDefault), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar41.Properties.RadioGroupIndex = 1
        Me.optCollar41.Size = New System.Drawing.Size(105, 19)
        Me.optCollar41.TabIndex = 13
    End Sub
End Class
