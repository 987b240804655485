Partial Public Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        Me.LabelControl84.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl84.TabIndex = 23
        Me.LabelControl84.Text = "Jacket Length:"
        Me.cmbLength.Location = New System.Drawing.Point(108, 6)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLength.Properties.Appearance.Options.UseFont = True
        Me.cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbLength.TabIndex = 22
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl90.Appearance.Options.UseFont = True
        Me.LabelControl90.Location = New System.Drawing.Point(271, 468)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl90.TabIndex = 27
        Me.LabelControl90.Text = "Raise Waistline:"
        Me.LabelControl90.Visible = False
        '
        'GroupControl42
        '
        Me.GroupControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl42.Appearance.Options.UseBackColor = True
        Me.GroupControl42.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl42.AppearanceCaption.Options.UseFont = True
        Me.GroupControl42.Controls.Add(Me.XtraScrollableControl41)
        Me.GroupControl42.Location = New System.Drawing.Point(10, 251)
        Me.GroupControl42.Name = "GroupControl42"
        Me.GroupControl42.Size = New System.Drawing.Size(196, 139)
        Me.GroupControl42.TabIndex = 11
        Me.GroupControl42.Text = "Neckline Settings"
        '
        'XtraScrollableControl41
        '
        Me.XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl41.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl41.Controls.Add(Me.cmbNeckPoint)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbNeckWidth)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbBNeckDepth)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl57)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl58)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl59)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl60)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbFNeckDepth)
        Me.XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl41.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl41.Name = "XtraScrollableControl41"
        Me.XtraScrollableControl41.Size = New System.Drawing.Size(192, 115)
        Me.XtraScrollableControl41.TabIndex = 0
        '
        'cmbNeckPoint
        '
        Me.cmbNeckPoint.Location = New System.Drawing.Point(117, 83)
        Me.cmbNeckPoint.Name = "cmbNeckPoint"
        Me.cmbNeckPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckPoint.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckPoint.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckPoint.TabIndex = 32
        '
        'cmbNeckWidth
        '
        Me.cmbNeckWidth.Location = New System.Drawing.Point(117, 57)
        Me.cmbNeckWidth.Name = "cmbNeckWidth"
        Me.cmbNeckWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNeckWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNeckWidth.TabIndex = 31
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(117, 32)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBNeckDepth.TabIndex = 30
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(9, 86)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl57.TabIndex = 26
        Me.LabelControl57.Text = "Neck Point:"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(9, 60)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl58.TabIndex = 25
        Me.LabelControl58.Text = "Neck Width:"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(8, 35)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl59.TabIndex = 24
        Me.LabelControl59.Text = "Back Neck Depth:"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl60.TabIndex = 23
        Me.LabelControl60.Text = "Front Neck Depth:"
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.EditValue = ""
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(117, 6)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFNeckDepth.TabIndex = 22
        '
        'tabExtras
        '
        Me.tabExtras.Controls.Add(Me.optClosure4)
        Me.tabExtras.Controls.Add(Me.optClosure6)
        Me.tabExtras.Controls.Add(Me.optWaistFit2)
        Me.tabExtras.Controls.Add(Me.optSleeve34)
        Me.tabExtras.Controls.Add(Me.GroupControl6)
        Me.tabExtras.Controls.Add(Me.optSleeve33)
        Me.tabExtras.Controls.Add(Me.optFNeck20)
        Me.tabExtras.Controls.Add(Me.optStyle9)
        Me.tabExtras.Controls.Add(Me.optFNeck22)
        Me.tabExtras.Controls.Add(Me.optFNeck15)
        Me.tabExtras.Controls.Add(Me.optFDarts3)
        Me.tabExtras.Controls.Add(Me.optStyle19)
        Me.tabExtras.Controls.Add(Me.optSleeve32)
        Me.tabExtras.Controls.Add(Me.optFNeck7)
        Me.tabExtras.Controls.Add(Me.optStyle17)
        Me.tabExtras.Controls.Add(Me.optSleeve30)
        Me.tabExtras.Controls.Add(Me.optFNeck25)
        Me.tabExtras.Controls.Add(Me.optFNeck23)
        Me.tabExtras.Controls.Add(Me.optSleeve31)
        Me.tabExtras.Controls.Add(Me.optStyle23)
        Me.tabExtras.Controls.Add(Me.optFNeck24)
        Me.tabExtras.Name = "tabExtras"
        Me.tabExtras.PageVisible = False
        Me.tabExtras.Size = New System.Drawing.Size(808, 706)
        Me.tabExtras.Text = "Extras"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(56, 455)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Back Zipper"
        Me.optClosure4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(105, 19)
        Me.optClosure4.TabIndex = 69
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        Me.optClosure4.Visible = False
        '
        'optClosure6
        '
        Me.optClosure6.Location = New System.Drawing.Point(57, 480)
        Me.optClosure6.Name = "optClosure6"
        Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure6.Properties.Appearance.Options.UseFont = True
        Me.optClosure6.Properties.Caption = "Back Button"
        Me.optClosure6.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure6.Properties.RadioGroupIndex = 1
        Me.optClosure6.Size = New System.Drawing.Size(105, 19)
        Me.optClosure6.TabIndex = 68
        Me.optClosure6.TabStop = False
        Me.optClosure6.Tag = "6"
        Me.optClosure6.Visible = False
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(57, 430)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit2.TabIndex = 67
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        Me.optWaistFit2.Visible = False
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(114, 64)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Puffed Cap"
        Me.optSleeve34.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve34.TabIndex = 33
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        Me.optSleeve34.Visible = False
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl52)
        Me.GroupControl6.Location = New System.Drawing.Point(248, 66)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(136, 329)
        Me.GroupControl6.TabIndex = 57
        Me.GroupControl6.Text = "Yoke"
        Me.GroupControl6.Visible = False
        '
        'XtraScrollableControl52
        '
        Me.XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl52.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam5)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam4)
        Me.XtraScrollableControl52.Controls.Add(Me.chkBYoke)
        Me.XtraScrollableControl52.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl52.Controls.Add(Me.LabelControl76)
        Me.XtraScrollableControl52.Controls.Add(Me.chkFYoke)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle4)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle3)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam3)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam2)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle2)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeSeam1)
        Me.XtraScrollableControl52.Controls.Add(Me.optYokeStyle1)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
        Me.XtraScrollableControl52.Size = New System.Drawing.Size(132, 305)
        Me.XtraScrollableControl52.TabIndex = 0
        '
        'optYokeSeam5
        '
        Me.optYokeSeam5.Enabled = False
        Me.optYokeSeam5.Location = New System.Drawing.Point(9, 162)
        Me.optYokeSeam5.Name = "optYokeSeam5"
        Me.optYokeSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam5.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam5.Properties.Caption = "Tuxedo"
        Me.optYokeSeam5.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeSeam5.Properties.RadioGroupIndex = 2
        Me.optYokeSeam5.Size = New System.Drawing.Size(85, 19)
        Me.optYokeSeam5.TabIndex = 25
        Me.optYokeSeam5.TabStop = False
        Me.optYokeSeam5.Tag = "5"
        '
        'optYokeSeam4
        '
        Me.optYokeSeam4.Enabled = False
        Me.optYokeSeam4.Location = New System.Drawing.Point(9, 139)
        Me.optYokeSeam4.Name = "optYokeSeam4"
        Me.optYokeSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam4.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam4.Properties.Caption = "Neckline"
        Me.optYokeSeam4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeSeam4.Properties.RadioGroupIndex = 2
        Me.optYokeSeam4.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam4.TabIndex = 23
        Me.optYokeSeam4.TabStop = False
        Me.optYokeSeam4.Tag = "4"
        '
        'chkBYoke
        '
        Me.chkBYoke.Location = New System.Drawing.Point(9, 32)
        Me.chkBYoke.Name = "chkBYoke"
        Me.chkBYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBYoke.Properties.Appearance.Options.UseFont = True
        Me.chkBYoke.Properties.Caption = "Back Yoke"
        Me.chkBYoke.Size = New System.Drawing.Size(91, 19)
        Me.chkBYoke.TabIndex = 19
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseBackColor = True
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl86.Location = New System.Drawing.Point(9, 57)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(117, 2)
        Me.LabelControl86.TabIndex = 18
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseBackColor = True
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl76.Location = New System.Drawing.Point(8, 191)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(117, 2)
        Me.LabelControl76.TabIndex = 18
        '
        'chkFYoke
        '
        Me.chkFYoke.Location = New System.Drawing.Point(9, 10)
        Me.chkFYoke.Name = "chkFYoke"
        Me.chkFYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFYoke.Properties.Appearance.Options.UseFont = True
        Me.chkFYoke.Properties.Caption = "Front Yoke"
        Me.chkFYoke.Size = New System.Drawing.Size(91, 19)
        Me.chkFYoke.TabIndex = 8
        '
        'optYokeStyle4
        '
        Me.optYokeStyle4.Enabled = False
        Me.optYokeStyle4.Location = New System.Drawing.Point(9, 272)
        Me.optYokeStyle4.Name = "optYokeStyle4"
        Me.optYokeStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle4.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle4.Properties.Caption = "Tie Front"
        Me.optYokeStyle4.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeStyle4.Properties.RadioGroupIndex = 1
        Me.optYokeStyle4.Size = New System.Drawing.Size(91, 19)
        Me.optYokeStyle4.TabIndex = 7
        Me.optYokeStyle4.TabStop = False
        Me.optYokeStyle4.Tag = "4"
        '
        'optYokeStyle3
        '
        Me.optYokeStyle3.Enabled = False
        Me.optYokeStyle3.Location = New System.Drawing.Point(9, 249)
        Me.optYokeStyle3.Name = "optYokeStyle3"
        Me.optYokeStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle3.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle3.Properties.Caption = "Vee"
        Me.optYokeStyle3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeStyle3.Properties.RadioGroupIndex = 1
        Me.optYokeStyle3.Size = New System.Drawing.Size(72, 19)
        Me.optYokeStyle3.TabIndex = 7
        Me.optYokeStyle3.TabStop = False
        Me.optYokeStyle3.Tag = "3"
        '
        'optYokeSeam3
        '
        Me.optYokeSeam3.Enabled = False
        Me.optYokeSeam3.Location = New System.Drawing.Point(8, 114)
        Me.optYokeSeam3.Name = "optYokeSeam3"
        Me.optYokeSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam3.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam3.Properties.Caption = "Armscye"
        Me.optYokeSeam3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeSeam3.Properties.RadioGroupIndex = 2
        Me.optYokeSeam3.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam3.TabIndex = 1
        Me.optYokeSeam3.TabStop = False
        Me.optYokeSeam3.Tag = "3"
        '
        'optYokeSeam2
        '
        Me.optYokeSeam2.Enabled = False
        Me.optYokeSeam2.Location = New System.Drawing.Point(8, 91)
        Me.optYokeSeam2.Name = "optYokeSeam2"
        Me.optYokeSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam2.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam2.Properties.Caption = "Shoulder"
        Me.optYokeSeam2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeSeam2.Properties.RadioGroupIndex = 2
        Me.optYokeSeam2.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam2.TabIndex = 1
        Me.optYokeSeam2.TabStop = False
        Me.optYokeSeam2.Tag = "2"
        '
        'optYokeStyle2
        '
        Me.optYokeStyle2.Enabled = False
        Me.optYokeStyle2.Location = New System.Drawing.Point(9, 224)
        Me.optYokeStyle2.Name = "optYokeStyle2"
        Me.optYokeStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle2.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle2.Properties.Caption = "Curved"
        Me.optYokeStyle2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeStyle2.Properties.RadioGroupIndex = 1
        Me.optYokeStyle2.Size = New System.Drawing.Size(72, 19)
        Me.optYokeStyle2.TabIndex = 6
        Me.optYokeStyle2.TabStop = False
        Me.optYokeStyle2.Tag = "2"
        '
        'optYokeSeam1
        '
        Me.optYokeSeam1.EditValue = True
        Me.optYokeSeam1.Enabled = False
        Me.optYokeSeam1.Location = New System.Drawing.Point(8, 67)
        Me.optYokeSeam1.Name = "optYokeSeam1"
        Me.optYokeSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam1.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam1.Properties.Caption = "Chest"
        Me.optYokeSeam1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeSeam1.Properties.RadioGroupIndex = 2
        Me.optYokeSeam1.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam1.TabIndex = 0
        Me.optYokeSeam1.Tag = "1"
        '
        'optYokeStyle1
        '
        Me.optYokeStyle1.EditValue = True
        Me.optYokeStyle1.Enabled = False
        Me.optYokeStyle1.Location = New System.Drawing.Point(9, 200)
        Me.optYokeStyle1.Name = "optYokeStyle1"
        Me.optYokeStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle1.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle1.Properties.Caption = "Straight"
        Me.optYokeStyle1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYokeStyle1.Properties.RadioGroupIndex = 1
        Me.optYokeStyle1.Size = New System.Drawing.Size(85, 19)
        Me.optYokeStyle1.TabIndex = 2
        Me.optYokeStyle1.Tag = "1"
        '
        'optSleeve33
        '
        Me.optSleeve33.Location = New System.Drawing.Point(41, 123)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Caption = "Peasant"
        Me.optSleeve33.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(80, 19)
        Me.optSleeve33.TabIndex = 34
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "24"
        Me.optSleeve33.Visible = False
        '
        'optFNeck20
        '
        Me.optFNeck20.Location = New System.Drawing.Point(50, 294)
        Me.optFNeck20.Name = "optFNeck20"
        Me.optFNeck20.Properties.Caption = "Cowl"
        Me.optFNeck20.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck20.Properties.RadioGroupIndex = 1
        Me.optFNeck20.Size = New System.Drawing.Size(72, 19)
        Me.optFNeck20.TabIndex = 55
        Me.optFNeck20.TabStop = False
        Me.optFNeck20.Tag = "20"
        Me.optFNeck20.Visible = False
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(52, 319)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Caption = "Panel"
        Me.optStyle9.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(105, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        Me.optStyle9.Visible = False
        '
        'optFNeck22
        '
        Me.optFNeck22.Location = New System.Drawing.Point(37, 191)
        Me.optFNeck22.Name = "optFNeck22"
        Me.optFNeck22.Properties.Caption = "Straight"
        Me.optFNeck22.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck22.Properties.RadioGroupIndex = 1
        Me.optFNeck22.Size = New System.Drawing.Size(77, 19)
        Me.optFNeck22.TabIndex = 56
        Me.optFNeck22.TabStop = False
        Me.optFNeck22.Tag = "22"
        Me.optFNeck22.Visible = False
        '
        'optFNeck15
        '
        Me.optFNeck15.Location = New System.Drawing.Point(37, 168)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Caption = "Built Up"
        Me.optFNeck15.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(64, 19)
        Me.optFNeck15.TabIndex = 15
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        Me.optFNeck15.Visible = False
        '
        'optFDarts3
        '
        Me.optFDarts3.Location = New System.Drawing.Point(44, 33)
        Me.optFDarts3.Name = "optFDarts3"
        Me.optFDarts3.Properties.Caption = "Waist"
        Me.optFDarts3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts3.Properties.RadioGroupIndex = 1
        Me.optFDarts3.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts3.TabIndex = 6
        Me.optFDarts3.TabStop = False
        Me.optFDarts3.Tag = "3"
        Me.optFDarts3.Visible = False
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(50, 341)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Caption = "Warm Up"
        Me.optStyle19.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(105, 19)
        Me.optStyle19.TabIndex = 13
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        Me.optStyle19.Visible = False
        '
        'optSleeve32
        '
        Me.optSleeve32.Location = New System.Drawing.Point(41, 104)
        Me.optSleeve32.Name = "optSleeve32"
        Me.optSleeve32.Properties.Caption = "Kimono"
        Me.optSleeve32.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve32.Properties.RadioGroupIndex = 1
        Me.optSleeve32.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve32.TabIndex = 33
        Me.optSleeve32.TabStop = False
        Me.optSleeve32.Tag = "23"
        Me.optSleeve32.Visible = False
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(44, 150)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Caption = "Funnel"
        Me.optFNeck7.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck7.TabIndex = 5
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        Me.optFNeck7.Visible = False
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(52, 364)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Caption = "Scarf Wrap"
        Me.optStyle17.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(110, 19)
        Me.optStyle17.TabIndex = 13
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        Me.optStyle17.Visible = False
        '
        'optSleeve30
        '
        Me.optSleeve30.Location = New System.Drawing.Point(41, 64)
        Me.optSleeve30.Name = "optSleeve30"
        Me.optSleeve30.Properties.Caption = "Raglan"
        Me.optSleeve30.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve30.Properties.RadioGroupIndex = 1
        Me.optSleeve30.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve30.TabIndex = 31
        Me.optSleeve30.TabStop = False
        Me.optSleeve30.Tag = "21"
        Me.optSleeve30.Visible = False
        '
        'optFNeck25
        '
        Me.optFNeck25.Location = New System.Drawing.Point(37, 229)
        Me.optFNeck25.Name = "optFNeck25"
        Me.optFNeck25.Properties.Caption = "Shirred"
        Me.optFNeck25.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck25.Properties.RadioGroupIndex = 1
        Me.optFNeck25.Size = New System.Drawing.Size(82, 19)
        Me.optFNeck25.TabIndex = 54
        Me.optFNeck25.TabStop = False
        Me.optFNeck25.Tag = "25"
        Me.optFNeck25.Visible = False
        '
        'optFNeck23
        '
        Me.optFNeck23.Location = New System.Drawing.Point(35, 254)
        Me.optFNeck23.Name = "optFNeck23"
        Me.optFNeck23.Properties.Caption = "Sabrina"
        Me.optFNeck23.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck23.Properties.RadioGroupIndex = 1
        Me.optFNeck23.Size = New System.Drawing.Size(82, 19)
        Me.optFNeck23.TabIndex = 52
        Me.optFNeck23.TabStop = False
        Me.optFNeck23.Tag = "23"
        Me.optFNeck23.Visible = False
        '
        'optSleeve31
        '
        Me.optSleeve31.Location = New System.Drawing.Point(41, 84)
        Me.optSleeve31.Name = "optSleeve31"
        Me.optSleeve31.Properties.Caption = "Dolman"
        Me.optSleeve31.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve31.Properties.RadioGroupIndex = 1
        Me.optSleeve31.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve31.TabIndex = 32
        Me.optSleeve31.TabStop = False
        Me.optSleeve31.Tag = "22"
        Me.optSleeve31.Visible = False
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(52, 385)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Caption = "Swing Cape"
        Me.optStyle23.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(105, 19)
        Me.optStyle23.TabIndex = 13
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        Me.optStyle23.Visible = False
        '
        'optFNeck24
        '
        Me.optFNeck24.Location = New System.Drawing.Point(37, 210)
        Me.optFNeck24.Name = "optFNeck24"
        Me.optFNeck24.Properties.Caption = "Pleated"
        Me.optFNeck24.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Default Or DevExpress.XtraEditors.Controls.CheckStyles.Radio), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck24.Properties.RadioGroupIndex = 1
        Me.optFNeck24.Size = New System.Drawing.Size(77, 19)
        Me.optFNeck24.TabIndex = 53
        Me.optFNeck24.TabStop = False
        Me.optFNeck24.Tag = "24"
        Me.optFNeck24.Visible = False
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseBackColor = True
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl62, 2)
        Me.LabelControl62.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl62.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(1505, 2)
        Me.LabelControl62.TabIndex = 109
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnInfants, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses, Me.btnSwimwear, Me.btnToddlers})
        Me.barTools.MaxItemId = 30
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnInfants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        '
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Tops"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDresses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Tag = "3"
        '
        'btnJackets
        '
        Me.btnJackets.Caption = "Jackets"
        Me.btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJackets.Id = 20
        Me.btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJackets.ItemAppearance.Normal.Options.UseFont = True
    End Sub

End Class
