Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'grpBCrotch
        '
        Me.grpBCrotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBCrotch.Appearance.Options.UseBackColor = True
        Me.grpBCrotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBCrotch.AppearanceCaption.Options.UseFont = True
        Me.grpBCrotch.Controls.Add(Me.XtraScrollableControl44)
        Me.grpBCrotch.Location = New System.Drawing.Point(165, 554)
        Me.grpBCrotch.Name = "grpBCrotch"
        Me.grpBCrotch.Size = New System.Drawing.Size(134, 98)
        Me.grpBCrotch.TabIndex = 51
        Me.grpBCrotch.Text = "Crotch"
        '
        'XtraScrollableControl44
        '
        Me.XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl44.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl44.Controls.Add(Me.chkPantGusset)
        Me.XtraScrollableControl44.Controls.Add(Me.chkWildCut)
        Me.XtraScrollableControl44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl44.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl44.Name = "XtraScrollableControl44"
        Me.XtraScrollableControl44.Size = New System.Drawing.Size(130, 74)
        Me.XtraScrollableControl44.TabIndex = 0
        '
        'chkPantGusset
        '
        Me.chkPantGusset.Location = New System.Drawing.Point(6, 42)
        Me.chkPantGusset.Name = "chkPantGusset"
        Me.chkPantGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPantGusset.Properties.Appearance.Options.UseFont = True
        Me.chkPantGusset.Properties.Caption = "Crotch Gusset"
        Me.chkPantGusset.Size = New System.Drawing.Size(105, 19)
        Me.chkPantGusset.TabIndex = 21
        '
        'chkWildCut
        '
        Me.chkWildCut.Location = New System.Drawing.Point(6, 10)
        Me.chkWildCut.Name = "chkWildCut"
        Me.chkWildCut.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWildCut.Properties.Appearance.Options.UseFont = True
        Me.chkWildCut.Properties.Caption = "Wild Cut"
        Me.chkWildCut.Size = New System.Drawing.Size(105, 19)
        Me.chkWildCut.TabIndex = 5
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl8.Location = New System.Drawing.Point(165, 7)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(134, 135)
        Me.GroupControl8.TabIndex = 50
        Me.GroupControl8.Text = "Dart Style"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optLDarts4)
        Me.XtraScrollableControl3.Controls.Add(Me.optLDarts3)
        Me.XtraScrollableControl3.Controls.Add(Me.optLDarts2)
        Me.XtraScrollableControl3.Controls.Add(Me.optLDarts1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(130, 111)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optLDarts4
        '
        Me.optLDarts4.Location = New System.Drawing.Point(9, 81)
        Me.optLDarts4.Name = "optLDarts4"
        Me.optLDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts4.Properties.Appearance.Options.UseFont = True
        Me.optLDarts4.Properties.Caption = "Princess"
        Me.optLDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts4.Properties.RadioGroupIndex = 1
        Me.optLDarts4.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts4.TabIndex = 3
        Me.optLDarts4.TabStop = False
        Me.optLDarts4.Tag = "4"
        '
        'optLDarts3
        '
        Me.optLDarts3.Location = New System.Drawing.Point(9, 56)
        Me.optLDarts3.Name = "optLDarts3"
        Me.optLDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts3.Properties.Appearance.Options.UseFont = True
        Me.optLDarts3.Properties.Caption = "Box Pleats"
        Me.optLDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts3.Properties.RadioGroupIndex = 1
        Me.optLDarts3.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts3.TabIndex = 3
        Me.optLDarts3.TabStop = False
        Me.optLDarts3.Tag = "3"
        '
        'optLDarts2
        '
        Me.optLDarts2.Location = New System.Drawing.Point(9, 31)
        Me.optLDarts2.Name = "optLDarts2"
        Me.optLDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts2.Properties.Appearance.Options.UseFont = True
        Me.optLDarts2.Properties.Caption = "Trouser Pleats"
        Me.optLDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts2.Properties.RadioGroupIndex = 1
        Me.optLDarts2.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts2.TabIndex = 2
        Me.optLDarts2.TabStop = False
        Me.optLDarts2.Tag = "2"
        '
        'optLDarts1
        '
        Me.optLDarts1.EditValue = True
        Me.optLDarts1.Location = New System.Drawing.Point(8, 6)
        Me.optLDarts1.Name = "optLDarts1"
        Me.optLDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts1.Properties.Appearance.Options.UseFont = True
        Me.optLDarts1.Properties.Caption = "Darts"
        Me.optLDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts1.Properties.RadioGroupIndex = 1
        Me.optLDarts1.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts1.TabIndex = 1
        Me.optLDarts1.Tag = "1"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl51)
        Me.GroupControl6.Location = New System.Drawing.Point(165, 298)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(134, 115)
        Me.GroupControl6.TabIndex = 49
        Me.GroupControl6.Text = "Back Darts"
        '
        'XtraScrollableControl51
        '
        Me.XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl51.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl51.Controls.Add(Me.optBWaistDarts3)
        Me.XtraScrollableControl51.Controls.Add(Me.optBWaistDarts2)
        Me.XtraScrollableControl51.Controls.Add(Me.optBWaistDarts1)
        Me.XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl51.Name = "XtraScrollableControl51"
        Me.XtraScrollableControl51.Size = New System.Drawing.Size(130, 91)
        Me.XtraScrollableControl51.TabIndex = 0
        '
        'optBWaistDarts3
        '
        Me.optBWaistDarts3.Location = New System.Drawing.Point(9, 57)
        Me.optBWaistDarts3.Name = "optBWaistDarts3"
        Me.optBWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts3.Properties.Caption = "3 Darts"
        Me.optBWaistDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts3.TabIndex = 2
        Me.optBWaistDarts3.TabStop = False
        Me.optBWaistDarts3.Tag = "3"
        '
        'optBWaistDarts2
        '
        Me.optBWaistDarts2.EditValue = True
        Me.optBWaistDarts2.Location = New System.Drawing.Point(9, 32)
        Me.optBWaistDarts2.Name = "optBWaistDarts2"
        Me.optBWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts2.Properties.Caption = "2 Darts"
        Me.optBWaistDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts2.TabIndex = 1
        Me.optBWaistDarts2.Tag = "2"
        '
        'optBWaistDarts1
        '
        Me.optBWaistDarts1.Location = New System.Drawing.Point(9, 7)
        Me.optBWaistDarts1.Name = "optBWaistDarts1"
        Me.optBWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts1.Properties.Caption = "1 Dart"
        Me.optBWaistDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts1.TabIndex = 0
        Me.optBWaistDarts1.TabStop = False
        Me.optBWaistDarts1.Tag = "1"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl52)
        Me.GroupControl7.Location = New System.Drawing.Point(165, 150)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(134, 140)
        Me.GroupControl7.TabIndex = 48
        Me.GroupControl7.Text = "Front Darts"
        '
        'XtraScrollableControl52
        '
        Me.XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl52.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl52.Controls.Add(Me.optFWaistDarts0)
        Me.XtraScrollableControl52.Controls.Add(Me.optFWaistDarts3)
        Me.XtraScrollableControl52.Controls.Add(Me.optFWaistDarts2)
        Me.XtraScrollableControl52.Controls.Add(Me.optFWaistDarts1)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
        Me.XtraScrollableControl52.Size = New System.Drawing.Size(130, 116)
        Me.XtraScrollableControl52.TabIndex = 0
        '
        'optFWaistDarts0
        '
        Me.optFWaistDarts0.Location = New System.Drawing.Point(9, 8)
        Me.optFWaistDarts0.Name = "optFWaistDarts0"
        Me.optFWaistDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts0.Properties.Caption = "0 Darts"
        Me.optFWaistDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts0.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts0.TabIndex = 3
        Me.optFWaistDarts0.TabStop = False
        Me.optFWaistDarts0.Tag = "0"
        '
        'optFWaistDarts3
        '
        Me.optFWaistDarts3.Location = New System.Drawing.Point(9, 83)
        Me.optFWaistDarts3.Name = "optFWaistDarts3"
        Me.optFWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts3.Properties.Caption = "3 Darts"
        Me.optFWaistDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts3.TabIndex = 2
        Me.optFWaistDarts3.TabStop = False
        Me.optFWaistDarts3.Tag = "3"
        '
        'optFWaistDarts2
        '
        Me.optFWaistDarts2.EditValue = True
        Me.optFWaistDarts2.Location = New System.Drawing.Point(9, 58)
        Me.optFWaistDarts2.Name = "optFWaistDarts2"
        Me.optFWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts2.Properties.Caption = "2 Darts"
        Me.optFWaistDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts2.TabIndex = 1
        Me.optFWaistDarts2.Tag = "2"
        '
        'optFWaistDarts1
        '
        Me.optFWaistDarts1.Location = New System.Drawing.Point(9, 33)
        Me.optFWaistDarts1.Name = "optFWaistDarts1"
        Me.optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts1.Properties.Caption = "1 Dart"
        Me.optFWaistDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts1.TabIndex = 0
        Me.optFWaistDarts1.TabStop = False
        Me.optFWaistDarts1.Tag = "1"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(450, 7)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(125, 160)
        Me.GroupControl5.TabIndex = 47
        Me.GroupControl5.Text = "Pant Leg Style"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut5)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut4)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut3)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut2)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(121, 136)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optLegCut5
        '
        Me.optLegCut5.Location = New System.Drawing.Point(9, 108)
        Me.optLegCut5.Name = "optLegCut5"
        Me.optLegCut5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut5.Properties.Appearance.Options.UseFont = True
        Me.optLegCut5.Properties.Caption = "Boot Cut"
        Me.optLegCut5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut5.Properties.RadioGroupIndex = 1
        Me.optLegCut5.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut5.TabIndex = 7
        Me.optLegCut5.TabStop = False
        Me.optLegCut5.Tag = "5"
        '
        'optLegCut4
        '
        Me.optLegCut4.Location = New System.Drawing.Point(9, 83)
        Me.optLegCut4.Name = "optLegCut4"
        Me.optLegCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut4.Properties.Appearance.Options.UseFont = True
        Me.optLegCut4.Properties.Caption = "Straight"
        Me.optLegCut4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut4.Properties.RadioGroupIndex = 1
        Me.optLegCut4.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut4.TabIndex = 6
        Me.optLegCut4.TabStop = False
        Me.optLegCut4.Tag = "4"
        '
        'optLegCut3
        '
        Me.optLegCut3.Location = New System.Drawing.Point(9, 58)
        Me.optLegCut3.Name = "optLegCut3"
        Me.optLegCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut3.Properties.Appearance.Options.UseFont = True
        Me.optLegCut3.Properties.Caption = "Flared"
        Me.optLegCut3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut3.Properties.RadioGroupIndex = 1
        Me.optLegCut3.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut3.TabIndex = 2
        Me.optLegCut3.TabStop = False
        Me.optLegCut3.Tag = "3"
        '
        'optLegCut2
        '
        Me.optLegCut2.Location = New System.Drawing.Point(9, 33)
        Me.optLegCut2.Name = "optLegCut2"
        Me.optLegCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut2.Properties.Appearance.Options.UseFont = True
        Me.optLegCut2.Properties.Caption = "Tapered"
        Me.optLegCut2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut2.Properties.RadioGroupIndex = 1
        Me.optLegCut2.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut2.TabIndex = 1
        Me.optLegCut2.TabStop = False
        Me.optLegCut2.Tag = "2"
        '
        'optLegCut1
        '
        Me.optLegCut1.EditValue = True
        Me.optLegCut1.Location = New System.Drawing.Point(9, 8)
        Me.optLegCut1.Name = "optLegCut1"
        Me.optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut1.Properties.Appearance.Options.UseFont = True
        Me.optLegCut1.Properties.Caption = "Slim Cut"
        Me.optLegCut1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut1.Properties.RadioGroupIndex = 1
        Me.optLegCut1.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut1.TabIndex = 0
        Me.optLegCut1.Tag = "1"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Controls.Add(Me.optStyle18)
        Me.grpStyle.Location = New System.Drawing.Point(13, 7)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(141, 627)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle25)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle22)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle23)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(137, 603)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(10, 572)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Side Placket"
        Me.optStyle25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(115, 19)
        Me.optStyle25.TabIndex = 52
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(10, 131)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Culottes"
        Me.optStyle24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(115, 19)
        Me.optStyle24.TabIndex = 2
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(10, 548)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Running Shorts"
        Me.optStyle22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(115, 19)
        Me.optStyle22.TabIndex = 17
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(10, 523)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Bloomers"
        Me.optStyle21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(115, 19)
        Me.optStyle21.TabIndex = 17
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(10, 499)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Boxers"
        Me.optStyle20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(115, 19)
        Me.optStyle20.TabIndex = 17
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(10, 425)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Tights"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(115, 19)
        Me.optStyle19.TabIndex = 17
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(10, 399)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Boyfriend"
        Me.optStyle23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(115, 19)
        Me.optStyle23.TabIndex = 23
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(10, 375)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Sailor"
        Me.optStyle17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(115, 19)
        Me.optStyle17.TabIndex = 17
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(10, 303)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Pegged"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(115, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(10, 278)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Puzzle"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(115, 19)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(10, 474)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Tap Shorts"
        Me.optStyle12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(115, 19)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(10, 351)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Wrap Pants"
        Me.optStyle16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(115, 19)
        Me.optStyle16.TabIndex = 13
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(10, 327)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Stretch Yoke"
        Me.optStyle15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(115, 19)
        Me.optStyle15.TabIndex = 12
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(10, 254)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "No Sideseam"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(115, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(10, 229)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Panel"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(115, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(10, 155)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Tiered"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(115, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(10, 105)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Contoured"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(115, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(10, 81)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Sweat Pants"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(115, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(10, 205)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Work Out"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(115, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(10, 449)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Briefs"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(115, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(10, 180)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Convertible"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(115, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(10, 57)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Hip Huggers"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(115, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(10, 33)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Classic Jeans"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 9)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(19, 388)
        Me.optStyle18.Name = "optStyle18"

    End Sub
End Class
