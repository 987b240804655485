Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        grpSlvRaglan.Controls.Add(XtraScrollableControl20)
        grpSlvRaglan.Location = New System.Drawing.Point(11, 469)
        grpSlvRaglan.Name = "grpSlvRaglan"
        grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        grpSlvRaglan.TabIndex = 18
        grpSlvRaglan.Text = "Raglan Style"
        '
        'XtraScrollableControl20
        '
        XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl20.Appearance.Options.UseBackColor = True
        XtraScrollableControl20.Controls.Add(Me.optRaglan3)
        XtraScrollableControl20.Controls.Add(Me.optRaglan2)
        XtraScrollableControl20.Controls.Add(Me.optRaglan1)
        XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl20.Name = "XtraScrollableControl20"
        XtraScrollableControl20.Size = New System.Drawing.Size(121, 93)
        XtraScrollableControl20.TabIndex = 0
        '
        'optRaglan3
        '
        optRaglan3.Enabled = False
        optRaglan3.Location = New System.Drawing.Point(10, 58)
        optRaglan3.Name = "optRaglan3"
        optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan3.Properties.Appearance.Options.UseFont = True
        optRaglan3.Properties.Caption = "No Dart"
        optRaglan3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan3.Properties.RadioGroupIndex = 1
        optRaglan3.Size = New System.Drawing.Size(105, 19)
        optRaglan3.TabIndex = 2
        optRaglan3.TabStop = False
        optRaglan3.Tag = "3"
        '
        'optRaglan2
        '
        optRaglan2.Enabled = False
        optRaglan2.Location = New System.Drawing.Point(10, 33)
        optRaglan2.Name = "optRaglan2"
        optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan2.Properties.Appearance.Options.UseFont = True
        optRaglan2.Properties.Caption = "Two Piece"
        optRaglan2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan2.Properties.RadioGroupIndex = 1
        optRaglan2.Size = New System.Drawing.Size(105, 19)
        optRaglan2.TabIndex = 1
        optRaglan2.TabStop = False
        optRaglan2.Tag = "2"
        '
        'optRaglan1
        '
        optRaglan1.EditValue = True
        optRaglan1.Enabled = False
        optRaglan1.Location = New System.Drawing.Point(10, 8)
        optRaglan1.Name = "optRaglan1"
        optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRaglan1.Properties.Appearance.Options.UseFont = True
        optRaglan1.Properties.Caption = "One Piece"
        optRaglan1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optRaglan1.Properties.RadioGroupIndex = 1
        optRaglan1.Size = New System.Drawing.Size(105, 19)
        optRaglan1.TabIndex = 0
        optRaglan1.Tag = "1"
        '
        'grpSlvLength
        '
        grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        grpSlvLength.Appearance.Options.UseBackColor = True
        grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvLength.AppearanceCaption.Options.UseFont = True
        grpSlvLength.Controls.Add(XtraScrollableControl19)
        grpSlvLength.Location = New System.Drawing.Point(292, 505)
        grpSlvLength.Name = "grpSlvLength"
        grpSlvLength.Size = New System.Drawing.Size(116, 183)
        grpSlvLength.TabIndex = 17
        grpSlvLength.Text = "Length"
        '
        'XtraScrollableControl19
        '
        XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(Me.chkDetachable)
        XtraScrollableControl19.Controls.Add(Me.LabelControl1)
        XtraScrollableControl19.Controls.Add(Me.optSlvLength4)
        XtraScrollableControl19.Controls.Add(Me.optSlvLength3)
        XtraScrollableControl19.Controls.Add(Me.optSlvLength2)
        XtraScrollableControl19.Controls.Add(Me.optSlvLength1)
        XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New System.Drawing.Size(112, 159)
        XtraScrollableControl19.TabIndex = 0
        '
        'chkDetachable
        '
        chkDetachable.Enabled = False
        chkDetachable.Location = New System.Drawing.Point(8, 128)
        chkDetachable.Name = "chkDetachable"
        chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDetachable.Properties.Appearance.Options.UseFont = True
        chkDetachable.Properties.Caption = "Convertible"
        chkDetachable.Size = New System.Drawing.Size(98, 19)
        chkDetachable.TabIndex = 24
        '
        'LabelControl1
        '
        LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl1.Location = New System.Drawing.Point(10, 115)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(87, 2)
        LabelControl1.TabIndex = 22
        '
        'optSlvLength4
        '
        optSlvLength4.EditValue = True
        optSlvLength4.Enabled = False
        optSlvLength4.Location = New System.Drawing.Point(5, 83)
        optSlvLength4.Name = "optSlvLength4"
        optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength4.Properties.Appearance.Options.UseFont = True
        optSlvLength4.Properties.Caption = "Wrist"
        optSlvLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength4.Properties.RadioGroupIndex = 1
        optSlvLength4.Size = New System.Drawing.Size(90, 19)
        optSlvLength4.TabIndex = 6
        optSlvLength4.Tag = "4"
        '
        'optSlvLength3
        '
        optSlvLength3.Enabled = False
        optSlvLength3.Location = New System.Drawing.Point(5, 58)
        optSlvLength3.Name = "optSlvLength3"
        optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength3.Properties.Appearance.Options.UseFont = True
        optSlvLength3.Properties.Caption = "Three Qtr"
        optSlvLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength3.Properties.RadioGroupIndex = 1
        optSlvLength3.Size = New System.Drawing.Size(90, 19)
        optSlvLength3.TabIndex = 2
        optSlvLength3.TabStop = False
        optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        optSlvLength2.Enabled = False
        optSlvLength2.Location = New System.Drawing.Point(5, 33)
        optSlvLength2.Name = "optSlvLength2"
        optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength2.Properties.Appearance.Options.UseFont = True
        optSlvLength2.Properties.Caption = "Elbow"
        optSlvLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength2.Properties.RadioGroupIndex = 1
        optSlvLength2.Size = New System.Drawing.Size(90, 19)
        optSlvLength2.TabIndex = 1
        optSlvLength2.TabStop = False
        optSlvLength2.Tag = "2"
        '
        'optSlvLength1
        '
        optSlvLength1.Enabled = False
        optSlvLength1.Location = New System.Drawing.Point(5, 8)
        optSlvLength1.Name = "optSlvLength1"
        optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvLength1.Properties.Appearance.Options.UseFont = True
        optSlvLength1.Properties.Caption = "Short"
        optSlvLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvLength1.Properties.RadioGroupIndex = 1
        optSlvLength1.Size = New System.Drawing.Size(90, 19)
        optSlvLength1.TabIndex = 0
        optSlvLength1.TabStop = False
        optSlvLength1.Tag = "1"
        '
        'grpSlvHemShape
        '
        grpSlvHemShape.Appearance.BackColor = System.Drawing.Color.White
        grpSlvHemShape.Appearance.Options.UseBackColor = True
        grpSlvHemShape.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvHemShape.AppearanceCaption.Options.UseFont = True
        grpSlvHemShape.Controls.Add(XtraScrollableControl18)
        grpSlvHemShape.Location = New System.Drawing.Point(292, 254)
        grpSlvHemShape.Name = "grpSlvHemShape"
        grpSlvHemShape.Size = New System.Drawing.Size(116, 240)
        grpSlvHemShape.TabIndex = 16
        grpSlvHemShape.Text = "Hemline"
        '
        'XtraScrollableControl18
        '
        XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl18.Appearance.Options.UseBackColor = True
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape7)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape8)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape6)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape5)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape4)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape3)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape2)
        XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape1)
        XtraScrollableControl18.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl18.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl18.Name = "XtraScrollableControl18"
        XtraScrollableControl18.Size = New System.Drawing.Size(112, 216)
        XtraScrollableControl18.TabIndex = 0
        '
        'optSleeveHemShape7
        '
        optSleeveHemShape7.Enabled = False
        optSleeveHemShape7.Location = New System.Drawing.Point(8, 183)
        optSleeveHemShape7.Name = "optSleeveHemShape7"
        optSleeveHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape7.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape7.Properties.Caption = "Godet"
        optSleeveHemShape7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape7.Properties.RadioGroupIndex = 1
        optSleeveHemShape7.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape7.TabIndex = 10
        optSleeveHemShape7.TabStop = False
        optSleeveHemShape7.Tag = "7"
        '
        'optSleeveHemShape8
        '
        optSleeveHemShape8.Enabled = False
        optSleeveHemShape8.Location = New System.Drawing.Point(8, 158)
        optSleeveHemShape8.Name = "optSleeveHemShape8"
        optSleeveHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape8.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape8.Properties.Caption = "Wing Tip"
        optSleeveHemShape8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape8.Properties.RadioGroupIndex = 1
        optSleeveHemShape8.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape8.TabIndex = 9
        optSleeveHemShape8.TabStop = False
        optSleeveHemShape8.Tag = "8"
        '
        'optSleeveHemShape6
        '
        optSleeveHemShape6.Enabled = False
        optSleeveHemShape6.Location = New System.Drawing.Point(8, 133)
        optSleeveHemShape6.Name = "optSleeveHemShape6"
        optSleeveHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape6.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape6.Properties.Caption = "Pointed"
        optSleeveHemShape6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape6.Properties.RadioGroupIndex = 1
        optSleeveHemShape6.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape6.TabIndex = 8
        optSleeveHemShape6.TabStop = False
        optSleeveHemShape6.Tag = "6"
        '
        'optSleeveHemShape5
        '
        optSleeveHemShape5.Enabled = False
        optSleeveHemShape5.Location = New System.Drawing.Point(8, 108)
        optSleeveHemShape5.Name = "optSleeveHemShape5"
        optSleeveHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape5.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape5.Properties.Caption = "Notched"
        optSleeveHemShape5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape5.Properties.RadioGroupIndex = 1
        optSleeveHemShape5.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape5.TabIndex = 7
        optSleeveHemShape5.TabStop = False
        optSleeveHemShape5.Tag = "5"
        '
        'optSleeveHemShape4
        '
        optSleeveHemShape4.Enabled = False
        optSleeveHemShape4.Location = New System.Drawing.Point(8, 83)
        optSleeveHemShape4.Name = "optSleeveHemShape4"
        optSleeveHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape4.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape4.Properties.Caption = "Pleated"
        optSleeveHemShape4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape4.Properties.RadioGroupIndex = 1
        optSleeveHemShape4.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape4.TabIndex = 6
        optSleeveHemShape4.TabStop = False
        optSleeveHemShape4.Tag = "4"
        '
        'optSleeveHemShape3
        '
        optSleeveHemShape3.Enabled = False
        optSleeveHemShape3.Location = New System.Drawing.Point(8, 58)
        optSleeveHemShape3.Name = "optSleeveHemShape3"
        optSleeveHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape3.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape3.Properties.Caption = "Gathered"
        optSleeveHemShape3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape3.Properties.RadioGroupIndex = 1
        optSleeveHemShape3.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape3.TabIndex = 2
        optSleeveHemShape3.TabStop = False
        optSleeveHemShape3.Tag = "3"
        '
        'optSleeveHemShape2
        '
        optSleeveHemShape2.Enabled = False
        optSleeveHemShape2.Location = New System.Drawing.Point(8, 33)
        optSleeveHemShape2.Name = "optSleeveHemShape2"
        optSleeveHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape2.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape2.Properties.Caption = "Curved"
        optSleeveHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape2.Properties.RadioGroupIndex = 1
        optSleeveHemShape2.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape2.TabIndex = 1
        optSleeveHemShape2.TabStop = False
        optSleeveHemShape2.Tag = "2"
        '
        'optSleeveHemShape1
        '
        optSleeveHemShape1.EditValue = True
        optSleeveHemShape1.Enabled = False
        optSleeveHemShape1.Location = New System.Drawing.Point(8, 8)
        optSleeveHemShape1.Name = "optSleeveHemShape1"
        optSleeveHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeveHemShape1.Properties.Appearance.Options.UseFont = True
        optSleeveHemShape1.Properties.Caption = "Straight"
        optSleeveHemShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeveHemShape1.Properties.RadioGroupIndex = 1
        optSleeveHemShape1.Size = New System.Drawing.Size(90, 19)
        optSleeveHemShape1.TabIndex = 0
        optSleeveHemShape1.Tag = "1"
        '
        'grpSlvCuff
        '
        grpSlvCuff.Appearance.BackColor = System.Drawing.Color.White
        grpSlvCuff.Appearance.Options.UseBackColor = True
        grpSlvCuff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCuff.AppearanceCaption.Options.UseFont = True
        grpSlvCuff.Controls.Add(XtraScrollableControl17)
        grpSlvCuff.Location = New System.Drawing.Point(421, 10)
        grpSlvCuff.Name = "grpSlvCuff"
        grpSlvCuff.Size = New System.Drawing.Size(130, 657)
        grpSlvCuff.TabIndex = 15
        grpSlvCuff.Text = "Cuffs"
        '
        'XtraScrollableControl17
        '
        XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl17.Appearance.Options.UseBackColor = True
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff19)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff18)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff17)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff16)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff8)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff0)
        XtraScrollableControl17.Controls.Add(Me.LabelControl3)
        XtraScrollableControl17.Controls.Add(Me.LabelControl2)
        XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        XtraScrollableControl17.Controls.Add(Me.LabelControl34)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff15)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff13)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff12)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff11)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff10)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff5)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff4)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff3)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff9)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff7)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff6)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff14)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff2)
        XtraScrollableControl17.Controls.Add(Me.optSlvCuff1)
        XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl17.Name = "XtraScrollableControl17"
        XtraScrollableControl17.Size = New System.Drawing.Size(126, 633)
        XtraScrollableControl17.TabIndex = 0
        '
        'optSlvCuff19
        '
        optSlvCuff19.Enabled = False
        optSlvCuff19.Location = New System.Drawing.Point(10, 58)
        optSlvCuff19.Name = "optSlvCuff19"
        optSlvCuff19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff19.Properties.Appearance.Options.UseFont = True
        optSlvCuff19.Properties.Caption = "Shirt"
        optSlvCuff19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff19.Properties.RadioGroupIndex = 1
        optSlvCuff19.Size = New System.Drawing.Size(105, 19)
        optSlvCuff19.TabIndex = 23
        optSlvCuff19.TabStop = False
        optSlvCuff19.Tag = "19"
        '
        'optSlvCuff18
        '
        optSlvCuff18.Enabled = False
        optSlvCuff18.Location = New System.Drawing.Point(10, 333)
        optSlvCuff18.Name = "optSlvCuff18"
        optSlvCuff18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff18.Properties.Appearance.Options.UseFont = True
        optSlvCuff18.Properties.Caption = "Pleated"
        optSlvCuff18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff18.Properties.RadioGroupIndex = 1
        optSlvCuff18.Size = New System.Drawing.Size(105, 19)
        optSlvCuff18.TabIndex = 23
        optSlvCuff18.TabStop = False
        optSlvCuff18.Tag = "18"
        '
        'optSlvCuff17
        '
        optSlvCuff17.Enabled = False
        optSlvCuff17.Location = New System.Drawing.Point(10, 308)
        optSlvCuff17.Name = "optSlvCuff17"
        optSlvCuff17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff17.Properties.Appearance.Options.UseFont = True
        optSlvCuff17.Properties.Caption = "Tie"
        optSlvCuff17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff17.Properties.RadioGroupIndex = 1
        optSlvCuff17.Size = New System.Drawing.Size(105, 19)
        optSlvCuff17.TabIndex = 23
        optSlvCuff17.TabStop = False
        optSlvCuff17.Tag = "17"
        '
        'optSlvCuff16
        '
        optSlvCuff16.Enabled = False
        optSlvCuff16.Location = New System.Drawing.Point(10, 283)
        optSlvCuff16.Name = "optSlvCuff16"
        optSlvCuff16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff16.Properties.Appearance.Options.UseFont = True
        optSlvCuff16.Properties.Caption = "Ruffle"
        optSlvCuff16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff16.Properties.RadioGroupIndex = 1
        optSlvCuff16.Size = New System.Drawing.Size(105, 19)
        optSlvCuff16.TabIndex = 23
        optSlvCuff16.TabStop = False
        optSlvCuff16.Tag = "16"
        '
        'optSlvCuff8
        '
        optSlvCuff8.Enabled = False
        optSlvCuff8.Location = New System.Drawing.Point(10, 383)
        optSlvCuff8.Name = "optSlvCuff8"
        optSlvCuff8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff8.Properties.Appearance.Options.UseFont = True
        optSlvCuff8.Properties.Caption = "Ribbing"
        optSlvCuff8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff8.Properties.RadioGroupIndex = 1
        optSlvCuff8.Size = New System.Drawing.Size(105, 19)
        optSlvCuff8.TabIndex = 23
        optSlvCuff8.TabStop = False
        optSlvCuff8.Tag = "8"
        '
        'optSlvCuff0
        '
        optSlvCuff0.EditValue = True
        optSlvCuff0.Location = New System.Drawing.Point(10, 8)
        optSlvCuff0.Name = "optSlvCuff0"
        optSlvCuff0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff0.Properties.Appearance.Options.UseFont = True
        optSlvCuff0.Properties.Caption = "No Cuff"
        optSlvCuff0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff0.Properties.RadioGroupIndex = 1
        optSlvCuff0.Size = New System.Drawing.Size(105, 19)
        optSlvCuff0.TabIndex = 22
        optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(26, 525)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(71, 13)
        LabelControl3.TabIndex = 21
        LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(29, 573)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(65, 13)
        LabelControl2.TabIndex = 20
        LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        cmbSleeveCuffWidth.Enabled = False
        cmbSleeveCuffWidth.Location = New System.Drawing.Point(26, 593)
        cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffWidth.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        cmbSleeveCuffWidth.Size = New System.Drawing.Size(78, 20)
        cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        cmbSleeveCuffLength.Enabled = False
        cmbSleeveCuffLength.Location = New System.Drawing.Point(24, 544)
        cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffLength.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        cmbSleeveCuffLength.Size = New System.Drawing.Size(78, 20)
        cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl34
        '
        LabelControl34.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseBackColor = True
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        LabelControl34.Location = New System.Drawing.Point(18, 513)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New System.Drawing.Size(87, 2)
        LabelControl34.TabIndex = 17
        '
        'optSlvCuff15
        '
        optSlvCuff15.Enabled = False
        optSlvCuff15.Location = New System.Drawing.Point(10, 258)
        optSlvCuff15.Name = "optSlvCuff15"
        optSlvCuff15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff15.Properties.Appearance.Options.UseFont = True
        optSlvCuff15.Properties.Caption = "Petal"
        optSlvCuff15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff15.Properties.RadioGroupIndex = 1
        optSlvCuff15.Size = New System.Drawing.Size(105, 19)
        optSlvCuff15.TabIndex = 16
        optSlvCuff15.TabStop = False
        optSlvCuff15.Tag = "15"
        '
        'optSlvCuff13
        '
        optSlvCuff13.Enabled = False
        optSlvCuff13.Location = New System.Drawing.Point(10, 208)
        optSlvCuff13.Name = "optSlvCuff13"
        optSlvCuff13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff13.Properties.Appearance.Options.UseFont = True
        optSlvCuff13.Properties.Caption = "Tab"
        optSlvCuff13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff13.Properties.RadioGroupIndex = 1
        optSlvCuff13.Size = New System.Drawing.Size(105, 19)
        optSlvCuff13.TabIndex = 15
        optSlvCuff13.TabStop = False
        optSlvCuff13.Tag = "13"
        '
        'optSlvCuff12
        '
        optSlvCuff12.Enabled = False
        optSlvCuff12.Location = New System.Drawing.Point(10, 183)
        optSlvCuff12.Name = "optSlvCuff12"
        optSlvCuff12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff12.Properties.Appearance.Options.UseFont = True
        optSlvCuff12.Properties.Caption = "Angled"
        optSlvCuff12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff12.Properties.RadioGroupIndex = 1
        optSlvCuff12.Size = New System.Drawing.Size(105, 19)
        optSlvCuff12.TabIndex = 14
        optSlvCuff12.TabStop = False
        optSlvCuff12.Tag = "12"
        '
        'optSlvCuff11
        '
        optSlvCuff11.Enabled = False
        optSlvCuff11.Location = New System.Drawing.Point(10, 233)
        optSlvCuff11.Name = "optSlvCuff11"
        optSlvCuff11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff11.Properties.Appearance.Options.UseFont = True
        optSlvCuff11.Properties.Caption = "Stand Out"
        optSlvCuff11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff11.Properties.RadioGroupIndex = 1
        optSlvCuff11.Size = New System.Drawing.Size(105, 19)
        optSlvCuff11.TabIndex = 10
        optSlvCuff11.TabStop = False
        optSlvCuff11.Tag = "11"
        '
        'optSlvCuff10
        '
        optSlvCuff10.Enabled = False
        optSlvCuff10.Location = New System.Drawing.Point(10, 458)
        optSlvCuff10.Name = "optSlvCuff10"
        optSlvCuff10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff10.Properties.Appearance.Options.UseFont = True
        optSlvCuff10.Properties.Caption = "Handkerchief"
        optSlvCuff10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff10.Properties.RadioGroupIndex = 1
        optSlvCuff10.Size = New System.Drawing.Size(105, 19)
        optSlvCuff10.TabIndex = 9
        optSlvCuff10.TabStop = False
        optSlvCuff10.Tag = "10"
        '
        'optSlvCuff5
        '
        optSlvCuff5.Enabled = False
        optSlvCuff5.Location = New System.Drawing.Point(10, 408)
        optSlvCuff5.Name = "optSlvCuff5"
        optSlvCuff5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff5.Properties.Appearance.Options.UseFont = True
        optSlvCuff5.Properties.Caption = "Flounce"
        optSlvCuff5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff5.Properties.RadioGroupIndex = 1
        optSlvCuff5.Size = New System.Drawing.Size(105, 19)
        optSlvCuff5.TabIndex = 8
        optSlvCuff5.TabStop = False
        optSlvCuff5.Tag = "5"
        '
        'optSlvCuff4
        '
        optSlvCuff4.Enabled = False
        optSlvCuff4.Location = New System.Drawing.Point(10, 133)
        optSlvCuff4.Name = "optSlvCuff4"
        optSlvCuff4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff4.Properties.Appearance.Options.UseFont = True
        optSlvCuff4.Properties.Caption = "Western"
        optSlvCuff4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff4.Properties.RadioGroupIndex = 1
        optSlvCuff4.Size = New System.Drawing.Size(105, 19)
        optSlvCuff4.TabIndex = 7
        optSlvCuff4.TabStop = False
        optSlvCuff4.Tag = "4"
        '
        'optSlvCuff3
        '
        optSlvCuff3.Enabled = False
        optSlvCuff3.Location = New System.Drawing.Point(10, 358)
        optSlvCuff3.Name = "optSlvCuff3"
        optSlvCuff3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff3.Properties.Appearance.Options.UseFont = True
        optSlvCuff3.Properties.Caption = "Band"
        optSlvCuff3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff3.Properties.RadioGroupIndex = 1
        optSlvCuff3.Size = New System.Drawing.Size(105, 19)
        optSlvCuff3.TabIndex = 6
        optSlvCuff3.TabStop = False
        optSlvCuff3.Tag = "3"
        '
        'optSlvCuff9
        '
        optSlvCuff9.Enabled = False
        optSlvCuff9.Location = New System.Drawing.Point(10, 158)
        optSlvCuff9.Name = "optSlvCuff9"
        optSlvCuff9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff9.Properties.Appearance.Options.UseFont = True
        optSlvCuff9.Properties.Caption = "Wing"
        optSlvCuff9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff9.Properties.RadioGroupIndex = 1
        optSlvCuff9.Size = New System.Drawing.Size(105, 19)
        optSlvCuff9.TabIndex = 5
        optSlvCuff9.TabStop = False
        optSlvCuff9.Tag = "9"
        '
        'optSlvCuff7
        '
        optSlvCuff7.Enabled = False
        optSlvCuff7.Location = New System.Drawing.Point(10, 483)
        optSlvCuff7.Name = "optSlvCuff7"
        optSlvCuff7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff7.Properties.Appearance.Options.UseFont = True
        optSlvCuff7.Properties.Caption = "Roll Up"
        optSlvCuff7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff7.Properties.RadioGroupIndex = 1
        optSlvCuff7.Size = New System.Drawing.Size(105, 19)
        optSlvCuff7.TabIndex = 4
        optSlvCuff7.TabStop = False
        optSlvCuff7.Tag = "7"
        '
        'optSlvCuff6
        '
        optSlvCuff6.Enabled = False
        optSlvCuff6.Location = New System.Drawing.Point(10, 433)
        optSlvCuff6.Name = "optSlvCuff6"
        optSlvCuff6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff6.Properties.Appearance.Options.UseFont = True
        optSlvCuff6.Properties.Caption = "Offset"
        optSlvCuff6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff6.Properties.RadioGroupIndex = 1
        optSlvCuff6.Size = New System.Drawing.Size(105, 19)
        optSlvCuff6.TabIndex = 3
        optSlvCuff6.TabStop = False
        optSlvCuff6.Tag = "6"
        '
        'optSlvCuff14
        '
        optSlvCuff14.Enabled = False
        optSlvCuff14.Location = New System.Drawing.Point(10, 108)
        optSlvCuff14.Name = "optSlvCuff14"
        optSlvCuff14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff14.Properties.Appearance.Options.UseFont = True
        optSlvCuff14.Properties.Caption = "Mock French"
        optSlvCuff14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff14.Properties.RadioGroupIndex = 1
        optSlvCuff14.Size = New System.Drawing.Size(105, 19)
        optSlvCuff14.TabIndex = 2
        optSlvCuff14.TabStop = False
        optSlvCuff14.Tag = "14"
        '
        'optSlvCuff2
        '
        optSlvCuff2.Enabled = False
        optSlvCuff2.Location = New System.Drawing.Point(10, 83)
        optSlvCuff2.Name = "optSlvCuff2"
        optSlvCuff2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff2.Properties.Appearance.Options.UseFont = True
        optSlvCuff2.Properties.Caption = "French"
        optSlvCuff2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff2.Properties.RadioGroupIndex = 1
        optSlvCuff2.Size = New System.Drawing.Size(105, 19)
        optSlvCuff2.TabIndex = 1
        optSlvCuff2.TabStop = False
        optSlvCuff2.Tag = "2"
        '
        'optSlvCuff1
        '
        optSlvCuff1.Enabled = False
        optSlvCuff1.Location = New System.Drawing.Point(10, 33)
        optSlvCuff1.Name = "optSlvCuff1"
        optSlvCuff1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSlvCuff1.Properties.Appearance.Options.UseFont = True
        optSlvCuff1.Properties.Caption = "Barrel"
        optSlvCuff1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSlvCuff1.Properties.RadioGroupIndex = 1
        optSlvCuff1.Size = New System.Drawing.Size(105, 19)
        optSlvCuff1.TabIndex = 0
        optSlvCuff1.TabStop = False
        optSlvCuff1.Tag = "1"
        '
        'grpSlvUnderarm
        '
        grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        grpSlvUnderarm.Appearance.Options.UseBackColor = True
        grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvUnderarm.AppearanceCaption.Options.UseFont = True

    End Sub

End Class
