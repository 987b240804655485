Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSheaths))
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(633, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(842, 878)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(5, 8)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(852, 788)
        Me.tabAll.TabIndex = 125
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeves, Me.tabCollars, Me.tabPocket, Me.tabDetails, Me.tabSettings, Me.tabExtras})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.True
        Me.tabAll.Transition.TransitionType = SlideFadeTransition1
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.grpBClosure)
        Me.tabStyle.Controls.Add(Me.grpKimono)
        Me.tabStyle.Controls.Add(Me.grpYokes)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.grpSideseam)
        Me.tabStyle.Controls.Add(Me.optStyle33)
        Me.tabStyle.Controls.Add(Me.optStyle29)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl12)
        Me.tabStyle.Controls.Add(Me.grpHemSweep)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(850, 742)
        Me.tabStyle.Text = "Style"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.scrollFNeck)
        Me.grpFNeck.Location = New System.Drawing.Point(289, 12)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(242, 434)
        Me.grpFNeck.TabIndex = 61
        Me.grpFNeck.Text = "Front Neck"
        '
        'scrollFNeck
        '
        Me.scrollFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollFNeck.Appearance.Options.UseBackColor = True
        Me.scrollFNeck.Controls.Add(Me.LabelControl100)
        Me.scrollFNeck.Controls.Add(Me.optFNeck22)
        Me.scrollFNeck.Controls.Add(Me.optFNeck34)
        Me.scrollFNeck.Controls.Add(Me.optFNeck35)
        Me.scrollFNeck.Controls.Add(Me.optFNeck30)
        Me.scrollFNeck.Controls.Add(Me.optFNeck33)
        Me.scrollFNeck.Controls.Add(Me.optFNeck21)
        Me.scrollFNeck.Controls.Add(Me.optFNeck20)
        Me.scrollFNeck.Controls.Add(Me.optFNeck29)
        Me.scrollFNeck.Controls.Add(Me.optFNeck28)
        Me.scrollFNeck.Controls.Add(Me.optFNeck27)
        Me.scrollFNeck.Controls.Add(Me.optFNeck26)
        Me.scrollFNeck.Controls.Add(Me.optFNeck25)
        Me.scrollFNeck.Controls.Add(Me.optFNeck24)
        Me.scrollFNeck.Controls.Add(Me.optFNeck23)
        Me.scrollFNeck.Controls.Add(Me.optFNeck14)
        Me.scrollFNeck.Controls.Add(Me.optFNeck13)
        Me.scrollFNeck.Controls.Add(Me.optFNeck18)
        Me.scrollFNeck.Controls.Add(Me.optFNeck10)
        Me.scrollFNeck.Controls.Add(Me.optFNeck9)
        Me.scrollFNeck.Controls.Add(Me.optFNeck12)
        Me.scrollFNeck.Controls.Add(Me.optFNeck11)
        Me.scrollFNeck.Controls.Add(Me.optFNeck19)
        Me.scrollFNeck.Controls.Add(Me.optFNeck8)
        Me.scrollFNeck.Controls.Add(Me.optFNeck15)
        Me.scrollFNeck.Controls.Add(Me.optFNeck17)
        Me.scrollFNeck.Controls.Add(Me.optFNeck4)
        Me.scrollFNeck.Controls.Add(Me.optFNeck16)
        Me.scrollFNeck.Controls.Add(Me.optFNeck7)
        Me.scrollFNeck.Controls.Add(Me.optFNeck6)
        Me.scrollFNeck.Controls.Add(Me.optFNeck5)
        Me.scrollFNeck.Controls.Add(Me.optFNeck3)
        Me.scrollFNeck.Controls.Add(Me.optFNeck2)
        Me.scrollFNeck.Controls.Add(Me.optFNeck1)
        Me.scrollFNeck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollFNeck.Location = New System.Drawing.Point(2, 22)
        Me.scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollFNeck.Name = "scrollFNeck"
        Me.scrollFNeck.Size = New System.Drawing.Size(238, 410)
        Me.scrollFNeck.TabIndex = 0
        Me.scrollFNeck.Tag = "2"
        '
        'LabelControl100
        '
        Me.LabelControl100.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl100.Appearance.Options.UseBackColor = True
        Me.LabelControl100.Appearance.Options.UseFont = True
        Me.LabelControl100.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl100.Location = New System.Drawing.Point(112, 2)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(2, 390)
        Me.LabelControl100.TabIndex = 152
        '
        'optFNeck22
        '
        Me.optFNeck22.Location = New System.Drawing.Point(130, 170)
        Me.optFNeck22.Name = "optFNeck22"
        Me.optFNeck22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck22.Properties.Appearance.Options.UseFont = True
        Me.optFNeck22.Properties.Caption = "Straight"
        Me.optFNeck22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck22.Properties.RadioGroupIndex = 1
        Me.optFNeck22.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck22.TabIndex = 24
        Me.optFNeck22.TabStop = False
        Me.optFNeck22.Tag = "22"
        '
        'optFNeck34
        '
        Me.optFNeck34.Location = New System.Drawing.Point(7, 285)
        Me.optFNeck34.Name = "optFNeck34"
        Me.optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck34.Properties.Appearance.Options.UseFont = True
        Me.optFNeck34.Properties.Caption = "Shelley"
        Me.optFNeck34.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck34.Properties.RadioGroupIndex = 1
        Me.optFNeck34.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck34.TabIndex = 19
        Me.optFNeck34.TabStop = False
        Me.optFNeck34.Tag = "34"
        '
        'optFNeck35
        '
        Me.optFNeck35.Location = New System.Drawing.Point(130, 354)
        Me.optFNeck35.Name = "optFNeck35"
        Me.optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck35.Properties.Appearance.Options.UseFont = True
        Me.optFNeck35.Properties.Caption = "Sally"
        Me.optFNeck35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck35.Properties.RadioGroupIndex = 1
        Me.optFNeck35.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck35.TabIndex = 19
        Me.optFNeck35.TabStop = False
        Me.optFNeck35.Tag = "35"
        '
        'optFNeck30
        '
        Me.optFNeck30.Location = New System.Drawing.Point(130, 331)
        Me.optFNeck30.Name = "optFNeck30"
        Me.optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck30.Properties.Appearance.Options.UseFont = True
        Me.optFNeck30.Properties.Caption = "Diagonal"
        Me.optFNeck30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck30.Properties.RadioGroupIndex = 1
        Me.optFNeck30.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck30.TabIndex = 19
        Me.optFNeck30.TabStop = False
        Me.optFNeck30.Tag = "30"
        '
        'optFNeck33
        '
        Me.optFNeck33.Location = New System.Drawing.Point(7, 55)
        Me.optFNeck33.Name = "optFNeck33"
        Me.optFNeck33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck33.Properties.Appearance.Options.UseFont = True
        Me.optFNeck33.Properties.Caption = "Crew Neck"
        Me.optFNeck33.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck33.Properties.RadioGroupIndex = 1
        Me.optFNeck33.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck33.TabIndex = 19
        Me.optFNeck33.TabStop = False
        Me.optFNeck33.Tag = "33"
        '
        'optFNeck21
        '
        Me.optFNeck21.Location = New System.Drawing.Point(130, 147)
        Me.optFNeck21.Name = "optFNeck21"
        Me.optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck21.Properties.Appearance.Options.UseFont = True
        Me.optFNeck21.Properties.Caption = "Pleated Cowl"
        Me.optFNeck21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck21.Properties.RadioGroupIndex = 1
        Me.optFNeck21.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck21.TabIndex = 23
        Me.optFNeck21.TabStop = False
        Me.optFNeck21.Tag = "21"
        '
        'optFNeck20
        '
        Me.optFNeck20.Location = New System.Drawing.Point(130, 124)
        Me.optFNeck20.Name = "optFNeck20"
        Me.optFNeck20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck20.Properties.Appearance.Options.UseFont = True
        Me.optFNeck20.Properties.Caption = "Cowl"
        Me.optFNeck20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck20.Properties.RadioGroupIndex = 1
        Me.optFNeck20.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck20.TabIndex = 22
        Me.optFNeck20.TabStop = False
        Me.optFNeck20.Tag = "20"
        '
        'optFNeck29
        '
        Me.optFNeck29.Location = New System.Drawing.Point(130, 308)
        Me.optFNeck29.Name = "optFNeck29"
        Me.optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck29.Properties.Appearance.Options.UseFont = True
        Me.optFNeck29.Properties.Caption = "Vee Front"
        Me.optFNeck29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck29.Properties.RadioGroupIndex = 1
        Me.optFNeck29.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck29.TabIndex = 19
        Me.optFNeck29.TabStop = False
        Me.optFNeck29.Tag = "29"
        '
        'optFNeck28
        '
        Me.optFNeck28.Location = New System.Drawing.Point(7, 32)
        Me.optFNeck28.Name = "optFNeck28"
        Me.optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck28.Properties.Appearance.Options.UseFont = True
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'optFNeck27
        '
        Me.optFNeck27.Location = New System.Drawing.Point(130, 285)
        Me.optFNeck27.Name = "optFNeck27"
        Me.optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck27.Properties.Appearance.Options.UseFont = True
        Me.optFNeck27.Properties.Caption = "Taj"
        Me.optFNeck27.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck27.Properties.RadioGroupIndex = 1
        Me.optFNeck27.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck27.TabIndex = 19
        Me.optFNeck27.TabStop = False
        Me.optFNeck27.Tag = "27"
        '
        'optFNeck26
        '
        Me.optFNeck26.Location = New System.Drawing.Point(130, 262)
        Me.optFNeck26.Name = "optFNeck26"
        Me.optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck26.Properties.Appearance.Options.UseFont = True
        Me.optFNeck26.Properties.Caption = "Stepped"
        Me.optFNeck26.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck26.Properties.RadioGroupIndex = 1
        Me.optFNeck26.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck26.TabIndex = 19
        Me.optFNeck26.TabStop = False
        Me.optFNeck26.Tag = "26"
        '
        'optFNeck25
        '
        Me.optFNeck25.Location = New System.Drawing.Point(130, 239)
        Me.optFNeck25.Name = "optFNeck25"
        Me.optFNeck25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck25.Properties.Appearance.Options.UseFont = True
        Me.optFNeck25.Properties.Caption = "Shirred"
        Me.optFNeck25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck25.Properties.RadioGroupIndex = 1
        Me.optFNeck25.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck25.TabIndex = 19
        Me.optFNeck25.TabStop = False
        Me.optFNeck25.Tag = "25"
        '
        'optFNeck24
        '
        Me.optFNeck24.Location = New System.Drawing.Point(130, 216)
        Me.optFNeck24.Name = "optFNeck24"
        Me.optFNeck24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck24.Properties.Appearance.Options.UseFont = True
        Me.optFNeck24.Properties.Caption = "Pleated"
        Me.optFNeck24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck24.Properties.RadioGroupIndex = 1
        Me.optFNeck24.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck24.TabIndex = 19
        Me.optFNeck24.TabStop = False
        Me.optFNeck24.Tag = "24"
        '
        'optFNeck23
        '
        Me.optFNeck23.Location = New System.Drawing.Point(130, 193)
        Me.optFNeck23.Name = "optFNeck23"
        Me.optFNeck23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck23.Properties.Appearance.Options.UseFont = True
        Me.optFNeck23.Properties.Caption = "Sabrina"
        Me.optFNeck23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck23.Properties.RadioGroupIndex = 1
        Me.optFNeck23.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck23.TabIndex = 19
        Me.optFNeck23.TabStop = False
        Me.optFNeck23.Tag = "23"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(130, 101)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Band"
        Me.optFNeck14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck14.TabIndex = 18
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(130, 78)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Surplice"
        Me.optFNeck13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck13.TabIndex = 17
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck18
        '
        Me.optFNeck18.Location = New System.Drawing.Point(7, 379)
        Me.optFNeck18.Name = "optFNeck18"
        Me.optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck18.Properties.Appearance.Options.UseFont = True
        Me.optFNeck18.Properties.Caption = "Diamond"
        Me.optFNeck18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck18.Properties.RadioGroupIndex = 1
        Me.optFNeck18.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck18.TabIndex = 16
        Me.optFNeck18.TabStop = False
        Me.optFNeck18.Tag = "18"
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(7, 356)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Keyhole"
        Me.optFNeck10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck10.TabIndex = 15
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(7, 333)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Triangle"
        Me.optFNeck9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck9.TabIndex = 14
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(130, 55)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Shawl"
        Me.optFNeck12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck12.TabIndex = 13
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(130, 32)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Lapel"
        Me.optFNeck11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck11.TabIndex = 12
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck19
        '
        Me.optFNeck19.Location = New System.Drawing.Point(130, 9)
        Me.optFNeck19.Name = "optFNeck19"
        Me.optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck19.Properties.Appearance.Options.UseFont = True
        Me.optFNeck19.Properties.Caption = "Horseshoe"
        Me.optFNeck19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck19.Properties.RadioGroupIndex = 1
        Me.optFNeck19.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck19.TabIndex = 11
        Me.optFNeck19.TabStop = False
        Me.optFNeck19.Tag = "19"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(7, 308)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Draped"
        Me.optFNeck8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck8.TabIndex = 10
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck15
        '
        Me.optFNeck15.Location = New System.Drawing.Point(7, 262)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck15.Properties.Appearance.Options.UseFont = True
        Me.optFNeck15.Properties.Caption = "Built Up"
        Me.optFNeck15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck15.TabIndex = 15
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(7, 170)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Vee Boat"
        Me.optFNeck17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck16.TabIndex = 6
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(7, 239)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck7.Properties.Appearance.Options.UseFont = True
        Me.optFNeck7.Properties.Caption = "Funnel"
        Me.optFNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck7.TabIndex = 5
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(7, 216)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'grpBClosure
        '
        Me.grpBClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBClosure.Appearance.Options.UseBackColor = True
        Me.grpBClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBClosure.AppearanceCaption.Options.UseFont = True
        Me.grpBClosure.Controls.Add(Me.XtraScrollableControl33)
        Me.grpBClosure.Location = New System.Drawing.Point(155, 452)
        Me.grpBClosure.Name = "grpBClosure"
        Me.grpBClosure.Size = New System.Drawing.Size(123, 213)
        Me.grpBClosure.TabIndex = 59
        Me.grpBClosure.Text = "Back Closure"
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure0)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure4)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure3)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure2)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure1)
        Me.XtraScrollableControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl33.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New System.Drawing.Size(119, 189)
        Me.XtraScrollableControl33.TabIndex = 0
        '
        'optBClosure0
        '
        Me.optBClosure0.EditValue = True
        Me.optBClosure0.Location = New System.Drawing.Point(8, 12)
        Me.optBClosure0.Name = "optBClosure0"
        Me.optBClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure0.Properties.Appearance.Options.UseFont = True
        Me.optBClosure0.Properties.Caption = "No Closure"
        Me.optBClosure0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure0.Properties.RadioGroupIndex = 1
        Me.optBClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optBClosure0.TabIndex = 1
        Me.optBClosure0.Tag = "0"
        '
        'optBClosure4
        '
        Me.optBClosure4.Location = New System.Drawing.Point(8, 151)
        Me.optBClosure4.Name = "optBClosure4"
        Me.optBClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure4.Properties.Appearance.Options.UseFont = True
        Me.optBClosure4.Properties.Caption = "Back Overlap"
        Me.optBClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure4.Properties.RadioGroupIndex = 1
        Me.optBClosure4.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure4.TabIndex = 0
        Me.optBClosure4.TabStop = False
        Me.optBClosure4.Tag = "4"
        '
        'optBClosure3
        '
        Me.optBClosure3.Location = New System.Drawing.Point(8, 116)
        Me.optBClosure3.Name = "optBClosure3"
        Me.optBClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure3.Properties.Appearance.Options.UseFont = True
        Me.optBClosure3.Properties.Caption = "Back Placket"
        Me.optBClosure3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure3.Properties.RadioGroupIndex = 1
        Me.optBClosure3.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure3.TabIndex = 0
        Me.optBClosure3.TabStop = False
        Me.optBClosure3.Tag = "3"
        '
        'optBClosure2
        '
        Me.optBClosure2.Location = New System.Drawing.Point(8, 81)
        Me.optBClosure2.Name = "optBClosure2"
        Me.optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure2.Properties.Appearance.Options.UseFont = True
        Me.optBClosure2.Properties.Caption = "Back Gusset"
        Me.optBClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure2.Properties.RadioGroupIndex = 1
        Me.optBClosure2.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure2.TabIndex = 0
        Me.optBClosure2.TabStop = False
        Me.optBClosure2.Tag = "2"
        '
        'optBClosure1
        '
        Me.optBClosure1.Location = New System.Drawing.Point(8, 46)
        Me.optBClosure1.Name = "optBClosure1"
        Me.optBClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure1.Properties.Appearance.Options.UseFont = True
        Me.optBClosure1.Properties.Caption = "Back Zipper"
        Me.optBClosure1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure1.Properties.RadioGroupIndex = 1
        Me.optBClosure1.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure1.TabIndex = 0
        Me.optBClosure1.TabStop = False
        Me.optBClosure1.Tag = "1"
        '
        'grpKimono
        '
        Me.grpKimono.Appearance.BackColor = System.Drawing.Color.White
        Me.grpKimono.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKimono.Appearance.Options.UseBackColor = True
        Me.grpKimono.Appearance.Options.UseFont = True
        Me.grpKimono.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKimono.AppearanceCaption.Options.UseFont = True
        Me.grpKimono.Controls.Add(Me.XtraScrollableControl54)
        Me.grpKimono.Location = New System.Drawing.Point(542, 571)
        Me.grpKimono.Name = "grpKimono"
        Me.grpKimono.Size = New System.Drawing.Size(133, 94)
        Me.grpKimono.TabIndex = 57
        Me.grpKimono.Text = "Kimono/Dolman"
        '
        'XtraScrollableControl54
        '
        Me.XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl54.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl54.Controls.Add(Me.optKimonoStyle2)
        Me.XtraScrollableControl54.Controls.Add(Me.optKimonoStyle1)
        Me.XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl54.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl54.Name = "XtraScrollableControl54"
        Me.XtraScrollableControl54.Size = New System.Drawing.Size(129, 70)
        Me.XtraScrollableControl54.TabIndex = 0
        '
        'optKimonoStyle2
        '
        Me.optKimonoStyle2.Enabled = False
        Me.optKimonoStyle2.Location = New System.Drawing.Point(7, 36)
        Me.optKimonoStyle2.Name = "optKimonoStyle2"
        Me.optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle2.Properties.Caption = "Squared"
        Me.optKimonoStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optKimonoStyle2.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle2.Size = New System.Drawing.Size(89, 19)
        Me.optKimonoStyle2.TabIndex = 1
        Me.optKimonoStyle2.TabStop = False
        Me.optKimonoStyle2.Tag = "2"
        '
        'optKimonoStyle1
        '
        Me.optKimonoStyle1.EditValue = True
        Me.optKimonoStyle1.Enabled = False
        Me.optKimonoStyle1.Location = New System.Drawing.Point(7, 7)
        Me.optKimonoStyle1.Name = "optKimonoStyle1"
        Me.optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle1.Properties.Caption = "Rounded"
        Me.optKimonoStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optKimonoStyle1.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle1.Size = New System.Drawing.Size(89, 19)
        Me.optKimonoStyle1.TabIndex = 0
        Me.optKimonoStyle1.Tag = "1"
        '
        'grpYokes
        '
        Me.grpYokes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpYokes.Appearance.Options.UseBackColor = True
        Me.grpYokes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpYokes.AppearanceCaption.Options.UseFont = True
        Me.grpYokes.Controls.Add(Me.XtraScrollableControl52)
        Me.grpYokes.Location = New System.Drawing.Point(542, 240)
        Me.grpYokes.Name = "grpYokes"
        Me.grpYokes.Size = New System.Drawing.Size(133, 322)
        Me.grpYokes.TabIndex = 58
        Me.grpYokes.Text = "Yoke"
        '
        'XtraScrollableControl52
        '
        Me.XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl52.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl52.Controls.Add(Me.LabelControl62)
        Me.XtraScrollableControl52.Controls.Add(Me.LabelControl72)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle3)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam5)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam4)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam3)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam2)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle2)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam1)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle1)
        Me.XtraScrollableControl52.Controls.Add(Me.chkBYoke)
        Me.XtraScrollableControl52.Controls.Add(Me.chkFYoke)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
    End Sub

End Class
