Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        CType(Me.cmbCollarBandWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbCollarBandWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCollarBandWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarBandWidth.TabIndex = 35
        '
        'cmbLapelWidth
        '
        Me.cmbLapelWidth.Location = New System.Drawing.Point(123, 332)
        Me.cmbLapelWidth.Name = "cmbLapelWidth"
        CType(Me.cmbLapelWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbLapelWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbLapelWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbLapelWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbLapelWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLapelWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbLapelWidth.TabIndex = 32
        '
        'chkCollarBand
        '
        Me.chkCollarBand.Enabled = False
        Me.chkCollarBand.Location = New System.Drawing.Point(16, 146)
        Me.chkCollarBand.Name = "chkCollarBand"
        CType(Me.chkCollarBand.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.chkCollarBand.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.chkCollarBand.Properties.Caption = "Collar Band"
        Me.chkCollarBand.Size = New System.Drawing.Size(91, 19)
        Me.chkCollarBand.TabIndex = 34
        '
        'cmbNotchAngle
        '
        Me.cmbNotchAngle.Location = New System.Drawing.Point(123, 306)
        Me.cmbNotchAngle.Name = "cmbNotchAngle"
        CType(Me.cmbNotchAngle.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbNotchAngle.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbNotchAngle.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbNotchAngle.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbNotchAngle.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbNotchAngle.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchAngle.TabIndex = 31
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl41.Location = New System.Drawing.Point(32, 131)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl41.TabIndex = 33
        '
        'cmbNotchDepth
        '
        Me.cmbNotchDepth.Location = New System.Drawing.Point(123, 281)
        Me.cmbNotchDepth.Name = "cmbNotchDepth"
        CType(Me.cmbNotchDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbNotchDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbNotchDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbNotchDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbNotchDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbNotchDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchDepth.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 29)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Collar Width at Center Back:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(18, 419)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl15.TabIndex = 29
        Me.LabelControl15.Text = "Peak Depth:"
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(121, 95)
        Me.cmbCollar.Name = "cmbCollar"
        CType(Me.cmbCollar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbCollar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbCollar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbCollar.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbCollar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCollar.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollar.TabIndex = 24
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(18, 387)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl16.TabIndex = 28
        Me.LabelControl16.Text = "Collar Point:"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(32, 73)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl26.TabIndex = 23
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(18, 362)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl17.TabIndex = 27
        Me.LabelControl17.Text = "Lapel Angle:"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(16, 14)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl22.TabIndex = 21
        Me.LabelControl22.Text = "Collar Points:"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(18, 336)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl18.TabIndex = 26
        Me.LabelControl18.Text = "Lapel Width:"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(16, 42)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl23.TabIndex = 20
        Me.LabelControl23.Text = "Collar Spread:"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(18, 310)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl19.TabIndex = 25
        Me.LabelControl19.Text = "Notch Angle:"
        '
        'cmbCollarSpread
        '
        Me.cmbCollarSpread.Location = New System.Drawing.Point(121, 39)
        Me.cmbCollarSpread.Name = "cmbCollarSpread"
        CType(Me.cmbCollarSpread.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbCollarSpread.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbCollarSpread.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbCollarSpread.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbCollarSpread.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCollarSpread.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarSpread.TabIndex = 19
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(17, 285)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl20.TabIndex = 24
        Me.LabelControl20.Text = "Notch Depth:"
        '
        'cmbCollarPoints
        '
        Me.cmbCollarPoints.Location = New System.Drawing.Point(121, 13)
        Me.cmbCollarPoints.Name = "cmbCollarPoints"
        CType(Me.cmbCollarPoints.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbCollarPoints.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbCollarPoints.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbCollarPoints.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbCollarPoints.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCollarPoints.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarPoints.TabIndex = 18
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(17, 259)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl21.TabIndex = 23
        Me.LabelControl21.Text = "Notch Width:"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(32, 240)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl24.TabIndex = 17
        '
        'cmbNotchWidth
        '
        Me.cmbNotchWidth.Location = New System.Drawing.Point(123, 255)
        Me.cmbNotchWidth.Name = "cmbNotchWidth"
        CType(Me.cmbNotchWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmbNotchWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        CType(Me.cmbNotchWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        CType(Me.cmbNotchWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.cmbNotchWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbNotchWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchWidth.TabIndex = 22
        '
        'grpCollar
        '
        Me.grpCollar.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollar.Appearance.Options.UseBackColor = True
        Me.grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollar.AppearanceCaption.Options.UseFont = True
        Me.grpCollar.Controls.Add(Me.XtraScrollableControl6)
        Me.grpCollar.Location = New System.Drawing.Point(14, 15)
        Me.grpCollar.Name = "grpCollar"
        Me.grpCollar.Size = New System.Drawing.Size(260, 567)
        Me.grpCollar.TabIndex = 49
        Me.grpCollar.Text = "Collar Style"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar41)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl102)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar25)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar31)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar24)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar38)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar37)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar23)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar27)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar28)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar40)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar26)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar3)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar22)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar21)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar20)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar19)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar0)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar36)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar35)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar32)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar18)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar34)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar33)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar30)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar29)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar14)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar13)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar12)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar39)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar17)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar16)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar15)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar11)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar10)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar6)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar5)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar4)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar9)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar8)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar7)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar2)
        Me.XtraScrollableControl6.Controls.Add(Me.optCollar1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(256, 543)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optCollar41
        '
        Me.optCollar41.Location = New System.Drawing.Point(10, 337)
        Me.optCollar41.Name = "optCollar41"
        CType(Me.optCollar41.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar41.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar41.Properties.Caption = "Mock Turtleneck"
        Me.optCollar41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar41.Properties.RadioGroupIndex = 1
        Me.optCollar41.Size = New System.Drawing.Size(120, 19)
        Me.optCollar41.TabIndex = 45
        Me.optCollar41.TabStop = False
        Me.optCollar41.Tag = "41"
        '
        'LabelControl102
        '
        Me.LabelControl102.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl102.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl102.Appearance.Options.UseBackColor = True
        Me.LabelControl102.Appearance.Options.UseFont = True
        Me.LabelControl102.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl102.Location = New System.Drawing.Point(140, 21)
        Me.LabelControl102.Name = "LabelControl102"
        Me.LabelControl102.Size = New System.Drawing.Size(2, 500)
        Me.LabelControl102.TabIndex = 44
        '
        'optCollar25
        '
        Me.optCollar25.Location = New System.Drawing.Point(148, 312)
        Me.optCollar25.Name = "optCollar25"
        CType(Me.optCollar25.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar25.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar25.Properties.Caption = "Square Neck"
        Me.optCollar25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar25.Properties.RadioGroupIndex = 1
        Me.optCollar25.Size = New System.Drawing.Size(105, 19)
        Me.optCollar25.TabIndex = 35
        Me.optCollar25.TabStop = False
        Me.optCollar25.Tag = "25"
        '
        'optCollar31
        '
        Me.optCollar31.Location = New System.Drawing.Point(148, 512)
        Me.optCollar31.Name = "optCollar31"
        CType(Me.optCollar31.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar31.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar31.Properties.Caption = "Inset Cowl"
        Me.optCollar31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar31.Properties.RadioGroupIndex = 1
        Me.optCollar31.Size = New System.Drawing.Size(105, 19)
        Me.optCollar31.TabIndex = 36
        Me.optCollar31.TabStop = False
        Me.optCollar31.Tag = "31"
        '
        'optCollar24
        '
        Me.optCollar24.Location = New System.Drawing.Point(148, 287)
        Me.optCollar24.Name = "optCollar24"
        CType(Me.optCollar24.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar24.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar24.Properties.Caption = "Scoop Neck"
        Me.optCollar24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar24.Properties.RadioGroupIndex = 1
        Me.optCollar24.Size = New System.Drawing.Size(105, 19)
        Me.optCollar24.TabIndex = 34
        Me.optCollar24.TabStop = False
        Me.optCollar24.Tag = "24"
        '
        'optCollar38
        '
        Me.optCollar38.Location = New System.Drawing.Point(10, 36)
        Me.optCollar38.Name = "optCollar38"
        CType(Me.optCollar38.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar38.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar38.Properties.Caption = "Binding"
        Me.optCollar38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar38.Properties.RadioGroupIndex = 1
        Me.optCollar38.Size = New System.Drawing.Size(100, 19)
        Me.optCollar38.TabIndex = 33
        Me.optCollar38.TabStop = False
        Me.optCollar38.Tag = "38"
        '
        'optCollar37
        '
        Me.optCollar37.Location = New System.Drawing.Point(10, 362)
        Me.optCollar37.Name = "optCollar37"
        CType(Me.optCollar37.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar37.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar37.Properties.Caption = "Sport"
        Me.optCollar37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar37.Properties.RadioGroupIndex = 1
        Me.optCollar37.Size = New System.Drawing.Size(100, 19)
        Me.optCollar37.TabIndex = 33
        Me.optCollar37.TabStop = False
        Me.optCollar37.Tag = "37"
        '
        'optCollar23
        '
        Me.optCollar23.Location = New System.Drawing.Point(10, 463)
        Me.optCollar23.Name = "optCollar23"
        CType(Me.optCollar23.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar23.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar23.Properties.Caption = "Vee Ribbing"
        Me.optCollar23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar23.Properties.RadioGroupIndex = 1
        Me.optCollar23.Size = New System.Drawing.Size(100, 19)
        Me.optCollar23.TabIndex = 33
        Me.optCollar23.TabStop = False
        Me.optCollar23.Tag = "23"
        '
        'optCollar27
        '
        Me.optCollar27.Location = New System.Drawing.Point(148, 262)
        Me.optCollar27.Name = "optCollar27"
        CType(Me.optCollar27.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar27.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar27.Properties.Caption = "Shawl"
        Me.optCollar27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar27.Properties.RadioGroupIndex = 1
        Me.optCollar27.Size = New System.Drawing.Size(105, 19)
        Me.optCollar27.TabIndex = 32
        Me.optCollar27.TabStop = False
        Me.optCollar27.Tag = "27"
        '
        'optCollar28
        '
        Me.optCollar28.Location = New System.Drawing.Point(148, 237)
        Me.optCollar28.Name = "optCollar28"
        CType(Me.optCollar28.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar28.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar28.Properties.Caption = "Revere"
        Me.optCollar28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar28.Properties.RadioGroupIndex = 1
        Me.optCollar28.Size = New System.Drawing.Size(105, 19)
        Me.optCollar28.TabIndex = 31
        Me.optCollar28.TabStop = False
        Me.optCollar28.Tag = "28"
        '
        'optCollar40
        '
        Me.optCollar40.Location = New System.Drawing.Point(10, 413)
        Me.optCollar40.Name = "optCollar40"
        CType(Me.optCollar40.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar40.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar40.Properties.Caption = "Henley"
        Me.optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(100, 19)
        Me.optCollar40.TabIndex = 12
        Me.optCollar40.TabStop = False
        Me.optCollar40.Tag = "40"
        '
        'optCollar26
        '
        Me.optCollar26.Location = New System.Drawing.Point(148, 212)
        Me.optCollar26.Name = "optCollar26"
        CType(Me.optCollar26.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar26.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar26.Properties.Caption = "Notched"
        Me.optCollar26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar26.Properties.RadioGroupIndex = 1
        Me.optCollar26.Size = New System.Drawing.Size(105, 19)
        Me.optCollar26.TabIndex = 30
        Me.optCollar26.TabStop = False
        Me.optCollar26.Tag = "26"
        '
        'optCollar3
        '
        Me.optCollar3.Location = New System.Drawing.Point(148, 362)
        Me.optCollar3.Name = "optCollar3"
        CType(Me.optCollar3.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar3.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar3.Properties.Caption = "Crossover"
        Me.optCollar3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar3.Properties.RadioGroupIndex = 1
        Me.optCollar3.Size = New System.Drawing.Size(105, 19)
        Me.optCollar3.TabIndex = 2
        Me.optCollar3.TabStop = False
        Me.optCollar3.Tag = "3"
        '
        'optCollar22
        '
        Me.optCollar22.Location = New System.Drawing.Point(148, 37)
        Me.optCollar22.Name = "optCollar22"
        CType(Me.optCollar22.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar22.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar22.Properties.Caption = "Flounce"
        Me.optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar22.Properties.RadioGroupIndex = 1
        Me.optCollar22.Size = New System.Drawing.Size(105, 19)
        Me.optCollar22.TabIndex = 29
        Me.optCollar22.TabStop = False
        Me.optCollar22.Tag = "22"
        '
        'optCollar21
        '
        Me.optCollar21.Location = New System.Drawing.Point(148, 487)
        Me.optCollar21.Name = "optCollar21"
        CType(Me.optCollar21.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar21.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar21.Properties.Caption = "Italian"
        Me.optCollar21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar21.Properties.RadioGroupIndex = 1
        Me.optCollar21.Size = New System.Drawing.Size(105, 19)
        Me.optCollar21.TabIndex = 28
        Me.optCollar21.TabStop = False
        Me.optCollar21.Tag = "21"
        '
        'optCollar20
        '
        Me.optCollar20.Location = New System.Drawing.Point(148, 462)
        Me.optCollar20.Name = "optCollar20"
        CType(Me.optCollar20.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar20.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar20.Properties.Caption = "Inset Sailor"
        Me.optCollar20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar20.Properties.RadioGroupIndex = 1
        Me.optCollar20.Size = New System.Drawing.Size(105, 19)
        Me.optCollar20.TabIndex = 27
        Me.optCollar20.TabStop = False
        Me.optCollar20.Tag = "20"
        '
        'optCollar19
        '
        Me.optCollar19.Location = New System.Drawing.Point(148, 437)
        Me.optCollar19.Name = "optCollar19"
        CType(Me.optCollar19.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar19.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar19.Properties.Caption = "Sailor"
        Me.optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar19.Properties.RadioGroupIndex = 1
        Me.optCollar19.Size = New System.Drawing.Size(105, 19)
        Me.optCollar19.TabIndex = 26
        Me.optCollar19.TabStop = False
        Me.optCollar19.Tag = "19"
        '
        'optCollar0
        '
        Me.optCollar0.EditValue = True
        Me.optCollar0.Location = New System.Drawing.Point(10, 11)
        Me.optCollar0.Name = "optCollar0"
        CType(Me.optCollar0.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar0.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar0.Properties.Caption = "No Collar"
        Me.optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(100, 19)
        Me.optCollar0.TabIndex = 25
        Me.optCollar0.Tag = "0"
        '
        'optCollar36
        '
        Me.optCollar36.Location = New System.Drawing.Point(10, 211)
        Me.optCollar36.Name = "optCollar36"
        CType(Me.optCollar36.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar36.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar36.Properties.Caption = "Stand/Fall"
        Me.optCollar36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar36.Properties.RadioGroupIndex = 1
        Me.optCollar36.Size = New System.Drawing.Size(100, 19)
        Me.optCollar36.TabIndex = 24
        Me.optCollar36.TabStop = False
        Me.optCollar36.Tag = "36"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(10, 261)
        Me.optCollar35.Name = "optCollar35"
        CType(Me.optCollar35.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar35.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(100, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(10, 513)
        Me.optCollar32.Name = "optCollar32"
        CType(Me.optCollar32.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar32.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(100, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(148, 387)
        Me.optCollar18.Name = "optCollar18"
        CType(Me.optCollar18.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar18.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(148, 337)
        Me.optCollar34.Name = "optCollar34"
        CType(Me.optCollar34.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar34.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(148, 412)
        Me.optCollar33.Name = "optCollar33"
        CType(Me.optCollar33.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar33.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(105, 19)
        Me.optCollar33.TabIndex = 19
        Me.optCollar33.TabStop = False
        Me.optCollar33.Tag = "33"
        '
        'optCollar30
        '
        Me.optCollar30.Location = New System.Drawing.Point(10, 236)
        Me.optCollar30.Name = "optCollar30"
        CType(Me.optCollar30.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar30.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar30.Properties.Caption = "Darted"
        Me.optCollar30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(100, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(10, 438)
        Me.optCollar29.Name = "optCollar29"
        CType(Me.optCollar29.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar29.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(100, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(148, 87)
        Me.optCollar14.Name = "optCollar14"
        CType(Me.optCollar14.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar14.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(100, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(148, 62)
        Me.optCollar13.Name = "optCollar13"
        CType(Me.optCollar13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(100, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(148, 11)
        Me.optCollar12.Name = "optCollar12"
        CType(Me.optCollar12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(100, 19)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(148, 187)
        Me.optCollar39.Name = "optCollar39"
        CType(Me.optCollar39.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar39.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Sport Hood"
        Me.optCollar39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 13
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar17
        '
        Me.optCollar17.Location = New System.Drawing.Point(148, 162)
        Me.optCollar17.Name = "optCollar17"
        CType(Me.optCollar17.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.optCollar17.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseFont = True
        Me.optCollar17.Properties.Caption = "Loose Hood"
        Me.optCollar17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar17.Properties.RadioGroupIndex = 1
        Me.optCollar17.Size = New System.Drawing.Size(105, 19)
        Me.optCollar17.TabIndex = 13
        Me.optCollar17.TabStop = False
        Me.optCollar17.Tag = "17"
        '
        'optCollar16
        '
        Me.optCollar16.Location = New System.Drawing.Point(148, 137)
        Me.optCollar16.Name = "optCollar16"
        CType(Me.optCollar16.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
