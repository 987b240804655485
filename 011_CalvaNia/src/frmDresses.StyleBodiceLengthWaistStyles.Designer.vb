Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        optKimonoStyle2.Properties.Caption = "Squared"
        optKimonoStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle2.Properties.RadioGroupIndex = 1
        optKimonoStyle2.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle2.TabIndex = 1
        optKimonoStyle2.TabStop = False
        optKimonoStyle2.Tag = "2"
        optKimonoStyle1.EditValue = True
        optKimonoStyle1.Enabled = False
        optKimonoStyle1.Location = New System.Drawing.Point(12, 11)
        optKimonoStyle1.Name = "optKimonoStyle1"
        optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        optKimonoStyle1.Properties.Caption = "Rounded"
        optKimonoStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle1.Properties.RadioGroupIndex = 1
        optKimonoStyle1.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle1.TabIndex = 0
        optKimonoStyle1.Tag = "1"
        grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        grpSideseam.Appearance.Options.UseBackColor = True
        grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSideseam.AppearanceCaption.Options.UseFont = True
        grpSideseam.Controls.Add(XtraScrollableControl6)
        grpSideseam.Location = New System.Drawing.Point(445, 528)
        grpSideseam.Name = "grpSideseam"
        grpSideseam.Size = New System.Drawing.Size(135, 86)
        grpSideseam.TabIndex = 45
        grpSideseam.Text = "Waist Fit"
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(optWaistFit2)
        XtraScrollableControl6.Controls.Add(optWaistFit1)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(131, 62)
        XtraScrollableControl6.TabIndex = 0
        optWaistFit2.Location = New System.Drawing.Point(9, 35)
        optWaistFit2.Name = "optWaistFit2"
        optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit2.Properties.Appearance.Options.UseFont = True
        optWaistFit2.Properties.Caption = "Unfitted"
        optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit2.Properties.RadioGroupIndex = 1
        optWaistFit2.Size = New System.Drawing.Size(75, 19)
        optWaistFit2.TabIndex = 1
        optWaistFit2.TabStop = False
        optWaistFit2.Tag = "2"
        optWaistFit1.EditValue = True
        optWaistFit1.Location = New System.Drawing.Point(10, 10)
        optWaistFit1.Name = "optWaistFit1"
        optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit1.Properties.Appearance.Options.UseFont = True
        optWaistFit1.Properties.Caption = "Fitted"
        optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit1.Properties.RadioGroupIndex = 1
        optWaistFit1.Size = New System.Drawing.Size(75, 19)
        optWaistFit1.TabIndex = 0
        optWaistFit1.Tag = "1"
        grpStyle.Appearance.BackColor = System.Drawing.Color.White
        grpStyle.Appearance.Options.UseBackColor = True
        grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpStyle.AppearanceCaption.Options.UseFont = True
        grpStyle.Controls.Add(XtraScrollableControl2)
        grpStyle.Location = New System.Drawing.Point(10, 11)
        grpStyle.Name = "grpStyle"
        grpStyle.Size = New System.Drawing.Size(145, 566)
        grpStyle.TabIndex = 0
        grpStyle.Text = "Style"
        XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl2.Appearance.Options.UseBackColor = True
        XtraScrollableControl2.Controls.Add(optStyle16)
        XtraScrollableControl2.Controls.Add(optStyle17)
        XtraScrollableControl2.Controls.Add(optStyle20)
        XtraScrollableControl2.Controls.Add(optStyle19)
        XtraScrollableControl2.Controls.Add(optStyle18)
        XtraScrollableControl2.Controls.Add(optStyle14)
        XtraScrollableControl2.Controls.Add(optStyle12)
        XtraScrollableControl2.Controls.Add(optStyle11)
        XtraScrollableControl2.Controls.Add(optStyle10)
        XtraScrollableControl2.Controls.Add(optStyle6)
        XtraScrollableControl2.Controls.Add(optStyle15)
        XtraScrollableControl2.Controls.Add(optStyle13)
        XtraScrollableControl2.Controls.Add(optStyle5)
        XtraScrollableControl2.Controls.Add(optStyle4)
        XtraScrollableControl2.Controls.Add(optStyle9)
        XtraScrollableControl2.Controls.Add(optStyle8)
        XtraScrollableControl2.Controls.Add(optStyle7)
        XtraScrollableControl2.Controls.Add(optStyle3)
        XtraScrollableControl2.Controls.Add(optStyle21)
        XtraScrollableControl2.Controls.Add(optStyle2)
        XtraScrollableControl2.Controls.Add(optStyle1)
        XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl2.Name = "XtraScrollableControl2"
        XtraScrollableControl2.Size = New System.Drawing.Size(141, 542)
        XtraScrollableControl2.TabIndex = 0
        optStyle16.Location = New System.Drawing.Point(10, 437)
        optStyle16.Name = "optStyle16"
        optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle16.Properties.Appearance.Options.UseFont = True
        optStyle16.Properties.Caption = "One Shoulder"
        optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle16.Properties.RadioGroupIndex = 1
        optStyle16.Size = New System.Drawing.Size(105, 19)
        optStyle16.TabIndex = 20
        optStyle16.TabStop = False
        optStyle16.Tag = "16"
        optStyle17.Location = New System.Drawing.Point(10, 112)
        optStyle17.Name = "optStyle17"
        optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle17.Properties.Appearance.Options.UseFont = True
        optStyle17.Properties.Caption = "Wrap Dress"
        optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle17.Properties.RadioGroupIndex = 1
        optStyle17.Size = New System.Drawing.Size(120, 19)
        optStyle17.TabIndex = 21
        optStyle17.TabStop = False
        optStyle17.Tag = "17"
        optStyle20.Location = New System.Drawing.Point(10, 387)
        optStyle20.Name = "optStyle20"
        optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle20.Properties.Appearance.Options.UseFont = True
        optStyle20.Properties.Caption = "Twist"
        optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle20.Properties.RadioGroupIndex = 1
        optStyle20.Size = New System.Drawing.Size(104, 19)
        optStyle20.TabIndex = 18
        optStyle20.TabStop = False
        optStyle20.Tag = "20"
        optStyle19.Location = New System.Drawing.Point(11, 362)
        optStyle19.Name = "optStyle19"
        optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle19.Properties.Appearance.Options.UseFont = True
        optStyle19.Properties.Caption = "Criss Cross"
        optStyle19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle19.Properties.RadioGroupIndex = 1
        optStyle19.Size = New System.Drawing.Size(104, 19)
        optStyle19.TabIndex = 18
        optStyle19.TabStop = False
        optStyle19.Tag = "19"
        optStyle18.Location = New System.Drawing.Point(10, 337)
        optStyle18.Name = "optStyle18"
        optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle18.Properties.Appearance.Options.UseFont = True
        optStyle18.Properties.Caption = "Victorian"
        optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle18.Properties.RadioGroupIndex = 1
        optStyle18.Size = New System.Drawing.Size(104, 19)
        optStyle18.TabIndex = 17
        optStyle18.TabStop = False
        optStyle18.Tag = "18"
        optStyle14.Location = New System.Drawing.Point(10, 412)
        optStyle14.Name = "optStyle14"
        optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle14.Properties.Appearance.Options.UseFont = True
        optStyle14.Properties.Caption = "Strapless"
        optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle14.Properties.RadioGroupIndex = 1
        optStyle14.Size = New System.Drawing.Size(83, 19)
        optStyle14.TabIndex = 16
        optStyle14.TabStop = False
        optStyle14.Tag = "14"
        optStyle12.Location = New System.Drawing.Point(10, 312)
        optStyle12.Name = "optStyle12"
        optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle12.Properties.Appearance.Options.UseFont = True
        optStyle12.Properties.Caption = "Bib Top"
        optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle12.Properties.RadioGroupIndex = 1
        optStyle12.Size = New System.Drawing.Size(105, 19)
        optStyle12.TabIndex = 14
        optStyle12.TabStop = False
        optStyle12.Tag = "12"
        optStyle11.Location = New System.Drawing.Point(10, 287)
        optStyle11.Name = "optStyle11"
        optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle11.Properties.Appearance.Options.UseFont = True
        optStyle11.Properties.Caption = "Tie Top"
        optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle11.Properties.RadioGroupIndex = 1
        optStyle11.Size = New System.Drawing.Size(105, 19)
        optStyle11.TabIndex = 10
        optStyle11.TabStop = False
        optStyle11.Tag = "11"
        optStyle10.Location = New System.Drawing.Point(10, 262)
        optStyle10.Name = "optStyle10"
        optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle10.Properties.Appearance.Options.UseFont = True
        optStyle10.Properties.Caption = "Kimono"
        optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle10.Properties.RadioGroupIndex = 1
        optStyle10.Size = New System.Drawing.Size(105, 19)
        optStyle10.TabIndex = 9
        optStyle10.TabStop = False
        optStyle10.Tag = "10"
        optStyle6.Location = New System.Drawing.Point(10, 162)
        optStyle6.Name = "optStyle6"
        optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle6.Properties.Appearance.Options.UseFont = True
        optStyle6.Properties.Caption = "Sundress"
        optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle6.Properties.RadioGroupIndex = 1
        optStyle6.Size = New System.Drawing.Size(105, 19)
        optStyle6.TabIndex = 8
        optStyle6.TabStop = False
        optStyle6.Tag = "6"
        optStyle15.Location = New System.Drawing.Point(10, 462)
        optStyle15.Name = "optStyle15"
        optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle15.Properties.Appearance.Options.UseFont = True
        optStyle15.Properties.Caption = "Off Shoulder"
        optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle15.Properties.RadioGroupIndex = 1
        optStyle15.Size = New System.Drawing.Size(105, 19)
        optStyle15.TabIndex = 19
        optStyle15.TabStop = False
        optStyle15.Tag = "15"
        optStyle13.Location = New System.Drawing.Point(10, 487)
        optStyle13.Name = "optStyle13"
        optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle13.Properties.Appearance.Options.UseFont = True
        optStyle13.Properties.Caption = "Strapped"
        optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle13.Properties.RadioGroupIndex = 1
        optStyle13.Size = New System.Drawing.Size(83, 19)
        optStyle13.TabIndex = 15
        optStyle13.TabStop = False
        optStyle13.Tag = "13"
        optStyle5.Location = New System.Drawing.Point(10, 137)
        optStyle5.Name = "optStyle5"
        optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle5.Properties.Appearance.Options.UseFont = True
        optStyle5.Properties.Caption = "Jumper"
        optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle5.Properties.RadioGroupIndex = 1
        optStyle5.Size = New System.Drawing.Size(105, 19)
        optStyle5.TabIndex = 7
        optStyle5.TabStop = False
        optStyle5.Tag = "5"
        optStyle4.Location = New System.Drawing.Point(10, 87)
        optStyle4.Name = "optStyle4"
        optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle4.Properties.Appearance.Options.UseFont = True
        optStyle4.Properties.Caption = "Yoked"
        optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle4.Properties.RadioGroupIndex = 1
        optStyle4.Size = New System.Drawing.Size(105, 19)
        optStyle4.TabIndex = 6
        optStyle4.TabStop = False
        optStyle4.Tag = "4"
        optStyle9.Location = New System.Drawing.Point(10, 237)
        optStyle9.Name = "optStyle9"
        optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle9.Properties.Appearance.Options.UseFont = True
        optStyle9.Properties.Caption = "Raglan"
        optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle9.Properties.RadioGroupIndex = 1
        optStyle9.Size = New System.Drawing.Size(105, 19)
        optStyle9.TabIndex = 5
        optStyle9.TabStop = False
        optStyle9.Tag = "9"
        optStyle8.Location = New System.Drawing.Point(10, 212)
        optStyle8.Name = "optStyle8"
        optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle8.Properties.Appearance.Options.UseFont = True
        optStyle8.Properties.Caption = "Dolman"
        optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle8.Properties.RadioGroupIndex = 1
        optStyle8.Size = New System.Drawing.Size(105, 19)
        optStyle8.TabIndex = 4
        optStyle8.TabStop = False
        optStyle8.Tag = "8"
        optStyle7.Location = New System.Drawing.Point(10, 187)
        optStyle7.Name = "optStyle7"
        optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle7.Properties.Appearance.Options.UseFont = True
        optStyle7.Properties.Caption = "Halter"
        optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle7.Properties.RadioGroupIndex = 1
        optStyle7.Size = New System.Drawing.Size(105, 19)
        optStyle7.TabIndex = 3
        optStyle7.TabStop = False
        optStyle7.Tag = "7"
        optStyle3.Location = New System.Drawing.Point(10, 62)
        optStyle3.Name = "optStyle3"
        optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle3.Properties.Appearance.Options.UseFont = True
        optStyle3.Properties.Caption = "Sleeveless"
        optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle3.Properties.RadioGroupIndex = 1
        optStyle3.Size = New System.Drawing.Size(105, 19)
        optStyle3.TabIndex = 2
        optStyle3.TabStop = False
        optStyle3.Tag = "3"
        optStyle21.Location = New System.Drawing.Point(11, 512)
        optStyle21.Name = "optStyle21"
        optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle21.Properties.Appearance.Options.UseFont = True
        optStyle21.Properties.Caption = "Asian"
        optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle21.Properties.RadioGroupIndex = 1
        optStyle21.Size = New System.Drawing.Size(120, 19)
        optStyle21.TabIndex = 1
        optStyle21.TabStop = False
        optStyle21.Tag = "21"
        optStyle2.Location = New System.Drawing.Point(10, 37)
        optStyle2.Name = "optStyle2"
        optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle2.Properties.Appearance.Options.UseFont = True
        optStyle2.Properties.Caption = "Tee Shirt"
        optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle2.Properties.RadioGroupIndex = 1
        optStyle2.Size = New System.Drawing.Size(105, 19)
        optStyle2.TabIndex = 1
        optStyle2.TabStop = False
        optStyle2.Tag = "2"
        optStyle1.EditValue = True
        optStyle1.Location = New System.Drawing.Point(10, 12)
        optStyle1.Name = "optStyle1"
        optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyle1.Properties.Appearance.Options.UseFont = True
        optStyle1.Properties.Caption = "Classic"
        optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyle1.Properties.RadioGroupIndex = 1
        optStyle1.Size = New System.Drawing.Size(105, 19)
        optStyle1.TabIndex = 0
        optStyle1.Tag = "1"
        GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        GroupControl9.Appearance.Options.UseBackColor = True
        GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl9.AppearanceCaption.Options.UseFont = True
        GroupControl9.Controls.Add(XtraScrollableControl55)
        GroupControl9.Location = New System.Drawing.Point(591, 11)
        GroupControl9.Name = "GroupControl9"
        GroupControl9.Size = New System.Drawing.Size(135, 143)
        GroupControl9.TabIndex = 11
        GroupControl9.Text = "Bodice Length"
        XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl55.Appearance.Options.UseBackColor = True
        XtraScrollableControl55.Controls.Add(optBodLength3)
        XtraScrollableControl55.Controls.Add(optBodLength4)
        XtraScrollableControl55.Controls.Add(optBodLength2)
        XtraScrollableControl55.Controls.Add(optBodLength1)
        XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl55.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl55.Name = "XtraScrollableControl55"
        XtraScrollableControl55.Size = New System.Drawing.Size(131, 119)
        XtraScrollableControl55.TabIndex = 0
        optBodLength3.Location = New System.Drawing.Point(10, 60)
        optBodLength3.Name = "optBodLength3"
        optBodLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBodLength3.Properties.Appearance.Options.UseFont = True
        optBodLength3.Properties.Caption = "Empire Waist"
        optBodLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBodLength3.Properties.RadioGroupIndex = 1
        optBodLength3.Size = New System.Drawing.Size(105, 19)
        optBodLength3.TabIndex = 3
        optBodLength3.TabStop = False
        optBodLength3.Tag = "3"
        optBodLength4.Location = New System.Drawing.Point(10, 85)
        optBodLength4.Name = "optBodLength4"
        optBodLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBodLength4.Properties.Appearance.Options.UseFont = True
        optBodLength4.Properties.Caption = "Drop Waist"
        optBodLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBodLength4.Properties.RadioGroupIndex = 1
        optBodLength4.Size = New System.Drawing.Size(105, 19)
        optBodLength4.TabIndex = 3
        optBodLength4.TabStop = False
        optBodLength4.Tag = "4"
        optBodLength2.Location = New System.Drawing.Point(10, 35)
        optBodLength2.Name = "optBodLength2"
        optBodLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBodLength2.Properties.Appearance.Options.UseFont = True
        optBodLength2.Properties.Caption = "Midriff Waist"
        optBodLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBodLength2.Properties.RadioGroupIndex = 1
        optBodLength2.Size = New System.Drawing.Size(105, 19)
        optBodLength2.TabIndex = 2
        optBodLength2.TabStop = False
        optBodLength2.Tag = "2"
        optBodLength1.EditValue = True
        optBodLength1.Location = New System.Drawing.Point(10, 10)
        optBodLength1.Name = "optBodLength1"
        optBodLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBodLength1.Properties.Appearance.Options.UseFont = True
        optBodLength1.Properties.Caption = "Waist Length"
        optBodLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBodLength1.Properties.RadioGroupIndex = 1
        optBodLength1.Size = New System.Drawing.Size(105, 19)
        optBodLength1.TabIndex = 1
        optBodLength1.Tag = "1"
        GroupControl26.Appearance.BackColor = System.Drawing.Color.White
        GroupControl26.Appearance.Options.UseBackColor = True
        GroupControl26.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl26.AppearanceCaption.Options.UseFont = True
        GroupControl26.Controls.Add(XtraScrollableControl68)
        GroupControl26.Location = New System.Drawing.Point(591, 408)
        GroupControl26.Name = "GroupControl26"
        GroupControl26.Size = New System.Drawing.Size(135, 114)
        GroupControl26.TabIndex = 17
        GroupControl26.Text = "Back Waist Style"
        XtraScrollableControl68.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl68.Appearance.Options.UseBackColor = True
        XtraScrollableControl68.Controls.Add(optBWaistStyle3)
        XtraScrollableControl68.Controls.Add(optBWaistStyle2)
        XtraScrollableControl68.Controls.Add(optBWaistStyle1)
        XtraScrollableControl68.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl68.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl68.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl68.Name = "XtraScrollableControl68"
        XtraScrollableControl68.Size = New System.Drawing.Size(131, 90)
        XtraScrollableControl68.TabIndex = 0
        optBWaistStyle3.Enabled = False
        optBWaistStyle3.Location = New System.Drawing.Point(10, 62)
        optBWaistStyle3.Name = "optBWaistStyle3"
        optBWaistStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistStyle3.Properties.Appearance.Options.UseFont = True
        optBWaistStyle3.Properties.Caption = "Pointed Down"
        optBWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistStyle3.Properties.RadioGroupIndex = 1
        optBWaistStyle3.Size = New System.Drawing.Size(105, 19)
        optBWaistStyle3.TabIndex = 1
        optBWaistStyle3.TabStop = False
        optBWaistStyle3.Tag = "3"
        optBWaistStyle2.Enabled = False
        optBWaistStyle2.Location = New System.Drawing.Point(10, 37)
        optBWaistStyle2.Name = "optBWaistStyle2"
        optBWaistStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistStyle2.Properties.Appearance.Options.UseFont = True
        optBWaistStyle2.Properties.Caption = "Pointed Up"
        optBWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistStyle2.Properties.RadioGroupIndex = 1
        optBWaistStyle2.Size = New System.Drawing.Size(105, 19)
        optBWaistStyle2.TabIndex = 1
        optBWaistStyle2.TabStop = False
        optBWaistStyle2.Tag = "2"
        optBWaistStyle1.EditValue = True
        optBWaistStyle1.Enabled = False
        optBWaistStyle1.Location = New System.Drawing.Point(10, 12)
        optBWaistStyle1.Name = "optBWaistStyle1"
        optBWaistStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistStyle1.Properties.Appearance.Options.UseFont = True
        optBWaistStyle1.Properties.Caption = "Straight"
        optBWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistStyle1.Properties.RadioGroupIndex = 1
        optBWaistStyle1.Size = New System.Drawing.Size(105, 19)
        optBWaistStyle1.TabIndex = 0
        optBWaistStyle1.Tag = "1"
        GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        GroupControl25.Appearance.Options.UseBackColor = True
        GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl25.AppearanceCaption.Options.UseFont = True
        GroupControl25.Controls.Add(XtraScrollableControl67)
        GroupControl25.Location = New System.Drawing.Point(591, 283)
        GroupControl25.Name = "GroupControl25"
        GroupControl25.Size = New System.Drawing.Size(135, 116)
        GroupControl25.TabIndex = 16
        GroupControl25.Text = "Front Waist Style"
        XtraScrollableControl67.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl67.Appearance.Options.UseBackColor = True
        XtraScrollableControl67.Controls.Add(optFWaistStyle3)
        XtraScrollableControl67.Controls.Add(optFWaistStyle2)
        XtraScrollableControl67.Controls.Add(optFWaistStyle1)
        XtraScrollableControl67.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl67.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl67.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl67.Name = "XtraScrollableControl67"
        XtraScrollableControl67.Size = New System.Drawing.Size(131, 92)
        XtraScrollableControl67.TabIndex = 0
        optFWaistStyle3.Enabled = False
        optFWaistStyle3.Location = New System.Drawing.Point(10, 63)
        optFWaistStyle3.Name = "optFWaistStyle3"
        optFWaistStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistStyle3.Properties.Appearance.Options.UseFont = True
        optFWaistStyle3.Properties.Caption = "Pointed Down"
        optFWaistStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistStyle3.Properties.RadioGroupIndex = 1
        optFWaistStyle3.Size = New System.Drawing.Size(105, 19)
        optFWaistStyle3.TabIndex = 1
        optFWaistStyle3.TabStop = False
        optFWaistStyle3.Tag = "3"
        optFWaistStyle2.Enabled = False
        optFWaistStyle2.Location = New System.Drawing.Point(10, 38)
        optFWaistStyle2.Name = "optFWaistStyle2"
        optFWaistStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistStyle2.Properties.Appearance.Options.UseFont = True
        optFWaistStyle2.Properties.Caption = "Pointed Up"
        optFWaistStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistStyle2.Properties.RadioGroupIndex = 1
        optFWaistStyle2.Size = New System.Drawing.Size(105, 19)
        optFWaistStyle2.TabIndex = 1
        optFWaistStyle2.TabStop = False
        optFWaistStyle2.Tag = "2"
        optFWaistStyle1.EditValue = True
        optFWaistStyle1.Enabled = False
        optFWaistStyle1.Location = New System.Drawing.Point(10, 13)
        optFWaistStyle1.Name = "optFWaistStyle1"
        optFWaistStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistStyle1.Properties.Appearance.Options.UseFont = True
        optFWaistStyle1.Properties.Caption = "Straight"
        optFWaistStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistStyle1.Properties.RadioGroupIndex = 1
        optFWaistStyle1.Size = New System.Drawing.Size(105, 19)
        optFWaistStyle1.TabIndex = 0
        optFWaistStyle1.Tag = "1"
        optFNeck8.Location = New System.Drawing.Point(533, 659)
        optFNeck8.Name = "optFNeck8"
        optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck8.Properties.Appearance.Options.UseFont = True
        optFNeck8.Properties.Caption = "Draped"
        optFNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck8.Properties.RadioGroupIndex = 1
        optFNeck8.Size = New System.Drawing.Size(95, 19)
        optFNeck8.TabIndex = 10
        optFNeck8.TabStop = False
        optFNeck8.Tag = "8"
        optFNeck8.Visible = False
        tabDarts.Controls.Add(grpBDartStyle)
        tabDarts.Controls.Add(grpFDartStyle)
        tabDarts.Controls.Add(cmbSideDartPos)
        tabDarts.Controls.Add(LabelControl38)
        tabDarts.Controls.Add(grpUBDarts)
        tabDarts.Controls.Add(GroupControl16)
        tabDarts.Controls.Add(grpUFDarts)
        tabDarts.Controls.Add(GroupControl37)
        tabDarts.Controls.Add(GroupControl35)
        tabDarts.Controls.Add(GroupControl36)
        tabDarts.Controls.Add(GroupControl17)
        tabDarts.Controls.Add(GroupControl19)
        tabDarts.Controls.Add(optFDarts14)
        tabDarts.Controls.Add(optFDarts17)
        tabDarts.Controls.Add(optFDarts15)
        tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        tabDarts.Name = "tabDarts"
        tabDarts.Size = New System.Drawing.Size(943, 735)
        tabDarts.Text = "Darts"
        grpBDartStyle.Appearance.BackColor = System.Drawing.Color.White
        grpBDartStyle.Appearance.Options.UseBackColor = True
        grpBDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpBDartStyle.AppearanceCaption.Options.UseFont = True
        grpBDartStyle.Controls.Add(XtraScrollableControl8)
        grpBDartStyle.Location = New System.Drawing.Point(186, 439)
        grpBDartStyle.Name = "grpBDartStyle"
        grpBDartStyle.Size = New System.Drawing.Size(154, 117)
        grpBDartStyle.TabIndex = 69
        grpBDartStyle.Text = "Back Dart Style"
        XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl8.Appearance.Options.UseBackColor = True
        XtraScrollableControl8.Controls.Add(optBDartStyle2)
        XtraScrollableControl8.Controls.Add(optBDartStyle1)
        XtraScrollableControl8.Controls.Add(optBDartStyle0)
        XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl8.Name = "XtraScrollableControl8"
        XtraScrollableControl8.Size = New System.Drawing.Size(150, 93)
        XtraScrollableControl8.TabIndex = 0
        optBDartStyle2.Location = New System.Drawing.Point(9, 62)
        optBDartStyle2.Name = "optBDartStyle2"
        optBDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBDartStyle2.Properties.Appearance.Options.UseFont = True
        optBDartStyle2.Properties.Caption = "Gathers"
        optBDartStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        optBDartStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        optBDartStyle0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBDartStyle0.Properties.RadioGroupIndex = 1
        optBDartStyle0.Size = New System.Drawing.Size(105, 19)
        optBDartStyle0.TabIndex = 3
        optBDartStyle0.Tag = "0"
        grpFDartStyle.Appearance.BackColor = System.Drawing.Color.White
        grpFDartStyle.Appearance.Options.UseBackColor = True
        grpFDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFDartStyle.AppearanceCaption.Options.UseFont = True
        grpFDartStyle.Controls.Add(XtraScrollableControl9)
        grpFDartStyle.Location = New System.Drawing.Point(18, 439)
        grpFDartStyle.Name = "grpFDartStyle"
        grpFDartStyle.Size = New System.Drawing.Size(154, 117)
        grpFDartStyle.TabIndex = 67
        grpFDartStyle.Text = "Front Dart Style"
        XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl9.Appearance.Options.UseBackColor = True
        XtraScrollableControl9.Controls.Add(optFDartStyle2)
    End Sub

End Class
