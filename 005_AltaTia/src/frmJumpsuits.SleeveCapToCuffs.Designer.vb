Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdCapReset
        '
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = True
        Me.cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        '
        'cmdCapUp
        '
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = True
        Me.cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        '
        'cmdCapDown
        '
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = True
        Me.cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(23, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        '
        'lblCapEase
        '
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = False
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = False
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = False
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = True
        Me.lblCapEase.ReadOnly = True
        Me.lblCapEase.ReplaceApostrophe = False
        Me.lblCapEase.ReplaceChar = False
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        '
        'cmbSleeveGathers
        '
        Me.cmbSleeveGathers.Enabled = False
        Me.cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        Me.cmbSleeveGathers.Name = "cmbSleeveGathers"
        Me.cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveGathers.TabIndex = 35
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Enabled = False
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(9, 113)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl11.TabIndex = 29
        Me.LabelControl11.Text = "Gather Ratio:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Cap Height:"
        '
        'grpSlvPlacket
        '
        Me.grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvPlacket.Appearance.Options.UseBackColor = True
        Me.grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        Me.grpSlvPlacket.Controls.Add(Me.XtraScrollableControl23)
        Me.grpSlvPlacket.Location = New System.Drawing.Point(569, 426)
        Me.grpSlvPlacket.Name = "grpSlvPlacket"
        Me.grpSlvPlacket.Size = New System.Drawing.Size(175, 116)
        Me.grpSlvPlacket.TabIndex = 30
        Me.grpSlvPlacket.Text = "Plackets"
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket2)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket1)
        Me.XtraScrollableControl23.Controls.Add(Me.optPlacket0)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(171, 92)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'optPlacket2
        '
        Me.optPlacket2.Enabled = False
        Me.optPlacket2.Location = New System.Drawing.Point(12, 65)
        Me.optPlacket2.Name = "optPlacket2"
        Me.optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket2.Properties.Appearance.Options.UseFont = True
        Me.optPlacket2.Properties.Caption = "Bias Bound"
        Me.optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket2.Properties.RadioGroupIndex = 1
        Me.optPlacket2.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket2.TabIndex = 2
        Me.optPlacket2.TabStop = False
        Me.optPlacket2.Tag = "2"
        '
        'optPlacket1
        '
        Me.optPlacket1.Enabled = False
        Me.optPlacket1.Location = New System.Drawing.Point(12, 37)
        Me.optPlacket1.Name = "optPlacket1"
        Me.optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket1.Properties.Appearance.Options.UseFont = True
        Me.optPlacket1.Properties.Caption = "Tailored"
        Me.optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket1.Properties.RadioGroupIndex = 1
        Me.optPlacket1.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket1.TabIndex = 1
        Me.optPlacket1.TabStop = False
        Me.optPlacket1.Tag = "1"
        '
        'optPlacket0
        '
        Me.optPlacket0.EditValue = True
        Me.optPlacket0.Location = New System.Drawing.Point(12, 9)
        Me.optPlacket0.Name = "optPlacket0"
        Me.optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlacket0.Properties.Appearance.Options.UseFont = True
        Me.optPlacket0.Properties.Caption = "No Placket"
        Me.optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPlacket0.Properties.RadioGroupIndex = 1
        Me.optPlacket0.Size = New System.Drawing.Size(89, 19)
        Me.optPlacket0.TabIndex = 0
        Me.optPlacket0.Tag = "0"
        '
        'grpSlvGodet
        '
        Me.grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvGodet.Appearance.Options.UseBackColor = True
        Me.grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvGodet.AppearanceCaption.Options.UseFont = True
        Me.grpSlvGodet.Controls.Add(Me.XtraScrollableControl21)
        Me.grpSlvGodet.Location = New System.Drawing.Point(164, 485)
        Me.grpSlvGodet.Name = "grpSlvGodet"
        Me.grpSlvGodet.Size = New System.Drawing.Size(124, 118)
        Me.grpSlvGodet.TabIndex = 29
        Me.grpSlvGodet.Text = "Godet Style"
        '
        'XtraScrollableControl21
        '
        Me.XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl21.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet3)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet2)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet1)
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(120, 94)
        Me.XtraScrollableControl21.TabIndex = 0
        '
        'optSleeveGodet3
        '
        Me.optSleeveGodet3.Enabled = False
        Me.optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        Me.optSleeveGodet3.Name = "optSleeveGodet3"
        Me.optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet3.Properties.Caption = "Circle"
        Me.optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet3.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet3.TabIndex = 2
        Me.optSleeveGodet3.TabStop = False
        Me.optSleeveGodet3.Tag = "3"
        '
        'optSleeveGodet2
        '
        Me.optSleeveGodet2.Enabled = False
        Me.optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        Me.optSleeveGodet2.Name = "optSleeveGodet2"
        Me.optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet2.Properties.Caption = "Semi-Circle"
        Me.optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveGodet1.Location = New System.Drawing.Point(10, 8)
        Me.optSleeveGodet1.Name = "optSleeveGodet1"
        Me.optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet1.Properties.Caption = "Triangle"
        Me.optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.grpSlvRaglan.Location = New System.Drawing.Point(18, 485)
        Me.grpSlvRaglan.Name = "grpSlvRaglan"
        Me.grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        Me.grpSlvRaglan.TabIndex = 28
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
        Me.optRaglan3.Location = New System.Drawing.Point(10, 58)
        Me.optRaglan3.Name = "optRaglan3"
        Me.optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan3.Properties.Appearance.Options.UseFont = True
        Me.optRaglan3.Properties.Caption = "No Dart"
        Me.optRaglan3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan3.Properties.RadioGroupIndex = 1
        Me.optRaglan3.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan3.TabIndex = 2
        Me.optRaglan3.TabStop = False
        Me.optRaglan3.Tag = "3"
        '
        'optRaglan2
        '
        Me.optRaglan2.Enabled = False
        Me.optRaglan2.Location = New System.Drawing.Point(10, 33)
        Me.optRaglan2.Name = "optRaglan2"
        Me.optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan2.Properties.Appearance.Options.UseFont = True
        Me.optRaglan2.Properties.Caption = "Two Piece"
        Me.optRaglan2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optRaglan1.Location = New System.Drawing.Point(10, 8)
        Me.optRaglan1.Name = "optRaglan1"
        Me.optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan1.Properties.Appearance.Options.UseFont = True
        Me.optRaglan1.Properties.Caption = "One Piece"
        Me.optRaglan1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.grpSlvLength.Location = New System.Drawing.Point(299, 513)
        Me.grpSlvLength.Name = "grpSlvLength"
        Me.grpSlvLength.Size = New System.Drawing.Size(116, 183)
        Me.grpSlvLength.TabIndex = 27
        Me.grpSlvLength.Text = "Length"
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl19.Controls.Add(Me.chkDetachable)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl1)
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
        Me.chkDetachable.Location = New System.Drawing.Point(8, 128)
        Me.chkDetachable.Name = "chkDetachable"
        Me.chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDetachable.Properties.Appearance.Options.UseFont = True
        Me.chkDetachable.Properties.Caption = "Convertible"
        Me.chkDetachable.Size = New System.Drawing.Size(98, 19)
        Me.chkDetachable.TabIndex = 24
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(10, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl1.TabIndex = 22
        '
        'optSlvLength4
        '
        Me.optSlvLength4.EditValue = True
        Me.optSlvLength4.Enabled = False
        Me.optSlvLength4.Location = New System.Drawing.Point(5, 83)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength4.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength4.Properties.RadioGroupIndex = 1
        Me.optSlvLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength4.TabIndex = 6
        Me.optSlvLength4.Tag = "4"
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Enabled = False
        Me.optSlvLength3.Location = New System.Drawing.Point(5, 58)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength3.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength3.Properties.RadioGroupIndex = 1
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength3.TabIndex = 2
        Me.optSlvLength3.TabStop = False
        Me.optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Enabled = False
        Me.optSlvLength2.Location = New System.Drawing.Point(5, 33)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength2.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength2.Properties.RadioGroupIndex = 1
        Me.optSlvLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength2.TabIndex = 1
        Me.optSlvLength2.TabStop = False
        Me.optSlvLength2.Tag = "2"
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Enabled = False
        Me.optSlvLength1.Location = New System.Drawing.Point(5, 8)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength1.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.grpSlvHemShape.Location = New System.Drawing.Point(299, 262)
        Me.grpSlvHemShape.Name = "grpSlvHemShape"
        Me.grpSlvHemShape.Size = New System.Drawing.Size(116, 240)
        Me.grpSlvHemShape.TabIndex = 26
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
        Me.optSleeveHemShape7.Location = New System.Drawing.Point(8, 183)
        Me.optSleeveHemShape7.Name = "optSleeveHemShape7"
        Me.optSleeveHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveHemShape7.Properties.Appearance.Options.UseFont = True
        Me.optSleeveHemShape7.Properties.Caption = "Godet"
        Me.optSleeveHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSleeveHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.grpSlvCuff.Location = New System.Drawing.Point(428, 18)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(130, 657)
        Me.grpSlvCuff.TabIndex = 25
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
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl34)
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
        Me.optSlvCuff19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSlvCuff18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSlvCuff17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSlvCuff16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optSlvCuff8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
    End Sub

End Class
