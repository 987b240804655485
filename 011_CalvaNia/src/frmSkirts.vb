Partial Public Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl17)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl16)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl12)
        Me.XtraTabPage1.Controls.Add(Me.grpHemSweep)
        Me.XtraTabPage1.Controls.Add(Me.grpUYoke)
        Me.XtraTabPage1.Controls.Add(Me.grpStyle)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(726, 720)
        Me.XtraTabPage1.Text = "Style"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(419, 306)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(131, 240)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure10)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure9)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(127, 216)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(8, 7)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(100, 19)
        Me.optClosure0.TabIndex = 32
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure10
        '
        Me.optClosure10.Location = New System.Drawing.Point(8, 182)
        Me.optClosure10.Name = "optClosure10"
        Me.optClosure10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure10.Properties.Appearance.Options.UseFont = True
        Me.optClosure10.Properties.Caption = "Button Fly"
        Me.optClosure10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure10.Properties.RadioGroupIndex = 1
        Me.optClosure10.Size = New System.Drawing.Size(100, 19)
        Me.optClosure10.TabIndex = 8
        Me.optClosure10.TabStop = False
        Me.optClosure10.Tag = "10"
        '
        'optClosure9
        '
        Me.optClosure9.Location = New System.Drawing.Point(8, 157)
        Me.optClosure9.Name = "optClosure9"
        Me.optClosure9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure9.Properties.Appearance.Options.UseFont = True
        Me.optClosure9.Properties.Caption = "Zipper Fly"
        Me.optClosure9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure9.Properties.RadioGroupIndex = 1
        Me.optClosure9.Size = New System.Drawing.Size(100, 19)
        Me.optClosure9.TabIndex = 8
        Me.optClosure9.TabStop = False
        Me.optClosure9.Tag = "9"
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(8, 82)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(100, 19)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        '
        'optClosure4
        '
        Me.optClosure4.EditValue = True
        Me.optClosure4.Location = New System.Drawing.Point(8, 32)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Back Zipper"
        Me.optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(100, 19)
        Me.optClosure4.TabIndex = 7
        Me.optClosure4.Tag = "4"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(8, 57)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(100, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(8, 132)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Wrap Front"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(100, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure1
        '
        Me.optClosure1.Location = New System.Drawing.Point(8, 107)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Button Front"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(100, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl12)
        Me.GroupControl10.Location = New System.Drawing.Point(565, 306)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(131, 171)
        Me.GroupControl10.TabIndex = 33
        Me.GroupControl10.Text = "Flounce"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce5)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce4)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce3)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce2)
        Me.XtraScrollableControl12.Controls.Add(Me.optFlounce1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(127, 147)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'optFlounce5
        '
        Me.optFlounce5.Enabled = False
        Me.optFlounce5.Location = New System.Drawing.Point(6, 108)
        Me.optFlounce5.Name = "optFlounce5"
        Me.optFlounce5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce5.Properties.Appearance.Options.UseFont = True
        Me.optFlounce5.Properties.Caption = "Petal"
        Me.optFlounce5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFlounce5.Properties.RadioGroupIndex = 1
        Me.optFlounce5.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce5.TabIndex = 7
        Me.optFlounce5.TabStop = False
        Me.optFlounce5.Tag = "5"
        '
        'optFlounce4
        '
        Me.optFlounce4.Enabled = False
        Me.optFlounce4.Location = New System.Drawing.Point(6, 83)
        Me.optFlounce4.Name = "optFlounce4"
        Me.optFlounce4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce4.Properties.Appearance.Options.UseFont = True
        Me.optFlounce4.Properties.Caption = "Handkerchief"
        Me.optFlounce4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFlounce4.Properties.RadioGroupIndex = 1
        Me.optFlounce4.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce4.TabIndex = 7
        Me.optFlounce4.TabStop = False
        Me.optFlounce4.Tag = "4"
        '
        'optFlounce3
        '
        Me.optFlounce3.Enabled = False
        Me.optFlounce3.Location = New System.Drawing.Point(6, 58)
        Me.optFlounce3.Name = "optFlounce3"
        Me.optFlounce3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce3.Properties.Appearance.Options.UseFont = True
        Me.optFlounce3.Properties.Caption = "Pleated"
        Me.optFlounce3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFlounce3.Properties.RadioGroupIndex = 1
        Me.optFlounce3.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce3.TabIndex = 6
        Me.optFlounce3.TabStop = False
        Me.optFlounce3.Tag = "3"
        '
        'optFlounce2
        '
        Me.optFlounce2.Enabled = False
        Me.optFlounce2.Location = New System.Drawing.Point(6, 33)
        Me.optFlounce2.Name = "optFlounce2"
        Me.optFlounce2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce2.Properties.Appearance.Options.UseFont = True
        Me.optFlounce2.Properties.Caption = "Gathered"
        Me.optFlounce2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFlounce2.Properties.RadioGroupIndex = 1
        Me.optFlounce2.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce2.TabIndex = 2
        Me.optFlounce2.TabStop = False
        Me.optFlounce2.Tag = "2"
        '
        'optFlounce1
        '
        Me.optFlounce1.EditValue = True
        Me.optFlounce1.Enabled = False
        Me.optFlounce1.Location = New System.Drawing.Point(6, 8)
        Me.optFlounce1.Name = "optFlounce1"
        Me.optFlounce1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce1.Properties.Appearance.Options.UseFont = True
        Me.optFlounce1.Properties.Caption = "Circular"
        Me.optFlounce1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFlounce1.Properties.RadioGroupIndex = 1
        Me.optFlounce1.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce1.TabIndex = 1
        Me.optFlounce1.Tag = "1"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl6.Location = New System.Drawing.Point(565, 221)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(129, 78)
        Me.GroupControl6.TabIndex = 31
        Me.GroupControl6.Text = "Inset Panel"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optInsetPleats2)
        Me.XtraScrollableControl4.Controls.Add(Me.optInsetPleats1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(125, 54)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optInsetPleats2
        '
        Me.optInsetPleats2.Enabled = False
        Me.optInsetPleats2.Location = New System.Drawing.Point(8, 29)
        Me.optInsetPleats2.Name = "optInsetPleats2"
        Me.optInsetPleats2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInsetPleats2.Properties.Appearance.Options.UseFont = True
        Me.optInsetPleats2.Properties.Caption = "Back Panel"
        Me.optInsetPleats2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optInsetPleats2.Properties.RadioGroupIndex = 1
        Me.optInsetPleats2.Size = New System.Drawing.Size(105, 19)
        Me.optInsetPleats2.TabIndex = 2
        Me.optInsetPleats2.TabStop = False
        Me.optInsetPleats2.Tag = "2"
        '
        'optInsetPleats1
        '
        Me.optInsetPleats1.EditValue = True
        Me.optInsetPleats1.Enabled = False
        Me.optInsetPleats1.Location = New System.Drawing.Point(8, 4)
        Me.optInsetPleats1.Name = "optInsetPleats1"
        Me.optInsetPleats1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInsetPleats1.Properties.Appearance.Options.UseFont = True
        Me.optInsetPleats1.Properties.Caption = "Side Panel"
        Me.optInsetPleats1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optInsetPleats1.Properties.RadioGroupIndex = 1
        Me.optInsetPleats1.Size = New System.Drawing.Size(105, 19)
        Me.optInsetPleats1.TabIndex = 1
        Me.optInsetPleats1.Tag = "1"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl4.Location = New System.Drawing.Point(565, 131)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(129, 84)
        Me.GroupControl4.TabIndex = 29
        Me.GroupControl4.Text = "Num Gores"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optGores2)
        Me.XtraScrollableControl2.Controls.Add(Me.optGores1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(125, 60)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optGores2
        '
        Me.optGores2.Enabled = False
        Me.optGores2.Location = New System.Drawing.Point(8, 33)
        Me.optGores2.Name = "optGores2"
        Me.optGores2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores2.Properties.Appearance.Options.UseFont = True
        Me.optGores2.Properties.Caption = "10 Gore"
        Me.optGores2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optGores2.Properties.RadioGroupIndex = 1
        Me.optGores2.Size = New System.Drawing.Size(105, 19)
        Me.optGores2.TabIndex = 2
        Me.optGores2.TabStop = False
        Me.optGores2.Tag = "2"
        '
        'optGores1
        '
        Me.optGores1.EditValue = True
        Me.optGores1.Enabled = False
        Me.optGores1.Location = New System.Drawing.Point(8, 8)
        Me.optGores1.Name = "optGores1"
        Me.optGores1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores1.Properties.Appearance.Options.UseFont = True
        Me.optGores1.Properties.Caption = "8 Gore"
        Me.optGores1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optGores1.Properties.RadioGroupIndex = 1
        Me.optGores1.Size = New System.Drawing.Size(105, 19)
        Me.optGores1.TabIndex = 1
        Me.optGores1.Tag = "1"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl5.Location = New System.Drawing.Point(565, 11)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(129, 113)
        Me.GroupControl5.TabIndex = 30
        Me.GroupControl5.Text = "Num Tiers"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optTiers3)
        Me.XtraScrollableControl3.Controls.Add(Me.optTiers2)
        Me.XtraScrollableControl3.Controls.Add(Me.optTiers1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(125, 89)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optTiers3
        '
        Me.optTiers3.Enabled = False
        Me.optTiers3.Location = New System.Drawing.Point(8, 58)
        Me.optTiers3.Name = "optTiers3"
        Me.optTiers3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers3.Properties.Appearance.Options.UseFont = True
        Me.optTiers3.Properties.Caption = "5 Tiers"
        Me.optTiers3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optTiers3.Properties.RadioGroupIndex = 1
        Me.optTiers3.Size = New System.Drawing.Size(105, 19)
        Me.optTiers3.TabIndex = 6
        Me.optTiers3.TabStop = False
        Me.optTiers3.Tag = "3"
        '
        'optTiers2
        '
        Me.optTiers2.Enabled = False
        Me.optTiers2.Location = New System.Drawing.Point(8, 33)
        Me.optTiers2.Name = "optTiers2"
        Me.optTiers2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers2.Properties.Appearance.Options.UseFont = True
        Me.optTiers2.Properties.Caption = "4 Tiers"
        Me.optTiers2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optTiers2.Properties.RadioGroupIndex = 1
        Me.optTiers2.Size = New System.Drawing.Size(105, 19)
        Me.optTiers2.TabIndex = 2
        Me.optTiers2.TabStop = False
        Me.optTiers2.Tag = "2"
        '
        'optTiers1
        '
        Me.optTiers1.EditValue = True
        Me.optTiers1.Enabled = False
        Me.optTiers1.Location = New System.Drawing.Point(8, 8)
        Me.optTiers1.Name = "optTiers1"
        Me.optTiers1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers1.Properties.Appearance.Options.UseFont = True
        Me.optTiers1.Properties.Caption = "3 Tiers"
        Me.optTiers1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optTiers1.Properties.RadioGroupIndex = 1
        Me.optTiers1.Size = New System.Drawing.Size(105, 19)
        Me.optTiers1.TabIndex = 1
        Me.optTiers1.Tag = "1"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl9.Location = New System.Drawing.Point(272, 375)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(131, 189)
        Me.GroupControl9.TabIndex = 32
        Me.GroupControl9.Text = "Wrap Shape"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape6)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape5)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape4)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape3)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape2)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(127, 165)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optWrapShape6
        '
        Me.optWrapShape6.Enabled = False
        Me.optWrapShape6.Location = New System.Drawing.Point(7, 133)
        Me.optWrapShape6.Name = "optWrapShape6"
        Me.optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape6.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape6.Properties.Caption = "Petal"
        Me.optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape6.Properties.RadioGroupIndex = 1
        Me.optWrapShape6.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape6.TabIndex = 2
        Me.optWrapShape6.TabStop = False
        Me.optWrapShape6.Tag = "6"
        '
        'optWrapShape5
        '
        Me.optWrapShape5.Enabled = False
        Me.optWrapShape5.Location = New System.Drawing.Point(7, 108)
        Me.optWrapShape5.Name = "optWrapShape5"
        Me.optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape5.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape5.Properties.Caption = "Scalloped"
        Me.optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape5.Properties.RadioGroupIndex = 1
        Me.optWrapShape5.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape5.TabIndex = 2
        Me.optWrapShape5.TabStop = False
        Me.optWrapShape5.Tag = "5"
        '
        'optWrapShape4
        '
        Me.optWrapShape4.Enabled = False
        Me.optWrapShape4.Location = New System.Drawing.Point(7, 83)
        Me.optWrapShape4.Name = "optWrapShape4"
        Me.optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape4.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape4.Properties.Caption = "Curved"
        Me.optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape4.Properties.RadioGroupIndex = 1
        Me.optWrapShape4.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape4.TabIndex = 2
        Me.optWrapShape4.TabStop = False
        Me.optWrapShape4.Tag = "4"
        '
        'optWrapShape3
        '
        Me.optWrapShape3.Enabled = False
        Me.optWrapShape3.Location = New System.Drawing.Point(7, 58)
        Me.optWrapShape3.Name = "optWrapShape3"
        Me.optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape3.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape3.Properties.Caption = "Rounded"
        Me.optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape3.Properties.RadioGroupIndex = 1
        Me.optWrapShape3.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape3.TabIndex = 2
        Me.optWrapShape3.TabStop = False
        Me.optWrapShape3.Tag = "3"
        '
        'optWrapShape2
        '
        Me.optWrapShape2.Enabled = False
        Me.optWrapShape2.Location = New System.Drawing.Point(7, 33)
        Me.optWrapShape2.Name = "optWrapShape2"
        Me.optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape2.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape2.Properties.Caption = "Diagonal"
        Me.optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape2.Properties.RadioGroupIndex = 1
        Me.optWrapShape2.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape2.TabIndex = 1
        Me.optWrapShape2.TabStop = False
        Me.optWrapShape2.Tag = "2"
        '
        'optWrapShape1
        '
        Me.optWrapShape1.EditValue = True
        Me.optWrapShape1.Enabled = False
        Me.optWrapShape1.Location = New System.Drawing.Point(7, 8)
        Me.optWrapShape1.Name = "optWrapShape1"
        Me.optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape1.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape1.Properties.Caption = "Straight"
        Me.optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWrapShape1.Properties.RadioGroupIndex = 1
        Me.optWrapShape1.Size = New System.Drawing.Size(95, 19)
        Me.optWrapShape1.TabIndex = 0
        Me.optWrapShape1.Tag = "1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl13)
        Me.GroupControl3.Controls.Add(Me.optWaist10)
        Me.GroupControl3.Location = New System.Drawing.Point(419, 11)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(131, 286)
        Me.GroupControl3.TabIndex = 26
        Me.GroupControl3.Text = "Waistline"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist7)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist11)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist8)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist4)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist3)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist9)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist6)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist5)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist2)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaist1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(127, 262)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optWaist7
        '
        Me.optWaist7.Location = New System.Drawing.Point(8, 81)
        Me.optWaist7.Name = "optWaist7"
        Me.optWaist7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist7.Properties.Appearance.Options.UseFont = True
        Me.optWaist7.Properties.Caption = "Elastic Front"
        Me.optWaist7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist7.Properties.RadioGroupIndex = 1
        Me.optWaist7.Size = New System.Drawing.Size(105, 19)
        Me.optWaist7.TabIndex = 11
        Me.optWaist7.TabStop = False
        Me.optWaist7.Tag = "7"
        '
        'optWaist11
        '
        Me.optWaist11.Location = New System.Drawing.Point(8, 231)
        Me.optWaist11.Name = "optWaist11"
        Me.optWaist11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist11.Properties.Appearance.Options.UseFont = True
        Me.optWaist11.Properties.Caption = "Faced/Elastic"
        Me.optWaist11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist11.Properties.RadioGroupIndex = 1
        Me.optWaist11.Size = New System.Drawing.Size(105, 19)
        Me.optWaist11.TabIndex = 10
        Me.optWaist11.TabStop = False
        Me.optWaist11.Tag = "11"
        '
        'optWaist8
        '
        Me.optWaist8.Location = New System.Drawing.Point(8, 131)
        Me.optWaist8.Name = "optWaist8"
        Me.optWaist8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist8.Properties.Appearance.Options.UseFont = True
        Me.optWaist8.Properties.Caption = "Darts/Elastic"
        Me.optWaist8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist8.Properties.RadioGroupIndex = 1
        Me.optWaist8.Size = New System.Drawing.Size(105, 19)
        Me.optWaist8.TabIndex = 8
        Me.optWaist8.TabStop = False
        Me.optWaist8.Tag = "8"
        '
        'optWaist4
        '
        Me.optWaist4.Location = New System.Drawing.Point(7, 106)
        Me.optWaist4.Name = "optWaist4"
        Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist4.Properties.Appearance.Options.UseFont = True
        Me.optWaist4.Properties.Caption = "Elastic Back"
        Me.optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist4.Properties.RadioGroupIndex = 1
        Me.optWaist4.Size = New System.Drawing.Size(105, 19)
        Me.optWaist4.TabIndex = 7
        Me.optWaist4.TabStop = False
        Me.optWaist4.Tag = "4"
        '
        'optWaist3
        '
        Me.optWaist3.Location = New System.Drawing.Point(8, 56)
        Me.optWaist3.Name = "optWaist3"
        Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist3.Properties.Appearance.Options.UseFont = True
        Me.optWaist3.Properties.Caption = "Full Elastic"
        Me.optWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist3.Properties.RadioGroupIndex = 1
        Me.optWaist3.Size = New System.Drawing.Size(105, 19)
        Me.optWaist3.TabIndex = 6
        Me.optWaist3.TabStop = False
        Me.optWaist3.Tag = "3"
        '
        'optWaist9
        '
        Me.optWaist9.Location = New System.Drawing.Point(8, 206)
        Me.optWaist9.Name = "optWaist9"
        Me.optWaist9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist9.Properties.Appearance.Options.UseFont = True
        Me.optWaist9.Properties.Caption = "Yoked"
        Me.optWaist9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist9.Properties.RadioGroupIndex = 1
        Me.optWaist9.Size = New System.Drawing.Size(105, 19)
        Me.optWaist9.TabIndex = 5
        Me.optWaist9.TabStop = False
        Me.optWaist9.Tag = "9"
        '
        'optWaist6
        '
        Me.optWaist6.Location = New System.Drawing.Point(8, 181)
        Me.optWaist6.Name = "optWaist6"
        Me.optWaist6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist6.Properties.Appearance.Options.UseFont = True
        Me.optWaist6.Properties.Caption = "Contoured"
        Me.optWaist6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist6.Properties.RadioGroupIndex = 1
        Me.optWaist6.Size = New System.Drawing.Size(105, 19)
        Me.optWaist6.TabIndex = 4
        Me.optWaist6.TabStop = False
        Me.optWaist6.Tag = "6"
        '
        'optWaist5
        '
        Me.optWaist5.Location = New System.Drawing.Point(8, 156)
        Me.optWaist5.Name = "optWaist5"
        Me.optWaist5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist5.Properties.Appearance.Options.UseFont = True
        Me.optWaist5.Properties.Caption = "High Waist"
        Me.optWaist5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist5.Properties.RadioGroupIndex = 1
        Me.optWaist5.Size = New System.Drawing.Size(105, 19)
        Me.optWaist5.TabIndex = 3
        Me.optWaist5.TabStop = False
        Me.optWaist5.Tag = "5"
        '
        'optWaist2
        '
        Me.optWaist2.Location = New System.Drawing.Point(8, 31)
        Me.optWaist2.Name = "optWaist2"
        Me.optWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist2.Properties.Appearance.Options.UseFont = True
        Me.optWaist2.Properties.Caption = "Facing"
        Me.optWaist2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist2.Properties.RadioGroupIndex = 1
        Me.optWaist2.Size = New System.Drawing.Size(105, 19)
        Me.optWaist2.TabIndex = 2
        Me.optWaist2.TabStop = False
        Me.optWaist2.Tag = "2"
        '
        'optWaist1
        '
        Me.optWaist1.EditValue = True
        Me.optWaist1.Location = New System.Drawing.Point(8, 6)
        Me.optWaist1.Name = "optWaist1"
        Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist1.Properties.Appearance.Options.UseFont = True
        Me.optWaist1.Properties.Caption = "Waistband"
        Me.optWaist1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist1.Properties.RadioGroupIndex = 1
        Me.optWaist1.Size = New System.Drawing.Size(105, 19)
        Me.optWaist1.TabIndex = 1
        Me.optWaist1.Tag = "1"
        '
        'optWaist10
        '
        Me.optWaist10.Location = New System.Drawing.Point(21, 262)
        Me.optWaist10.Name = "optWaist10"
        Me.optWaist10.Properties.Caption = "Curved"
        Me.optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optWaist10.Properties.RadioGroupIndex = 1
        Me.optWaist10.Size = New System.Drawing.Size(93, 19)
        Me.optWaist10.TabIndex = 9
        Me.optWaist10.TabStop = False
        Me.optWaist10.Tag = "10"
        Me.optWaist10.Visible = False
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl17.Location = New System.Drawing.Point(272, 131)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(131, 111)
        Me.GroupControl17.TabIndex = 28
        Me.GroupControl17.Text = "Back Darts"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optBWaistDarts3)

    End Sub
End Class
