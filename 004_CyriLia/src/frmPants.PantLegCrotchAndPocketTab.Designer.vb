Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPants))
        Me.optStyle16.TabIndex = 19
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        Me.optStyle15.Location = New System.Drawing.Point(10, 363)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Briefs"
        Me.optStyle15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(105, 19)
        Me.optStyle15.TabIndex = 18
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        Me.optStyle10.Location = New System.Drawing.Point(10, 213)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "No Sideseam"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(130, 19)
        Me.optStyle10.TabIndex = 10
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        Me.optStyle9.Location = New System.Drawing.Point(9, 288)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Running Shorts"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(130, 19)
        Me.optStyle9.TabIndex = 9
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        Me.optStyle6.Location = New System.Drawing.Point(10, 138)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Stretch Yoke"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(130, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        Me.optStyle14.Location = New System.Drawing.Point(9, 263)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "No Ss Boyfriend"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(130, 19)
        Me.optStyle14.TabIndex = 1
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        Me.optStyle13.Location = New System.Drawing.Point(10, 238)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Boyfriend"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(130, 19)
        Me.optStyle13.TabIndex = 1
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        Me.optStyle5.Location = New System.Drawing.Point(10, 113)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Side Panel"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(130, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        Me.optStyle11.Location = New System.Drawing.Point(9, 313)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Booty Shorts"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(130, 19)
        Me.optStyle11.TabIndex = 17
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        Me.optStyle4.Location = New System.Drawing.Point(9, 88)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Bike Pants"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(130, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        Me.optStyle12.Location = New System.Drawing.Point(10, 338)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Boxers"
        Me.optStyle12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(130, 19)
        Me.optStyle12.TabIndex = 0
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        Me.optStyle8.Location = New System.Drawing.Point(10, 188)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Chevron"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(130, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        Me.optStyle7.Location = New System.Drawing.Point(10, 163)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Leggings"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(130, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        Me.optStyle3.Location = New System.Drawing.Point(10, 61)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Sweat Pants"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(130, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        Me.optStyle2.Location = New System.Drawing.Point(10, 36)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Princess"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(130, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(130, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(316, 297)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(131, 178)
        Me.GroupControl5.TabIndex = 33
        Me.GroupControl5.Text = "Pant Leg Style"
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut5)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut4)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut3)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut2)
        Me.XtraScrollableControl4.Controls.Add(Me.optLegCut1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(127, 156)
        Me.XtraScrollableControl4.TabIndex = 0
        Me.optLegCut5.Location = New System.Drawing.Point(10, 120)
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
        Me.optLegCut4.Location = New System.Drawing.Point(10, 93)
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
        Me.optLegCut3.Location = New System.Drawing.Point(10, 66)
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
        Me.optLegCut2.Location = New System.Drawing.Point(10, 39)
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
        Me.optLegCut1.EditValue = True
        Me.optLegCut1.Location = New System.Drawing.Point(10, 12)
        Me.optLegCut1.Name = "optLegCut1"
        Me.optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut1.Properties.Appearance.Options.UseFont = True
        Me.optLegCut1.Properties.Caption = "Slim Cut"
        Me.optLegCut1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLegCut1.Properties.RadioGroupIndex = 1
        Me.optLegCut1.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut1.TabIndex = 0
        Me.optLegCut1.Tag = "1"
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(173, 298)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(132, 177)
        Me.GroupControl12.TabIndex = 41
        Me.GroupControl12.Text = "Pant Length"
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(128, 155)
        Me.XtraScrollableControl59.TabIndex = 0
        Me.optPantLength5.EditValue = True
        Me.optPantLength5.Location = New System.Drawing.Point(10, 119)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength5.Properties.Appearance.Options.UseFont = True
        Me.optPantLength5.Properties.Caption = "Pant"
        Me.optPantLength5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength5.Properties.RadioGroupIndex = 1
        Me.optPantLength5.Size = New System.Drawing.Size(110, 19)
        Me.optPantLength5.TabIndex = 4
        Me.optPantLength5.Tag = "5"
        Me.optPantLength4.Location = New System.Drawing.Point(10, 92)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength4.Properties.Appearance.Options.UseFont = True
        Me.optPantLength4.Properties.Caption = "Capri"
        Me.optPantLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength4.Properties.RadioGroupIndex = 1
        Me.optPantLength4.Size = New System.Drawing.Size(110, 19)
        Me.optPantLength4.TabIndex = 3
        Me.optPantLength4.TabStop = False
        Me.optPantLength4.Tag = "4"
        Me.optPantLength3.Location = New System.Drawing.Point(10, 65)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength3.Properties.Appearance.Options.UseFont = True
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength3.Properties.RadioGroupIndex = 1
        Me.optPantLength3.Size = New System.Drawing.Size(110, 19)
        Me.optPantLength3.TabIndex = 2
        Me.optPantLength3.TabStop = False
        Me.optPantLength3.Tag = "3"
        Me.optPantLength2.Location = New System.Drawing.Point(10, 38)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength2.Properties.Appearance.Options.UseFont = True
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength2.Properties.RadioGroupIndex = 1
        Me.optPantLength2.Size = New System.Drawing.Size(110, 19)
        Me.optPantLength2.TabIndex = 1
        Me.optPantLength2.TabStop = False
        Me.optPantLength2.Tag = "2"
        Me.optPantLength1.Location = New System.Drawing.Point(10, 11)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength1.Properties.Appearance.Options.UseFont = True
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength1.Properties.RadioGroupIndex = 1
        Me.optPantLength1.Size = New System.Drawing.Size(110, 19)
        Me.optPantLength1.TabIndex = 0
        Me.optPantLength1.TabStop = False
        Me.optPantLength1.Tag = "1"
        Me.GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl39.Appearance.Options.UseBackColor = True
        Me.GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl39.AppearanceCaption.Options.UseFont = True
        Me.GroupControl39.Controls.Add(Me.XtraScrollableControl38)
        Me.GroupControl39.Location = New System.Drawing.Point(457, 11)
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Size = New System.Drawing.Size(131, 277)
        Me.GroupControl39.TabIndex = 40
        Me.GroupControl39.Text = "Hemline"
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.optHem0)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem8)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem7)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem6)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem5)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(127, 255)
        Me.XtraScrollableControl38.TabIndex = 0
        Me.optHem0.EditValue = True
        Me.optHem0.Location = New System.Drawing.Point(10, 14)
        Me.optHem0.Name = "optHem0"
        Me.optHem0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem0.Properties.Appearance.Options.UseFont = True
        Me.optHem0.Properties.Caption = "None"
        Me.optHem0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem0.Properties.RadioGroupIndex = 1
        Me.optHem0.Size = New System.Drawing.Size(105, 19)
        Me.optHem0.TabIndex = 11
        Me.optHem0.Tag = "0"
        Me.optHem8.Location = New System.Drawing.Point(10, 164)
        Me.optHem8.Name = "optHem8"
        Me.optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem8.Properties.Appearance.Options.UseFont = True
        Me.optHem8.Properties.Caption = "Ribbing"
        Me.optHem8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem8.Properties.RadioGroupIndex = 1
        Me.optHem8.Size = New System.Drawing.Size(105, 19)
        Me.optHem8.TabIndex = 10
        Me.optHem8.TabStop = False
        Me.optHem8.Tag = "8"
        Me.optHem7.Location = New System.Drawing.Point(10, 139)
        Me.optHem7.Name = "optHem7"
        Me.optHem7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem7.Properties.Appearance.Options.UseFont = True
        Me.optHem7.Properties.Caption = "Handkerchief"
        Me.optHem7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem7.Properties.RadioGroupIndex = 1
        Me.optHem7.Size = New System.Drawing.Size(105, 19)
        Me.optHem7.TabIndex = 9
        Me.optHem7.TabStop = False
        Me.optHem7.Tag = "7"
        Me.optHem6.Location = New System.Drawing.Point(10, 114)
        Me.optHem6.Name = "optHem6"
        Me.optHem6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem6.Properties.Appearance.Options.UseFont = True
        Me.optHem6.Properties.Caption = "Godets"
        Me.optHem6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem6.Properties.RadioGroupIndex = 1
        Me.optHem6.Size = New System.Drawing.Size(105, 19)
        Me.optHem6.TabIndex = 8
        Me.optHem6.TabStop = False
        Me.optHem6.Tag = "6"
        Me.optHem5.Location = New System.Drawing.Point(10, 189)
        Me.optHem5.Name = "optHem5"
        Me.optHem5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem5.Properties.Appearance.Options.UseFont = True
        Me.optHem5.Properties.Caption = "Cuffs"
        Me.optHem5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem5.Properties.RadioGroupIndex = 1
        Me.optHem5.Size = New System.Drawing.Size(105, 19)
        Me.optHem5.TabIndex = 7
        Me.optHem5.TabStop = False
        Me.optHem5.Tag = "5"
        Me.optHem4.Location = New System.Drawing.Point(10, 89)
        Me.optHem4.Name = "optHem4"
        Me.optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem4.Properties.Appearance.Options.UseFont = True
        Me.optHem4.Properties.Caption = "Flounce"
        Me.optHem4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem4.Properties.RadioGroupIndex = 1
        Me.optHem4.Size = New System.Drawing.Size(105, 19)
        Me.optHem4.TabIndex = 6
        Me.optHem4.TabStop = False
        Me.optHem4.Tag = "4"
        Me.optHem1.Location = New System.Drawing.Point(10, 214)
        Me.optHem1.Name = "optHem1"
        Me.optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem1.Properties.Appearance.Options.UseFont = True
        Me.optHem1.Properties.Caption = "Stirrups"
        Me.optHem1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem1.Properties.RadioGroupIndex = 1
        Me.optHem1.Size = New System.Drawing.Size(105, 19)
        Me.optHem1.TabIndex = 0
        Me.optHem1.TabStop = False
        Me.optHem1.Tag = "1"
        Me.optHem3.Location = New System.Drawing.Point(10, 64)
        Me.optHem3.Name = "optHem3"
        Me.optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem3.Properties.Appearance.Options.UseFont = True
        Me.optHem3.Properties.Caption = "Ruffles"
        Me.optHem3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        Me.optHem2.Location = New System.Drawing.Point(10, 39)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Band"
        Me.optHem2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(105, 19)
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = True
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = True
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(457, 538)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(131, 118)
        Me.GroupControl40.TabIndex = 39
        Me.GroupControl40.Text = "Godet Style"
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(127, 96)
        Me.XtraScrollableControl39.TabIndex = 0
        Me.optGodetStyle3.Enabled = False
        Me.optGodetStyle3.Location = New System.Drawing.Point(10, 60)
        Me.optGodetStyle3.Name = "optGodetStyle3"
        Me.optGodetStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle3.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle3.Properties.Caption = "Circle"
        Me.optGodetStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle3.Properties.RadioGroupIndex = 1
        Me.optGodetStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle3.TabIndex = 2
        Me.optGodetStyle3.TabStop = False
        Me.optGodetStyle3.Tag = "3"
        Me.optGodetStyle2.Enabled = False
        Me.optGodetStyle2.Location = New System.Drawing.Point(10, 35)
        Me.optGodetStyle2.Name = "optGodetStyle2"
        Me.optGodetStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle2.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle2.Properties.Caption = "Semi-Circle"
        Me.optGodetStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle2.Properties.RadioGroupIndex = 1
        Me.optGodetStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle2.TabIndex = 1
        Me.optGodetStyle2.TabStop = False
        Me.optGodetStyle2.Tag = "2"
        Me.optGodetStyle1.EditValue = True
        Me.optGodetStyle1.Enabled = False
        Me.optGodetStyle1.Location = New System.Drawing.Point(10, 10)
        Me.optGodetStyle1.Name = "optGodetStyle1"
        Me.optGodetStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle1.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle1.Properties.Caption = "Triangle"
        Me.optGodetStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optGodetStyle1.Properties.RadioGroupIndex = 1
        Me.optGodetStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle1.TabIndex = 0
        Me.optGodetStyle1.Tag = "1"
        Me.grpBCrotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBCrotch.Appearance.Options.UseBackColor = True
        Me.grpBCrotch.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBCrotch.AppearanceCaption.Options.UseFont = True
        Me.grpBCrotch.Controls.Add(Me.XtraScrollableControl44)
        Me.grpBCrotch.Location = New System.Drawing.Point(316, 11)
        Me.grpBCrotch.Name = "grpBCrotch"
        Me.grpBCrotch.Size = New System.Drawing.Size(130, 118)
        Me.grpBCrotch.TabIndex = 37
        Me.grpBCrotch.Text = "Crotch"
        Me.XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl44.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl44.Controls.Add(Me.chkPantGusset)
        Me.XtraScrollableControl44.Controls.Add(Me.chkWildCut)
        Me.XtraScrollableControl44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl44.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl44.Name = "XtraScrollableControl44"
        Me.XtraScrollableControl44.Size = New System.Drawing.Size(126, 96)
        Me.XtraScrollableControl44.TabIndex = 0
        Me.chkPantGusset.Location = New System.Drawing.Point(10, 55)
        Me.chkPantGusset.Name = "chkPantGusset"
        Me.chkPantGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPantGusset.Properties.Appearance.Options.UseFont = True
        Me.chkPantGusset.Properties.Caption = "Crotch Gusset"
        Me.chkPantGusset.Size = New System.Drawing.Size(110, 19)
        Me.chkPantGusset.TabIndex = 21
        Me.chkWildCut.Location = New System.Drawing.Point(10, 17)
        Me.chkWildCut.Name = "chkWildCut"
        Me.chkWildCut.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWildCut.Properties.Appearance.Options.UseFont = True
        Me.chkWildCut.Properties.Caption = "Wild Cut"
        Me.chkWildCut.Size = New System.Drawing.Size(110, 19)
        Me.chkWildCut.TabIndex = 5
        Me.XtraTabPage4.Controls.Add(Me.GroupControl18)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl33)
        Me.XtraTabPage4.Controls.Add(Me.optLPocket4)
        Me.XtraTabPage4.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(664, 724)
        Me.XtraTabPage4.Text = "Pocket"
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl18.Location = New System.Drawing.Point(13, 12)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl18.TabIndex = 143
        Me.GroupControl18.Text = "Applied Pockets"
        Me.XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl61.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl113)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth2)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl116)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl117)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth8)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl118)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket3)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl119)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth7)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl120)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket4)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl121)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth6)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl61.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl61.Name = "XtraScrollableControl61"
        Me.XtraScrollableControl61.Size = New System.Drawing.Size(342, 594)

    End Sub

End Class
