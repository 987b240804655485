Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSwimwear))
        Me.chkCrotchPanel.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrotchPanel.Properties.Appearance.Options.UseFont = True
        Me.chkCrotchPanel.Properties.Caption = "Crotch Panel"
        Me.chkCrotchPanel.Size = New System.Drawing.Size(100, 19)
        Me.chkCrotchPanel.TabIndex = 138
        '
        'optLeotardLegStyle5
        '
        Me.optLeotardLegStyle5.Location = New System.Drawing.Point(10, 117)
        Me.optLeotardLegStyle5.Name = "optLeotardLegStyle5"
        Me.optLeotardLegStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle5.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle5.Properties.Caption = "Little Boy"
        Me.optLeotardLegStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLegStyle5.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle5.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle5.TabIndex = 7
        Me.optLeotardLegStyle5.TabStop = False
        Me.optLeotardLegStyle5.Tag = "5"
        '
        'optLeotardLegStyle4
        '
        Me.optLeotardLegStyle4.Location = New System.Drawing.Point(10, 90)
        Me.optLeotardLegStyle4.Name = "optLeotardLegStyle4"
        Me.optLeotardLegStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle4.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle4.Properties.Caption = "Thigh Cut"
        Me.optLeotardLegStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLegStyle4.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle4.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle4.TabIndex = 6
        Me.optLeotardLegStyle4.TabStop = False
        Me.optLeotardLegStyle4.Tag = "4"
        '
        'optLeotardLegStyle3
        '
        Me.optLeotardLegStyle3.Location = New System.Drawing.Point(10, 63)
        Me.optLeotardLegStyle3.Name = "optLeotardLegStyle3"
        Me.optLeotardLegStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle3.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle3.Properties.Caption = "High Cut"
        Me.optLeotardLegStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLegStyle3.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle3.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle3.TabIndex = 2
        Me.optLeotardLegStyle3.TabStop = False
        Me.optLeotardLegStyle3.Tag = "3"
        '
        'optLeotardLegStyle2
        '
        Me.optLeotardLegStyle2.Location = New System.Drawing.Point(10, 37)
        Me.optLeotardLegStyle2.Name = "optLeotardLegStyle2"
        Me.optLeotardLegStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle2.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle2.Properties.Caption = "High Hip Cut"
        Me.optLeotardLegStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLegStyle2.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle2.TabIndex = 1
        Me.optLeotardLegStyle2.TabStop = False
        Me.optLeotardLegStyle2.Tag = "2"
        '
        'optLeotardLegStyle1
        '
        Me.optLeotardLegStyle1.EditValue = True
        Me.optLeotardLegStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optLeotardLegStyle1.Name = "optLeotardLegStyle1"
        Me.optLeotardLegStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle1.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle1.Properties.Caption = "Hip Cut"
        Me.optLeotardLegStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLeotardLegStyle1.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle1.TabIndex = 0
        Me.optLeotardLegStyle1.Tag = "1"
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(97, 639)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(82, 28)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 130
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(9, 639)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 27)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 129
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(193, 639)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(80, 27)
        Me.picStylePicFront.TabIndex = 127
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(280, 639)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(82, 28)
        Me.picStylePicBack.TabIndex = 128
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(12, 142)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(140, 353)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Bodice Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle1)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle10)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(136, 331)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optBodiceStyle4
        '
        Me.optBodiceStyle4.Location = New System.Drawing.Point(10, 85)
        Me.optBodiceStyle4.Name = "optBodiceStyle4"
        Me.optBodiceStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle4.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle4.Properties.Caption = "Cut Out"
        Me.optBodiceStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle4.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle4.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle4.TabIndex = 6
        Me.optBodiceStyle4.TabStop = False
        Me.optBodiceStyle4.Tag = "4"
        '
        'optBodiceStyle9
        '
        Me.optBodiceStyle9.Enabled = False
        Me.optBodiceStyle9.Location = New System.Drawing.Point(10, 239)
        Me.optBodiceStyle9.Name = "optBodiceStyle9"
        Me.optBodiceStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle9.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle9.Properties.Caption = "Horizontal Bra"
        Me.optBodiceStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle9.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle9.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle9.TabIndex = 1
        Me.optBodiceStyle9.TabStop = False
        Me.optBodiceStyle9.Tag = "9"
        '
        'optBodiceStyle5
        '
        Me.optBodiceStyle5.Location = New System.Drawing.Point(10, 110)
        Me.optBodiceStyle5.Name = "optBodiceStyle5"
        Me.optBodiceStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle5.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle5.Properties.Caption = "Plunge"
        Me.optBodiceStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle5.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle5.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle5.TabIndex = 1
        Me.optBodiceStyle5.TabStop = False
        Me.optBodiceStyle5.Tag = "5"
        '
        'optBodiceStyle12
        '
        Me.optBodiceStyle12.Location = New System.Drawing.Point(10, 161)
        Me.optBodiceStyle12.Name = "optBodiceStyle12"
        Me.optBodiceStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle12.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle12.Properties.Caption = "Ballerina"
        Me.optBodiceStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle12.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle12.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle12.TabIndex = 1
        Me.optBodiceStyle12.TabStop = False
        Me.optBodiceStyle12.Tag = "12"
        '
        'optBodiceStyle3
        '
        Me.optBodiceStyle3.Location = New System.Drawing.Point(10, 61)
        Me.optBodiceStyle3.Name = "optBodiceStyle3"
        Me.optBodiceStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle3.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle3.Properties.Caption = "Halter"
        Me.optBodiceStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle3.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle3.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle3.TabIndex = 2
        Me.optBodiceStyle3.TabStop = False
        Me.optBodiceStyle3.Tag = "3"
        '
        'optBodiceStyle11
        '
        Me.optBodiceStyle11.Enabled = False
        Me.optBodiceStyle11.Location = New System.Drawing.Point(10, 292)
        Me.optBodiceStyle11.Name = "optBodiceStyle11"
        Me.optBodiceStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle11.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle11.Properties.Caption = "String"
        Me.optBodiceStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle11.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle11.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle11.TabIndex = 2
        Me.optBodiceStyle11.TabStop = False
        Me.optBodiceStyle11.Tag = "11"
        '
        'optBodiceStyle1
        '
        Me.optBodiceStyle1.EditValue = True
        Me.optBodiceStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optBodiceStyle1.Name = "optBodiceStyle1"
        Me.optBodiceStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle1.Properties.Caption = "Tank"
        Me.optBodiceStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle1.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle1.TabIndex = 0
        Me.optBodiceStyle1.Tag = "1"
        '
        'optBodiceStyle13
        '
        Me.optBodiceStyle13.Location = New System.Drawing.Point(10, 187)
        Me.optBodiceStyle13.Name = "optBodiceStyle13"
        Me.optBodiceStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle13.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle13.Properties.Caption = "Spaghetti Strap"
        Me.optBodiceStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle13.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle13.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle13.TabIndex = 2
        Me.optBodiceStyle13.TabStop = False
        Me.optBodiceStyle13.Tag = "13"
        '
        'optBodiceStyle7
        '
        Me.optBodiceStyle7.Location = New System.Drawing.Point(10, 135)
        Me.optBodiceStyle7.Name = "optBodiceStyle7"
        Me.optBodiceStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle7.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle7.Properties.Caption = "One Shoulder"
        Me.optBodiceStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle7.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle7.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle7.TabIndex = 1
        Me.optBodiceStyle7.TabStop = False
        Me.optBodiceStyle7.Tag = "7"
        '
        'optBodiceStyle8
        '
        Me.optBodiceStyle8.Enabled = False
        Me.optBodiceStyle8.Location = New System.Drawing.Point(10, 213)
        Me.optBodiceStyle8.Name = "optBodiceStyle8"
        Me.optBodiceStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle8.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle8.Properties.Caption = "Gathered Band"
        Me.optBodiceStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle8.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle8.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle8.TabIndex = 2
        Me.optBodiceStyle8.TabStop = False
        Me.optBodiceStyle8.Tag = "8"
        '
        'optBodiceStyle2
        '
        Me.optBodiceStyle2.Location = New System.Drawing.Point(10, 36)
        Me.optBodiceStyle2.Name = "optBodiceStyle2"
        Me.optBodiceStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle2.Properties.Caption = "Bandeau"
        Me.optBodiceStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle2.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle2.TabIndex = 1
        Me.optBodiceStyle2.TabStop = False
        Me.optBodiceStyle2.Tag = "2"
        '
        'optBodiceStyle10
        '
        Me.optBodiceStyle10.Enabled = False
        Me.optBodiceStyle10.Location = New System.Drawing.Point(10, 265)
        Me.optBodiceStyle10.Name = "optBodiceStyle10"
        Me.optBodiceStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle10.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle10.Properties.Caption = "Seamless"
        Me.optBodiceStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodiceStyle10.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle10.Size = New System.Drawing.Size(115, 19)
        Me.optBodiceStyle10.TabIndex = 1
        Me.optBodiceStyle10.TabStop = False
        Me.optBodiceStyle10.Tag = "10"
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(12, 11)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(140, 120)
        Me.GroupControl16.TabIndex = 10
        Me.GroupControl16.Text = "Style"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(136, 98)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(10, 66)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Tankini"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(115, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(10, 38)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Bikini"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Maillot"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.optFNeck14)
        Me.tabSettings.Controls.Add(Me.GroupControl8)
        Me.tabSettings.Controls.Add(Me.optLegCut6)
        Me.tabSettings.Controls.Add(Me.GroupControl11)
        Me.tabSettings.Controls.Add(Me.optFNeck17)
        Me.tabSettings.Controls.Add(Me.cmbSsDrop)
        Me.tabSettings.Controls.Add(Me.optFNeck13)
        Me.tabSettings.Controls.Add(Me.cmbCbDrop)
        Me.tabSettings.Controls.Add(Me.optFNeck15)
        Me.tabSettings.Controls.Add(Me.LabelControl85)
        Me.tabSettings.Controls.Add(Me.optFNeck35)
        Me.tabSettings.Controls.Add(Me.LabelControl87)
        Me.tabSettings.Controls.Add(Me.optFNeck12)
        Me.tabSettings.Controls.Add(Me.GroupControl7)
        Me.tabSettings.Controls.Add(Me.GroupControl9)
        Me.tabSettings.Controls.Add(Me.optFNeck11)
        Me.tabSettings.Controls.Add(Me.optStyle6)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.Controls.Add(Me.optFNeck10)
        Me.tabSettings.Controls.Add(Me.GroupControl37)
        Me.tabSettings.Controls.Add(Me.optFNeck16)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.cmbFlare)
        Me.tabSettings.Controls.Add(Me.LabelControl83)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(662, 656)
        Me.tabSettings.Text = "Settings"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(511, 289)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Caption = "Sabrina"
        Me.optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(76, 19)
        Me.optFNeck14.TabIndex = 138
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        Me.optFNeck14.Visible = False
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl11)
        Me.GroupControl8.Location = New System.Drawing.Point(227, 173)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl8.TabIndex = 163
        Me.GroupControl8.Text = "Neckline Shape"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.seBNeckLeftRight)
        Me.XtraScrollableControl11.Controls.Add(Me.seFNeckLeftRight)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl94)
        Me.XtraScrollableControl11.Controls.Add(Me.btnBNeckReset)
        Me.XtraScrollableControl11.Controls.Add(Me.btnFNeckReset)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl108)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl123)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl124)
        Me.XtraScrollableControl11.Controls.Add(Me.seBNeckUpDown)
        Me.XtraScrollableControl11.Controls.Add(Me.seFNeckUpDown)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(205, 98)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'seBNeckLeftRight
        '
        Me.seBNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBNeckLeftRight.Name = "seBNeckLeftRight"
        Me.seBNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seBNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBNeckLeftRight.TabIndex = 132
        '
        'seFNeckLeftRight
        '
        Me.seFNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFNeckLeftRight.Name = "seFNeckLeftRight"
        Me.seFNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seFNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFNeckLeftRight.TabIndex = 132
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl94.TabIndex = 31
        Me.LabelControl94.Text = "Left/Right"
        '
        'btnBNeckReset
        '
        Me.btnBNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBNeckReset.Appearance.Options.UseBackColor = True
        Me.btnBNeckReset.Appearance.Options.UseFont = True
        Me.btnBNeckReset.AutoSize = True
        Me.btnBNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBNeckReset.ImageOptions.Image = CType(resources.GetObject("btnBNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBNeckReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBNeckReset.Name = "btnBNeckReset"
        Me.btnBNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBNeckReset.TabIndex = 47
        '
        'btnFNeckReset
        '
        Me.btnFNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFNeckReset.Appearance.Options.UseBackColor = True
        Me.btnFNeckReset.Appearance.Options.UseFont = True
        Me.btnFNeckReset.AutoSize = True
        Me.btnFNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFNeckReset.ImageOptions.Image = CType(resources.GetObject("btnFNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFNeckReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFNeckReset.Name = "btnFNeckReset"
        Me.btnFNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFNeckReset.TabIndex = 47
        '
        'LabelControl108
        '
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl108.TabIndex = 31
        Me.LabelControl108.Text = "Up/Down"
        '
        'LabelControl123
        '
        Me.LabelControl123.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl123.Appearance.Options.UseFont = True
        Me.LabelControl123.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl123.TabIndex = 31
        Me.LabelControl123.Text = "Front:"
        '
        'LabelControl124
        '
        Me.LabelControl124.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl124.Appearance.Options.UseFont = True
        Me.LabelControl124.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl124.TabIndex = 30
        Me.LabelControl124.Text = "Back:"
        '
        'seBNeckUpDown
        '
        Me.seBNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBNeckUpDown.Name = "seBNeckUpDown"
        Me.seBNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seBNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBNeckUpDown.TabIndex = 132
        '
        'seFNeckUpDown
        '
        Me.seFNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFNeckUpDown.Name = "seFNeckUpDown"
        Me.seFNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seFNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFNeckUpDown.TabIndex = 132
        '
        'optLegCut6
        '
        Me.optLegCut6.Location = New System.Drawing.Point(511, 317)
        Me.optLegCut6.Name = "optLegCut6"
        Me.optLegCut6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut6.Properties.Appearance.Options.UseFont = True
        Me.optLegCut6.Properties.Caption = "Flounced"
        Me.optLegCut6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLegCut6.Properties.RadioGroupIndex = 1
        Me.optLegCut6.Size = New System.Drawing.Size(90, 19)
        Me.optLegCut6.TabIndex = 7
        Me.optLegCut6.TabStop = False
        Me.optLegCut6.Tag = "6"
        Me.optLegCut6.Visible = False
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.XtraScrollableControl48)
        Me.GroupControl11.Location = New System.Drawing.Point(227, 308)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl11.TabIndex = 162
        Me.GroupControl11.Text = "Armhole Shape"
        '
        'XtraScrollableControl48
        '
        Me.XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl48.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl37)
        Me.XtraScrollableControl48.Controls.Add(Me.btnBArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.btnFArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl93)
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmUpDown)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmUpDown)
        Me.XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl48.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl48.Name = "XtraScrollableControl48"
        Me.XtraScrollableControl48.Size = New System.Drawing.Size(205, 98)
        Me.XtraScrollableControl48.TabIndex = 0
        '
        'seBArmLeftRight
        '
        Me.seBArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBArmLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seBArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBArmLeftRight.TabIndex = 132
        '
        'seFArmLeftRight
        '
        Me.seFArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFArmLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFArmLeftRight.Name = "seFArmLeftRight"
        Me.seFArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFArmLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seFArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFArmLeftRight.TabIndex = 132
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl37.TabIndex = 31
        Me.LabelControl37.Text = "Left/Right"
        '
        'btnBArmReset
        '
        Me.btnBArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBArmReset.Appearance.Options.UseBackColor = True
        Me.btnBArmReset.Appearance.Options.UseFont = True
        Me.btnBArmReset.AutoSize = True
        Me.btnBArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBArmReset.ImageOptions.Image = CType(resources.GetObject("btnBArmReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBArmReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBArmReset.Name = "btnBArmReset"
        Me.btnBArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBArmReset.TabIndex = 47
        '
        'btnFArmReset
        '
        Me.btnFArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFArmReset.Appearance.Options.UseBackColor = True
        Me.btnFArmReset.Appearance.Options.UseFont = True
        Me.btnFArmReset.AutoSize = True
        Me.btnFArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFArmReset.ImageOptions.Image = CType(resources.GetObject("btnFArmReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFArmReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFArmReset.Name = "btnFArmReset"
        Me.btnFArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFArmReset.TabIndex = 47
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl91.TabIndex = 31
        Me.LabelControl91.Text = "Up/Down"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl92.TabIndex = 31
        Me.LabelControl92.Text = "Front:"
        '
        'LabelControl93
        '
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl93.Appearance.Options.UseFont = True
        Me.LabelControl93.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl93.TabIndex = 30
        Me.LabelControl93.Text = "Back:"
        '
        'seBArmUpDown
        '
        Me.seBArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBArmUpDown.Name = "seBArmUpDown"
        Me.seBArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBArmUpDown.Properties.Appearance.Options.UseFont = True
    End Sub

    Friend WithEvents chkCrotchPanel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicFront As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicBack As System.Windows.Forms.PictureBox
    Friend WithEvents grpStyle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBodiceStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents optFNeck14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl11 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl94 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl108 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl123 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl124 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents optLegCut6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl48 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents optFNeck17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSsDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optFNeck13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbCbDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optFNeck15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optFNeck35 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optFNeck12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optFNeck11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl42 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optFNeck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl37 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optFNeck16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl43 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
End Class
