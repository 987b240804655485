Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        Me.optHem1.Location = New System.Drawing.Point(11, 35)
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
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl7)
        Me.GroupControl6.Location = New System.Drawing.Point(311, 15)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(131, 255)
        Me.GroupControl6.TabIndex = 139
        Me.GroupControl6.Text = "Skirt Style"
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt7)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt6)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt5)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt4)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt3)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt0)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt2)
        Me.XtraScrollableControl7.Controls.Add(Me.optSkirt1)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(127, 231)
        Me.XtraScrollableControl7.TabIndex = 0
        Me.optSkirt7.Enabled = False
        Me.optSkirt7.Location = New System.Drawing.Point(8, 179)
        Me.optSkirt7.Name = "optSkirt7"
        Me.optSkirt7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt7.Properties.Appearance.Options.UseFont = True
        Me.optSkirt7.Properties.Caption = "Slash Waist"
        Me.optSkirt7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt7.Properties.RadioGroupIndex = 1
        Me.optSkirt7.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt7.TabIndex = 1
        Me.optSkirt7.TabStop = False
        Me.optSkirt7.Tag = "7"
        Me.optSkirt6.Enabled = False
        Me.optSkirt6.Location = New System.Drawing.Point(8, 155)
        Me.optSkirt6.Name = "optSkirt6"
        Me.optSkirt6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt6.Properties.Appearance.Options.UseFont = True
        Me.optSkirt6.Properties.Caption = "Scarf Hem"
        Me.optSkirt6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt6.Properties.RadioGroupIndex = 1
        Me.optSkirt6.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt6.TabIndex = 1
        Me.optSkirt6.TabStop = False
        Me.optSkirt6.Tag = "6"
        Me.optSkirt5.Enabled = False
        Me.optSkirt5.Location = New System.Drawing.Point(8, 131)
        Me.optSkirt5.Name = "optSkirt5"
        Me.optSkirt5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt5.Properties.Appearance.Options.UseFont = True
        Me.optSkirt5.Properties.Caption = "Handkerchief"
        Me.optSkirt5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt5.Properties.RadioGroupIndex = 1
        Me.optSkirt5.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt5.TabIndex = 1
        Me.optSkirt5.TabStop = False
        Me.optSkirt5.Tag = "5"
        Me.optSkirt4.Enabled = False
        Me.optSkirt4.Location = New System.Drawing.Point(8, 107)
        Me.optSkirt4.Name = "optSkirt4"
        Me.optSkirt4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt4.Properties.Appearance.Options.UseFont = True
        Me.optSkirt4.Properties.Caption = "Flounced"
        Me.optSkirt4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt4.Properties.RadioGroupIndex = 1
        Me.optSkirt4.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt4.TabIndex = 1
        Me.optSkirt4.TabStop = False
        Me.optSkirt4.Tag = "4"
        Me.optSkirt3.Enabled = False
        Me.optSkirt3.Location = New System.Drawing.Point(8, 83)
        Me.optSkirt3.Name = "optSkirt3"
        Me.optSkirt3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt3.Properties.Appearance.Options.UseFont = True
        Me.optSkirt3.Properties.Caption = "Gathered"
        Me.optSkirt3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt3.Properties.RadioGroupIndex = 1
        Me.optSkirt3.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt3.TabIndex = 1
        Me.optSkirt3.TabStop = False
        Me.optSkirt3.Tag = "3"
        Me.optSkirt0.EditValue = True
        Me.optSkirt0.Enabled = False
        Me.optSkirt0.Location = New System.Drawing.Point(8, 10)
        Me.optSkirt0.Name = "optSkirt0"
        Me.optSkirt0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt0.Properties.Appearance.Options.UseFont = True
        Me.optSkirt0.Properties.Caption = "No Skirt"
        Me.optSkirt0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt0.Properties.RadioGroupIndex = 1
        Me.optSkirt0.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt0.TabIndex = 1
        Me.optSkirt0.Tag = "0"
        Me.optSkirt2.Enabled = False
        Me.optSkirt2.Location = New System.Drawing.Point(8, 58)
        Me.optSkirt2.Name = "optSkirt2"
        Me.optSkirt2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt2.Properties.Appearance.Options.UseFont = True
        Me.optSkirt2.Properties.Caption = "Gored"
        Me.optSkirt2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt2.Properties.RadioGroupIndex = 1
        Me.optSkirt2.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt2.TabIndex = 1
        Me.optSkirt2.TabStop = False
        Me.optSkirt2.Tag = "2"
        Me.optSkirt1.Enabled = False
        Me.optSkirt1.Location = New System.Drawing.Point(8, 34)
        Me.optSkirt1.Name = "optSkirt1"
        Me.optSkirt1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt1.Properties.Appearance.Options.UseFont = True
        Me.optSkirt1.Properties.Caption = "Classic"
        Me.optSkirt1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSkirt1.Properties.RadioGroupIndex = 1
        Me.optSkirt1.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt1.TabIndex = 0
        Me.optSkirt1.TabStop = False
        Me.optSkirt1.Tag = "1"
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(375, 567)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl24.TabIndex = 136
        Me.LabelControl24.Text = "Hemline Move:"
        Me.LabelControl24.Visible = False
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.cmbPointDepth)
        Me.GroupControl1.Controls.Add(Me.LabelControl74)
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl13)
        Me.GroupControl1.Location = New System.Drawing.Point(453, 352)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(194, 164)
        Me.GroupControl1.TabIndex = 35
        Me.GroupControl1.Text = "Hemline Settings"
        Me.cmbPointDepth.Enabled = False
        Me.cmbPointDepth.Location = New System.Drawing.Point(99, 190)
        Me.cmbPointDepth.Name = "cmbPointDepth"
        Me.cmbPointDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbPointDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPointDepth.TabIndex = 97
        Me.LabelControl74.Location = New System.Drawing.Point(8, 191)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl74.TabIndex = 96
        Me.LabelControl74.Text = "Pt/Scallop:"
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.cmbCuffWidth)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl53)
        Me.XtraScrollableControl13.Controls.Add(Me.cmbGodetWidth)
        Me.XtraScrollableControl13.Controls.Add(Me.cmbGodetHeight)
        Me.XtraScrollableControl13.Controls.Add(Me.cmbRuffleGathers)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl51)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl52)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl54)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl55)
        Me.XtraScrollableControl13.Controls.Add(Me.cmbRuffleWidth)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(190, 140)
        Me.XtraScrollableControl13.TabIndex = 0
        Me.cmbCuffWidth.Enabled = False
        Me.cmbCuffWidth.Location = New System.Drawing.Point(113, 8)
        Me.cmbCuffWidth.Name = "cmbCuffWidth"
        Me.cmbCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCuffWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCuffWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCuffWidth.TabIndex = 95
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl53.TabIndex = 94
        Me.LabelControl53.Text = "Cuff Width:"
        Me.cmbGodetWidth.Enabled = False
        Me.cmbGodetWidth.Location = New System.Drawing.Point(113, 111)
        Me.cmbGodetWidth.Name = "cmbGodetWidth"
        Me.cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGodetWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetWidth.TabIndex = 93
        Me.cmbGodetHeight.Enabled = False
        Me.cmbGodetHeight.Location = New System.Drawing.Point(113, 85)
        Me.cmbGodetHeight.Name = "cmbGodetHeight"
        Me.cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGodetHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetHeight.TabIndex = 92
        Me.cmbRuffleGathers.Enabled = False
        Me.cmbRuffleGathers.Location = New System.Drawing.Point(113, 60)
        Me.cmbRuffleGathers.Name = "cmbRuffleGathers"
        Me.cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbRuffleGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleGathers.TabIndex = 91
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(8, 112)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl51.TabIndex = 90
        Me.LabelControl51.Text = "Godet Width:"
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.Location = New System.Drawing.Point(8, 88)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl52.TabIndex = 89
        Me.LabelControl52.Text = "Godet Height:"
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Location = New System.Drawing.Point(8, 61)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl54.TabIndex = 88
        Me.LabelControl54.Text = "Hemline Gathers:"
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(8, 35)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl55.TabIndex = 87
        Me.LabelControl55.Text = "Hemline Width:"
        Me.cmbRuffleWidth.Enabled = False
        Me.cmbRuffleWidth.Location = New System.Drawing.Point(113, 34)
        Me.cmbRuffleWidth.Name = "cmbRuffleWidth"
        Me.cmbRuffleWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbRuffleWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleWidth.TabIndex = 86
        Me.cmbPantHemMove.Location = New System.Drawing.Point(391, 586)
        Me.cmbPantHemMove.Name = "cmbPantHemMove"
        Me.cmbPantHemMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantHemMove.Properties.Appearance.Options.UseFont = True
        Me.cmbPantHemMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbPantHemMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantHemMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPantHemMove.Size = New System.Drawing.Size(63, 20)
        Me.cmbPantHemMove.TabIndex = 135
        Me.cmbPantHemMove.Visible = False
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl26)
        Me.GroupControl16.Location = New System.Drawing.Point(453, 253)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(194, 93)
        Me.GroupControl16.TabIndex = 51
        Me.GroupControl16.Text = "Adjustments"
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.cmbBCrotchExt)
        Me.XtraScrollableControl26.Controls.Add(Me.cmbFCrotchExt)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl71)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl73)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(190, 69)
        Me.XtraScrollableControl26.TabIndex = 0
        Me.cmbBCrotchExt.Enabled = False
        Me.cmbBCrotchExt.Location = New System.Drawing.Point(114, 38)
        Me.cmbBCrotchExt.Name = "cmbBCrotchExt"
        Me.cmbBCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        Me.cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBCrotchExt.Size = New System.Drawing.Size(65, 20)
        Me.cmbBCrotchExt.TabIndex = 34
        Me.cmbFCrotchExt.Enabled = False
        Me.cmbFCrotchExt.Location = New System.Drawing.Point(114, 12)
        Me.cmbFCrotchExt.Name = "cmbFCrotchExt"
        Me.cmbFCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        Me.cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFCrotchExt.Size = New System.Drawing.Size(64, 20)
        Me.cmbFCrotchExt.TabIndex = 33
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Location = New System.Drawing.Point(10, 41)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl71.TabIndex = 28
        Me.LabelControl71.Text = "Back Crotch Ext:"
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Location = New System.Drawing.Point(9, 16)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl73.TabIndex = 27
        Me.LabelControl73.Text = "Front Crotch Ext:"
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl37)
        Me.GroupControl10.Location = New System.Drawing.Point(12, 15)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(150, 255)
        Me.GroupControl10.TabIndex = 48
        Me.GroupControl10.Text = "Style"
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl33)
        Me.XtraScrollableControl37.Controls.Add(Me.chkPantGusset)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle2)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle7)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle6)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle5)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle4)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle1)
        Me.XtraScrollableControl37.Controls.Add(Me.optPStyle3)
        Me.XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl37.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl37.Name = "XtraScrollableControl37"
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(146, 231)
        Me.XtraScrollableControl37.TabIndex = 0
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl33.Location = New System.Drawing.Point(17, 186)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(100, 2)
        Me.LabelControl33.TabIndex = 113
        Me.chkPantGusset.Enabled = False
        Me.chkPantGusset.Location = New System.Drawing.Point(13, 198)
        Me.chkPantGusset.Name = "chkPantGusset"
        Me.chkPantGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPantGusset.Properties.Appearance.Options.UseFont = True
        Me.chkPantGusset.Properties.Caption = "Crotch Gusset"
        Me.chkPantGusset.Size = New System.Drawing.Size(110, 19)
        Me.chkPantGusset.TabIndex = 52
        Me.optPStyle2.Enabled = False
        Me.optPStyle2.Location = New System.Drawing.Point(10, 85)
        Me.optPStyle2.Name = "optPStyle2"
        Me.optPStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle2.Properties.Appearance.Options.UseFont = True
        Me.optPStyle2.Properties.Caption = "Princess"
        Me.optPStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle2.Properties.RadioGroupIndex = 1
        Me.optPStyle2.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle2.TabIndex = 15
        Me.optPStyle2.TabStop = False
        Me.optPStyle2.Tag = "2"
        Me.optPStyle7.Enabled = False
        Me.optPStyle7.Location = New System.Drawing.Point(10, 35)
        Me.optPStyle7.Name = "optPStyle7"
        Me.optPStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle7.Properties.Appearance.Options.UseFont = True
        Me.optPStyle7.Properties.Caption = "Bike Pants"
        Me.optPStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle7.Properties.RadioGroupIndex = 1
        Me.optPStyle7.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle7.TabIndex = 12
        Me.optPStyle7.TabStop = False
        Me.optPStyle7.Tag = "7"
        Me.optPStyle6.Enabled = False
        Me.optPStyle6.Location = New System.Drawing.Point(10, 60)
        Me.optPStyle6.Name = "optPStyle6"
        Me.optPStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle6.Properties.Appearance.Options.UseFont = True
        Me.optPStyle6.Properties.Caption = "Chevron"
        Me.optPStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle6.Properties.RadioGroupIndex = 1
        Me.optPStyle6.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle6.TabIndex = 12
        Me.optPStyle6.TabStop = False
        Me.optPStyle6.Tag = "6"
        Me.optPStyle5.Enabled = False
        Me.optPStyle5.Location = New System.Drawing.Point(10, 110)
        Me.optPStyle5.Name = "optPStyle5"
        Me.optPStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle5.Properties.Appearance.Options.UseFont = True
        Me.optPStyle5.Properties.Caption = "Side Panel"
        Me.optPStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle5.Properties.RadioGroupIndex = 1
        Me.optPStyle5.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle5.TabIndex = 12
        Me.optPStyle5.TabStop = False
        Me.optPStyle5.Tag = "5"
        Me.optPStyle4.Enabled = False
        Me.optPStyle4.Location = New System.Drawing.Point(10, 160)
        Me.optPStyle4.Name = "optPStyle4"
        Me.optPStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle4.Properties.Appearance.Options.UseFont = True
        Me.optPStyle4.Properties.Caption = "Booty Shorts"
        Me.optPStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle4.Properties.RadioGroupIndex = 1
        Me.optPStyle4.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle4.TabIndex = 9
        Me.optPStyle4.TabStop = False
        Me.optPStyle4.Tag = "4"
        Me.optPStyle1.EditValue = True
        Me.optPStyle1.Enabled = False
        Me.optPStyle1.Location = New System.Drawing.Point(10, 10)
        Me.optPStyle1.Name = "optPStyle1"
        Me.optPStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle1.Properties.Appearance.Options.UseFont = True
        Me.optPStyle1.Properties.Caption = "Classic"
        Me.optPStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle1.Properties.RadioGroupIndex = 1
        Me.optPStyle1.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle1.TabIndex = 0
        Me.optPStyle1.Tag = "1"
        Me.optPStyle3.Enabled = False
        Me.optPStyle3.Location = New System.Drawing.Point(10, 135)
        Me.optPStyle3.Name = "optPStyle3"
        Me.optPStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPStyle3.Properties.Appearance.Options.UseFont = True
        Me.optPStyle3.Properties.Caption = "Briefs"
        Me.optPStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPStyle3.Properties.RadioGroupIndex = 1
        Me.optPStyle3.Size = New System.Drawing.Size(125, 19)
        Me.optPStyle3.TabIndex = 6
        Me.optPStyle3.TabStop = False
        Me.optPStyle3.Tag = "3"
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(12, 460)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(150, 181)
        Me.GroupControl12.TabIndex = 34
        Me.GroupControl12.Text = "Pant Length"
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(146, 157)
        Me.XtraScrollableControl59.TabIndex = 0
        Me.optPantLength5.EditValue = True
        Me.optPantLength5.Enabled = False
        Me.optPantLength5.Location = New System.Drawing.Point(12, 121)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength5.Properties.Appearance.Options.UseFont = True
        Me.optPantLength5.Properties.Caption = "Pant"
        Me.optPantLength5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength5.Properties.RadioGroupIndex = 1
        Me.optPantLength5.Size = New System.Drawing.Size(105, 19)
        Me.optPantLength5.TabIndex = 4
        Me.optPantLength5.Tag = "5"
        Me.optPantLength4.Enabled = False
        Me.optPantLength4.Location = New System.Drawing.Point(11, 94)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength4.Properties.Appearance.Options.UseFont = True
        Me.optPantLength4.Properties.Caption = "Capri"
        Me.optPantLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength4.Properties.RadioGroupIndex = 1
        Me.optPantLength4.Size = New System.Drawing.Size(105, 19)
        Me.optPantLength4.TabIndex = 3
        Me.optPantLength4.TabStop = False
        Me.optPantLength4.Tag = "4"
        Me.optPantLength3.Enabled = False
        Me.optPantLength3.Location = New System.Drawing.Point(11, 67)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength3.Properties.Appearance.Options.UseFont = True
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength3.Properties.RadioGroupIndex = 1
        Me.optPantLength3.Size = New System.Drawing.Size(105, 19)
        Me.optPantLength3.TabIndex = 2
        Me.optPantLength3.TabStop = False
        Me.optPantLength3.Tag = "3"
        Me.optPantLength2.Enabled = False
        Me.optPantLength2.Location = New System.Drawing.Point(11, 40)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength2.Properties.Appearance.Options.UseFont = True
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength2.Properties.RadioGroupIndex = 1
        Me.optPantLength2.Size = New System.Drawing.Size(105, 19)
        Me.optPantLength2.TabIndex = 1
        Me.optPantLength2.TabStop = False
        Me.optPantLength2.Tag = "2"
        Me.optPantLength1.Enabled = False
        Me.optPantLength1.Location = New System.Drawing.Point(11, 13)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength1.Properties.Appearance.Options.UseFont = True
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantLength1.Properties.RadioGroupIndex = 1
        Me.optPantLength1.Size = New System.Drawing.Size(105, 19)
        Me.optPantLength1.TabIndex = 0
        Me.optPantLength1.TabStop = False
        Me.optPantLength1.Tag = "1"
        Me.grpLegCut1.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut1.Appearance.Options.UseBackColor = True
        Me.grpLegCut1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLegCut1.AppearanceCaption.Options.UseFont = True
        Me.grpLegCut1.Controls.Add(Me.grpLegCut)
        Me.grpLegCut1.Location = New System.Drawing.Point(12, 281)
        Me.grpLegCut1.Name = "grpLegCut1"
        Me.grpLegCut1.Size = New System.Drawing.Size(150, 172)
        Me.grpLegCut1.TabIndex = 29
        Me.grpLegCut1.Text = "Pant Leg"
        Me.grpLegCut.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut.Appearance.Options.UseBackColor = True
        Me.grpLegCut.Controls.Add(Me.optLegCut5)
        Me.grpLegCut.Controls.Add(Me.optLegCut3)
        Me.grpLegCut.Controls.Add(Me.optLegCut1)
        Me.grpLegCut.Controls.Add(Me.optLegCut4)
        Me.grpLegCut.Controls.Add(Me.optLegCut2)
        Me.grpLegCut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLegCut.Location = New System.Drawing.Point(2, 22)
        Me.grpLegCut.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpLegCut.Name = "grpLegCut"
        Me.grpLegCut.Size = New System.Drawing.Size(146, 148)
        Me.grpLegCut.TabIndex = 0
        Me.optLegCut5.Enabled = False
        Me.optLegCut5.Location = New System.Drawing.Point(9, 113)
        Me.optLegCut5.Name = "optLegCut5"
        Me.optLegCut5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
