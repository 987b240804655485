Partial Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl1.Location = New System.Drawing.Point(366, 413)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(146, 120)
        Me.GroupControl1.TabIndex = 132
        Me.GroupControl1.Text = "Styleline"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBraStyleline1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBraStyleline2)
        Me.XtraScrollableControl9.Controls.Add(Me.optBraStyleline3)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(142, 98)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optBraStyleline1
        '
        Me.optBraStyleline1.EditValue = True
        Me.optBraStyleline1.Enabled = False
        Me.optBraStyleline1.Location = New System.Drawing.Point(10, 13)
        Me.optBraStyleline1.Name = "optBraStyleline1"
        Me.optBraStyleline1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraStyleline1.Properties.Appearance.Options.UseFont = True
        Me.optBraStyleline1.Properties.Caption = "Straight"
        Me.optBraStyleline1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraStyleline1.Properties.RadioGroupIndex = 1
        Me.optBraStyleline1.Size = New System.Drawing.Size(115, 19)
        Me.optBraStyleline1.TabIndex = 1
        Me.optBraStyleline1.Tag = "1"
        '
        'optBraStyleline2
        '
        Me.optBraStyleline2.Enabled = False
        Me.optBraStyleline2.Location = New System.Drawing.Point(10, 39)
        Me.optBraStyleline2.Name = "optBraStyleline2"
        Me.optBraStyleline2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraStyleline2.Properties.Appearance.Options.UseFont = True
        Me.optBraStyleline2.Properties.Caption = "Vee Front"
        Me.optBraStyleline2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraStyleline2.Properties.RadioGroupIndex = 1
        Me.optBraStyleline2.Size = New System.Drawing.Size(115, 19)
        Me.optBraStyleline2.TabIndex = 2
        Me.optBraStyleline2.TabStop = False
        Me.optBraStyleline2.Tag = "2"
        '
        'optBraStyleline3
        '
        Me.optBraStyleline3.Enabled = False
        Me.optBraStyleline3.Location = New System.Drawing.Point(10, 66)
        Me.optBraStyleline3.Name = "optBraStyleline3"
        Me.optBraStyleline3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraStyleline3.Properties.Appearance.Options.UseFont = True
        Me.optBraStyleline3.Properties.Caption = "Bra Top"
        Me.optBraStyleline3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraStyleline3.Properties.RadioGroupIndex = 1
        Me.optBraStyleline3.Size = New System.Drawing.Size(115, 19)
        Me.optBraStyleline3.TabIndex = 6
        Me.optBraStyleline3.TabStop = False
        Me.optBraStyleline3.Tag = "3"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl52)
        Me.GroupControl12.Location = New System.Drawing.Point(189, 341)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(166, 90)
        Me.GroupControl12.TabIndex = 131
        Me.GroupControl12.Text = "Bra Back Style"
        '
        'XtraScrollableControl52
        '
        Me.XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl52.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl52.Controls.Add(Me.optBraBack2)
        Me.XtraScrollableControl52.Controls.Add(Me.optBraBack1)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
        Me.XtraScrollableControl52.Size = New System.Drawing.Size(162, 68)
        Me.XtraScrollableControl52.TabIndex = 0
        '
        'optBraBack2
        '
        Me.optBraBack2.Location = New System.Drawing.Point(10, 38)
        Me.optBraBack2.Name = "optBraBack2"
        Me.optBraBack2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraBack2.Properties.Appearance.Options.UseFont = True
        Me.optBraBack2.Properties.Caption = "Straight"
        Me.optBraBack2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraBack2.Properties.RadioGroupIndex = 1
        Me.optBraBack2.Size = New System.Drawing.Size(125, 19)
        Me.optBraBack2.TabIndex = 1
        Me.optBraBack2.TabStop = False
        Me.optBraBack2.Tag = "3"
        '
        'optBraBack1
        '
        Me.optBraBack1.EditValue = True
        Me.optBraBack1.Location = New System.Drawing.Point(10, 12)
        Me.optBraBack1.Name = "optBraBack1"
        Me.optBraBack1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraBack1.Properties.Appearance.Options.UseFont = True
        Me.optBraBack1.Properties.Caption = "Scoop"
        Me.optBraBack1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraBack1.Properties.RadioGroupIndex = 1
        Me.optBraBack1.Size = New System.Drawing.Size(125, 19)
        Me.optBraBack1.TabIndex = 0
        Me.optBraBack1.Tag = "1"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl10)
        Me.GroupControl10.Location = New System.Drawing.Point(189, 240)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(166, 90)
        Me.GroupControl10.TabIndex = 130
        Me.GroupControl10.Text = "Bra Cup Seamline"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optBraSeam2)
        Me.XtraScrollableControl10.Controls.Add(Me.optBraSeam1)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(162, 68)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optBraSeam2
        '
        Me.optBraSeam2.Location = New System.Drawing.Point(10, 37)
        Me.optBraSeam2.Name = "optBraSeam2"
        Me.optBraSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraSeam2.Properties.Appearance.Options.UseFont = True
        Me.optBraSeam2.Properties.Caption = "Diagonal Cut"
        Me.optBraSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraSeam2.Properties.RadioGroupIndex = 1
        Me.optBraSeam2.Size = New System.Drawing.Size(125, 19)
        Me.optBraSeam2.TabIndex = 1
        Me.optBraSeam2.TabStop = False
        Me.optBraSeam2.Tag = "2"
        '
        'optBraSeam1
        '
        Me.optBraSeam1.EditValue = True
        Me.optBraSeam1.Location = New System.Drawing.Point(10, 11)
        Me.optBraSeam1.Name = "optBraSeam1"
        Me.optBraSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraSeam1.Properties.Appearance.Options.UseFont = True
        Me.optBraSeam1.Properties.Caption = "Horizontal Cut"
        Me.optBraSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraSeam1.Properties.RadioGroupIndex = 1
        Me.optBraSeam1.Size = New System.Drawing.Size(125, 19)
        Me.optBraSeam1.TabIndex = 0
        Me.optBraSeam1.Tag = "1"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl9.Location = New System.Drawing.Point(189, 140)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(166, 90)
        Me.GroupControl9.TabIndex = 129
        Me.GroupControl9.Text = "Num Cup Seams"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optNumCupSeams2)
        Me.XtraScrollableControl3.Controls.Add(Me.optNumCupSeams1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(162, 68)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optNumCupSeams2
        '
        Me.optNumCupSeams2.Location = New System.Drawing.Point(10, 36)
        Me.optNumCupSeams2.Name = "optNumCupSeams2"
        Me.optNumCupSeams2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumCupSeams2.Properties.Appearance.Options.UseFont = True
        Me.optNumCupSeams2.Properties.Caption = "Three Piece Cup"
        Me.optNumCupSeams2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optNumCupSeams2.Properties.RadioGroupIndex = 1
        Me.optNumCupSeams2.Size = New System.Drawing.Size(125, 19)
        Me.optNumCupSeams2.TabIndex = 1
        Me.optNumCupSeams2.TabStop = False
        Me.optNumCupSeams2.Tag = "2"
        '
        'optNumCupSeams1
        '
        Me.optNumCupSeams1.EditValue = True
        Me.optNumCupSeams1.Location = New System.Drawing.Point(10, 11)
        Me.optNumCupSeams1.Name = "optNumCupSeams1"
        Me.optNumCupSeams1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNumCupSeams1.Properties.Appearance.Options.UseFont = True
        Me.optNumCupSeams1.Properties.Caption = "Two Piece Cup"
        Me.optNumCupSeams1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optNumCupSeams1.Properties.RadioGroupIndex = 1
        Me.optNumCupSeams1.Size = New System.Drawing.Size(125, 19)
        Me.optNumCupSeams1.TabIndex = 0
        Me.optNumCupSeams1.Tag = "1"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl7)
        Me.GroupControl6.Location = New System.Drawing.Point(366, 13)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(147, 175)
        Me.GroupControl6.TabIndex = 128
        Me.GroupControl6.Text = "Bra Cup Shape"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape0)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape1)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape2)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape3)
        Me.XtraScrollableControl7.Controls.Add(Me.optBraShape4)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(143, 153)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'optBraShape0
        '
        Me.optBraShape0.Location = New System.Drawing.Point(10, 114)
        Me.optBraShape0.Name = "optBraShape0"
        Me.optBraShape0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape0.Properties.Appearance.Options.UseFont = True
        Me.optBraShape0.Properties.Caption = "Minimizer"
        Me.optBraShape0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraShape0.Properties.RadioGroupIndex = 1
        Me.optBraShape0.Size = New System.Drawing.Size(115, 19)
        Me.optBraShape0.TabIndex = 4
        Me.optBraShape0.TabStop = False
        Me.optBraShape0.Tag = "0"
        '
        'optBraShape1
        '
        Me.optBraShape1.Location = New System.Drawing.Point(10, 89)
        Me.optBraShape1.Name = "optBraShape1"
        Me.optBraShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape1.Properties.Appearance.Options.UseFont = True
        Me.optBraShape1.Properties.Caption = "Flat"
        Me.optBraShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraShape1.Properties.RadioGroupIndex = 1
        Me.optBraShape1.Size = New System.Drawing.Size(115, 19)
        Me.optBraShape1.TabIndex = 4
        Me.optBraShape1.TabStop = False
        Me.optBraShape1.Tag = "1"
        '
        'optBraShape2
        '
        Me.optBraShape2.Location = New System.Drawing.Point(10, 64)
        Me.optBraShape2.Name = "optBraShape2"
        Me.optBraShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape2.Properties.Appearance.Options.UseFont = True
        Me.optBraShape2.Properties.Caption = "Oval"
        Me.optBraShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraShape2.Properties.RadioGroupIndex = 1
        Me.optBraShape2.Size = New System.Drawing.Size(115, 19)
        Me.optBraShape2.TabIndex = 4
        Me.optBraShape2.TabStop = False
        Me.optBraShape2.Tag = "2"
        '
        'optBraShape3
        '
        Me.optBraShape3.Location = New System.Drawing.Point(10, 39)
        Me.optBraShape3.Name = "optBraShape3"
        Me.optBraShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape3.Properties.Appearance.Options.UseFont = True
        Me.optBraShape3.Properties.Caption = "Round"
        Me.optBraShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraShape3.Properties.RadioGroupIndex = 1
        Me.optBraShape3.Size = New System.Drawing.Size(115, 19)
        Me.optBraShape3.TabIndex = 4
        Me.optBraShape3.TabStop = False
        Me.optBraShape3.Tag = "3"
        '
        'optBraShape4
        '
        Me.optBraShape4.EditValue = True
        Me.optBraShape4.Location = New System.Drawing.Point(10, 14)
        Me.optBraShape4.Name = "optBraShape4"
        Me.optBraShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBraShape4.Properties.Appearance.Options.UseFont = True
        Me.optBraShape4.Properties.Caption = "Roundest"
        Me.optBraShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBraShape4.Properties.RadioGroupIndex = 1
        Me.optBraShape4.Size = New System.Drawing.Size(115, 19)
        Me.optBraShape4.TabIndex = 3
        Me.optBraShape4.Tag = "4"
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
        Me.grpStyle.Size = New System.Drawing.Size(168, 552)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(164, 530)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(9, 319)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Corset Stay 1"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(144, 19)
        Me.optStyle20.TabIndex = 141
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(9, 394)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "16th Early Corset 2"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(144, 19)
        Me.optStyle21.TabIndex = 140
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "15"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(9, 369)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "16th Early Corset 1"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(144, 19)
        Me.optStyle15.TabIndex = 140
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(9, 494)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "18th Corset"
        Me.optStyle19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(144, 19)
        Me.optStyle19.TabIndex = 144
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(9, 444)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "17th Corset 1"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(144, 19)
        Me.optStyle17.TabIndex = 142
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(9, 419)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "16th Late Corset"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(144, 19)
        Me.optStyle16.TabIndex = 139
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(9, 344)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Corset Stay 2"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(144, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(9, 469)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "17th Corset 2"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(144, 19)
        Me.optStyle18.TabIndex = 145
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(15, 256)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl6.TabIndex = 138
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(15, 194)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl5.TabIndex = 138
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(9, 228)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Body Shaper"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(144, 19)
        Me.optStyle12.TabIndex = 9
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(9, 203)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Teddy"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(144, 19)
        Me.optStyle11.TabIndex = 9
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(9, 294)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Waist Cincher"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(144, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(9, 114)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Seamless Bra"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(144, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(9, 89)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Longline Bra"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(144, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(9, 269)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Paneled Corset"
        Me.optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(144, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(9, 164)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Decollete"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(144, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(9, 139)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Pasties"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(144, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(9, 64)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Full Coverage Bra"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(144, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(9, 39)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Unwired Bra"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(144, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(9, 14)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Underwire Bra"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(144, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'grpBNeck
        '
        Me.grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBNeck.Appearance.Options.UseBackColor = True
        Me.grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNeck.AppearanceCaption.Options.UseFont = True
        Me.grpBNeck.Controls.Add(Me.XtraScrollableControl4)
        Me.grpBNeck.Controls.Add(Me.optBNeck8)
        Me.grpBNeck.Controls.Add(Me.optBNeck9)
        Me.grpBNeck.Location = New System.Drawing.Point(189, 443)
        Me.grpBNeck.Name = "grpBNeck"
        Me.grpBNeck.Size = New System.Drawing.Size(166, 90)
        Me.grpBNeck.TabIndex = 12
        Me.grpBNeck.Text = "Lower Bra Band"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optLowerBraBand2)
        Me.XtraScrollableControl4.Controls.Add(Me.optLowerBraBand1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(162, 68)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optLowerBraBand2
        '
        Me.optLowerBraBand2.Location = New System.Drawing.Point(10, 37)
        Me.optLowerBraBand2.Name = "optLowerBraBand2"
        Me.optLowerBraBand2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLowerBraBand2.Properties.Appearance.Options.UseFont = True
        Me.optLowerBraBand2.Properties.Caption = "Partial Band"
        Me.optLowerBraBand2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optLowerBraBand2.Properties.RadioGroupIndex = 1
        Me.optLowerBraBand2.Size = New System.Drawing.Size(125, 19)
        Me.optLowerBraBand2.TabIndex = 1
        Me.optLowerBraBand2.TabStop = False
        Me.optLowerBraBand2.Tag = "2"
        '
        'optLowerBraBand1
        '
        Me.optLowerBraBand1.EditValue = True
        Me.optLowerBraBand1.Location = New System.Drawing.Point(10, 11)
        Me.optLowerBraBand1.Name = "optLowerBraBand1"
        Me.optLowerBraBand1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLowerBraBand1.Properties.Appearance.Options.UseFont = True
        Me.optLowerBraBand1.Properties.Caption = "Full Band"
        Me.optLowerBraBand1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optLowerBraBand1.Properties.RadioGroupIndex = 1
        Me.optLowerBraBand1.Size = New System.Drawing.Size(125, 19)
        Me.optLowerBraBand1.TabIndex = 0
        Me.optLowerBraBand1.Tag = "1"
        '
        'optBNeck8
        '
        Me.optBNeck8.Location = New System.Drawing.Point(8, 217)
        Me.optBNeck8.Name = "optBNeck8"
        Me.optBNeck8.Properties.Caption = "Cowl"
        Me.optBNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBNeck8.Properties.RadioGroupIndex = 1
        Me.optBNeck8.Size = New System.Drawing.Size(71, 19)
        Me.optBNeck8.TabIndex = 3
        Me.optBNeck8.TabStop = False
        Me.optBNeck8.Tag = "8"
        Me.optBNeck8.Visible = False
        '
        'optBNeck9
        '
        Me.optBNeck9.Location = New System.Drawing.Point(8, 237)
        Me.optBNeck9.Name = "optBNeck9"
        Me.optBNeck9.Properties.Caption = "Pleated Cowl"
        Me.optBNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optBNeck9.Properties.RadioGroupIndex = 1
        Me.optBNeck9.Size = New System.Drawing.Size(105, 19)
        Me.optBNeck9.TabIndex = 4
        Me.optBNeck9.TabStop = False
        Me.optBNeck9.Tag = "9"
        Me.optBNeck9.Visible = False
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl54)
        Me.GroupControl8.Location = New System.Drawing.Point(189, 13)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(166, 107)
        Me.GroupControl8.TabIndex = 13
        Me.GroupControl8.Text = "Upper Cup Style"
        '
        'XtraScrollableControl54
        '
        Me.XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl54.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl54.Controls.Add(Me.optUpperCup3)
        Me.XtraScrollableControl54.Controls.Add(Me.optUpperCup2)
        Me.XtraScrollableControl54.Controls.Add(Me.optUpperCup1)
        Me.XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl54.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl54.Name = "XtraScrollableControl54"
        Me.XtraScrollableControl54.Size = New System.Drawing.Size(162, 85)
        Me.XtraScrollableControl54.TabIndex = 0
        '
        'optUpperCup3
        '
        Me.optUpperCup3.Location = New System.Drawing.Point(10, 57)
        Me.optUpperCup3.Name = "optUpperCup3"
        Me.optUpperCup3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUpperCup3.Properties.Appearance.Options.UseFont = True
        Me.optUpperCup3.Properties.Caption = "Demi Cup"
        Me.optUpperCup3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.optUpperCup3.Properties.RadioGroupIndex = 1
    End Sub

End Class
