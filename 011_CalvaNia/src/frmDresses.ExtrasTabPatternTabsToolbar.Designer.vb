Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        'cmbNeckWidth
        cmbNeckWidth.Name = "cmbNeckWidth"
        cmbNeckWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNeckWidth.Properties.Appearance.Options.UseFont = True
        cmbNeckWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNeckWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNeckWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNeckWidth.Size = New System.Drawing.Size(63, 20)
        cmbNeckWidth.TabIndex = 31
        'cmbBNeckDepth
        cmbBNeckDepth.Location = New System.Drawing.Point(122, 35)
        cmbBNeckDepth.Name = "cmbBNeckDepth"
        cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        cmbBNeckDepth.TabIndex = 30
        'LabelControl57
        LabelControl57.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl57.Appearance.Options.UseFont = True
        LabelControl57.Location = New System.Drawing.Point(10, 89)
        LabelControl57.Name = "LabelControl57"
        LabelControl57.Size = New System.Drawing.Size(65, 13)
        LabelControl57.TabIndex = 26
        LabelControl57.Text = "Neck Point:"
        'LabelControl58
        LabelControl58.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl58.Appearance.Options.UseFont = True
        LabelControl58.Location = New System.Drawing.Point(10, 63)
        LabelControl58.Name = "LabelControl58"
        LabelControl58.Size = New System.Drawing.Size(69, 13)
        LabelControl58.TabIndex = 25
        LabelControl58.Text = "Neck Width:"
        'LabelControl59
        LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Location = New System.Drawing.Point(10, 38)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New System.Drawing.Size(103, 13)
        LabelControl59.TabIndex = 24
        LabelControl59.Text = "Back Neck Depth:"
        'LabelControl60
        LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New System.Drawing.Point(10, 12)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New System.Drawing.Size(104, 13)
        LabelControl60.TabIndex = 23
        LabelControl60.Text = "Front Neck Depth:"
        'cmbFNeckDepth
        cmbFNeckDepth.EditValue = ""
        cmbFNeckDepth.Location = New System.Drawing.Point(122, 9)
        cmbFNeckDepth.Name = "cmbFNeckDepth"
        cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        cmbFNeckDepth.TabIndex = 22
        'tabExtras
        tabExtras.Controls.Add(grpUYoke)
        tabExtras.Controls.Add(picBack)
        tabExtras.Controls.Add(picFront)
        tabExtras.Controls.Add(optStyleline4)
        tabExtras.Controls.Add(picStylePicFront)
        tabExtras.Controls.Add(picStylePicBack)
        tabExtras.Controls.Add(optClosure15)
        tabExtras.Controls.Add(cmbFDartPosition)
        tabExtras.Controls.Add(optClosure4)
        tabExtras.Controls.Add(optBNeck4)
        tabExtras.Controls.Add(optClosure6)
        tabExtras.Controls.Add(LabelControl110)
        tabExtras.Controls.Add(optSleeve23)
        tabExtras.Controls.Add(cmbBDartPosition)
        tabExtras.Controls.Add(optFDarts10)
        tabExtras.Controls.Add(optWaistFit3)
        tabExtras.Controls.Add(LabelControl109)
        tabExtras.Controls.Add(optBodLength0)
        tabExtras.Controls.Add(optSleeve24)
        tabExtras.Controls.Add(optSleeve21)
        tabExtras.Controls.Add(optSleeve22)
        tabExtras.Name = "tabExtras"
        tabExtras.PageVisible = False
        tabExtras.Size = New System.Drawing.Size(943, 735)
        tabExtras.Text = "Extras"
        'grpUYoke
        grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        grpUYoke.Appearance.Options.UseBackColor = True
        grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUYoke.AppearanceCaption.Options.UseFont = True
        grpUYoke.Controls.Add(XtraScrollableControl7)
        grpUYoke.Location = New System.Drawing.Point(324, 478)
        grpUYoke.Name = "grpUYoke"
        grpUYoke.Size = New System.Drawing.Size(135, 146)
        grpUYoke.TabIndex = 131
        grpUYoke.Text = "Applied Yoke"
        grpUYoke.Visible = False
        'XtraScrollableControl7
        XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl7.Appearance.Options.UseBackColor = True
        XtraScrollableControl7.Controls.Add(optYoke4)
        XtraScrollableControl7.Controls.Add(optYoke3)
        XtraScrollableControl7.Controls.Add(optYoke2)
        XtraScrollableControl7.Controls.Add(optYoke1)
        XtraScrollableControl7.Controls.Add(optYoke0)
        XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl7.Name = "XtraScrollableControl7"
        XtraScrollableControl7.Size = New System.Drawing.Size(131, 122)
        XtraScrollableControl7.TabIndex = 0
        'optYoke4
        optYoke4.Location = New System.Drawing.Point(12, 95)
        optYoke4.Name = "optYoke4"
        optYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYoke4.Properties.Appearance.Options.UseFont = True
        optYoke4.Properties.Caption = "Western"
        optYoke4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYoke4.Properties.RadioGroupIndex = 1
        optYoke4.Size = New System.Drawing.Size(105, 19)
        optYoke4.TabIndex = 7
        optYoke4.TabStop = False
        optYoke4.Tag = "4"
        'optYoke3
        optYoke3.Location = New System.Drawing.Point(12, 73)
        optYoke3.Name = "optYoke3"
        optYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYoke3.Properties.Appearance.Options.UseFont = True
        optYoke3.Properties.Caption = "Curved"
        optYoke3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYoke3.Properties.RadioGroupIndex = 1
        optYoke3.Size = New System.Drawing.Size(105, 19)
        optYoke3.TabIndex = 6
        optYoke3.TabStop = False
        optYoke3.Tag = "3"
        'optYoke2
        optYoke2.Location = New System.Drawing.Point(12, 52)
        optYoke2.Name = "optYoke2"
        optYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYoke2.Properties.Appearance.Options.UseFont = True
        optYoke2.Properties.Caption = "Pointed"
        optYoke2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYoke2.Properties.RadioGroupIndex = 1
        optYoke2.Size = New System.Drawing.Size(105, 19)
        optYoke2.TabIndex = 2
        optYoke2.TabStop = False
        optYoke2.Tag = "2"
        'optYoke1
        optYoke1.Location = New System.Drawing.Point(12, 30)
        optYoke1.Name = "optYoke1"
        optYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYoke1.Properties.Appearance.Options.UseFont = True
        optYoke1.Properties.Caption = "Square"
        optYoke1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYoke1.Properties.RadioGroupIndex = 1
        optYoke1.Size = New System.Drawing.Size(105, 19)
        optYoke1.TabIndex = 1
        optYoke1.TabStop = False
        optYoke1.Tag = "1"
        'optYoke0
        optYoke0.EditValue = True
        optYoke0.Location = New System.Drawing.Point(12, 8)
        optYoke0.Name = "optYoke0"
        optYoke0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYoke0.Properties.Appearance.Options.UseFont = True
        optYoke0.Properties.Caption = "No Yoke"
        optYoke0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYoke0.Properties.RadioGroupIndex = 1
        optYoke0.Size = New System.Drawing.Size(105, 19)
        optYoke0.TabIndex = 0
        optYoke0.Tag = "0"
        'picBack
        picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picBack.Location = New System.Drawing.Point(483, 417)
        picBack.Name = "picBack"
        picBack.Size = New System.Drawing.Size(61, 22)
        picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picBack.TabIndex = 130
        picBack.TabStop = False
        picBack.Visible = False
        'picFront
        picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picFront.Location = New System.Drawing.Point(402, 382)
        picFront.Name = "picFront"
        picFront.Size = New System.Drawing.Size(73, 27)
        picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picFront.TabIndex = 129
        picFront.TabStop = False
        picFront.Visible = False
        'optStyleline4
        optStyleline4.Enabled = False
        optStyleline4.Location = New System.Drawing.Point(161, 486)
        optStyleline4.Name = "optStyleline4"
        optStyleline4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optStyleline4.Properties.Appearance.Options.UseFont = True
        optStyleline4.Properties.Caption = "Bra Top"
        optStyleline4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optStyleline4.Properties.RadioGroupIndex = 1
        optStyleline4.Size = New System.Drawing.Size(112, 19)
        optStyleline4.TabIndex = 1
        optStyleline4.TabStop = False
        optStyleline4.Tag = "4"
        optStyleline4.Visible = False
        'picStylePicFront
        picStylePicFront.Location = New System.Drawing.Point(483, 382)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New System.Drawing.Size(61, 29)
        picStylePicFront.TabIndex = 127
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        'picStylePicBack
        picStylePicBack.Location = New System.Drawing.Point(402, 415)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New System.Drawing.Size(73, 24)
        picStylePicBack.TabIndex = 128
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        'optClosure15
        optClosure15.Location = New System.Drawing.Point(162, 460)
        optClosure15.Name = "optClosure15"
        optClosure15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure15.Properties.Appearance.Options.UseFont = True
        optClosure15.Properties.Caption = "Split Front"
        optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure15.Properties.RadioGroupIndex = 1
        optClosure15.Size = New System.Drawing.Size(105, 19)
        optClosure15.TabIndex = 9
        optClosure15.TabStop = False
        optClosure15.Tag = "15"
        optClosure15.Visible = False
        'cmbFDartPosition
        cmbFDartPosition.Enabled = False
        cmbFDartPosition.Location = New System.Drawing.Point(366, 232)
        cmbFDartPosition.Name = "cmbFDartPosition"
        cmbFDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFDartPosition.Size = New System.Drawing.Size(63, 20)
        cmbFDartPosition.TabIndex = 58
        cmbFDartPosition.Visible = False
        'optClosure4
        optClosure4.EditValue = True
        optClosure4.Location = New System.Drawing.Point(162, 380)
        optClosure4.Name = "optClosure4"
        optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure4.Properties.Appearance.Options.UseFont = True
        optClosure4.Properties.Caption = "Back Zipper"
        optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure4.Properties.RadioGroupIndex = 1
        optClosure4.Size = New System.Drawing.Size(105, 19)
        optClosure4.TabIndex = 7
        optClosure4.Tag = "4"
        optClosure4.Visible = False
        'optBNeck4
        optBNeck4.Location = New System.Drawing.Point(224, 258)
        optBNeck4.Name = "optBNeck4"
        optBNeck4.Properties.Caption = "Boat"
        optBNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck4.Properties.RadioGroupIndex = 1
        optBNeck4.Size = New System.Drawing.Size(68, 19)
        optBNeck4.TabIndex = 12
        optBNeck4.TabStop = False
        optBNeck4.Tag = "4"
        'optClosure6
        optClosure6.Location = New System.Drawing.Point(162, 405)
        optClosure6.Name = "optClosure6"
        optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure6.Properties.Appearance.Options.UseFont = True
        optClosure6.Properties.Caption = "Back Button"
        optClosure6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure6.Properties.RadioGroupIndex = 1
        optClosure6.Size = New System.Drawing.Size(105, 19)
        optClosure6.TabIndex = 3
        optClosure6.TabStop = False
        optClosure6.Tag = "6"
        optClosure6.Visible = False
        'LabelControl110
        LabelControl110.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl110.Appearance.Options.UseFont = True
        LabelControl110.Location = New System.Drawing.Point(353, 187)
        LabelControl110.Name = "LabelControl110"
        LabelControl110.Size = New System.Drawing.Size(79, 13)
        LabelControl110.TabIndex = 57
        LabelControl110.Text = "1st Front Dart"
        LabelControl110.Visible = False
        'optSleeve23
        optSleeve23.Location = New System.Drawing.Point(211, 190)
        optSleeve23.Name = "optSleeve23"
        optSleeve23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve23.Properties.Appearance.Options.UseFont = True
        optSleeve23.Properties.Caption = "Kimono"
        optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve23.Properties.RadioGroupIndex = 1
        optSleeve23.Size = New System.Drawing.Size(105, 19)
        optSleeve23.TabIndex = 29
        optSleeve23.TabStop = False
        optSleeve23.Tag = "23"
        optSleeve23.Visible = False
        'cmbBDartPosition
        cmbBDartPosition.Location = New System.Drawing.Point(366, 258)
        cmbBDartPosition.Name = "cmbBDartPosition"
        cmbBDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBDartPosition.Size = New System.Drawing.Size(63, 20)
        cmbBDartPosition.TabIndex = 47
        cmbBDartPosition.Visible = False
        'optFDarts10
        optFDarts10.Location = New System.Drawing.Point(351, 137)
        optFDarts10.Name = "optFDarts10"
        optFDarts10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFDarts10.Properties.Appearance.Options.UseFont = True
        optFDarts10.Properties.Caption = "Panel Styleline"
        optFDarts10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFDarts10.Properties.RadioGroupIndex = 1
        optFDarts10.Size = New System.Drawing.Size(125, 19)
        optFDarts10.TabIndex = 15
        optFDarts10.TabStop = False
        optFDarts10.Tag = "10"
        optFDarts10.Visible = False
        'optWaistFit3
        optWaistFit3.Location = New System.Drawing.Point(224, 308)
        optWaistFit3.Name = "optWaistFit3"
        optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWaistFit3.Properties.Appearance.Options.UseFont = True
        optWaistFit3.Properties.Caption = "Semi-Fitted"
        optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWaistFit3.Properties.RadioGroupIndex = 1
        optWaistFit3.Size = New System.Drawing.Size(108, 19)
        optWaistFit3.TabIndex = 1
        optWaistFit3.TabStop = False
        optWaistFit3.Tag = "3"
        optWaistFit3.Visible = False
        'LabelControl109
        LabelControl109.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl109.Appearance.Options.UseFont = True
        LabelControl109.Location = New System.Drawing.Point(355, 213)
        LabelControl109.Name = "LabelControl109"
        LabelControl109.Size = New System.Drawing.Size(78, 13)
        LabelControl109.TabIndex = 46
        LabelControl109.Text = "1st Back Dart"
        LabelControl109.Visible = False
        'optBodLength0
        optBodLength0.Location = New System.Drawing.Point(224, 283)
        optBodLength0.Name = "optBodLength0"
        optBodLength0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBodLength0.Properties.Appearance.Options.UseFont = True
        optBodLength0.Properties.Caption = "No Waistline"
        optBodLength0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBodLength0.Properties.RadioGroupIndex = 1
        optBodLength0.Size = New System.Drawing.Size(101, 19)
        optBodLength0.TabIndex = 44
        optBodLength0.TabStop = False
        optBodLength0.Tag = "0"
        optBodLength0.Visible = False
        'optSleeve24
        optSleeve24.Location = New System.Drawing.Point(211, 209)
        optSleeve24.Name = "optSleeve24"
        optSleeve24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve24.Properties.Appearance.Options.UseFont = True
        optSleeve24.Properties.Caption = "Peasant"
        optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve24.Properties.RadioGroupIndex = 1
        optSleeve24.Size = New System.Drawing.Size(80, 19)
        optSleeve24.TabIndex = 30
        optSleeve24.TabStop = False
        optSleeve24.Tag = "24"
        optSleeve24.Visible = False
        'optSleeve21
        optSleeve21.Location = New System.Drawing.Point(211, 150)
        optSleeve21.Name = "optSleeve21"
        optSleeve21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve21.Properties.Appearance.Options.UseFont = True
        optSleeve21.Properties.Caption = "Raglan"
        optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve21.Properties.RadioGroupIndex = 1
        optSleeve21.Size = New System.Drawing.Size(105, 19)
        optSleeve21.TabIndex = 21
        optSleeve21.TabStop = False
        optSleeve21.Tag = "21"
        optSleeve21.Visible = False
        'optSleeve22
        optSleeve22.Location = New System.Drawing.Point(211, 170)
        optSleeve22.Name = "optSleeve22"
        optSleeve22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve22.Properties.Appearance.Options.UseFont = True
        optSleeve22.Properties.Caption = "Dolman"
        optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve22.Properties.RadioGroupIndex = 1
        optSleeve22.Size = New System.Drawing.Size(105, 19)
        optSleeve22.TabIndex = 25
        optSleeve22.TabStop = False
        optSleeve22.Tag = "22"
        optSleeve22.Visible = False
        'tabPatterns
        tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabPatterns.Appearance.Options.UseFont = True
        tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabPatterns.AppearancePage.Header.Options.UseFont = True
        tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        tabPatterns.Location = New System.Drawing.Point(3, 23)
        tabPatterns.Name = "tabPatterns"
        tabPatterns.SelectedTabPage = tabPatt
        tabPatterns.Size = New System.Drawing.Size(662, 830)
        tabPatterns.TabIndex = 19
        tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabPatt, tabSummary, tabDefaults, tabDimensions})
        tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.True
        tabPatterns.Transition.TransitionType = SlideFadeTransition1
        'tabPatt
        tabPatt.Controls.Add(TableLayoutPanel2)
        tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        tabPatt.Name = "tabPatt"
        tabPatt.Size = New System.Drawing.Size(660, 786)
        tabPatt.Text = "Patterns"
        'TableLayoutPanel2
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel2.Controls.Add(PanelControl1, 0, 0)
        TableLayoutPanel2.Controls.Add(PanelControl2, 1, 1)
        TableLayoutPanel2.Controls.Add(PanelControl3, 0, 1)
        TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 2
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.07692!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.92308!))
        TableLayoutPanel2.Size = New System.Drawing.Size(660, 786)
        TableLayoutPanel2.TabIndex = 5
        'PanelControl1
        TableLayoutPanel2.SetColumnSpan(PanelControl1, 2)
        PanelControl1.Controls.Add(CAD1)
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl1.Location = New System.Drawing.Point(3, 3)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(654, 474)
        PanelControl1.TabIndex = 1
        'CAD1
        CAD1.BackColor = System.Drawing.Color.White
        CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        CAD1.Location = New System.Drawing.Point(2, 2)
        CAD1.Name = "CAD1"
        CAD1.Size = New System.Drawing.Size(650, 470)
        CAD1.TabIndex = 0
        'PanelControl2
        PanelControl2.Controls.Add(CAD3)
        PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl2.Location = New System.Drawing.Point(333, 483)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(324, 300)
        PanelControl2.TabIndex = 2
        'CAD3
        CAD3.BackColor = System.Drawing.Color.White
        CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        CAD3.Location = New System.Drawing.Point(2, 2)
        CAD3.Name = "CAD3"
        CAD3.Size = New System.Drawing.Size(320, 296)
        CAD3.TabIndex = 0
        'PanelControl3
        PanelControl3.Controls.Add(CAD2)
        PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl3.Location = New System.Drawing.Point(3, 483)
        PanelControl3.Name = "PanelControl3"
        PanelControl3.Size = New System.Drawing.Size(324, 300)
        PanelControl3.TabIndex = 3
        'CAD2
        CAD2.BackColor = System.Drawing.Color.White
        CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        CAD2.Location = New System.Drawing.Point(2, 2)
        CAD2.Name = "CAD2"
        CAD2.Size = New System.Drawing.Size(320, 296)
        CAD2.TabIndex = 0
        'tabSummary
        tabSummary.Controls.Add(GroupControl51)
        tabSummary.Controls.Add(webPrint)
        tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        tabSummary.Name = "tabSummary"
        tabSummary.Size = New System.Drawing.Size(667, 804)
        tabSummary.Text = "Style Summary"
        'GroupControl51
        GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        GroupControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl51.Appearance.Options.UseBackColor = True
        GroupControl51.Appearance.Options.UseFont = True
        GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl51.AppearanceCaption.Options.UseFont = True
        GroupControl51.Controls.Add(webSummary)
        GroupControl51.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl51.Location = New System.Drawing.Point(0, 0)
        GroupControl51.Name = "GroupControl51"
        GroupControl51.Size = New System.Drawing.Size(667, 804)
        GroupControl51.TabIndex = 117
        'webSummary
        webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        webSummary.IsWebBrowserContextMenuEnabled = False
        webSummary.Location = New System.Drawing.Point(2, 22)
        webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        webSummary.Name = "webSummary"
        webSummary.Size = New System.Drawing.Size(663, 780)
        webSummary.TabIndex = 1
        'webPrint
        webPrint.Location = New System.Drawing.Point(1053, 61)
        webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        webPrint.Name = "webPrint"
        webPrint.Size = New System.Drawing.Size(83, 48)
        webPrint.TabIndex = 116
        webPrint.Visible = False
        'tabDefaults
        tabDefaults.Controls.Add(GroupControl30)
        tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        tabDefaults.Name = "tabDefaults"
        tabDefaults.Size = New System.Drawing.Size(667, 804)
        tabDefaults.Text = "Defaults"
        'GroupControl30
        GroupControl30.Appearance.BackColor = System.Drawing.Color.White
        GroupControl30.Appearance.Options.UseBackColor = True
        GroupControl30.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl30.AppearanceCaption.Options.UseFont = True
        GroupControl30.Controls.Add(webFitDefaults)
        GroupControl30.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl30.Location = New System.Drawing.Point(0, 0)
        GroupControl30.Name = "GroupControl30"
        GroupControl30.Size = New System.Drawing.Size(667, 804)
        GroupControl30.TabIndex = 10
        'webFitDefaults
        webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        webFitDefaults.IsWebBrowserContextMenuEnabled = False
        webFitDefaults.Location = New System.Drawing.Point(2, 22)
        webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        webFitDefaults.Name = "webFitDefaults"
        webFitDefaults.Size = New System.Drawing.Size(663, 780)
        webFitDefaults.TabIndex = 3
        'tabDimensions
        tabDimensions.Controls.Add(GroupControl31)
        tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        tabDimensions.Name = "tabDimensions"
        tabDimensions.Size = New System.Drawing.Size(667, 804)
        tabDimensions.Text = "Dimensions"
        'GroupControl31
        GroupControl31.Appearance.BackColor = System.Drawing.Color.White
        GroupControl31.Appearance.Options.UseBackColor = True
        GroupControl31.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl31.AppearanceCaption.Options.UseFont = True
        GroupControl31.Controls.Add(webDimensions)
        GroupControl31.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl31.Location = New System.Drawing.Point(0, 0)
        GroupControl31.Name = "GroupControl31"
        GroupControl31.Size = New System.Drawing.Size(667, 804)
        GroupControl31.TabIndex = 11
        'webDimensions
        webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        webDimensions.IsWebBrowserContextMenuEnabled = False
        webDimensions.Location = New System.Drawing.Point(2, 22)
        webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        webDimensions.Name = "webDimensions"
        webDimensions.Size = New System.Drawing.Size(663, 780)
        webDimensions.TabIndex = 3
        'LabelControl99
        LabelControl99.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl99.Appearance.Options.UseBackColor = True
        LabelControl99.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        TableLayoutPanel1.SetColumnSpan(LabelControl99, 2)
        LabelControl99.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl99.Location = New System.Drawing.Point(3, 3)
        LabelControl99.Name = "LabelControl99"
        LabelControl99.Size = New System.Drawing.Size(1603, 2)
        LabelControl99.TabIndex = 20
        'barTools
        barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        barTools.DockControls.Add(barDockControlTop)
        barTools.DockControls.Add(barDockControlBottom)
        barTools.DockControls.Add(barDockControlLeft)
        barTools.DockControls.Add(barDockControlRight)
        barTools.Form = Me
        barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {tbZoomAll, tbZoomWin, tbFullScreen, tbDecimal, tbEase, tbView, tbHome, tbCharts, tbDefaults, tbSloper, tbSave, tbPrint, tbHelp, tbCalc, mnuGarments, btnDresses, btnJackets, btnJumpsuits, btnPants, btnSheaths, btnSkirts, btnAccessories, btnFitGarments, btnBlouses})
        barTools.MaxItemId = 28
        barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemCalcEdit1})
        'Bar1
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DisableClose = True
        Bar1.OptionsBar.DisableCustomization = True
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        'mnuGarments
        mnuGarments.Caption = "Garments"
        mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        mnuGarments.Id = 18
        mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(btnDresses), New DevExpress.XtraBars.LinkPersistInfo(btnJackets), New DevExpress.XtraBars.LinkPersistInfo(btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(btnPants), New DevExpress.XtraBars.LinkPersistInfo(btnSheaths), New DevExpress.XtraBars.LinkPersistInfo(btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        'btnFitGarments
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        'btnBlouses
        btnBlouses.Caption = "Blouses"
        btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnBlouses.Id = 27
        btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        btnBlouses.Name = "btnBlouses"
        btnBlouses.Tag = "2"
        'btnDresses
        btnDresses.Caption = "Dresses"
        btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnDresses.Id = 19
        btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDresses.ItemAppearance.Normal.Options.UseFont = True
        btnDresses.Name = "btnDresses"
        btnDresses.Tag = "3"
        'btnJackets
        btnJackets.Caption = "Jackets"
        btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJackets.Id = 20
        btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnJackets.ItemAppearance.Normal.Options.UseFont = True
        btnJackets.Name = "btnJackets"
        btnJackets.Tag = "4"
        'btnJumpsuits
        btnJumpsuits.Caption = "Jumpsuits"
        btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJumpsuits.Id = 21
        btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        btnJumpsuits.Name = "btnJumpsuits"
        btnJumpsuits.Tag = "5"
        'btnPants
        btnPants.Caption = "Pants"
        btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnPants.Id = 22
        btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnPants.ItemAppearance.Normal.Options.UseFont = True
        btnPants.Name = "btnPants"
        btnPants.Tag = "6"
        'btnSheaths
        btnSheaths.Caption = "Sheaths"
    End Sub
End Class
