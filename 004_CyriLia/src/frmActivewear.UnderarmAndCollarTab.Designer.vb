Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam6)
        Me.XtraScrollableControl14.Controls.Add(Me.chkSleeveGusset)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam5)
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl34)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam4)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam3)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(115, 204)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'optUnderarmSeam6
        '
        Me.optUnderarmSeam6.Enabled = False
        Me.optUnderarmSeam6.Location = New System.Drawing.Point(10, 136)
        Me.optUnderarmSeam6.Name = "optUnderarmSeam6"
        Me.optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam6.Properties.Caption = "Flared"
        Me.optUnderarmSeam6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam6.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam6.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam6.TabIndex = 8
        Me.optUnderarmSeam6.TabStop = False
        Me.optUnderarmSeam6.Tag = "6"
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(15, 175)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        Me.chkSleeveGusset.TabIndex = 25
        '
        'optUnderarmSeam5
        '
        Me.optUnderarmSeam5.Enabled = False
        Me.optUnderarmSeam5.Location = New System.Drawing.Point(10, 111)
        Me.optUnderarmSeam5.Name = "optUnderarmSeam5"
        Me.optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        Me.optUnderarmSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam5.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam5.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam5.TabIndex = 7
        Me.optUnderarmSeam5.TabStop = False
        Me.optUnderarmSeam5.Tag = "5"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseBackColor = True
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(12, 165)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl34.TabIndex = 26
        '
        'optUnderarmSeam4
        '
        Me.optUnderarmSeam4.Enabled = False
        Me.optUnderarmSeam4.Location = New System.Drawing.Point(10, 86)
        Me.optUnderarmSeam4.Name = "optUnderarmSeam4"
        Me.optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        Me.optUnderarmSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam4.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam4.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam4.TabIndex = 6
        Me.optUnderarmSeam4.TabStop = False
        Me.optUnderarmSeam4.Tag = "4"
        '
        'optUnderarmSeam3
        '
        Me.optUnderarmSeam3.Enabled = False
        Me.optUnderarmSeam3.Location = New System.Drawing.Point(10, 61)
        Me.optUnderarmSeam3.Name = "optUnderarmSeam3"
        Me.optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam3.Properties.Caption = "Curved"
        Me.optUnderarmSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam3.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam3.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam3.TabIndex = 2
        Me.optUnderarmSeam3.TabStop = False
        Me.optUnderarmSeam3.Tag = "3"
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(10, 36)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam2.TabIndex = 1
        Me.optUnderarmSeam2.TabStop = False
        Me.optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        Me.optUnderarmSeam1.EditValue = True
        Me.optUnderarmSeam1.Enabled = False
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(8, 11)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(95, 19)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.GroupControl22)
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.optCollar31)
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.optCollar28)
        Me.tabCollar.Controls.Add(Me.optCollar26)
        Me.tabCollar.Controls.Add(Me.optCollar27)
        Me.tabCollar.Controls.Add(Me.optCollar34)
        Me.tabCollar.Controls.Add(Me.optCollar33)
        Me.tabCollar.Controls.Add(Me.optCollar15)
        Me.tabCollar.Controls.Add(Me.optCollar32)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(855, 725)
        Me.tabCollar.Text = "Collar"
        '
        'GroupControl22
        '
        Me.GroupControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl22.Appearance.Options.UseBackColor = True
        Me.GroupControl22.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl22.AppearanceCaption.Options.UseFont = True
        Me.GroupControl22.Controls.Add(Me.XtraScrollableControl29)
        Me.GroupControl22.Location = New System.Drawing.Point(584, 306)
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Size = New System.Drawing.Size(123, 140)
        Me.GroupControl22.TabIndex = 41
        Me.GroupControl22.Text = "Style Line"
        Me.GroupControl22.Visible = False
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.optCollarLine1)
        Me.XtraScrollableControl29.Controls.Add(Me.optCollarLine2)
        Me.XtraScrollableControl29.Controls.Add(Me.optCollarLine3)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(119, 116)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'optCollarLine1
        '
        Me.optCollarLine1.EditValue = True
        Me.optCollarLine1.Location = New System.Drawing.Point(9, 10)
        Me.optCollarLine1.Name = "optCollarLine1"
        Me.optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine1.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine1.Properties.Caption = "Straight"
        Me.optCollarLine1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollarLine1.Properties.RadioGroupIndex = 1
        Me.optCollarLine1.Size = New System.Drawing.Size(105, 19)
        Me.optCollarLine1.TabIndex = 22
        Me.optCollarLine1.Tag = "1"
        '
        'optCollarLine2
        '
        Me.optCollarLine2.Location = New System.Drawing.Point(9, 37)
        Me.optCollarLine2.Name = "optCollarLine2"
        Me.optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine2.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine2.Properties.Caption = "Curved"
        Me.optCollarLine2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollarLine2.Properties.RadioGroupIndex = 1
        Me.optCollarLine2.Size = New System.Drawing.Size(105, 19)
        Me.optCollarLine2.TabIndex = 0
        Me.optCollarLine2.TabStop = False
        Me.optCollarLine2.Tag = "2"
        '
        'optCollarLine3
        '
        Me.optCollarLine3.Location = New System.Drawing.Point(9, 64)
        Me.optCollarLine3.Name = "optCollarLine3"
        Me.optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine3.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine3.Properties.Caption = "Scalloped"
        Me.optCollarLine3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollarLine3.Properties.RadioGroupIndex = 1
        Me.optCollarLine3.Size = New System.Drawing.Size(105, 19)
        Me.optCollarLine3.TabIndex = 1
        Me.optCollarLine3.TabStop = False
        Me.optCollarLine3.Tag = "3"
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl12)
        Me.grpCollar.Location = New System.Drawing.Point(16, 11)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(284, 467)
        Me.grpCollar.TabIndex = 40
        Me.grpCollar.Text = "Collar Style"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.LabelControl49)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar25)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar24)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar38)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar37)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar40)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar23)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar3)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar21)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar41)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar20)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar36)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar18)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar30)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar39)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar17)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar11)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar10)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar6)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar4)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar7)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl12.Controls.Add(Me.optCollar1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(280, 443)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseBackColor = True
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl49.Location = New System.Drawing.Point(138, 22)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(2, 400)
        Me.LabelControl49.TabIndex = 43
        '
        'optCollar25
        '
        Me.optCollar25.Location = New System.Drawing.Point(157, 287)
        Me.optCollar25.Name = "optCollar25"
        Me.optCollar25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar25.Properties.Appearance.Options.UseFont = True
        Me.optCollar25.Properties.Caption = "Square Neck"
        Me.optCollar25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar25.Properties.RadioGroupIndex = 1
        Me.optCollar25.Size = New System.Drawing.Size(105, 19)
        Me.optCollar25.TabIndex = 35
        Me.optCollar25.TabStop = False
        Me.optCollar25.Tag = "25"
        '
        'optCollar24
        '
        Me.optCollar24.Location = New System.Drawing.Point(157, 262)
        Me.optCollar24.Name = "optCollar24"
        Me.optCollar24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar24.Properties.Appearance.Options.UseFont = True
        Me.optCollar24.Properties.Caption = "Scoop Neck"
        Me.optCollar24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar24.Properties.RadioGroupIndex = 1
        Me.optCollar24.Size = New System.Drawing.Size(105, 19)
        Me.optCollar24.TabIndex = 34
        Me.optCollar24.TabStop = False
        Me.optCollar24.Tag = "24"
        '
        'optCollar38
        '
        Me.optCollar38.Location = New System.Drawing.Point(10, 36)
        Me.optCollar38.Name = "optCollar38"
        Me.optCollar38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar38.Properties.Appearance.Options.UseFont = True
        Me.optCollar38.Properties.Caption = "Binding"
        Me.optCollar38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar38.Properties.RadioGroupIndex = 1
        Me.optCollar38.Size = New System.Drawing.Size(100, 19)
        Me.optCollar38.TabIndex = 33
        Me.optCollar38.TabStop = False
        Me.optCollar38.Tag = "38"
        '
        'optCollar37
        '
        Me.optCollar37.Location = New System.Drawing.Point(10, 359)
        Me.optCollar37.Name = "optCollar37"
        Me.optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar37.Properties.Appearance.Options.UseFont = True
        Me.optCollar37.Properties.Caption = "Sport"
        Me.optCollar37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar37.Properties.RadioGroupIndex = 1
        Me.optCollar37.Size = New System.Drawing.Size(100, 19)
        Me.optCollar37.TabIndex = 33
        Me.optCollar37.TabStop = False
        Me.optCollar37.Tag = "37"
        '
        'optCollar40
        '
        Me.optCollar40.Location = New System.Drawing.Point(10, 409)
        Me.optCollar40.Name = "optCollar40"
        Me.optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar40.Properties.Appearance.Options.UseFont = True
        Me.optCollar40.Properties.Caption = "Henley"
        Me.optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(100, 19)
        Me.optCollar40.TabIndex = 33
        Me.optCollar40.TabStop = False
        Me.optCollar40.Tag = "40"
        '
        'optCollar23
        '
        Me.optCollar23.Location = New System.Drawing.Point(157, 36)
        Me.optCollar23.Name = "optCollar23"
        Me.optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar23.Properties.Appearance.Options.UseFont = True
        Me.optCollar23.Properties.Caption = "Vee Ribbing"
        Me.optCollar23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar23.Properties.RadioGroupIndex = 1
        Me.optCollar23.Size = New System.Drawing.Size(100, 19)
        Me.optCollar23.TabIndex = 33
        Me.optCollar23.TabStop = False
        Me.optCollar23.Tag = "23"
        '
        'optCollar3
        '
        Me.optCollar3.Location = New System.Drawing.Point(157, 312)
        Me.optCollar3.Name = "optCollar3"
        Me.optCollar3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar3.Properties.Appearance.Options.UseFont = True
        Me.optCollar3.Properties.Caption = "Crossover"
        Me.optCollar3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar3.Properties.RadioGroupIndex = 1
        Me.optCollar3.Size = New System.Drawing.Size(105, 19)
        Me.optCollar3.TabIndex = 2
        Me.optCollar3.TabStop = False
        Me.optCollar3.Tag = "3"
        '
        'optCollar22
        '
        Me.optCollar22.Location = New System.Drawing.Point(157, 112)
        Me.optCollar22.Name = "optCollar22"
        Me.optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar22.Properties.Appearance.Options.UseFont = True
        Me.optCollar22.Properties.Caption = "Flounce"
        Me.optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(105, 19)
        Me.optCollar22.TabIndex = 29
        Me.optCollar22.TabStop = False
        Me.optCollar22.Tag = "22"
        '
        'optCollar21
        '
        Me.optCollar21.Location = New System.Drawing.Point(157, 362)
        Me.optCollar21.Name = "optCollar21"
        Me.optCollar21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar21.Properties.Appearance.Options.UseFont = True
        Me.optCollar21.Properties.Caption = "Italian"
        Me.optCollar21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar21.Properties.RadioGroupIndex = 1
        Me.optCollar21.Size = New System.Drawing.Size(105, 19)
        Me.optCollar21.TabIndex = 28
        Me.optCollar21.TabStop = False
        Me.optCollar21.Tag = "21"
        '
        'optCollar41
        '
        Me.optCollar41.Location = New System.Drawing.Point(10, 336)
        Me.optCollar41.Name = "optCollar41"
        Me.optCollar41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar41.Properties.Appearance.Options.UseFont = True
        Me.optCollar41.Properties.Caption = "Mock Turtleneck"
        Me.optCollar41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar41.Properties.RadioGroupIndex = 1
        Me.optCollar41.Size = New System.Drawing.Size(126, 19)
        Me.optCollar41.TabIndex = 27
        Me.optCollar41.TabStop = False
        Me.optCollar41.Tag = "41"
        '
        'optCollar20
        '
        Me.optCollar20.Location = New System.Drawing.Point(157, 412)
        Me.optCollar20.Name = "optCollar20"
        Me.optCollar20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar20.Properties.Appearance.Options.UseFont = True
        Me.optCollar20.Properties.Caption = "Inset Sailor"
        Me.optCollar20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar20.Properties.RadioGroupIndex = 1
        Me.optCollar20.Size = New System.Drawing.Size(105, 19)
        Me.optCollar20.TabIndex = 27
        Me.optCollar20.TabStop = False
        Me.optCollar20.Tag = "20"
        '
        'optCollar19
        '
        Me.optCollar19.Location = New System.Drawing.Point(157, 387)
        Me.optCollar19.Name = "optCollar19"
        Me.optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar19.Properties.Appearance.Options.UseFont = True
        Me.optCollar19.Properties.Caption = "Sailor"
        Me.optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar19.Properties.RadioGroupIndex = 1
        Me.optCollar19.Size = New System.Drawing.Size(105, 19)
        Me.optCollar19.TabIndex = 26
        Me.optCollar19.TabStop = False
        Me.optCollar19.Tag = "19"
        '
        'optCollar0
        '
        Me.optCollar0.EditValue = True
        Me.optCollar0.Location = New System.Drawing.Point(10, 11)
        Me.optCollar0.Name = "optCollar0"
        Me.optCollar0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar0.Properties.Appearance.Options.UseFont = True
        Me.optCollar0.Properties.Caption = "No Collar"
        Me.optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(100, 19)
        Me.optCollar0.TabIndex = 25
        Me.optCollar0.Tag = "0"
        '
        'optCollar36
        '
        Me.optCollar36.Location = New System.Drawing.Point(10, 211)
        Me.optCollar36.Name = "optCollar36"
        Me.optCollar36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar36.Properties.Appearance.Options.UseFont = True
        Me.optCollar36.Properties.Caption = "Stand/Fall"
        Me.optCollar36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar36.Properties.RadioGroupIndex = 1
        Me.optCollar36.Size = New System.Drawing.Size(100, 19)
        Me.optCollar36.TabIndex = 24
        Me.optCollar36.TabStop = False
        Me.optCollar36.Tag = "36"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(10, 261)
        Me.optCollar35.Name = "optCollar35"
        Me.optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar35.Properties.Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(100, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(157, 337)
        Me.optCollar18.Name = "optCollar18"
        Me.optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar18.Properties.Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar30
        '
        Me.optCollar30.Location = New System.Drawing.Point(10, 236)
        Me.optCollar30.Name = "optCollar30"
        Me.optCollar30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar30.Properties.Appearance.Options.UseFont = True
        Me.optCollar30.Properties.Caption = "Darted"
        Me.optCollar30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(100, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(157, 11)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(100, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(157, 162)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(105, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(157, 137)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(105, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(157, 87)
        Me.optCollar12.Name = "optCollar12"
        Me.optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar12.Properties.Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(105, 19)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(157, 237)
        Me.optCollar39.Name = "optCollar39"
        Me.optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar39.Properties.Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Sport Hood"
        Me.optCollar39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 13
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar17
        '
        Me.optCollar17.Location = New System.Drawing.Point(157, 212)
        Me.optCollar17.Name = "optCollar17"
        Me.optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar17.Properties.Appearance.Options.UseFont = True
        Me.optCollar17.Properties.Caption = "Loose Hood"
        Me.optCollar17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar17.Properties.RadioGroupIndex = 1
        Me.optCollar17.Size = New System.Drawing.Size(105, 19)
        Me.optCollar17.TabIndex = 13
        Me.optCollar17.TabStop = False
        Me.optCollar17.Tag = "17"
        '
        'optCollar16
        '
        Me.optCollar16.Location = New System.Drawing.Point(157, 187)
        Me.optCollar16.Name = "optCollar16"
        Me.optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar16.Properties.Appearance.Options.UseFont = True
        Me.optCollar16.Properties.Caption = "Fitted Hood"
        Me.optCollar16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar16.Properties.RadioGroupIndex = 1
        Me.optCollar16.Size = New System.Drawing.Size(105, 19)
        Me.optCollar16.TabIndex = 12
        Me.optCollar16.TabStop = False
        Me.optCollar16.Tag = "16"
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(10, 384)
        Me.optCollar11.Name = "optCollar11"
        Me.optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar11.Properties.Appearance.Options.UseFont = True
        Me.optCollar11.Properties.Caption = "Tab"
        Me.optCollar11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar11.Properties.RadioGroupIndex = 1
        Me.optCollar11.Size = New System.Drawing.Size(100, 19)
        Me.optCollar11.TabIndex = 10
        Me.optCollar11.TabStop = False
        Me.optCollar11.Tag = "11"
        '
        'optCollar10
        '
        Me.optCollar10.Location = New System.Drawing.Point(157, 62)
        Me.optCollar10.Name = "optCollar10"
        Me.optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar10.Properties.Appearance.Options.UseFont = True
        Me.optCollar10.Properties.Caption = "Bow Tie"
        Me.optCollar10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar10.Properties.RadioGroupIndex = 1
        Me.optCollar10.Size = New System.Drawing.Size(105, 19)
        Me.optCollar10.TabIndex = 9
        Me.optCollar10.TabStop = False
        Me.optCollar10.Tag = "10"
        '
        'optCollar6
        '
        Me.optCollar6.Location = New System.Drawing.Point(10, 161)
        Me.optCollar6.Name = "optCollar6"
        Me.optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar6.Properties.Appearance.Options.UseFont = True
        Me.optCollar6.Properties.Caption = "Nehru"
        Me.optCollar6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar6.Properties.RadioGroupIndex = 1
        Me.optCollar6.Size = New System.Drawing.Size(100, 19)
        Me.optCollar6.TabIndex = 8
        Me.optCollar6.TabStop = False
        Me.optCollar6.Tag = "6"
        '
        'optCollar5
        '
        Me.optCollar5.Location = New System.Drawing.Point(10, 136)
        Me.optCollar5.Name = "optCollar5"
        Me.optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar5.Properties.Appearance.Options.UseFont = True
        Me.optCollar5.Properties.Caption = "Band"
        Me.optCollar5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar5.Properties.RadioGroupIndex = 1
        Me.optCollar5.Size = New System.Drawing.Size(100, 19)
        Me.optCollar5.TabIndex = 7
        Me.optCollar5.TabStop = False
        Me.optCollar5.Tag = "5"
        '
        'optCollar4
        '
        Me.optCollar4.Location = New System.Drawing.Point(10, 111)
        Me.optCollar4.Name = "optCollar4"
        Me.optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar4.Properties.Appearance.Options.UseFont = True
        Me.optCollar4.Properties.Caption = "Mandarin"
        Me.optCollar4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar4.Properties.RadioGroupIndex = 1
        Me.optCollar4.Size = New System.Drawing.Size(100, 19)
        Me.optCollar4.TabIndex = 6
        Me.optCollar4.TabStop = False
        Me.optCollar4.Tag = "4"
        '
        'optCollar9
        '
        Me.optCollar9.Location = New System.Drawing.Point(10, 311)
        Me.optCollar9.Name = "optCollar9"
        Me.optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar9.Properties.Appearance.Options.UseFont = True
        Me.optCollar9.Properties.Caption = "Turtleneck"
        Me.optCollar9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar9.Properties.RadioGroupIndex = 1
        Me.optCollar9.Size = New System.Drawing.Size(100, 19)
        Me.optCollar9.TabIndex = 5
        Me.optCollar9.TabStop = False
        Me.optCollar9.Tag = "9"
        '
        'optCollar8
        '
        Me.optCollar8.Location = New System.Drawing.Point(10, 286)
        Me.optCollar8.Name = "optCollar8"
        Me.optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar8.Properties.Appearance.Options.UseFont = True
        Me.optCollar8.Properties.Caption = "Knit Band"
        Me.optCollar8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar8.Properties.RadioGroupIndex = 1
        Me.optCollar8.Size = New System.Drawing.Size(100, 19)
        Me.optCollar8.TabIndex = 4
        Me.optCollar8.TabStop = False
        Me.optCollar8.Tag = "8"
        '
        'optCollar7
        '
        Me.optCollar7.Location = New System.Drawing.Point(10, 186)
        Me.optCollar7.Name = "optCollar7"
        Me.optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar7.Properties.Appearance.Options.UseFont = True
        Me.optCollar7.Properties.Caption = "Wing Tip"
        Me.optCollar7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar7.Properties.RadioGroupIndex = 1
        Me.optCollar7.Size = New System.Drawing.Size(100, 19)
        Me.optCollar7.TabIndex = 3
        Me.optCollar7.TabStop = False
        Me.optCollar7.Tag = "7"
        '
        'optCollar2
        '
        Me.optCollar2.Location = New System.Drawing.Point(10, 86)
        Me.optCollar2.Name = "optCollar2"
        Me.optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar2.Properties.Appearance.Options.UseFont = True
        Me.optCollar2.Properties.Caption = "Shirt"
        Me.optCollar2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar2.Properties.RadioGroupIndex = 1
        Me.optCollar2.Size = New System.Drawing.Size(100, 19)
        Me.optCollar2.TabIndex = 1
        Me.optCollar2.TabStop = False
        Me.optCollar2.Tag = "2"
        '
        'optCollar1
        '
        Me.optCollar1.Location = New System.Drawing.Point(10, 61)
        Me.optCollar1.Name = "optCollar1"
        Me.optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar1.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
