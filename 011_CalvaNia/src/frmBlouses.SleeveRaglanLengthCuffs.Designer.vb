Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'XtraScrollableControl21
        '
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(122, 94)
        Me.XtraScrollableControl21.TabIndex = 0
        '
        'optSleeveGodet3
        '
        Me.optSleeveGodet3.Enabled = False
        Me.optSleeveGodet3.Location = New System.Drawing.Point(10, 62)
        Me.optSleeveGodet3.Name = "optSleeveGodet3"
        Me.optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet3.Properties.Caption = "Circle"
        Me.optSleeveGodet3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveGodet3.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet3.TabIndex = 2
        Me.optSleeveGodet3.TabStop = False
        Me.optSleeveGodet3.Tag = "3"
        '
        'optSleeveGodet2
        '
        Me.optSleeveGodet2.Enabled = False
        Me.optSleeveGodet2.Location = New System.Drawing.Point(10, 37)
        Me.optSleeveGodet2.Name = "optSleeveGodet2"
        Me.optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet2.Properties.Caption = "Semi-Circle"
        Me.optSleeveGodet2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveGodet2.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet2.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet2.TabIndex = 1
        Me.optSleeveGodet2.TabStop = False
        Me.optSleeveGodet2.Tag = "2"
        '
        'optSleeveGodet1
        '
        Me.optSleeveGodet1.EditValue = True
        Me.optSleeveGodet1.Enabled = False
        Me.optSleeveGodet1.Location = New System.Drawing.Point(10, 12)
        Me.optSleeveGodet1.Name = "optSleeveGodet1"
        Me.optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet1.Properties.Caption = "Triangle"
        Me.optSleeveGodet1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveGodet1.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet1.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet1.TabIndex = 0
        Me.optSleeveGodet1.Tag = "1"
        '
        'grpSlvRaglan
        '
        Me.grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvRaglan.Appearance.Options.UseBackColor = True
        Me.grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvRaglan.AppearanceCaption.Options.UseFont = True
        Me.grpSlvRaglan.Controls.Add(Me.XtraScrollableControl20)
        Me.grpSlvRaglan.Location = New System.Drawing.Point(14, 605)
        Me.grpSlvRaglan.Name = "grpSlvRaglan"
        Me.grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        Me.grpSlvRaglan.TabIndex = 6
        Me.grpSlvRaglan.Text = "Raglan Style"
        '
        'XtraScrollableControl20
        '
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan3)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan2)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan1)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(121, 93)
        Me.XtraScrollableControl20.TabIndex = 0
        '
        'optRaglan3
        '
        Me.optRaglan3.Enabled = False
        Me.optRaglan3.Location = New System.Drawing.Point(10, 61)
        Me.optRaglan3.Name = "optRaglan3"
        Me.optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan3.Properties.Appearance.Options.UseFont = True
        Me.optRaglan3.Properties.Caption = "No Dart"
        Me.optRaglan3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRaglan3.Properties.RadioGroupIndex = 1
        Me.optRaglan3.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan3.TabIndex = 2
        Me.optRaglan3.TabStop = False
        Me.optRaglan3.Tag = "3"
        '
        'optRaglan2
        '
        Me.optRaglan2.Enabled = False
        Me.optRaglan2.Location = New System.Drawing.Point(10, 36)
        Me.optRaglan2.Name = "optRaglan2"
        Me.optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan2.Properties.Appearance.Options.UseFont = True
        Me.optRaglan2.Properties.Caption = "Two Piece"
        Me.optRaglan2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRaglan2.Properties.RadioGroupIndex = 1
        Me.optRaglan2.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan2.TabIndex = 1
        Me.optRaglan2.TabStop = False
        Me.optRaglan2.Tag = "2"
        '
        'optRaglan1
        '
        Me.optRaglan1.EditValue = True
        Me.optRaglan1.Enabled = False
        Me.optRaglan1.Location = New System.Drawing.Point(10, 11)
        Me.optRaglan1.Name = "optRaglan1"
        Me.optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan1.Properties.Appearance.Options.UseFont = True
        Me.optRaglan1.Properties.Caption = "One Piece"
        Me.optRaglan1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRaglan1.Properties.RadioGroupIndex = 1
        Me.optRaglan1.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan1.TabIndex = 0
        Me.optRaglan1.Tag = "1"
        '
        'grpSlvLength
        '
        Me.grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvLength.Appearance.Options.UseBackColor = True
        Me.grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvLength.AppearanceCaption.Options.UseFont = True
        Me.grpSlvLength.Controls.Add(Me.XtraScrollableControl19)
        Me.grpSlvLength.Location = New System.Drawing.Point(283, 505)
        Me.grpSlvLength.Name = "grpSlvLength"
        Me.grpSlvLength.Size = New System.Drawing.Size(116, 183)
        Me.grpSlvLength.TabIndex = 5
        Me.grpSlvLength.Text = "Length"
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl19.Controls.Add(Me.chkDetachable)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl36)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength4)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength3)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength2)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength1)
        Me.XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        Me.XtraScrollableControl19.Size = New System.Drawing.Size(112, 159)
        Me.XtraScrollableControl19.TabIndex = 0
        '
        'chkDetachable
        '
        Me.chkDetachable.Enabled = False
        Me.chkDetachable.Location = New System.Drawing.Point(10, 132)
        Me.chkDetachable.Name = "chkDetachable"
        Me.chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDetachable.Properties.Appearance.Options.UseFont = True
        Me.chkDetachable.Properties.Caption = "Convertible"
        Me.chkDetachable.Size = New System.Drawing.Size(98, 19)
        Me.chkDetachable.TabIndex = 24
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseBackColor = True
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl36.Location = New System.Drawing.Point(12, 119)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl36.TabIndex = 22
        '
        'optSlvLength4
        '
        Me.optSlvLength4.EditValue = True
        Me.optSlvLength4.Enabled = False
        Me.optSlvLength4.Location = New System.Drawing.Point(7, 87)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength4.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvLength4.Properties.RadioGroupIndex = 1
        Me.optSlvLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength4.TabIndex = 6
        Me.optSlvLength4.Tag = "4"
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Enabled = False
        Me.optSlvLength3.Location = New System.Drawing.Point(7, 62)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength3.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvLength3.Properties.RadioGroupIndex = 1
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength3.TabIndex = 2
        Me.optSlvLength3.TabStop = False
        Me.optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Enabled = False
        Me.optSlvLength2.Location = New System.Drawing.Point(7, 37)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength2.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvLength2.Properties.RadioGroupIndex = 1
        Me.optSlvLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength2.TabIndex = 1
        Me.optSlvLength2.TabStop = False
        Me.optSlvLength2.Tag = "2"
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Enabled = False
        Me.optSlvLength1.Location = New System.Drawing.Point(7, 12)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength1.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvLength1.Properties.RadioGroupIndex = 1
        Me.optSlvLength1.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength1.TabIndex = 0
        Me.optSlvLength1.TabStop = False
        Me.optSlvLength1.Tag = "1"
        '
        'grpSlvHemShape
        '
        Me.grpSlvHemShape.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvHemShape.Appearance.Options.UseBackColor = True
        Me.grpSlvHemShape.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvHemShape.AppearanceCaption.Options.UseFont = True
        Me.grpSlvHemShape.Controls.Add(Me.XtraScrollableControl18)
        Me.grpSlvHemShape.Location = New System.Drawing.Point(283, 254)
        Me.grpSlvHemShape.Name = "grpSlvHemShape"
        Me.grpSlvHemShape.Size = New System.Drawing.Size(116, 240)
        Me.grpSlvHemShape.TabIndex = 4
        Me.grpSlvHemShape.Text = "Hemline"
        '
        'XtraScrollableControl18
        '
        Me.XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl18.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape7)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape8)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape6)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape5)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape4)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape3)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape2)
        Me.XtraScrollableControl18.Controls.Add(Me.optSleeveHemShape1)
        Me.XtraScrollableControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl18.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        Me.XtraScrollableControl18.Size = New System.Drawing.Size(112, 216)
        Me.XtraScrollableControl18.TabIndex = 0
        '
        'optSleeveHemShape7
        '
        Me.optSleeveHemShape7.Enabled = False
        Me.optSleeveHemShape7.Location = New System.Drawing.Point(10, 187)
        Me.optSleeveHemShape7.Name = "optSleeveHemShape7"
        Me.optSleeveHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape7.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape7.Properties.Caption = "Godet"
        Me.optSleeveHemShape7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape7.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape7.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape7.TabIndex = 10
        Me.optSleeveHemShape7.TabStop = False
        Me.optSleeveHemShape7.Tag = "7"
        '
        'optSleeveHemShape8
        '
        Me.optSleeveHemShape8.Enabled = False
        Me.optSleeveHemShape8.Location = New System.Drawing.Point(10, 162)
        Me.optSleeveHemShape8.Name = "optSleeveHemShape8"
        Me.optSleeveHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape8.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape8.Properties.Caption = "Wing Tip"
        Me.optSleeveHemShape8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape8.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape8.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape8.TabIndex = 9
        Me.optSleeveHemShape8.TabStop = False
        Me.optSleeveHemShape8.Tag = "8"
        '
        'optSleeveHemShape6
        '
        Me.optSleeveHemShape6.Enabled = False
        Me.optSleeveHemShape6.Location = New System.Drawing.Point(10, 137)
        Me.optSleeveHemShape6.Name = "optSleeveHemShape6"
        Me.optSleeveHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape6.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape6.Properties.Caption = "Pointed"
        Me.optSleeveHemShape6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape6.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape6.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape6.TabIndex = 8
        Me.optSleeveHemShape6.TabStop = False
        Me.optSleeveHemShape6.Tag = "6"
        '
        'optSleeveHemShape5
        '
        Me.optSleeveHemShape5.Enabled = False
        Me.optSleeveHemShape5.Location = New System.Drawing.Point(10, 112)
        Me.optSleeveHemShape5.Name = "optSleeveHemShape5"
        Me.optSleeveHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape5.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape5.Properties.Caption = "Notched"
        Me.optSleeveHemShape5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape5.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape5.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape5.TabIndex = 7
        Me.optSleeveHemShape5.TabStop = False
        Me.optSleeveHemShape5.Tag = "5"
        '
        'optSleeveHemShape4
        '
        Me.optSleeveHemShape4.Enabled = False
        Me.optSleeveHemShape4.Location = New System.Drawing.Point(10, 87)
        Me.optSleeveHemShape4.Name = "optSleeveHemShape4"
        Me.optSleeveHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape4.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape4.Properties.Caption = "Pleated"
        Me.optSleeveHemShape4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape4.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape4.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape4.TabIndex = 6
        Me.optSleeveHemShape4.TabStop = False
        Me.optSleeveHemShape4.Tag = "4"
        '
        'optSleeveHemShape3
        '
        Me.optSleeveHemShape3.Enabled = False
        Me.optSleeveHemShape3.Location = New System.Drawing.Point(10, 62)
        Me.optSleeveHemShape3.Name = "optSleeveHemShape3"
        Me.optSleeveHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape3.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape3.Properties.Caption = "Gathered"
        Me.optSleeveHemShape3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape3.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape3.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape3.TabIndex = 2
        Me.optSleeveHemShape3.TabStop = False
        Me.optSleeveHemShape3.Tag = "3"
        '
        'optSleeveHemShape2
        '
        Me.optSleeveHemShape2.Enabled = False
        Me.optSleeveHemShape2.Location = New System.Drawing.Point(10, 37)
        Me.optSleeveHemShape2.Name = "optSleeveHemShape2"
        Me.optSleeveHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape2.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape2.Properties.Caption = "Curved"
        Me.optSleeveHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape2.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape2.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape2.TabIndex = 1
        Me.optSleeveHemShape2.TabStop = False
        Me.optSleeveHemShape2.Tag = "2"
        '
        'optSleeveHemShape1
        '
        Me.optSleeveHemShape1.EditValue = True
        Me.optSleeveHemShape1.Enabled = False
        Me.optSleeveHemShape1.Location = New System.Drawing.Point(10, 12)
        Me.optSleeveHemShape1.Name = "optSleeveHemShape1"
        Me.optSleeveHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape1.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape1.Properties.Caption = "Straight"
        Me.optSleeveHemShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeveHemShape1.Properties.RadioGroupIndex = 1
        Me.optSleeveHemShape1.Size = New System.Drawing.Size(90, 19)
        Me.optSleeveHemShape1.TabIndex = 0
        Me.optSleeveHemShape1.Tag = "1"
        '
        'grpSlvCuff
        '
        Me.grpSlvCuff.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCuff.Appearance.Options.UseBackColor = True
        Me.grpSlvCuff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCuff.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCuff.Controls.Add(Me.XtraScrollableControl17)
        Me.grpSlvCuff.Location = New System.Drawing.Point(410, 10)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(130, 657)
        Me.grpSlvCuff.TabIndex = 3
        Me.grpSlvCuff.Text = "Cuffs"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff19)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff18)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff17)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff16)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff8)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff0)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff15)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff13)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff12)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff11)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff10)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff5)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff4)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff3)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff9)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff7)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff6)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff14)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff2)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff1)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(126, 633)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'optSlvCuff19
        '
        Me.optSlvCuff19.Enabled = False
        Me.optSlvCuff19.Location = New System.Drawing.Point(10, 58)
        Me.optSlvCuff19.Name = "optSlvCuff19"
        Me.optSlvCuff19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff19.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff19.Properties.Caption = "Shirt"
        Me.optSlvCuff19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff19.Properties.RadioGroupIndex = 1
        Me.optSlvCuff19.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff19.TabIndex = 23
        Me.optSlvCuff19.TabStop = False
        Me.optSlvCuff19.Tag = "19"
        '
        'optSlvCuff18
        '
        Me.optSlvCuff18.Enabled = False
        Me.optSlvCuff18.Location = New System.Drawing.Point(10, 333)
        Me.optSlvCuff18.Name = "optSlvCuff18"
        Me.optSlvCuff18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff18.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff18.Properties.Caption = "Pleated"
        Me.optSlvCuff18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff18.Properties.RadioGroupIndex = 1
        Me.optSlvCuff18.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff18.TabIndex = 23
        Me.optSlvCuff18.TabStop = False
        Me.optSlvCuff18.Tag = "18"
        '
        'optSlvCuff17
        '
        Me.optSlvCuff17.Enabled = False
        Me.optSlvCuff17.Location = New System.Drawing.Point(10, 308)
        Me.optSlvCuff17.Name = "optSlvCuff17"
        Me.optSlvCuff17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff17.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff17.Properties.Caption = "Tie"
        Me.optSlvCuff17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff17.Properties.RadioGroupIndex = 1
        Me.optSlvCuff17.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff17.TabIndex = 23
        Me.optSlvCuff17.TabStop = False
        Me.optSlvCuff17.Tag = "17"
        '
        'optSlvCuff16
        '
        Me.optSlvCuff16.Enabled = False
        Me.optSlvCuff16.Location = New System.Drawing.Point(10, 283)
        Me.optSlvCuff16.Name = "optSlvCuff16"
        Me.optSlvCuff16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff16.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff16.Properties.Caption = "Ruffle"
        Me.optSlvCuff16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff16.Properties.RadioGroupIndex = 1
        Me.optSlvCuff16.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff16.TabIndex = 23
        Me.optSlvCuff16.TabStop = False
        Me.optSlvCuff16.Tag = "16"
        '
        'optSlvCuff8
        '
        Me.optSlvCuff8.Enabled = False
        Me.optSlvCuff8.Location = New System.Drawing.Point(10, 383)
        Me.optSlvCuff8.Name = "optSlvCuff8"
        Me.optSlvCuff8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff8.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff8.Properties.Caption = "Ribbing"
        Me.optSlvCuff8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff8.Properties.RadioGroupIndex = 1
        Me.optSlvCuff8.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff8.TabIndex = 23
        Me.optSlvCuff8.TabStop = False
        Me.optSlvCuff8.Tag = "8"
        '
        'optSlvCuff0
        '
        Me.optSlvCuff0.EditValue = True
        Me.optSlvCuff0.Location = New System.Drawing.Point(10, 8)
        Me.optSlvCuff0.Name = "optSlvCuff0"
        Me.optSlvCuff0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff0.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff0.Properties.Caption = "No Cuff"
        Me.optSlvCuff0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff0.Properties.RadioGroupIndex = 1
        Me.optSlvCuff0.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff0.TabIndex = 22
        Me.optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(26, 525)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(29, 573)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Enabled = False
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(26, 593)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffWidth.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(78, 20)
        Me.cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Enabled = False
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(24, 544)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffLength.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(78, 20)
        Me.cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl1.Location = New System.Drawing.Point(18, 513)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl1.TabIndex = 17
        '
        'optSlvCuff15
        '
        Me.optSlvCuff15.Enabled = False
        Me.optSlvCuff15.Location = New System.Drawing.Point(10, 258)
        Me.optSlvCuff15.Name = "optSlvCuff15"
        Me.optSlvCuff15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff15.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff15.Properties.Caption = "Petal"
        Me.optSlvCuff15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff15.Properties.RadioGroupIndex = 1
        Me.optSlvCuff15.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff15.TabIndex = 16
        Me.optSlvCuff15.TabStop = False
        Me.optSlvCuff15.Tag = "15"
        '
        'optSlvCuff13
        '
        Me.optSlvCuff13.Enabled = False
        Me.optSlvCuff13.Location = New System.Drawing.Point(10, 208)
        Me.optSlvCuff13.Name = "optSlvCuff13"
        Me.optSlvCuff13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff13.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff13.Properties.Caption = "Tab"
        Me.optSlvCuff13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff13.Properties.RadioGroupIndex = 1
        Me.optSlvCuff13.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff13.TabIndex = 15
        Me.optSlvCuff13.TabStop = False
        Me.optSlvCuff13.Tag = "13"
        '
        'optSlvCuff12
        '
        Me.optSlvCuff12.Enabled = False
        Me.optSlvCuff12.Location = New System.Drawing.Point(10, 183)
        Me.optSlvCuff12.Name = "optSlvCuff12"
        Me.optSlvCuff12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff12.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff12.Properties.Caption = "Angled"
        Me.optSlvCuff12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff12.Properties.RadioGroupIndex = 1
        Me.optSlvCuff12.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff12.TabIndex = 14
        Me.optSlvCuff12.TabStop = False
        Me.optSlvCuff12.Tag = "12"
        '
        'optSlvCuff11
        '
        Me.optSlvCuff11.Enabled = False
        Me.optSlvCuff11.Location = New System.Drawing.Point(10, 233)
        Me.optSlvCuff11.Name = "optSlvCuff11"
        Me.optSlvCuff11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff11.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff11.Properties.Caption = "Stand Out"
        Me.optSlvCuff11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff11.Properties.RadioGroupIndex = 1
        Me.optSlvCuff11.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff11.TabIndex = 10
        Me.optSlvCuff11.TabStop = False
        Me.optSlvCuff11.Tag = "11"
        '
        'optSlvCuff10
        '
        Me.optSlvCuff10.Enabled = False
        Me.optSlvCuff10.Location = New System.Drawing.Point(10, 458)
        Me.optSlvCuff10.Name = "optSlvCuff10"
        Me.optSlvCuff10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff10.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff10.Properties.Caption = "Handkerchief"
        Me.optSlvCuff10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff10.Properties.RadioGroupIndex = 1
        Me.optSlvCuff10.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff10.TabIndex = 9
        Me.optSlvCuff10.TabStop = False
        Me.optSlvCuff10.Tag = "10"
        '
        'optSlvCuff5
        '
        Me.optSlvCuff5.Enabled = False
        Me.optSlvCuff5.Location = New System.Drawing.Point(10, 408)
        Me.optSlvCuff5.Name = "optSlvCuff5"
        Me.optSlvCuff5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff5.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff5.Properties.Caption = "Flounce"
        Me.optSlvCuff5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff5.Properties.RadioGroupIndex = 1
        Me.optSlvCuff5.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff5.TabIndex = 8
        Me.optSlvCuff5.TabStop = False
        Me.optSlvCuff5.Tag = "5"
        '
        'optSlvCuff4
        '
        Me.optSlvCuff4.Enabled = False
        Me.optSlvCuff4.Location = New System.Drawing.Point(10, 133)
        Me.optSlvCuff4.Name = "optSlvCuff4"
        Me.optSlvCuff4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff4.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff4.Properties.Caption = "Western"
        Me.optSlvCuff4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff4.Properties.RadioGroupIndex = 1
        Me.optSlvCuff4.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff4.TabIndex = 7
        Me.optSlvCuff4.TabStop = False
        Me.optSlvCuff4.Tag = "4"
        '
        'optSlvCuff3
        '
        Me.optSlvCuff3.Enabled = False
        Me.optSlvCuff3.Location = New System.Drawing.Point(10, 358)
        Me.optSlvCuff3.Name = "optSlvCuff3"
        Me.optSlvCuff3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff3.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff3.Properties.Caption = "Band"
        Me.optSlvCuff3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff3.Properties.RadioGroupIndex = 1
        Me.optSlvCuff3.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff3.TabIndex = 6
        Me.optSlvCuff3.TabStop = False
        Me.optSlvCuff3.Tag = "3"
        '
        'optSlvCuff9
        '
        Me.optSlvCuff9.Enabled = False
        Me.optSlvCuff9.Location = New System.Drawing.Point(10, 158)
        Me.optSlvCuff9.Name = "optSlvCuff9"
        Me.optSlvCuff9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff9.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff9.Properties.Caption = "Wing"
        Me.optSlvCuff9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff9.Properties.RadioGroupIndex = 1
        Me.optSlvCuff9.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff9.TabIndex = 5
        Me.optSlvCuff9.TabStop = False
        Me.optSlvCuff9.Tag = "9"
        '
        'optSlvCuff7
        '
        Me.optSlvCuff7.Enabled = False
        Me.optSlvCuff7.Location = New System.Drawing.Point(10, 483)
        Me.optSlvCuff7.Name = "optSlvCuff7"
        Me.optSlvCuff7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff7.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff7.Properties.Caption = "Roll Up"
        Me.optSlvCuff7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff7.Properties.RadioGroupIndex = 1
        Me.optSlvCuff7.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff7.TabIndex = 4
        Me.optSlvCuff7.TabStop = False
        Me.optSlvCuff7.Tag = "7"
        '
        'optSlvCuff6
        '
        Me.optSlvCuff6.Enabled = False
        Me.optSlvCuff6.Location = New System.Drawing.Point(10, 433)
        Me.optSlvCuff6.Name = "optSlvCuff6"
        Me.optSlvCuff6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff6.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
