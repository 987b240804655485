Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        scrollFNeck.Appearance.Options.UseBackColor = True
        scrollFNeck.Controls.Add(LabelControl74)
        scrollFNeck.Controls.Add(optFNeck22)
        scrollFNeck.Controls.Add(optFNeck34)
        scrollFNeck.Controls.Add(optFNeck35)
        scrollFNeck.Controls.Add(optFNeck30)
        scrollFNeck.Controls.Add(optFNeck33)
        scrollFNeck.Controls.Add(optFNeck21)
        scrollFNeck.Controls.Add(optFNeck20)
        scrollFNeck.Controls.Add(optFNeck29)
        scrollFNeck.Controls.Add(optFNeck28)
        scrollFNeck.Controls.Add(optFNeck27)
        scrollFNeck.Controls.Add(optFNeck26)
        scrollFNeck.Controls.Add(optFNeck25)
        scrollFNeck.Controls.Add(optFNeck24)
        scrollFNeck.Controls.Add(optFNeck23)
        scrollFNeck.Controls.Add(optFNeck14)
        scrollFNeck.Controls.Add(optFNeck13)
        scrollFNeck.Controls.Add(optFNeck18)
        scrollFNeck.Controls.Add(optFNeck10)
        scrollFNeck.Controls.Add(optFNeck9)
        scrollFNeck.Controls.Add(optFNeck12)
        scrollFNeck.Controls.Add(optFNeck11)
        scrollFNeck.Controls.Add(optFNeck19)
        scrollFNeck.Controls.Add(optFNeck8)
        scrollFNeck.Controls.Add(optFNeck15)
        scrollFNeck.Controls.Add(optFNeck17)
        scrollFNeck.Controls.Add(optFNeck4)
        scrollFNeck.Controls.Add(optFNeck16)
        scrollFNeck.Controls.Add(optFNeck7)
        scrollFNeck.Controls.Add(optFNeck6)
        scrollFNeck.Controls.Add(optFNeck5)
        scrollFNeck.Controls.Add(optFNeck3)
        scrollFNeck.Controls.Add(optFNeck2)
        scrollFNeck.Controls.Add(optFNeck1)
        scrollFNeck.Dock = System.Windows.Forms.DockStyle.Fill
        scrollFNeck.Location = New System.Drawing.Point(2, 22)
        scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        scrollFNeck.Name = "scrollFNeck"
        scrollFNeck.Size = New System.Drawing.Size(268, 408)
        scrollFNeck.TabIndex = 0
        scrollFNeck.Tag = "2"
        LabelControl74.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseBackColor = True
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl74.Location = New System.Drawing.Point(131, 2)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(2, 390)
        LabelControl74.TabIndex = 152
        optFNeck22.Location = New System.Drawing.Point(149, 170)
        optFNeck22.Name = "optFNeck22"
        optFNeck22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck22.Properties.Appearance.Options.UseFont = True
        optFNeck22.Properties.Caption = "Straight"
        optFNeck22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck22.Properties.RadioGroupIndex = 1
        optFNeck22.Size = New System.Drawing.Size(108, 19)
        optFNeck22.TabIndex = 24
        optFNeck22.TabStop = False
        optFNeck22.Tag = "22"
        optFNeck34.Location = New System.Drawing.Point(7, 285)
        optFNeck34.Name = "optFNeck34"
        optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck34.Properties.Appearance.Options.UseFont = True
        optFNeck34.Properties.Caption = "Shelley"
        optFNeck34.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck34.Properties.RadioGroupIndex = 1
        optFNeck34.Size = New System.Drawing.Size(105, 19)
        optFNeck34.TabIndex = 19
        optFNeck34.TabStop = False
        optFNeck34.Tag = "34"
        optFNeck35.Location = New System.Drawing.Point(149, 354)
        optFNeck35.Name = "optFNeck35"
        optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck35.Properties.Appearance.Options.UseFont = True
        optFNeck35.Properties.Caption = "Sally"
        optFNeck35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck35.Properties.RadioGroupIndex = 1
        optFNeck35.Size = New System.Drawing.Size(108, 19)
        optFNeck35.TabIndex = 19
        optFNeck35.TabStop = False
        optFNeck35.Tag = "35"
        optFNeck30.Location = New System.Drawing.Point(149, 331)
        optFNeck30.Name = "optFNeck30"
        optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck30.Properties.Appearance.Options.UseFont = True
        optFNeck30.Properties.Caption = "Diagonal"
        optFNeck30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck30.Properties.RadioGroupIndex = 1
        optFNeck30.Size = New System.Drawing.Size(108, 19)
        optFNeck30.TabIndex = 19
        optFNeck30.TabStop = False
        optFNeck30.Tag = "30"
        optFNeck33.Location = New System.Drawing.Point(7, 55)
        optFNeck33.Name = "optFNeck33"
        optFNeck33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck33.Properties.Appearance.Options.UseFont = True
        optFNeck33.Properties.Caption = "Crew Neck"
        optFNeck33.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck33.Properties.RadioGroupIndex = 1
        optFNeck33.Size = New System.Drawing.Size(105, 19)
        optFNeck33.TabIndex = 19
        optFNeck33.TabStop = False
        optFNeck33.Tag = "33"
        optFNeck21.Location = New System.Drawing.Point(149, 147)
        optFNeck21.Name = "optFNeck21"
        optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck21.Properties.Appearance.Options.UseFont = True
        optFNeck21.Properties.Caption = "Pleated Cowl"
        optFNeck21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck21.Properties.RadioGroupIndex = 1
        optFNeck21.Size = New System.Drawing.Size(108, 19)
        optFNeck21.TabIndex = 23
        optFNeck21.TabStop = False
        optFNeck21.Tag = "21"
        optFNeck20.Location = New System.Drawing.Point(149, 124)
        optFNeck20.Name = "optFNeck20"
        optFNeck20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck20.Properties.Appearance.Options.UseFont = True
        optFNeck20.Properties.Caption = "Cowl"
        optFNeck20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck20.Properties.RadioGroupIndex = 1
        optFNeck20.Size = New System.Drawing.Size(108, 19)
        optFNeck20.TabIndex = 22
        optFNeck20.TabStop = False
        optFNeck20.Tag = "20"
        optFNeck29.Location = New System.Drawing.Point(149, 308)
        optFNeck29.Name = "optFNeck29"
        optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck29.Properties.Appearance.Options.UseFont = True
        optFNeck29.Properties.Caption = "Vee Front"
        optFNeck29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck29.Properties.RadioGroupIndex = 1
        optFNeck29.Size = New System.Drawing.Size(108, 19)
        optFNeck29.TabIndex = 19
        optFNeck29.TabStop = False
        optFNeck29.Tag = "29"
        optFNeck28.Location = New System.Drawing.Point(7, 32)
        optFNeck28.Name = "optFNeck28"
        optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck28.Properties.Appearance.Options.UseFont = True
        optFNeck28.Properties.Caption = "Jeweled Vee"
        optFNeck28.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck28.Properties.RadioGroupIndex = 1
        optFNeck28.Size = New System.Drawing.Size(105, 19)
        optFNeck28.TabIndex = 19
        optFNeck28.TabStop = False
        optFNeck28.Tag = "28"
        optFNeck27.Location = New System.Drawing.Point(149, 285)
        optFNeck27.Name = "optFNeck27"
        optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck27.Properties.Appearance.Options.UseFont = True
        optFNeck27.Properties.Caption = "Taj"
        optFNeck27.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck27.Properties.RadioGroupIndex = 1
        optFNeck27.Size = New System.Drawing.Size(108, 19)
        optFNeck27.TabIndex = 19
        optFNeck27.TabStop = False
        optFNeck27.Tag = "27"
        optFNeck26.Location = New System.Drawing.Point(149, 262)
        optFNeck26.Name = "optFNeck26"
        optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck26.Properties.Appearance.Options.UseFont = True
        optFNeck26.Properties.Caption = "Stepped"
        optFNeck26.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck26.Properties.RadioGroupIndex = 1
        optFNeck26.Size = New System.Drawing.Size(108, 19)
        optFNeck26.TabIndex = 19
        optFNeck26.TabStop = False
        optFNeck26.Tag = "26"
        optFNeck25.Location = New System.Drawing.Point(149, 239)
        optFNeck25.Name = "optFNeck25"
        optFNeck25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck25.Properties.Appearance.Options.UseFont = True
        optFNeck25.Properties.Caption = "Shirred"
        optFNeck25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck25.Properties.RadioGroupIndex = 1
        optFNeck25.Size = New System.Drawing.Size(108, 19)
        optFNeck25.TabIndex = 19
        optFNeck25.TabStop = False
        optFNeck25.Tag = "25"
        optFNeck24.Location = New System.Drawing.Point(149, 216)
        optFNeck24.Name = "optFNeck24"
        optFNeck24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck24.Properties.Appearance.Options.UseFont = True
        optFNeck24.Properties.Caption = "Pleated"
        optFNeck24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck24.Properties.RadioGroupIndex = 1
        optFNeck24.Size = New System.Drawing.Size(108, 19)
        optFNeck24.TabIndex = 19
        optFNeck24.TabStop = False
        optFNeck24.Tag = "24"
        optFNeck23.Location = New System.Drawing.Point(149, 193)
        optFNeck23.Name = "optFNeck23"
        optFNeck23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck23.Properties.Appearance.Options.UseFont = True
        optFNeck23.Properties.Caption = "Sabrina"
        optFNeck23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck23.Properties.RadioGroupIndex = 1
        optFNeck23.Size = New System.Drawing.Size(108, 19)
        optFNeck23.TabIndex = 19
        optFNeck23.TabStop = False
        optFNeck23.Tag = "23"
        optFNeck14.Location = New System.Drawing.Point(149, 101)
        optFNeck14.Name = "optFNeck14"
        optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck14.Properties.Appearance.Options.UseFont = True
        optFNeck14.Properties.Caption = "Band"
        optFNeck14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck14.Properties.RadioGroupIndex = 1
        optFNeck14.Size = New System.Drawing.Size(108, 19)
        optFNeck14.TabIndex = 18
        optFNeck14.TabStop = False
        optFNeck14.Tag = "14"
        optFNeck13.Location = New System.Drawing.Point(149, 78)
        optFNeck13.Name = "optFNeck13"
        optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck13.Properties.Appearance.Options.UseFont = True
        optFNeck13.Properties.Caption = "Surplice"
        optFNeck13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck13.Properties.RadioGroupIndex = 1
        optFNeck13.Size = New System.Drawing.Size(108, 19)
        optFNeck13.TabIndex = 17
        optFNeck13.TabStop = False
        optFNeck13.Tag = "13"
        optFNeck18.Location = New System.Drawing.Point(7, 379)
        optFNeck18.Name = "optFNeck18"
        optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck18.Properties.Appearance.Options.UseFont = True
        optFNeck18.Properties.Caption = "Diamond"
        optFNeck18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck18.Properties.RadioGroupIndex = 1
        optFNeck18.Size = New System.Drawing.Size(105, 19)
        optFNeck18.TabIndex = 16
        optFNeck18.TabStop = False
        optFNeck18.Tag = "18"
        optFNeck10.Location = New System.Drawing.Point(7, 356)
        optFNeck10.Name = "optFNeck10"
        optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck10.Properties.Appearance.Options.UseFont = True
        optFNeck10.Properties.Caption = "Keyhole"
        optFNeck10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck10.Properties.RadioGroupIndex = 1
        optFNeck10.Size = New System.Drawing.Size(105, 19)
        optFNeck10.TabIndex = 15
        optFNeck10.TabStop = False
        optFNeck10.Tag = "10"
        optFNeck9.Location = New System.Drawing.Point(7, 333)
        optFNeck9.Name = "optFNeck9"
        optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck9.Properties.Appearance.Options.UseFont = True
        optFNeck9.Properties.Caption = "Triangle"
        optFNeck9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck9.Properties.RadioGroupIndex = 1
        optFNeck9.Size = New System.Drawing.Size(105, 19)
        optFNeck9.TabIndex = 14
        optFNeck9.TabStop = False
        optFNeck9.Tag = "9"
        optFNeck12.Location = New System.Drawing.Point(149, 55)
        optFNeck12.Name = "optFNeck12"
        optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck12.Properties.Appearance.Options.UseFont = True
        optFNeck12.Properties.Caption = "Shawl"
        optFNeck12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck12.Properties.RadioGroupIndex = 1
        optFNeck12.Size = New System.Drawing.Size(108, 19)
        optFNeck12.TabIndex = 13
        optFNeck12.TabStop = False
        optFNeck12.Tag = "12"
        optFNeck11.Location = New System.Drawing.Point(149, 32)
        optFNeck11.Name = "optFNeck11"
        optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck11.Properties.Appearance.Options.UseFont = True
        optFNeck11.Properties.Caption = "Lapel"
        optFNeck11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck11.Properties.RadioGroupIndex = 1
        optFNeck11.Size = New System.Drawing.Size(108, 19)
        optFNeck11.TabIndex = 12
        optFNeck11.TabStop = False
        optFNeck11.Tag = "11"
        optFNeck19.Location = New System.Drawing.Point(149, 9)
        optFNeck19.Name = "optFNeck19"
        optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck19.Properties.Appearance.Options.UseFont = True
        optFNeck19.Properties.Caption = "Horseshoe"
        optFNeck19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck19.Properties.RadioGroupIndex = 1
        optFNeck19.Size = New System.Drawing.Size(108, 19)
        optFNeck19.TabIndex = 11
        optFNeck19.TabStop = False
        optFNeck19.Tag = "19"
        optFNeck8.Location = New System.Drawing.Point(7, 308)
        optFNeck8.Name = "optFNeck8"
        optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck8.Properties.Appearance.Options.UseFont = True
        optFNeck8.Properties.Caption = "Draped"
        optFNeck8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck8.Properties.RadioGroupIndex = 1
        optFNeck8.Size = New System.Drawing.Size(105, 19)
        optFNeck8.TabIndex = 10
        optFNeck8.TabStop = False
        optFNeck8.Tag = "8"
        optFNeck15.Location = New System.Drawing.Point(7, 262)
        optFNeck15.Name = "optFNeck15"
        optFNeck15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck15.Properties.Appearance.Options.UseFont = True
        optFNeck15.Properties.Caption = "Built Up"
        optFNeck15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck15.Properties.RadioGroupIndex = 1
        optFNeck15.Size = New System.Drawing.Size(105, 19)
        optFNeck15.TabIndex = 15
        optFNeck15.TabStop = False
        optFNeck15.Tag = "15"
        optFNeck17.Location = New System.Drawing.Point(7, 170)
        optFNeck17.Name = "optFNeck17"
        optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck17.Properties.Appearance.Options.UseFont = True
        optFNeck17.Properties.Caption = "Vee Boat"
        optFNeck17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck17.Properties.RadioGroupIndex = 1
        optFNeck17.Size = New System.Drawing.Size(105, 19)
        optFNeck17.TabIndex = 8
        optFNeck17.TabStop = False
        optFNeck17.Tag = "17"
        optFNeck4.Location = New System.Drawing.Point(7, 147)
        optFNeck4.Name = "optFNeck4"
        optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck4.Properties.Appearance.Options.UseFont = True
        optFNeck4.Properties.Caption = "Boat"
        optFNeck4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck4.Properties.RadioGroupIndex = 1
        optFNeck4.Size = New System.Drawing.Size(105, 19)
        optFNeck4.TabIndex = 7
        optFNeck4.TabStop = False
        optFNeck4.Tag = "4"
        optFNeck16.Location = New System.Drawing.Point(7, 124)
        optFNeck16.Name = "optFNeck16"
        optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck16.Properties.Appearance.Options.UseFont = True
        optFNeck16.Properties.Caption = "Curved Vee"
        optFNeck16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck16.Properties.RadioGroupIndex = 1
        optFNeck16.Size = New System.Drawing.Size(105, 19)
        optFNeck16.TabIndex = 6
        optFNeck16.TabStop = False
        optFNeck16.Tag = "16"
        optFNeck7.Location = New System.Drawing.Point(7, 239)
        optFNeck7.Name = "optFNeck7"
        optFNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck7.Properties.Appearance.Options.UseFont = True
        optFNeck7.Properties.Caption = "Funnel"
        optFNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck7.Properties.RadioGroupIndex = 1
        optFNeck7.Size = New System.Drawing.Size(105, 19)
        optFNeck7.TabIndex = 5
        optFNeck7.TabStop = False
        optFNeck7.Tag = "7"
        optFNeck6.Location = New System.Drawing.Point(7, 216)
        optFNeck6.Name = "optFNeck6"
        optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck6.Properties.Appearance.Options.UseFont = True
        optFNeck6.Properties.Caption = "Square"
        optFNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck6.Properties.RadioGroupIndex = 1
        optFNeck6.Size = New System.Drawing.Size(105, 19)
        optFNeck6.TabIndex = 4
        optFNeck6.TabStop = False
        optFNeck6.Tag = "6"
        optFNeck5.Location = New System.Drawing.Point(7, 193)
        optFNeck5.Name = "optFNeck5"
        optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck5.Properties.Appearance.Options.UseFont = True
        optFNeck5.Properties.Caption = "Sweetheart"
        optFNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck5.Properties.RadioGroupIndex = 1
        optFNeck5.Size = New System.Drawing.Size(105, 19)
        optFNeck5.TabIndex = 3
        optFNeck5.TabStop = False
        optFNeck5.Tag = "5"
        optFNeck3.Location = New System.Drawing.Point(7, 101)
        optFNeck3.Name = "optFNeck3"
        optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck3.Properties.Appearance.Options.UseFont = True
        optFNeck3.Properties.Caption = "Straight Vee"
        optFNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck3.Properties.RadioGroupIndex = 1
        optFNeck3.Size = New System.Drawing.Size(105, 19)
        optFNeck3.TabIndex = 2
        optFNeck3.TabStop = False
        optFNeck3.Tag = "3"
        optFNeck2.Location = New System.Drawing.Point(7, 78)
        optFNeck2.Name = "optFNeck2"
        optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck2.Properties.Appearance.Options.UseFont = True
        optFNeck2.Properties.Caption = "Scoop"
        optFNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck2.Properties.RadioGroupIndex = 1
        optFNeck2.Size = New System.Drawing.Size(105, 19)
        optFNeck2.TabIndex = 1
        optFNeck2.TabStop = False
        optFNeck2.Tag = "2"
        optFNeck1.EditValue = True
        optFNeck1.Location = New System.Drawing.Point(7, 9)
        optFNeck1.Name = "optFNeck1"
        optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck1.Properties.Appearance.Options.UseFont = True
        optFNeck1.Properties.Caption = "Jewel"
        optFNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFNeck1.Properties.RadioGroupIndex = 1
        optFNeck1.Size = New System.Drawing.Size(105, 19)
        optFNeck1.TabIndex = 0
        optFNeck1.Tag = "1"
        grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        grpSideseam.Appearance.Options.UseBackColor = True
        grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSideseam.AppearanceCaption.Options.UseFont = True
        grpSideseam.Controls.Add(XtraScrollableControl6)
        grpSideseam.Location = New System.Drawing.Point(338, 454)
        grpSideseam.Name = "grpSideseam"
        grpSideseam.Size = New System.Drawing.Size(135, 91)
        grpSideseam.TabIndex = 3
        grpSideseam.Text = "Waist Fit"
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(optWaistFit2)
        XtraScrollableControl6.Controls.Add(optWaistFit1)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(131, 67)
        XtraScrollableControl6.TabIndex = 0
        optWaistFit2.Location = New System.Drawing.Point(7, 32)
        optWaistFit2.Name = "optWaistFit2"
        optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit2.Properties.Appearance.Options.UseFont = True
        optWaistFit2.Properties.Caption = "Unfitted"
        optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optWaistFit2.Properties.RadioGroupIndex = 1
        optWaistFit2.Size = New System.Drawing.Size(77, 19)
        optWaistFit2.TabIndex = 1
        optWaistFit2.TabStop = False
        optWaistFit2.Tag = "2"
        optWaistFit1.EditValue = True
        optWaistFit1.Location = New System.Drawing.Point(7, 7)
        optWaistFit1.Name = "optWaistFit1"
        optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit1.Properties.Appearance.Options.UseFont = True
        optWaistFit1.Properties.Caption = "Fitted"
        optWaistFit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optWaistFit1.Properties.RadioGroupIndex = 1
        optWaistFit1.Size = New System.Drawing.Size(77, 19)
        optWaistFit1.TabIndex = 0
        optWaistFit1.Tag = "1"
        tabDarts.Controls.Add(optFDarts17)
        tabDarts.Controls.Add(grpBDartStyle)
        tabDarts.Controls.Add(grpFDartStyle)
        tabDarts.Controls.Add(cmbSideDartPos)
        tabDarts.Controls.Add(LabelControl112)
        tabDarts.Controls.Add(grpUBDarts)
        tabDarts.Controls.Add(GroupControl4)
        tabDarts.Controls.Add(grpUFDarts)
        tabDarts.Controls.Add(GroupControl37)
        tabDarts.Controls.Add(GroupControl35)
        tabDarts.Controls.Add(GroupControl36)
        tabDarts.Controls.Add(GroupControl17)
        tabDarts.Controls.Add(GroupControl16)
        tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        tabDarts.Name = "tabDarts"
        tabDarts.Size = New System.Drawing.Size(1061, 808)
        tabDarts.Text = "Darts"
        optFDarts17.Location = New System.Drawing.Point(545, 679)
        optFDarts17.Name = "optFDarts17"
        optFDarts17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts17.Properties.Appearance.Options.UseFont = True
        optFDarts17.Properties.Caption = "X Dart"
        optFDarts17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFDarts17.Properties.RadioGroupIndex = 1
        optFDarts17.Size = New System.Drawing.Size(105, 19)
        optFDarts17.TabIndex = 16
        optFDarts17.TabStop = False
        optFDarts17.Tag = "17"
        optFDarts17.Visible = False
        grpBDartStyle.Appearance.BackColor = System.Drawing.Color.White
        grpBDartStyle.Appearance.Options.UseBackColor = True
        grpBDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpBDartStyle.AppearanceCaption.Options.UseFont = True
        grpBDartStyle.Controls.Add(XtraScrollableControl60)
        grpBDartStyle.Location = New System.Drawing.Point(178, 443)
        grpBDartStyle.Name = "grpBDartStyle"
        grpBDartStyle.Size = New System.Drawing.Size(154, 117)
        grpBDartStyle.TabIndex = 56
        grpBDartStyle.Text = "Back Dart Style"
        XtraScrollableControl60.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl60.Appearance.Options.UseBackColor = True
        XtraScrollableControl60.Controls.Add(optBDartStyle2)
        XtraScrollableControl60.Controls.Add(optBDartStyle1)
        XtraScrollableControl60.Controls.Add(optBDartStyle0)
        XtraScrollableControl60.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl60.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl60.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl60.Name = "XtraScrollableControl60"
        XtraScrollableControl60.Size = New System.Drawing.Size(150, 93)
        XtraScrollableControl60.TabIndex = 0
        optBDartStyle2.Location = New System.Drawing.Point(9, 62)
        optBDartStyle2.Name = "optBDartStyle2"
        optBDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDartStyle2.Properties.Appearance.Options.UseFont = True
        optBDartStyle2.Properties.Caption = "Gathers"
        optBDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBDartStyle2.Properties.RadioGroupIndex = 1
        optBDartStyle2.Size = New System.Drawing.Size(101, 19)
        optBDartStyle2.TabIndex = 5
        optBDartStyle2.TabStop = False
        optBDartStyle2.Tag = "2"
        optBDartStyle1.Location = New System.Drawing.Point(8, 37)
        optBDartStyle1.Name = "optBDartStyle1"
        optBDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDartStyle1.Properties.Appearance.Options.UseFont = True
        optBDartStyle1.Properties.Caption = "Curved"
        optBDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBDartStyle1.Properties.RadioGroupIndex = 1
        optBDartStyle1.Size = New System.Drawing.Size(105, 19)
        optBDartStyle1.TabIndex = 4
        optBDartStyle1.TabStop = False
        optBDartStyle1.Tag = "1"
        optBDartStyle0.EditValue = True
        optBDartStyle0.Location = New System.Drawing.Point(9, 12)
        optBDartStyle0.Name = "optBDartStyle0"
        optBDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDartStyle0.Properties.Appearance.Options.UseFont = True
        optBDartStyle0.Properties.Caption = "Straight"
        optBDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBDartStyle0.Properties.RadioGroupIndex = 1
        optBDartStyle0.Size = New System.Drawing.Size(105, 19)
        optBDartStyle0.TabIndex = 3
        optBDartStyle0.Tag = "0"
        grpFDartStyle.Appearance.BackColor = System.Drawing.Color.White
        grpFDartStyle.Appearance.Options.UseBackColor = True
        grpFDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFDartStyle.AppearanceCaption.Options.UseFont = True
        grpFDartStyle.Controls.Add(XtraScrollableControl59)
        grpFDartStyle.Location = New System.Drawing.Point(10, 443)
        grpFDartStyle.Name = "grpFDartStyle"
        grpFDartStyle.Size = New System.Drawing.Size(154, 117)
        grpFDartStyle.TabIndex = 54
        grpFDartStyle.Text = "Front Dart Style"
        XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl59.Appearance.Options.UseBackColor = True
        XtraScrollableControl59.Controls.Add(optFDartStyle2)
        XtraScrollableControl59.Controls.Add(optFDartStyle1)
        XtraScrollableControl59.Controls.Add(optFDartStyle0)
        XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl59.Name = "XtraScrollableControl59"
        XtraScrollableControl59.Size = New System.Drawing.Size(150, 93)
        XtraScrollableControl59.TabIndex = 0
        optFDartStyle2.Location = New System.Drawing.Point(8, 61)
        optFDartStyle2.Name = "optFDartStyle2"
        optFDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDartStyle2.Properties.Appearance.Options.UseFont = True
        optFDartStyle2.Properties.Caption = "Gathers"
        optFDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFDartStyle2.Properties.RadioGroupIndex = 1
        optFDartStyle2.Size = New System.Drawing.Size(105, 19)
        optFDartStyle2.TabIndex = 5
        optFDartStyle2.TabStop = False
        optFDartStyle2.Tag = "2"
        optFDartStyle1.Location = New System.Drawing.Point(9, 36)
        optFDartStyle1.Name = "optFDartStyle1"
        optFDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDartStyle1.Properties.Appearance.Options.UseFont = True
        optFDartStyle1.Properties.Caption = "Curved"
        optFDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFDartStyle1.Properties.RadioGroupIndex = 1
        optFDartStyle1.Size = New System.Drawing.Size(105, 19)
        optFDartStyle1.TabIndex = 4
        optFDartStyle1.TabStop = False
        optFDartStyle1.Tag = "1"
        optFDartStyle0.EditValue = True
        optFDartStyle0.Location = New System.Drawing.Point(9, 11)
        optFDartStyle0.Name = "optFDartStyle0"
        optFDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDartStyle0.Properties.Appearance.Options.UseFont = True
        optFDartStyle0.Properties.Caption = "Straight"
        optFDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFDartStyle0.Properties.RadioGroupIndex = 1
        optFDartStyle0.Size = New System.Drawing.Size(105, 19)
        optFDartStyle0.TabIndex = 3
        optFDartStyle0.Tag = "0"
        cmbSideDartPos.Location = New System.Drawing.Point(545, 653)
        cmbSideDartPos.Name = "cmbSideDartPos"
        cmbSideDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideDartPos.Properties.Appearance.Options.UseFont = True
        cmbSideDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideDartPos.Size = New System.Drawing.Size(63, 20)
        cmbSideDartPos.TabIndex = 55
        cmbSideDartPos.Visible = False
        LabelControl112.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl112.Appearance.Options.UseFont = True
        LabelControl112.Location = New System.Drawing.Point(545, 625)
        LabelControl112.Name = "LabelControl112"
        LabelControl112.Size = New System.Drawing.Size(59, 13)
        LabelControl112.TabIndex = 53
        LabelControl112.Text = "Side Dart:"
        LabelControl112.Visible = False
        grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        grpUBDarts.Appearance.Options.UseBackColor = True
        grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
