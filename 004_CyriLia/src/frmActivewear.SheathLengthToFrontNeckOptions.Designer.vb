Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.optBClosure5.Location = New System.Drawing.Point(15, 101)
        Me.optBClosure5.Name = "optBClosure5"
        Me.optBClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure5.Properties.Appearance.Options.UseFont = True
        Me.optBClosure5.Properties.Caption = "Back Opening"
        Me.optBClosure5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure5.Properties.RadioGroupIndex = 1
        Me.optBClosure5.Size = New System.Drawing.Size(133, 19)
        Me.optBClosure5.TabIndex = 145
        Me.optBClosure5.TabStop = False
        Me.optBClosure5.Tag = "5"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(485, 633)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Side Zipper"
        Me.optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(105, 19)
        Me.optClosure4.TabIndex = 147
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        Me.optClosure4.Visible = False
        '
        'GroupControl24
        '
        Me.GroupControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl24.Appearance.Options.UseBackColor = True
        Me.GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl24.AppearanceCaption.Options.UseFont = True
        Me.GroupControl24.Controls.Add(Me.XtraScrollableControl33)
        Me.GroupControl24.Location = New System.Drawing.Point(309, 505)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New System.Drawing.Size(132, 194)
        Me.GroupControl24.TabIndex = 146
        Me.GroupControl24.Text = "Sheath Length"
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength6)
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength5)
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength4)
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength3)
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength2)
        Me.XtraScrollableControl33.Controls.Add(Me.optSheathLength1)
        Me.XtraScrollableControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl33.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New System.Drawing.Size(128, 170)
        Me.XtraScrollableControl33.TabIndex = 0
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(12, 141)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength6.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength6.Properties.Caption = "Floor"
        Me.optSheathLength6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength6.Properties.RadioGroupIndex = 1
        Me.optSheathLength6.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength6.TabIndex = 5
        Me.optSheathLength6.TabStop = False
        Me.optSheathLength6.Tag = "6"
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(12, 115)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength5.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength5.Properties.Caption = "Maxi"
        Me.optSheathLength5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength5.Properties.RadioGroupIndex = 1
        Me.optSheathLength5.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength5.TabIndex = 4
        Me.optSheathLength5.TabStop = False
        Me.optSheathLength5.Tag = "5"
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(12, 90)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength4.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength4.Properties.Caption = "Midi"
        Me.optSheathLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength4.Properties.RadioGroupIndex = 1
        Me.optSheathLength4.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength4.TabIndex = 3
        Me.optSheathLength4.TabStop = False
        Me.optSheathLength4.Tag = "4"
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(12, 64)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength3.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength3.Properties.Caption = "Knee"
        Me.optSheathLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength3.Properties.RadioGroupIndex = 1
        Me.optSheathLength3.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength3.TabIndex = 2
        Me.optSheathLength3.TabStop = False
        Me.optSheathLength3.Tag = "3"
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(12, 38)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength2.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength2.Properties.Caption = "Mini"
        Me.optSheathLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength2.Properties.RadioGroupIndex = 1
        Me.optSheathLength2.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength2.TabIndex = 1
        Me.optSheathLength2.TabStop = False
        Me.optSheathLength2.Tag = "2"
        '
        'optSheathLength1
        '
        Me.optSheathLength1.EditValue = True
        Me.optSheathLength1.Location = New System.Drawing.Point(12, 12)
        Me.optSheathLength1.Name = "optSheathLength1"
        Me.optSheathLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength1.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength1.Properties.Caption = "Short"
        Me.optSheathLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength1.Properties.RadioGroupIndex = 1
        Me.optSheathLength1.Size = New System.Drawing.Size(105, 19)
        Me.optSheathLength1.TabIndex = 0
        Me.optSheathLength1.Tag = "1"
        '
        'GroupControl23
        '
        Me.GroupControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl23.Appearance.Options.UseBackColor = True
        Me.GroupControl23.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl23.AppearanceCaption.Options.UseFont = True
        Me.GroupControl23.Controls.Add(Me.XtraScrollableControl58)
        Me.GroupControl23.Location = New System.Drawing.Point(159, 505)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(140, 90)
        Me.GroupControl23.TabIndex = 145
        Me.GroupControl23.Text = "Center Back"
        '
        'XtraScrollableControl58
        '
        Me.XtraScrollableControl58.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl58.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl58.Controls.Add(Me.optCbBack2)
        Me.XtraScrollableControl58.Controls.Add(Me.optCbBack1)
        Me.XtraScrollableControl58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl58.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl58.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl58.Name = "XtraScrollableControl58"
        Me.XtraScrollableControl58.Size = New System.Drawing.Size(136, 66)
        Me.XtraScrollableControl58.TabIndex = 0
        '
        'optCbBack2
        '
        Me.optCbBack2.Location = New System.Drawing.Point(10, 36)
        Me.optCbBack2.Name = "optCbBack2"
        Me.optCbBack2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCbBack2.Properties.Appearance.Options.UseFont = True
        Me.optCbBack2.Properties.Caption = "Shaped"
        Me.optCbBack2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCbBack2.Properties.RadioGroupIndex = 1
        Me.optCbBack2.Size = New System.Drawing.Size(105, 19)
        Me.optCbBack2.TabIndex = 1
        Me.optCbBack2.TabStop = False
        Me.optCbBack2.Tag = "2"
        '
        'optCbBack1
        '
        Me.optCbBack1.EditValue = True
        Me.optCbBack1.Location = New System.Drawing.Point(10, 11)
        Me.optCbBack1.Name = "optCbBack1"
        Me.optCbBack1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCbBack1.Properties.Appearance.Options.UseFont = True
        Me.optCbBack1.Properties.Caption = "Straight"
        Me.optCbBack1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCbBack1.Properties.RadioGroupIndex = 1
        Me.optCbBack1.Size = New System.Drawing.Size(105, 19)
        Me.optCbBack1.TabIndex = 0
        Me.optCbBack1.Tag = "1"
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl15.Location = New System.Drawing.Point(450, 469)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(140, 127)
        Me.GroupControl15.TabIndex = 143
        Me.GroupControl15.Text = "Panty Styleline"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts2)
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts1)
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts0)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(136, 103)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'optLDarts2
        '
        Me.optLDarts2.Enabled = False
        Me.optLDarts2.Location = New System.Drawing.Point(10, 63)
        Me.optLDarts2.Name = "optLDarts2"
        Me.optLDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts2.Properties.Appearance.Options.UseFont = True
        Me.optLDarts2.Properties.Caption = "Shirred"
        Me.optLDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts2.Properties.RadioGroupIndex = 1
        Me.optLDarts2.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts2.TabIndex = 2
        Me.optLDarts2.TabStop = False
        Me.optLDarts2.Tag = "2"
        '
        'optLDarts1
        '
        Me.optLDarts1.Enabled = False
        Me.optLDarts1.Location = New System.Drawing.Point(10, 38)
        Me.optLDarts1.Name = "optLDarts1"
        Me.optLDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts1.Properties.Appearance.Options.UseFont = True
        Me.optLDarts1.Properties.Caption = "Princess"
        Me.optLDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts1.Properties.RadioGroupIndex = 1
        Me.optLDarts1.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts1.TabIndex = 1
        Me.optLDarts1.TabStop = False
        Me.optLDarts1.Tag = "1"
        '
        'optLDarts0
        '
        Me.optLDarts0.EditValue = True
        Me.optLDarts0.Enabled = False
        Me.optLDarts0.Location = New System.Drawing.Point(10, 13)
        Me.optLDarts0.Name = "optLDarts0"
        Me.optLDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts0.Properties.Appearance.Options.UseFont = True
        Me.optLDarts0.Properties.Caption = "None"
        Me.optLDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts0.Properties.RadioGroupIndex = 1
        Me.optLDarts0.Size = New System.Drawing.Size(105, 19)
        Me.optLDarts0.TabIndex = 0
        Me.optLDarts0.Tag = "0"
        '
        'optLeotardLegCut6
        '
        Me.optLeotardLegCut6.Enabled = False
        Me.optLeotardLegCut6.Location = New System.Drawing.Point(485, 607)
        Me.optLeotardLegCut6.Name = "optLeotardLegCut6"
        Me.optLeotardLegCut6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegCut6.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegCut6.Properties.Caption = "Flounced"
        Me.optLeotardLegCut6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegCut6.Properties.RadioGroupIndex = 1
        Me.optLeotardLegCut6.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegCut6.TabIndex = 7
        Me.optLeotardLegCut6.TabStop = False
        Me.optLeotardLegCut6.Tag = "6"
        Me.optLeotardLegCut6.Visible = False
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.optHemSweep3)
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl11)
        Me.GroupControl9.Location = New System.Drawing.Point(10, 539)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(139, 90)
        Me.GroupControl9.TabIndex = 142
        Me.GroupControl9.Text = "Hem Sweep"
        '
        'optHemSweep3
        '
        Me.optHemSweep3.Location = New System.Drawing.Point(10, 94)
        Me.optHemSweep3.Name = "optHemSweep3"
        Me.optHemSweep3.Properties.Caption = "Tapered"
        Me.optHemSweep3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemSweep3.Properties.RadioGroupIndex = 1
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep3.TabIndex = 2
        Me.optHemSweep3.TabStop = False
        Me.optHemSweep3.Tag = "3"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl11.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(135, 66)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(7, 36)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(105, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(7, 11)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(105, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl23)
        Me.GroupControl7.Location = New System.Drawing.Point(450, 10)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(140, 227)
        Me.GroupControl7.TabIndex = 141
        Me.GroupControl7.Text = "Bodice Style"
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle7)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle6)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle5)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle4)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle3)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle2)
        Me.XtraScrollableControl23.Controls.Add(Me.optBodiceStyle1)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(136, 203)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'optBodiceStyle7
        '
        Me.optBodiceStyle7.Location = New System.Drawing.Point(10, 167)
        Me.optBodiceStyle7.Name = "optBodiceStyle7"
        Me.optBodiceStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle7.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle7.Properties.Caption = "Raglan"
        Me.optBodiceStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle7.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle7.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle7.TabIndex = 6
        Me.optBodiceStyle7.TabStop = False
        Me.optBodiceStyle7.Tag = "7"
        '
        'optBodiceStyle6
        '
        Me.optBodiceStyle6.Location = New System.Drawing.Point(10, 141)
        Me.optBodiceStyle6.Name = "optBodiceStyle6"
        Me.optBodiceStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle6.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle6.Properties.Caption = "Spaghetti Strap"
        Me.optBodiceStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle6.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle6.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle6.TabIndex = 6
        Me.optBodiceStyle6.TabStop = False
        Me.optBodiceStyle6.Tag = "6"
        '
        'optBodiceStyle5
        '
        Me.optBodiceStyle5.Location = New System.Drawing.Point(10, 115)
        Me.optBodiceStyle5.Name = "optBodiceStyle5"
        Me.optBodiceStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle5.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle5.Properties.Caption = "Ballerina"
        Me.optBodiceStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle5.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle5.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle5.TabIndex = 6
        Me.optBodiceStyle5.TabStop = False
        Me.optBodiceStyle5.Tag = "5"
        '
        'optBodiceStyle4
        '
        Me.optBodiceStyle4.Location = New System.Drawing.Point(10, 89)
        Me.optBodiceStyle4.Name = "optBodiceStyle4"
        Me.optBodiceStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle4.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle4.Properties.Caption = "One Shoulder"
        Me.optBodiceStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle4.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle4.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle4.TabIndex = 6
        Me.optBodiceStyle4.TabStop = False
        Me.optBodiceStyle4.Tag = "4"
        '
        'optBodiceStyle3
        '
        Me.optBodiceStyle3.Location = New System.Drawing.Point(10, 63)
        Me.optBodiceStyle3.Name = "optBodiceStyle3"
        Me.optBodiceStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle3.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle3.Properties.Caption = "Bandeau"
        Me.optBodiceStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle3.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle3.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle3.TabIndex = 6
        Me.optBodiceStyle3.TabStop = False
        Me.optBodiceStyle3.Tag = "3"
        '
        'optBodiceStyle2
        '
        Me.optBodiceStyle2.Location = New System.Drawing.Point(10, 37)
        Me.optBodiceStyle2.Name = "optBodiceStyle2"
        Me.optBodiceStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle2.Properties.Caption = "Halter"
        Me.optBodiceStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle2.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle2.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle2.TabIndex = 2
        Me.optBodiceStyle2.TabStop = False
        Me.optBodiceStyle2.Tag = "2"
        '
        'optBodiceStyle1
        '
        Me.optBodiceStyle1.EditValue = True
        Me.optBodiceStyle1.Location = New System.Drawing.Point(10, 12)
        Me.optBodiceStyle1.Name = "optBodiceStyle1"
        Me.optBodiceStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle1.Properties.Caption = "Classic"
        Me.optBodiceStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodiceStyle1.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle1.Size = New System.Drawing.Size(110, 19)
        Me.optBodiceStyle1.TabIndex = 1
        Me.optBodiceStyle1.Tag = "1"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl51)
        Me.GroupControl4.Location = New System.Drawing.Point(10, 638)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(139, 61)
        Me.GroupControl4.TabIndex = 138
        Me.GroupControl4.Text = "Waistline Casing"
        '
        'XtraScrollableControl51
        '
        Me.XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl51.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl51.Controls.Add(Me.chkCasing)
        Me.XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl51.Name = "XtraScrollableControl51"
        Me.XtraScrollableControl51.Size = New System.Drawing.Size(135, 37)
        Me.XtraScrollableControl51.TabIndex = 0
        '
        'chkCasing
        '
        Me.chkCasing.Location = New System.Drawing.Point(7, 9)
        Me.chkCasing.Name = "chkCasing"
        Me.chkCasing.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCasing.Properties.Appearance.Options.UseFont = True
        Me.chkCasing.Properties.Caption = "Casing"
        Me.chkCasing.Size = New System.Drawing.Size(86, 19)
        Me.chkCasing.TabIndex = 45
        '
        'grpBNeck
        '
        Me.grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBNeck.Appearance.Options.UseBackColor = True
        Me.grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNeck.AppearanceCaption.Options.UseFont = True
        Me.grpBNeck.Controls.Add(Me.optBNeck4)
        Me.grpBNeck.Controls.Add(Me.XtraScrollableControl4)
        Me.grpBNeck.Location = New System.Drawing.Point(309, 11)
        Me.grpBNeck.Name = "grpBNeck"
        Me.grpBNeck.Size = New System.Drawing.Size(132, 189)
        Me.grpBNeck.TabIndex = 11
        Me.grpBNeck.Text = "Back Neck"
        '
        'optBNeck4
        '
        Me.optBNeck4.Location = New System.Drawing.Point(139, 94)
        Me.optBNeck4.Name = "optBNeck4"
        Me.optBNeck4.Properties.Caption = "Boat"
        Me.optBNeck4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck4.Properties.RadioGroupIndex = 1
        Me.optBNeck4.Size = New System.Drawing.Size(68, 19)
        Me.optBNeck4.TabIndex = 12
        Me.optBNeck4.TabStop = False
        Me.optBNeck4.Tag = "4"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck7)
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck6)
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck5)
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck3)
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck2)
        Me.XtraScrollableControl4.Controls.Add(Me.optBNeck1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(128, 165)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optBNeck7
        '
        Me.optBNeck7.Location = New System.Drawing.Point(10, 135)
        Me.optBNeck7.Name = "optBNeck7"
        Me.optBNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck7.Properties.Appearance.Options.UseFont = True
        Me.optBNeck7.Properties.Caption = "Racing"
        Me.optBNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck7.Properties.RadioGroupIndex = 1
        Me.optBNeck7.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck7.TabIndex = 9
        Me.optBNeck7.TabStop = False
        Me.optBNeck7.Tag = "7"
        '
        'optBNeck6
        '
        Me.optBNeck6.Location = New System.Drawing.Point(10, 110)
        Me.optBNeck6.Name = "optBNeck6"
        Me.optBNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck6.Properties.Appearance.Options.UseFont = True
        Me.optBNeck6.Properties.Caption = "Square"
        Me.optBNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck6.Properties.RadioGroupIndex = 1
        Me.optBNeck6.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck6.TabIndex = 7
        Me.optBNeck6.TabStop = False
        Me.optBNeck6.Tag = "6"
        '
        'optBNeck5
        '
        Me.optBNeck5.Location = New System.Drawing.Point(10, 85)
        Me.optBNeck5.Name = "optBNeck5"
        Me.optBNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck5.Properties.Appearance.Options.UseFont = True
        Me.optBNeck5.Properties.Caption = "Curved Vee"
        Me.optBNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck5.Properties.RadioGroupIndex = 1
        Me.optBNeck5.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck5.TabIndex = 6
        Me.optBNeck5.TabStop = False
        Me.optBNeck5.Tag = "5"
        '
        'optBNeck3
        '
        Me.optBNeck3.Location = New System.Drawing.Point(10, 60)
        Me.optBNeck3.Name = "optBNeck3"
        Me.optBNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck3.Properties.Appearance.Options.UseFont = True
        Me.optBNeck3.Properties.Caption = "Straight Vee"
        Me.optBNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck3.Properties.RadioGroupIndex = 1
        Me.optBNeck3.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck3.TabIndex = 2
        Me.optBNeck3.TabStop = False
        Me.optBNeck3.Tag = "3"
        '
        'optBNeck2
        '
        Me.optBNeck2.Location = New System.Drawing.Point(10, 35)
        Me.optBNeck2.Name = "optBNeck2"
        Me.optBNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck2.Properties.Appearance.Options.UseFont = True
        Me.optBNeck2.Properties.Caption = "Scoop"
        Me.optBNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck2.Properties.RadioGroupIndex = 1
        Me.optBNeck2.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck2.TabIndex = 1
        Me.optBNeck2.TabStop = False
        Me.optBNeck2.Tag = "2"
        '
        'optBNeck1
        '
        Me.optBNeck1.EditValue = True
        Me.optBNeck1.Location = New System.Drawing.Point(10, 10)
        Me.optBNeck1.Name = "optBNeck1"
        Me.optBNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck1.Properties.Appearance.Options.UseFont = True
        Me.optBNeck1.Properties.Caption = "Jewel"
        Me.optBNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck1.Properties.RadioGroupIndex = 1
        Me.optBNeck1.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck1.TabIndex = 0
        Me.optBNeck1.Tag = "1"
        '
        'GroupControl41
        '
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
        Me.GroupControl41.Location = New System.Drawing.Point(159, 609)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(140, 90)
        Me.GroupControl41.TabIndex = 37
        Me.GroupControl41.Text = "Hem Shape"
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape2)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(136, 66)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'optHemShape2
        '
        Me.optHemShape2.Location = New System.Drawing.Point(8, 36)
        Me.optHemShape2.Name = "optHemShape2"
        Me.optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape2.Properties.Appearance.Options.UseFont = True
        Me.optHemShape2.Properties.Caption = "Curved"
        Me.optHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape2.Properties.RadioGroupIndex = 1
        Me.optHemShape2.Size = New System.Drawing.Size(105, 19)
        Me.optHemShape2.TabIndex = 1
        Me.optHemShape2.TabStop = False
        Me.optHemShape2.Tag = "2"
        '
        'optHemShape1
        '
        Me.optHemShape1.EditValue = True
        Me.optHemShape1.Location = New System.Drawing.Point(8, 11)
        Me.optHemShape1.Name = "optHemShape1"
        Me.optHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape1.Properties.Appearance.Options.UseFont = True
        Me.optHemShape1.Properties.Caption = "Straight"
        Me.optHemShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape1.Properties.RadioGroupIndex = 1
        Me.optHemShape1.Size = New System.Drawing.Size(105, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.XtraScrollableControl3)
        Me.grpFNeck.Location = New System.Drawing.Point(159, 11)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(140, 480)
        Me.grpFNeck.TabIndex = 136
        Me.grpFNeck.Text = "Front Neck"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck35)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck2)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck12)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck16)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck15)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck11)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck10)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck17)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck14)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck13)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck7)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck6)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck5)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck9)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck8)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck4)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck3)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(136, 456)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optFNeck35
        '
        Me.optFNeck35.Location = New System.Drawing.Point(10, 427)
        Me.optFNeck35.Name = "optFNeck35"
        Me.optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck35.Properties.Appearance.Options.UseFont = True
        Me.optFNeck35.Properties.Caption = "Sally"
        Me.optFNeck35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck35.Properties.RadioGroupIndex = 1
        Me.optFNeck35.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck35.TabIndex = 27
        Me.optFNeck35.TabStop = False
        Me.optFNeck35.Tag = "35"
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(11, 34)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Jeweled Vee"
        Me.optFNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck2.TabIndex = 26
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
    End Sub

End Class
