Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        Me.optSlvCuff3.Enabled = False
        Me.optSlvCuff3.Location = New System.Drawing.Point(10, 358)
        Me.optSlvCuff3.Name = "optSlvCuff3"
        Me.optSlvCuff3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff3.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff3.Properties.Caption = "Band"
        Me.optSlvCuff3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff3.Properties.RadioGroupIndex = 1
        Me.optSlvCuff3.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff9.Properties.RadioGroupIndex = 1
        Me.optSlvCuff9.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff7.Properties.RadioGroupIndex = 1
        Me.optSlvCuff7.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff6.Properties.RadioGroupIndex = 1
        Me.optSlvCuff6.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff14.Properties.RadioGroupIndex = 1
        Me.optSlvCuff14.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff2.Properties.RadioGroupIndex = 1
        Me.optSlvCuff2.Size = New System.Drawing.Size(105, 27)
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
        Me.optSlvCuff1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff1.Properties.RadioGroupIndex = 1
        Me.optSlvCuff1.Size = New System.Drawing.Size(105, 27)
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
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(283, 13)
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
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl109)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam6)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam5)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam4)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam3)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(112, 205)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 27)
        Me.chkSleeveGusset.TabIndex = 18
        '
        'LabelControl109
        '
        Me.LabelControl109.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl109.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl109.Appearance.Options.UseBackColor = True
        Me.LabelControl109.Appearance.Options.UseFont = True
        Me.LabelControl109.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl109.Location = New System.Drawing.Point(5, 166)
        Me.LabelControl109.Name = "LabelControl109"
        Me.LabelControl109.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl109.TabIndex = 19
        '
        'optUnderarmSeam6
        '
        Me.optUnderarmSeam6.Enabled = False
        Me.optUnderarmSeam6.Location = New System.Drawing.Point(8, 135)
        Me.optUnderarmSeam6.Name = "optUnderarmSeam6"
        Me.optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam6.Properties.Caption = "Flared"
        Me.optUnderarmSeam6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam6.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam6.Size = New System.Drawing.Size(90, 27)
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
        Me.optUnderarmSeam5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam5.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam5.Size = New System.Drawing.Size(90, 27)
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
        Me.optUnderarmSeam4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam4.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam4.Size = New System.Drawing.Size(90, 27)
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
        Me.optUnderarmSeam3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam3.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam3.Size = New System.Drawing.Size(90, 27)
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
        Me.optUnderarmSeam2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(90, 27)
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
        Me.optUnderarmSeam1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(90, 27)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.GroupControl4)
        Me.tabCollar.Controls.Add(Me.GroupControl6)
        Me.tabCollar.Controls.Add(Me.grpCollarSettings)
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.grpCollarRoll)
        Me.tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarShawl)
        Me.tabCollar.Controls.Add(Me.GroupControl5)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(825, 762)
        Me.tabCollar.Text = "Collar"
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl12)
        Me.grpCollar.Location = New System.Drawing.Point(15, 20)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(268, 613)
        Me.grpCollar.TabIndex = 52
        Me.grpCollar.Text = "Collar Style"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar28)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar26)
        Me.XtraScrollableControl12.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar38)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar25)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar40)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar31)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar24)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar39)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar42)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar23)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar37)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar27)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar21)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar20)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar36)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar32)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar18)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar34)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar33)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar30)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar41)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar17)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar15)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar11)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar10)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar6)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar4)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar43)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar7)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar3)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(264, 577)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'optCollar28
        '
        Me.optCollar28.Location = New System.Drawing.Point(140, 240)
        Me.optCollar28.Name = "optCollar28"
        Me.optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar28.Properties.Appearance.Options.UseFont = True
        Me.optCollar28.Properties.Caption = "Revere"
        Me.optCollar28.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar28.Properties.RadioGroupIndex = 1
        Me.optCollar28.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar26.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar26.Properties.RadioGroupIndex = 1
        Me.optCollar26.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar38.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar38.Properties.RadioGroupIndex = 1
        Me.optCollar38.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar25.Properties.RadioGroupIndex = 1
        Me.optCollar25.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar40.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar31.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar31.Properties.RadioGroupIndex = 1
        Me.optCollar31.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar24.Properties.RadioGroupIndex = 1
        Me.optCollar24.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar39.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar42.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar42.Properties.RadioGroupIndex = 1
        Me.optCollar42.Size = New System.Drawing.Size(105, 27)
        Me.optCollar42.TabIndex = 10
        Me.optCollar42.TabStop = False
        Me.optCollar42.Tag = "42"
        '
        'optCollar23
        '
        Me.optCollar23.Location = New System.Drawing.Point(140, 541)
        Me.optCollar23.Name = "optCollar23"
        Me.optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar23.Properties.Appearance.Options.UseFont = True
        Me.optCollar23.Properties.Caption = "Crossover"
        Me.optCollar23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar23.Properties.RadioGroupIndex = 1
        Me.optCollar23.Size = New System.Drawing.Size(105, 27)
        Me.optCollar23.TabIndex = 33
        Me.optCollar23.TabStop = False
        Me.optCollar23.Tag = "23"
        '
        'optCollar37
        '
        Me.optCollar37.Location = New System.Drawing.Point(7, 390)
        Me.optCollar37.Name = "optCollar37"
        Me.optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar37.Properties.Appearance.Options.UseFont = True
        Me.optCollar37.Properties.Caption = "Sport"
        Me.optCollar37.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar37.Properties.RadioGroupIndex = 1
        Me.optCollar37.Size = New System.Drawing.Size(105, 27)
        Me.optCollar37.TabIndex = 33
        Me.optCollar37.TabStop = False
        Me.optCollar37.Tag = "37"
        '
        'optCollar27
        '
        Me.optCollar27.Location = New System.Drawing.Point(140, 265)
        Me.optCollar27.Name = "optCollar27"
        Me.optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar27.Properties.Appearance.Options.UseFont = True
        Me.optCollar27.Properties.Caption = "Shawl"
        Me.optCollar27.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar27.Properties.RadioGroupIndex = 1
        Me.optCollar27.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar21.Properties.RadioGroupIndex = 1
        Me.optCollar21.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar20.Properties.RadioGroupIndex = 1
        Me.optCollar20.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar19.Properties.RadioGroupIndex = 1
        Me.optCollar19.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar36.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar36.Properties.RadioGroupIndex = 1
        Me.optCollar36.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar32.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar34.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar33.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(105, 27)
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
        Me.optCollar29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(105, 27)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(140, 90)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(105, 27)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(140, 65)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(105, 27)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(7, 540)
        Me.optCollar12.Name = "optCollar12"
        Me.optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar12.Properties.Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(105, 27)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar41
        '
        Me.optCollar41.Location = New System.Drawing.Point(140, 190)
        Me.optCollar41.Name = "optCollar41"
        Me.optCollar41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar41.Properties.Appearance.Options.UseFont = True
        Me.optCollar41.Properties.Caption = "Sport Hood"
        Me.optCollar41.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar41.Properties.RadioGroupIndex = 1
        Me.optCollar41.Size = New System.Drawing.Size(105, 27)
        Me.optCollar41.TabIndex = 13
        Me.optCollar41.TabStop = False
    End Sub

End Class
