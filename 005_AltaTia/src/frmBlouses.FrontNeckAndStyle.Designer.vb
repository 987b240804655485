Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'optFNeck28
        '
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'optFNeck27
        '
        Me.optFNeck27.Location = New System.Drawing.Point(127, 174)
        Me.optFNeck27.Name = "optFNeck27"
        Me.optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck27.Properties.Appearance.Options.UseFont = True
        Me.optFNeck27.Properties.Caption = "Taj"
        Me.optFNeck27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck27.Properties.RadioGroupIndex = 1
        Me.optFNeck27.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck27.TabIndex = 19
        Me.optFNeck27.TabStop = False
        Me.optFNeck27.Tag = "27"
        '
        'optFNeck26
        '
        Me.optFNeck26.Location = New System.Drawing.Point(127, 151)
        Me.optFNeck26.Name = "optFNeck26"
        Me.optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck26.Properties.Appearance.Options.UseFont = True
        Me.optFNeck26.Properties.Caption = "Stepped"
        Me.optFNeck26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck26.Properties.RadioGroupIndex = 1
        Me.optFNeck26.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck26.TabIndex = 19
        Me.optFNeck26.TabStop = False
        Me.optFNeck26.Tag = "26"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(127, 126)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Band"
        Me.optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck14.TabIndex = 18
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(127, 103)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Surplice"
        Me.optFNeck13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck13.TabIndex = 17
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck18
        '
        Me.optFNeck18.Location = New System.Drawing.Point(127, 9)
        Me.optFNeck18.Name = "optFNeck18"
        Me.optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck18.Properties.Appearance.Options.UseFont = True
        Me.optFNeck18.Properties.Caption = "Diamond"
        Me.optFNeck18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck18.Properties.RadioGroupIndex = 1
        Me.optFNeck18.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck18.TabIndex = 16
        Me.optFNeck18.TabStop = False
        Me.optFNeck18.Tag = "18"
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(7, 289)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Keyhole"
        Me.optFNeck10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck10.TabIndex = 15
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(7, 266)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Triangle"
        Me.optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck9.TabIndex = 14
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(127, 80)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Shawl"
        Me.optFNeck12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck12.TabIndex = 13
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(127, 57)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Lapel"
        Me.optFNeck11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck11.TabIndex = 12
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck19
        '
        Me.optFNeck19.Location = New System.Drawing.Point(127, 34)
        Me.optFNeck19.Name = "optFNeck19"
        Me.optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck19.Properties.Appearance.Options.UseFont = True
        Me.optFNeck19.Properties.Caption = "Horseshoe"
        Me.optFNeck19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck19.Properties.RadioGroupIndex = 1
        Me.optFNeck19.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck19.TabIndex = 11
        Me.optFNeck19.TabStop = False
        Me.optFNeck19.Tag = "19"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(7, 241)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Draped"
        Me.optFNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck8.TabIndex = 10
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(7, 170)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Vee Boat"
        Me.optFNeck17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck17.Properties.RadioGroupIndex = 1
        Me.optFNeck17.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck17.TabIndex = 8
        Me.optFNeck17.TabStop = False
        Me.optFNeck17.Tag = "17"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(7, 147)
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Boat"
        Me.optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck4.Properties.RadioGroupIndex = 1
        Me.optFNeck4.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck4.TabIndex = 7
        Me.optFNeck4.TabStop = False
        Me.optFNeck4.Tag = "4"
        '
        'optFNeck16
        '
        Me.optFNeck16.Location = New System.Drawing.Point(7, 124)
        Me.optFNeck16.Name = "optFNeck16"
        Me.optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck16.Properties.Appearance.Options.UseFont = True
        Me.optFNeck16.Properties.Caption = "Curved Vee"
        Me.optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck16.TabIndex = 6
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(7, 218)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck6.TabIndex = 4
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(7, 193)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Sweetheart"
        Me.optFNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck5.TabIndex = 3
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(7, 101)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Straight Vee"
        Me.optFNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck3.TabIndex = 2
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(7, 78)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Scoop"
        Me.optFNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck2.TabIndex = 1
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(7, 9)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Object
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightCenter
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'grpSideseam
        '
        Me.grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSideseam.Appearance.Options.UseBackColor = True
        Me.grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSideseam.AppearanceCaption.Options.UseFont = True
        Me.grpSideseam.Controls.Add(Me.XtraScrollableControl3)
        Me.grpSideseam.Location = New System.Drawing.Point(294, 363)
        Me.grpSideseam.Name = "grpSideseam"
        Me.grpSideseam.Size = New System.Drawing.Size(116, 91)
        Me.grpSideseam.TabIndex = 54
        Me.grpSideseam.Text = "Waist Fit"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl3.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(112, 67)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(7, 35)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(77, 19)
        Me.optWaistFit3.TabIndex = 0
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(7, 7)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(77, 19)
        Me.optWaistFit1.TabIndex = 0
        Me.optWaistFit1.Tag = "1"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(10, 13)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(273, 399)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl76)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle29)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle25)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle28)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle30)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle27)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle26)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle22)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle23)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(269, 375)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseBackColor = True
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl76.Location = New System.Drawing.Point(123, 18)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(2, 335)
        Me.LabelControl76.TabIndex = 152
        '
        'optStyle29
        '
        Me.optStyle29.Location = New System.Drawing.Point(139, 210)
        Me.optStyle29.Name = "optStyle29"
        Me.optStyle29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle29.Properties.Appearance.Options.UseFont = True
        Me.optStyle29.Properties.Caption = "Peplum"
        Me.optStyle29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle29.Properties.RadioGroupIndex = 1
        Me.optStyle29.Size = New System.Drawing.Size(110, 19)
        Me.optStyle29.TabIndex = 40
        Me.optStyle29.TabStop = False
        Me.optStyle29.Tag = "29"
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(7, 286)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Formal Vest"
        Me.optStyle25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(110, 19)
        Me.optStyle25.TabIndex = 21
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle28
        '
        Me.optStyle28.Location = New System.Drawing.Point(139, 235)
        Me.optStyle28.Name = "optStyle28"
        Me.optStyle28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle28.Properties.Appearance.Options.UseFont = True
        Me.optStyle28.Properties.Caption = "Sweatshirt"
        Me.optStyle28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle28.Properties.RadioGroupIndex = 1
        Me.optStyle28.Size = New System.Drawing.Size(110, 19)
        Me.optStyle28.TabIndex = 40
        Me.optStyle28.TabStop = False
        Me.optStyle28.Tag = "28"
        '
        'optStyle30
        '
        Me.optStyle30.Location = New System.Drawing.Point(139, 335)
        Me.optStyle30.Name = "optStyle30"
        Me.optStyle30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle30.Properties.Appearance.Options.UseFont = True
        Me.optStyle30.Properties.Caption = "Side Placket"
        Me.optStyle30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle30.Properties.RadioGroupIndex = 1
        Me.optStyle30.Size = New System.Drawing.Size(110, 19)
        Me.optStyle30.TabIndex = 40
        Me.optStyle30.TabStop = False
        Me.optStyle30.Tag = "30"
        '
        'optStyle27
        '
        Me.optStyle27.Location = New System.Drawing.Point(139, 310)
        Me.optStyle27.Name = "optStyle27"
        Me.optStyle27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle27.Properties.Appearance.Options.UseFont = True
        Me.optStyle27.Properties.Caption = "Deco"
        Me.optStyle27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle27.Properties.RadioGroupIndex = 1
        Me.optStyle27.Size = New System.Drawing.Size(110, 19)
        Me.optStyle27.TabIndex = 40
        Me.optStyle27.TabStop = False
        Me.optStyle27.Tag = "27"
        '
        'optStyle26
        '
        Me.optStyle26.Location = New System.Drawing.Point(139, 285)
        Me.optStyle26.Name = "optStyle26"
        Me.optStyle26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle26.Properties.Appearance.Options.UseFont = True
        Me.optStyle26.Properties.Caption = "Puzzle"
        Me.optStyle26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle26.Properties.RadioGroupIndex = 1
        Me.optStyle26.Size = New System.Drawing.Size(110, 19)
        Me.optStyle26.TabIndex = 39
        Me.optStyle26.TabStop = False
        Me.optStyle26.Tag = "26"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(139, 135)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Kimono"
        Me.optStyle22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(110, 19)
        Me.optStyle22.TabIndex = 24
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(139, 110)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Raglan"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(110, 19)
        Me.optStyle21.TabIndex = 23
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(139, 85)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Dolman"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(110, 19)
        Me.optStyle20.TabIndex = 22
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(139, 185)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Tie Top"
        Me.optStyle24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(110, 19)
        Me.optStyle24.TabIndex = 20
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(139, 160)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Jumper"
        Me.optStyle23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(110, 19)
        Me.optStyle23.TabIndex = 19
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(139, 60)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Ballerina"
        Me.optStyle19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(110, 19)
        Me.optStyle19.TabIndex = 18
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(139, 35)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Crop Top"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(110, 19)
        Me.optStyle18.TabIndex = 17
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(7, 261)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Pinafore Vest"
        Me.optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(110, 19)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(7, 211)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Classic Vest"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(110, 19)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(139, 10)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Peasant"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(110, 19)
        Me.optStyle17.TabIndex = 13
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(7, 336)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Halter"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(110, 19)
        Me.optStyle16.TabIndex = 12
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(7, 311)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Sundress"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(110, 19)
        Me.optStyle15.TabIndex = 11
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(7, 236)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Bolero Vest"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(110, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(7, 186)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Caftan"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(110, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(7, 111)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Dress Shirt"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(110, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(7, 86)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Tie Front"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(110, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(139, 260)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Ribbing Inset"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(110, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(7, 161)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Oversized Shirt"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(110, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(7, 136)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Casual Shirt"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(110, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(7, 61)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Sleeveless"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(110, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(7, 36)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Tee Shirt"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(110, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(7, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle1.Properties.RadioGroupIndex = 1
    End Sub

End Class
