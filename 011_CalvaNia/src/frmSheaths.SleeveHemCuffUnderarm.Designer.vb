Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        cmbSleeveElbowDepth.Location = New System.Drawing.Point(99, 87)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveElbowDepth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveElbowDepth.TabIndex = 32
        '
        'cmbSleeveHemWidth
        '
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New System.Drawing.Point(99, 61)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHemWidth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHemWidth.TabIndex = 31
        '
        'cmbSleeveHem
        '
        cmbSleeveHem.Enabled = False
        cmbSleeveHem.Location = New System.Drawing.Point(99, 36)
        cmbSleeveHem.Name = "cmbSleeveHem"
        cmbSleeveHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveHem.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHem.TabIndex = 30
        '
        'LabelControl10
        '
        LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(9, 166)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(69, 13)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        '
        'LabelControl9
        '
        LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(9, 141)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(71, 13)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        '
        'LabelControl8
        '
        LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(9, 116)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(83, 13)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        '
        'LabelControl7
        '
        LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(9, 90)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(76, 13)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        '
        'LabelControl6
        '
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New System.Drawing.Point(9, 64)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(69, 13)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow.:"
        '
        'LabelControl5
        '
        LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New System.Drawing.Point(8, 39)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(76, 13)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        '
        'LabelControl4
        '
        LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New System.Drawing.Point(8, 13)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(86, 13)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        '
        'cmbSleeveLength
        '
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New System.Drawing.Point(99, 10)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        cmbSleeveLength.TabIndex = 22
        '
        'grpSlvHemShape
        '
        Me.grpSlvHemShape.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvHemShape.Appearance.Options.UseBackColor = True
        Me.grpSlvHemShape.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvHemShape.AppearanceCaption.Options.UseFont = True
        Me.grpSlvHemShape.Controls.Add(Me.XtraScrollableControl18)
        Me.grpSlvHemShape.Location = New System.Drawing.Point(283, 265)
        Me.grpSlvHemShape.Name = "grpSlvHemShape"
        Me.grpSlvHemShape.Size = New System.Drawing.Size(116, 240)
        Me.grpSlvHemShape.TabIndex = 18
        Me.grpSlvHemShape.Text = "Hemline"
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
        Me.optSleeveHemShape7.Enabled = False
        Me.optSleeveHemShape7.Location = New System.Drawing.Point(8, 183)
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
        Me.optSleeveHemShape8.Location = New System.Drawing.Point(8, 158)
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
        Me.optSleeveHemShape6.Location = New System.Drawing.Point(8, 133)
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
        Me.optSleeveHemShape5.Location = New System.Drawing.Point(8, 108)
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
        Me.optSleeveHemShape4.Location = New System.Drawing.Point(8, 83)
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
        Me.optSleeveHemShape3.Location = New System.Drawing.Point(8, 58)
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
        Me.optSleeveHemShape2.Location = New System.Drawing.Point(8, 33)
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
        Me.optSleeveHemShape1.Location = New System.Drawing.Point(8, 8)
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
        Me.grpSlvCuff.Location = New System.Drawing.Point(410, 14)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(137, 657)
        Me.grpSlvCuff.TabIndex = 17
        Me.grpSlvCuff.Text = "Cuffs"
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
        XtraScrollableControl17.Controls.Add(Me.LabelControl34)
        XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        XtraScrollableControl17.Controls.Add(Me.LabelControl35)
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
        XtraScrollableControl17.Size = New System.Drawing.Size(133, 633)
        XtraScrollableControl17.TabIndex = 0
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
        LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(26, 525)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(71, 13)
        LabelControl3.TabIndex = 21
        LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl34
        '
        LabelControl34.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl34.Appearance.Options.UseFont = True
        LabelControl34.Location = New System.Drawing.Point(29, 573)
        LabelControl34.Name = "LabelControl34"
        LabelControl34.Size = New System.Drawing.Size(65, 13)
        LabelControl34.TabIndex = 20
        LabelControl34.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        cmbSleeveCuffWidth.Enabled = False
        cmbSleeveCuffWidth.Location = New System.Drawing.Point(26, 593)
        cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCuffLength.Size = New System.Drawing.Size(78, 20)
        cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl35
        '
        LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl35.Appearance.Options.UseBackColor = True
        LabelControl35.Appearance.Options.UseFont = True
        LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl35.Location = New System.Drawing.Point(18, 513)
        LabelControl35.Name = "LabelControl35"
        LabelControl35.Size = New System.Drawing.Size(87, 2)
        LabelControl35.TabIndex = 17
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
        Me.optSlvCuff6.Properties.Caption = "Offset"
        Me.optSlvCuff6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff6.Properties.RadioGroupIndex = 1
        Me.optSlvCuff6.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff6.TabIndex = 3
        Me.optSlvCuff6.TabStop = False
        Me.optSlvCuff6.Tag = "6"
        '
        'optSlvCuff14
        '
        Me.optSlvCuff14.Enabled = False
        Me.optSlvCuff14.Location = New System.Drawing.Point(10, 108)
        Me.optSlvCuff14.Name = "optSlvCuff14"
        Me.optSlvCuff14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff14.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff14.Properties.Caption = "Mock French"
        Me.optSlvCuff14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff14.Properties.RadioGroupIndex = 1
        Me.optSlvCuff14.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff14.TabIndex = 2
        Me.optSlvCuff14.TabStop = False
        Me.optSlvCuff14.Tag = "14"
        '
        'optSlvCuff2
        '
        Me.optSlvCuff2.Enabled = False
        Me.optSlvCuff2.Location = New System.Drawing.Point(10, 83)
        Me.optSlvCuff2.Name = "optSlvCuff2"
        Me.optSlvCuff2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff2.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff2.Properties.Caption = "French"
        Me.optSlvCuff2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff2.Properties.RadioGroupIndex = 1
        Me.optSlvCuff2.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff2.TabIndex = 1
        Me.optSlvCuff2.TabStop = False
        Me.optSlvCuff2.Tag = "2"
        '
        'optSlvCuff1
        '
        Me.optSlvCuff1.Enabled = False
        Me.optSlvCuff1.Location = New System.Drawing.Point(10, 33)
        Me.optSlvCuff1.Name = "optSlvCuff1"
        Me.optSlvCuff1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff1.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff1.Properties.Caption = "Barrel"
        Me.optSlvCuff1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSlvCuff1.Properties.RadioGroupIndex = 1
        Me.optSlvCuff1.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff1.TabIndex = 0
        Me.optSlvCuff1.TabStop = False
        Me.optSlvCuff1.Tag = "1"
        '
        'grpSlvUnderarm
        '
        Me.grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvUnderarm.Appearance.Options.UseBackColor = True
        Me.grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        Me.grpSlvUnderarm.Controls.Add(Me.XtraScrollableControl14)
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(283, 14)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(116, 241)
        Me.grpSlvUnderarm.TabIndex = 16
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl14.Appearance.Options.UseBackColor = True
        XtraScrollableControl14.Controls.Add(Me.chkSleeveGusset)
        XtraScrollableControl14.Controls.Add(Me.LabelControl110)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam6)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam5)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam4)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam3)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl14.Name = "XtraScrollableControl14"
        XtraScrollableControl14.Size = New System.Drawing.Size(112, 217)
        XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        Me.chkSleeveGusset.TabIndex = 18
        '
        'LabelControl110
        '
        LabelControl110.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl110.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
