Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        optCollar41.Tag = "41"
        optCollar17.Location = New System.Drawing.Point(140, 165)
        optCollar17.Name = "optCollar17"
        optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar17.Properties.Appearance.Options.UseFont = True
        optCollar17.Properties.Caption = "Loose Hood"
        optCollar17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar17.Properties.RadioGroupIndex = 1
        optCollar17.Size = New System.Drawing.Size(105, 27)
        optCollar17.TabIndex = 13
        optCollar17.TabStop = False
        optCollar17.Tag = "17"
        optCollar16.Location = New System.Drawing.Point(140, 140)
        optCollar16.Name = "optCollar16"
        optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar16.Properties.Appearance.Options.UseFont = True
        optCollar16.Properties.Caption = "Fitted Hood"
        optCollar16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar16.Properties.RadioGroupIndex = 1
        optCollar16.Size = New System.Drawing.Size(105, 27)
        optCollar16.TabIndex = 12
        optCollar16.TabStop = False
        optCollar16.Tag = "16"
        optCollar15.Location = New System.Drawing.Point(140, 115)
        optCollar15.Name = "optCollar15"
        optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar15.Properties.Appearance.Options.UseFont = True
        optCollar15.Properties.Caption = "Square"
        optCollar15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar15.Properties.RadioGroupIndex = 1
        optCollar15.Size = New System.Drawing.Size(105, 27)
        optCollar15.TabIndex = 11
        optCollar15.TabStop = False
        optCollar15.Tag = "15"
        optCollar11.Location = New System.Drawing.Point(7, 415)
        optCollar11.Name = "optCollar11"
        optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar11.Properties.Appearance.Options.UseFont = True
        optCollar11.Properties.Caption = "Tab"
        optCollar11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar11.Properties.RadioGroupIndex = 1
        optCollar11.Size = New System.Drawing.Size(105, 27)
        optCollar11.TabIndex = 10
        optCollar11.TabStop = False
        optCollar11.Tag = "11"
        optCollar10.Location = New System.Drawing.Point(7, 490)
        optCollar10.Name = "optCollar10"
        optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar10.Properties.Appearance.Options.UseFont = True
        optCollar10.Properties.Caption = "Bow Tie"
        optCollar10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar10.Properties.RadioGroupIndex = 1
        optCollar10.Size = New System.Drawing.Size(105, 27)
        optCollar10.TabIndex = 9
        optCollar10.TabStop = False
        optCollar10.Tag = "10"
        optCollar6.Location = New System.Drawing.Point(8, 165)
        optCollar6.Name = "optCollar6"
        optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar6.Properties.Appearance.Options.UseFont = True
        optCollar6.Properties.Caption = "Nehru"
        optCollar6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar6.Properties.RadioGroupIndex = 1
        optCollar6.Size = New System.Drawing.Size(105, 27)
        optCollar6.TabIndex = 8
        optCollar6.TabStop = False
        optCollar6.Tag = "6"
        optCollar5.Location = New System.Drawing.Point(8, 140)
        optCollar5.Name = "optCollar5"
        optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar5.Properties.Appearance.Options.UseFont = True
        optCollar5.Properties.Caption = "Band"
        optCollar5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar5.Properties.RadioGroupIndex = 1
        optCollar5.Size = New System.Drawing.Size(105, 27)
        optCollar5.TabIndex = 7
        optCollar5.TabStop = False
        optCollar5.Tag = "5"
        optCollar4.Location = New System.Drawing.Point(8, 115)
        optCollar4.Name = "optCollar4"
        optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar4.Properties.Appearance.Options.UseFont = True
        optCollar4.Properties.Caption = "Mandarin"
        optCollar4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar4.Properties.RadioGroupIndex = 1
        optCollar4.Size = New System.Drawing.Size(105, 27)
        optCollar4.TabIndex = 6
        optCollar4.TabStop = False
        optCollar4.Tag = "4"
        optCollar43.Location = New System.Drawing.Point(7, 365)
        optCollar43.Name = "optCollar43"
        optCollar43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar43.Properties.Appearance.Options.UseFont = True
        optCollar43.Properties.Caption = "Mock Turtleneck"
        optCollar43.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar43.Properties.RadioGroupIndex = 1
        optCollar43.Size = New System.Drawing.Size(121, 27)
        optCollar43.TabIndex = 5
        optCollar43.TabStop = False
        optCollar43.Tag = "43"
        optCollar9.Location = New System.Drawing.Point(8, 340)
        optCollar9.Name = "optCollar9"
        optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar9.Properties.Appearance.Options.UseFont = True
        optCollar9.Properties.Caption = "Turtleneck"
        optCollar9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar9.Properties.RadioGroupIndex = 1
        optCollar9.Size = New System.Drawing.Size(105, 27)
        optCollar9.TabIndex = 5
        optCollar9.TabStop = False
        optCollar9.Tag = "9"
        optCollar8.Location = New System.Drawing.Point(8, 315)
        optCollar8.Name = "optCollar8"
        optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar8.Properties.Appearance.Options.UseFont = True
        optCollar8.Properties.Caption = "Knit Band"
        optCollar8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar8.Properties.RadioGroupIndex = 1
        optCollar8.Size = New System.Drawing.Size(105, 27)
        optCollar8.TabIndex = 4
        optCollar8.TabStop = False
        optCollar8.Tag = "8"
        optCollar7.Location = New System.Drawing.Point(8, 190)
        optCollar7.Name = "optCollar7"
        optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar7.Properties.Appearance.Options.UseFont = True
        optCollar7.Properties.Caption = "Wing Tip"
        optCollar7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar7.Properties.RadioGroupIndex = 1
        optCollar7.Size = New System.Drawing.Size(105, 27)
        optCollar7.TabIndex = 3
        optCollar7.TabStop = False
        optCollar7.Tag = "7"
        optCollar3.Location = New System.Drawing.Point(8, 90)
        optCollar3.Name = "optCollar3"
        optCollar3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar3.Properties.Appearance.Options.UseFont = True
        optCollar3.Properties.Caption = "Dress Shirt"
        optCollar3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar3.Properties.RadioGroupIndex = 1
        optCollar3.Size = New System.Drawing.Size(105, 27)
        optCollar3.TabIndex = 2
        optCollar3.TabStop = False
        optCollar3.Tag = "3"
        optCollar2.Location = New System.Drawing.Point(8, 65)
        optCollar2.Name = "optCollar2"
        optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar2.Properties.Appearance.Options.UseFont = True
        optCollar2.Properties.Caption = "Shirt"
        optCollar2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar2.Properties.RadioGroupIndex = 1
        optCollar2.Size = New System.Drawing.Size(105, 27)
        optCollar2.TabIndex = 1
        optCollar2.TabStop = False
        optCollar2.Tag = "2"
        optCollar1.Location = New System.Drawing.Point(8, 40)
        optCollar1.Name = "optCollar1"
        optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar1.Properties.Appearance.Options.UseFont = True
        optCollar1.Properties.Caption = "Convertible"
        optCollar1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optCollar1.Properties.RadioGroupIndex = 1
        optCollar1.Size = New System.Drawing.Size(105, 27)
        optCollar1.TabIndex = 0
        optCollar1.TabStop = False
        optCollar1.Tag = "1"
        GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        GroupControl4.Appearance.Options.UseBackColor = True
        GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl4.AppearanceCaption.Options.UseFont = True
        GroupControl4.Controls.Add(Me.XtraScrollableControl56)
        GroupControl4.Location = New System.Drawing.Point(558, 513)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(108, 118)
        GroupControl4.TabIndex = 51
        GroupControl4.Text = "Lapel Shape"
        XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl56.Appearance.Options.UseBackColor = True
        XtraScrollableControl56.Controls.Add(Me.optLapelShape2)
        XtraScrollableControl56.Controls.Add(Me.optLapelShape1)
        XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl56.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl56.Name = "XtraScrollableControl56"
        XtraScrollableControl56.Size = New System.Drawing.Size(104, 82)
        XtraScrollableControl56.TabIndex = 0
        optLapelShape2.Location = New System.Drawing.Point(8, 48)
        optLapelShape2.Name = "optLapelShape2"
        optLapelShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapelShape2.Properties.Appearance.Options.UseFont = True
        optLapelShape2.Properties.Caption = "Clover"
        optLapelShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLapelShape2.Properties.RadioGroupIndex = 1
        optLapelShape2.Size = New System.Drawing.Size(88, 27)
        optLapelShape2.TabIndex = 1
        optLapelShape2.TabStop = False
        optLapelShape2.Tag = "2"
        optLapelShape1.EditValue = True
        optLapelShape1.Location = New System.Drawing.Point(8, 18)
        optLapelShape1.Name = "optLapelShape1"
        optLapelShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapelShape1.Properties.Appearance.Options.UseFont = True
        optLapelShape1.Properties.Caption = "Straight"
        optLapelShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLapelShape1.Properties.RadioGroupIndex = 1
        optLapelShape1.Size = New System.Drawing.Size(88, 27)
        optLapelShape1.TabIndex = 0
        optLapelShape1.Tag = "1"
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(Me.XtraScrollableControl3)
        GroupControl6.Location = New System.Drawing.Point(447, 513)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(105, 118)
        GroupControl6.TabIndex = 50
        GroupControl6.Tag = "1"
        GroupControl6.Text = "Lapel Style"
        XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl3.Appearance.Options.UseBackColor = True
        XtraScrollableControl3.Controls.Add(Me.optLapel3)
        XtraScrollableControl3.Controls.Add(Me.optLapel2)
        XtraScrollableControl3.Controls.Add(Me.optLapel1)
        XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl3.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl3.Name = "XtraScrollableControl3"
        XtraScrollableControl3.Size = New System.Drawing.Size(101, 82)
        XtraScrollableControl3.TabIndex = 0
        optLapel3.Enabled = False
        optLapel3.Location = New System.Drawing.Point(8, 58)
        optLapel3.Name = "optLapel3"
        optLapel3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel3.Properties.Appearance.Options.UseFont = True
        optLapel3.Properties.Caption = "Squared"
        optLapel3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLapel3.Properties.RadioGroupIndex = 1
        optLapel3.Size = New System.Drawing.Size(85, 27)
        optLapel3.TabIndex = 1
        optLapel3.TabStop = False
        optLapel3.Tag = "3"
        optLapel2.Enabled = False
        optLapel2.Location = New System.Drawing.Point(7, 33)
        optLapel2.Name = "optLapel2"
        optLapel2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel2.Properties.Appearance.Options.UseFont = True
        optLapel2.Properties.Caption = "Peaked"
        optLapel2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLapel2.Properties.RadioGroupIndex = 1
        optLapel2.Size = New System.Drawing.Size(85, 27)
        optLapel2.TabIndex = 1
        optLapel2.TabStop = False
        optLapel2.Tag = "2"
        optLapel1.EditValue = True
        optLapel1.Enabled = False
        optLapel1.Location = New System.Drawing.Point(8, 8)
        optLapel1.Name = "optLapel1"
        optLapel1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel1.Properties.Appearance.Options.UseFont = True
        optLapel1.Properties.Caption = "Traditional"
        optLapel1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optLapel1.Properties.RadioGroupIndex = 1
        optLapel1.Size = New System.Drawing.Size(85, 27)
        optLapel1.TabIndex = 0
        optLapel1.Tag = "1"
        grpCollarSettings.Appearance.BackColor = System.Drawing.Color.White
        grpCollarSettings.Appearance.Options.UseBackColor = True
        grpCollarSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarSettings.AppearanceCaption.Options.UseFont = True
        grpCollarSettings.Controls.Add(Me.XtraScrollableControl30)
        grpCollarSettings.Location = New System.Drawing.Point(447, 20)
        grpCollarSettings.Name = "grpCollarSettings"
        grpCollarSettings.Size = New System.Drawing.Size(219, 482)
        grpCollarSettings.TabIndex = 49
        grpCollarSettings.Text = "Settings"
        XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl30.Appearance.Options.UseBackColor = True
        XtraScrollableControl30.Controls.Add(Me.Label4)
        XtraScrollableControl30.Controls.Add(Me.Label3)
        XtraScrollableControl30.Controls.Add(Me.cmbCollarBandHeight)
        XtraScrollableControl30.Controls.Add(Me.cmbPeakDepth)
        XtraScrollableControl30.Controls.Add(Me.cmbCollarBandWidth)
        XtraScrollableControl30.Controls.Add(Me.cmbNotchPoint)
        XtraScrollableControl30.Controls.Add(Me.chkCollarBand)
        XtraScrollableControl30.Controls.Add(Me.cmbLapelAngle)
        XtraScrollableControl30.Controls.Add(Me.LabelControl16)
        XtraScrollableControl30.Controls.Add(Me.LabelControl17)
        XtraScrollableControl30.Controls.Add(Me.Label1)
        XtraScrollableControl30.Controls.Add(Me.cmbLapelWidth)
        XtraScrollableControl30.Controls.Add(Me.cmbCollar)
        XtraScrollableControl30.Controls.Add(Me.cmbNotchAngle)
        XtraScrollableControl30.Controls.Add(Me.LabelControl26)
        XtraScrollableControl30.Controls.Add(Me.LabelControl24)
        XtraScrollableControl30.Controls.Add(Me.cmbNotchDepth)
        XtraScrollableControl30.Controls.Add(Me.LabelControl18)
        XtraScrollableControl30.Controls.Add(Me.LabelControl22)
        XtraScrollableControl30.Controls.Add(Me.LabelControl19)
        XtraScrollableControl30.Controls.Add(Me.LabelControl23)
        XtraScrollableControl30.Controls.Add(Me.LabelControl20)
        XtraScrollableControl30.Controls.Add(Me.cmbCollarSpread)
        XtraScrollableControl30.Controls.Add(Me.LabelControl21)
        XtraScrollableControl30.Controls.Add(Me.cmbCollarPoints)
        XtraScrollableControl30.Controls.Add(Me.LabelControl87)
        XtraScrollableControl30.Controls.Add(Me.LabelControl100)
        XtraScrollableControl30.Controls.Add(Me.LabelControl108)
        XtraScrollableControl30.Controls.Add(Me.cmbNotchWidth)
        XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl30.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl30.Name = "XtraScrollableControl30"
        XtraScrollableControl30.Size = New System.Drawing.Size(215, 446)
        XtraScrollableControl30.TabIndex = 0
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(16, 173)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(113, 20)
        Label4.TabIndex = 42
        Label4.Text = "Width at CB"
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(16, 202)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(125, 20)
        Label3.TabIndex = 44
        Label3.Text = "Height at CF:"
        cmbCollarBandHeight.Enabled = False
        cmbCollarBandHeight.Location = New System.Drawing.Point(128, 199)
        cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandHeight.Size = New System.Drawing.Size(63, 26)
        cmbCollarBandHeight.TabIndex = 43
        cmbPeakDepth.Location = New System.Drawing.Point(128, 427)
        cmbPeakDepth.Name = "cmbPeakDepth"
        cmbPeakDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPeakDepth.Properties.Appearance.Options.UseFont = True
        cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbPeakDepth.Size = New System.Drawing.Size(63, 26)
        cmbPeakDepth.TabIndex = 35
        cmbCollarBandWidth.Enabled = False
        cmbCollarBandWidth.Location = New System.Drawing.Point(128, 170)
        cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarBandWidth.Size = New System.Drawing.Size(63, 26)
        cmbCollarBandWidth.TabIndex = 31
        cmbNotchPoint.Location = New System.Drawing.Point(128, 325)
        cmbNotchPoint.Name = "cmbNotchPoint"
        cmbNotchPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchPoint.Properties.Appearance.Options.UseFont = True
        cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchPoint.Size = New System.Drawing.Size(63, 26)
        cmbNotchPoint.TabIndex = 34
        chkCollarBand.Enabled = False
        chkCollarBand.Location = New System.Drawing.Point(16, 137)
        chkCollarBand.Name = "chkCollarBand"
        chkCollarBand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCollarBand.Properties.Appearance.Options.UseFont = True
        chkCollarBand.Properties.Caption = "Collar Band"
        chkCollarBand.Size = New System.Drawing.Size(91, 27)
        chkCollarBand.TabIndex = 30
        cmbLapelAngle.Location = New System.Drawing.Point(128, 401)
        cmbLapelAngle.Name = "cmbLapelAngle"
        cmbLapelAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLapelAngle.Properties.Appearance.Options.UseFont = True
        cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLapelAngle.Size = New System.Drawing.Size(63, 26)
        cmbLapelAngle.TabIndex = 33
        LabelControl16.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseBackColor = True
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl16.Location = New System.Drawing.Point(38, 126)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(140, 2)
        LabelControl16.TabIndex = 29
        LabelControl17.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseBackColor = True
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New System.Drawing.Point(35, 359)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(140, 2)
        LabelControl17.TabIndex = 29
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(16, 83)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(94, 29)
        Label1.TabIndex = 25
        Label1.Text = "Collar Width at Center Back:"
        cmbLapelWidth.Location = New System.Drawing.Point(128, 375)
        cmbLapelWidth.Name = "cmbLapelWidth"
        cmbLapelWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLapelWidth.Properties.Appearance.Options.UseFont = True
        cmbLapelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLapelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLapelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbLapelWidth.Size = New System.Drawing.Size(63, 26)
        cmbLapelWidth.TabIndex = 32
        cmbCollar.Location = New System.Drawing.Point(128, 89)
        cmbCollar.Name = "cmbCollar"
        cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollar.Properties.Appearance.Options.UseFont = True
        cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollar.Size = New System.Drawing.Size(63, 26)
        cmbCollar.TabIndex = 24
        cmbNotchAngle.Location = New System.Drawing.Point(128, 300)
        cmbNotchAngle.Name = "cmbNotchAngle"
        cmbNotchAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchAngle.Properties.Appearance.Options.UseFont = True
        cmbNotchAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchAngle.Size = New System.Drawing.Size(63, 26)
        cmbNotchAngle.TabIndex = 31
        LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl26.Appearance.Options.UseBackColor = True
        LabelControl26.Appearance.Options.UseFont = True
        LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl26.Location = New System.Drawing.Point(35, 69)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New System.Drawing.Size(140, 2)
        LabelControl26.TabIndex = 23
        LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl24.Appearance.Options.UseBackColor = True
        LabelControl24.Appearance.Options.UseFont = True
        LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl24.Location = New System.Drawing.Point(35, 232)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New System.Drawing.Size(140, 2)
        LabelControl24.TabIndex = 17
        cmbNotchDepth.Location = New System.Drawing.Point(128, 275)
        cmbNotchDepth.Name = "cmbNotchDepth"
        cmbNotchDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchDepth.Properties.Appearance.Options.UseFont = True
        cmbNotchDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchDepth.Size = New System.Drawing.Size(63, 26)
        cmbNotchDepth.TabIndex = 30
        LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New System.Drawing.Point(21, 430)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(106, 20)
        LabelControl18.TabIndex = 29
        LabelControl18.Text = "Peak Depth:"
        LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Location = New System.Drawing.Point(19, 13)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(115, 20)
        LabelControl22.TabIndex = 21
        LabelControl22.Text = "Collar Points:"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(21, 328)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(106, 20)
        LabelControl19.TabIndex = 28
        LabelControl19.Text = "Collar Point:"
        LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl23.Appearance.Options.UseFont = True
        LabelControl23.Location = New System.Drawing.Point(19, 40)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New System.Drawing.Size(124, 20)
        LabelControl23.TabIndex = 20
        LabelControl23.Text = "Collar Spread:"
        LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Location = New System.Drawing.Point(21, 404)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(108, 20)
        LabelControl20.TabIndex = 27
        LabelControl20.Text = "Lapel Angle:"
        cmbCollarSpread.Location = New System.Drawing.Point(128, 37)
        cmbCollarSpread.Name = "cmbCollarSpread"
        cmbCollarSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarSpread.Properties.Appearance.Options.UseFont = True
        cmbCollarSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarSpread.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarSpread.Size = New System.Drawing.Size(63, 26)
        cmbCollarSpread.TabIndex = 19
        LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Location = New System.Drawing.Point(21, 378)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(110, 20)
        LabelControl21.TabIndex = 26
        LabelControl21.Text = "Lapel Width:"
        cmbCollarPoints.Location = New System.Drawing.Point(128, 11)
        cmbCollarPoints.Name = "cmbCollarPoints"
        cmbCollarPoints.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCollarPoints.Properties.Appearance.Options.UseFont = True
        cmbCollarPoints.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCollarPoints.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCollarPoints.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbCollarPoints.Size = New System.Drawing.Size(63, 26)
        cmbCollarPoints.TabIndex = 18
        LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New System.Drawing.Point(21, 303)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(113, 20)
        LabelControl87.TabIndex = 25
        LabelControl87.Text = "Notch Angle:"
        LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl100.Appearance.Options.UseFont = True
        LabelControl100.Location = New System.Drawing.Point(20, 278)
        LabelControl100.Name = "LabelControl100"
        LabelControl100.Size = New System.Drawing.Size(116, 20)
        LabelControl100.TabIndex = 24
        LabelControl100.Text = "Notch Depth:"
        LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl108.Appearance.Options.UseFont = True
        LabelControl108.Location = New System.Drawing.Point(20, 252)
        LabelControl108.Name = "LabelControl108"
        LabelControl108.Size = New System.Drawing.Size(115, 20)
        LabelControl108.TabIndex = 23
        LabelControl108.Text = "Notch Width:"
        cmbNotchWidth.Location = New System.Drawing.Point(128, 249)
        cmbNotchWidth.Name = "cmbNotchWidth"
        cmbNotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbNotchWidth.Properties.Appearance.Options.UseFont = True
        cmbNotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbNotchWidth.Size = New System.Drawing.Size(63, 26)
        cmbNotchWidth.TabIndex = 22
        grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        grpCollarStyle.Location = New System.Drawing.Point(299, 20)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New System.Drawing.Size(131, 109)
    End Sub

End Class
