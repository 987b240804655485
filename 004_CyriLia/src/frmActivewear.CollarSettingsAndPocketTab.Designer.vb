Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        Me.optCollar1.Properties.Caption = "Convertible"
        Me.optCollar1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar1.Properties.RadioGroupIndex = 1
        Me.optCollar1.Size = New System.Drawing.Size(100, 19)
        Me.optCollar1.TabIndex = 0
        Me.optCollar1.TabStop = False
        Me.optCollar1.Tag = "1"
        '
        'optCollar31
        '
        Me.optCollar31.Location = New System.Drawing.Point(602, 167)
        Me.optCollar31.Name = "optCollar31"
        Me.optCollar31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar31.Properties.Appearance.Options.UseFont = True
        Me.optCollar31.Properties.Caption = "Inset Cowl"
        Me.optCollar31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar31.Properties.RadioGroupIndex = 1
        Me.optCollar31.Size = New System.Drawing.Size(105, 19)
        Me.optCollar31.TabIndex = 36
        Me.optCollar31.TabStop = False
        Me.optCollar31.Tag = "31"
        Me.optCollar31.Visible = False
        '
        'grpCollarStyle
        '
        Me.grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarStyle.Appearance.Options.UseBackColor = True
        Me.grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarStyle.AppearanceCaption.Options.UseFont = True
        Me.grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        Me.grpCollarStyle.Location = New System.Drawing.Point(317, 11)
        Me.grpCollarStyle.Name = "grpCollarStyle"
        Me.grpCollarStyle.Size = New System.Drawing.Size(122, 400)
        Me.grpCollarStyle.TabIndex = 13
        Me.grpCollarStyle.Text = "Settings"
        '
        'XtraScrollableControl31
        '
        Me.XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl31.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl31.Controls.Add(Me.Label3)
        Me.XtraScrollableControl31.Controls.Add(Me.Label2)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarBandWidth)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarBandHeight)
        Me.XtraScrollableControl31.Controls.Add(Me.chkCollarBand)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl31.Controls.Add(Me.Label1)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollar)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl22)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl23)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarSpread)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarPoints)
        Me.XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl31.Name = "XtraScrollableControl31"
        Me.XtraScrollableControl31.Size = New System.Drawing.Size(118, 376)
        Me.XtraScrollableControl31.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Height at CF:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Width at CB:"
        '
        'cmbCollarBandWidth
        '
        Me.cmbCollarBandWidth.Enabled = False
        Me.cmbCollarBandWidth.Location = New System.Drawing.Point(19, 272)
        Me.cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        Me.cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarBandWidth.Size = New System.Drawing.Size(68, 20)
        Me.cmbCollarBandWidth.TabIndex = 35
        '
        'cmbCollarBandHeight
        '
        Me.cmbCollarBandHeight.Enabled = False
        Me.cmbCollarBandHeight.Location = New System.Drawing.Point(19, 325)
        Me.cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        Me.cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarBandHeight.Size = New System.Drawing.Size(68, 20)
        Me.cmbCollarBandHeight.TabIndex = 45
        '
        'chkCollarBand
        '
        Me.chkCollarBand.Enabled = False
        Me.chkCollarBand.Location = New System.Drawing.Point(11, 213)
        Me.chkCollarBand.Name = "chkCollarBand"
        Me.chkCollarBand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCollarBand.Properties.Appearance.Options.UseFont = True
        Me.chkCollarBand.Properties.Caption = "Collar Band"
        Me.chkCollarBand.Size = New System.Drawing.Size(91, 19)
        Me.chkCollarBand.TabIndex = 34
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl41.Location = New System.Drawing.Point(14, 197)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl41.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 29)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Collar Width at Center Back:"
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(19, 165)
        Me.cmbCollar.Name = "cmbCollar"
        Me.cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollar.Properties.Appearance.Options.UseFont = True
        Me.cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollar.Size = New System.Drawing.Size(68, 20)
        Me.cmbCollar.TabIndex = 24
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(13, 118)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl26.TabIndex = 23
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(17, 14)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl22.TabIndex = 21
        Me.LabelControl22.Text = "Collar Points"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(19, 66)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl23.TabIndex = 20
        Me.LabelControl23.Text = "Collar Spread"
        '
        'cmbCollarSpread
        '
        Me.cmbCollarSpread.Location = New System.Drawing.Point(19, 86)
        Me.cmbCollarSpread.Name = "cmbCollarSpread"
        Me.cmbCollarSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarSpread.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarSpread.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarSpread.Size = New System.Drawing.Size(68, 20)
        Me.cmbCollarSpread.TabIndex = 19
        '
        'cmbCollarPoints
        '
        Me.cmbCollarPoints.Location = New System.Drawing.Point(19, 37)
        Me.cmbCollarPoints.Name = "cmbCollarPoints"
        Me.cmbCollarPoints.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarPoints.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarPoints.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarPoints.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarPoints.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarPoints.Size = New System.Drawing.Size(68, 20)
        Me.cmbCollarPoints.TabIndex = 18
        '
        'optCollar28
        '
        Me.optCollar28.Location = New System.Drawing.Point(602, 207)
        Me.optCollar28.Name = "optCollar28"
        Me.optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar28.Properties.Appearance.Options.UseFont = True
        Me.optCollar28.Properties.Caption = "Revere"
        Me.optCollar28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar28.Properties.RadioGroupIndex = 1
        Me.optCollar28.Size = New System.Drawing.Size(105, 19)
        Me.optCollar28.TabIndex = 31
        Me.optCollar28.TabStop = False
        Me.optCollar28.Tag = "28"
        Me.optCollar28.Visible = False
        '
        'optCollar26
        '
        Me.optCollar26.Location = New System.Drawing.Point(602, 188)
        Me.optCollar26.Name = "optCollar26"
        Me.optCollar26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar26.Properties.Appearance.Options.UseFont = True
        Me.optCollar26.Properties.Caption = "Notched"
        Me.optCollar26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar26.Properties.RadioGroupIndex = 1
        Me.optCollar26.Size = New System.Drawing.Size(105, 19)
        Me.optCollar26.TabIndex = 30
        Me.optCollar26.TabStop = False
        Me.optCollar26.Tag = "26"
        Me.optCollar26.Visible = False
        '
        'optCollar27
        '
        Me.optCollar27.Location = New System.Drawing.Point(602, 226)
        Me.optCollar27.Name = "optCollar27"
        Me.optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar27.Properties.Appearance.Options.UseFont = True
        Me.optCollar27.Properties.Caption = "Shawl"
        Me.optCollar27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar27.Properties.RadioGroupIndex = 1
        Me.optCollar27.Size = New System.Drawing.Size(105, 19)
        Me.optCollar27.TabIndex = 32
        Me.optCollar27.TabStop = False
        Me.optCollar27.Tag = "27"
        Me.optCollar27.Visible = False
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(602, 142)
        Me.optCollar34.Name = "optCollar34"
        Me.optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar34.Properties.Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        Me.optCollar34.Visible = False
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(602, 117)
        Me.optCollar33.Name = "optCollar33"
        Me.optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar33.Properties.Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(114, 19)
        Me.optCollar33.TabIndex = 19
        Me.optCollar33.TabStop = False
        Me.optCollar33.Tag = "33"
        Me.optCollar33.Visible = False
        '
        'optCollar15
        '
        Me.optCollar15.Location = New System.Drawing.Point(602, 92)
        Me.optCollar15.Name = "optCollar15"
        Me.optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar15.Properties.Appearance.Options.UseFont = True
        Me.optCollar15.Properties.Caption = "Off Shoulder"
        Me.optCollar15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar15.Properties.RadioGroupIndex = 1
        Me.optCollar15.Size = New System.Drawing.Size(105, 19)
        Me.optCollar15.TabIndex = 11
        Me.optCollar15.TabStop = False
        Me.optCollar15.Tag = "15"
        Me.optCollar15.Visible = False
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(602, 251)
        Me.optCollar32.Name = "optCollar32"
        Me.optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar32.Properties.Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(105, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        Me.optCollar32.Visible = False
        '
        'tabPocket
        '
        Me.tabPocket.Controls.Add(Me.optLPocket9)
        Me.tabPocket.Controls.Add(Me.GroupControl5)
        Me.tabPocket.Controls.Add(Me.LabelControl27)
        Me.tabPocket.Controls.Add(Me.optLPocket5)
        Me.tabPocket.Controls.Add(Me.cmbLPocketWidth)
        Me.tabPocket.Controls.Add(Me.optLPocket4)
        Me.tabPocket.Controls.Add(Me.GroupControl33)
        Me.tabPocket.Controls.Add(Me.optLPocket7)
        Me.tabPocket.Controls.Add(Me.optLPocket6)
        Me.tabPocket.Controls.Add(Me.optLPocket10)
        Me.tabPocket.ImageOptions.Image = CType(resources.GetObject("tabPocket.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPocket.Name = "tabPocket"
        Me.tabPocket.Size = New System.Drawing.Size(855, 725)
        Me.tabPocket.Text = "Pocket"
        '
        'optLPocket9
        '
        Me.optLPocket9.Location = New System.Drawing.Point(592, 146)
        Me.optLPocket9.Name = "optLPocket9"
        Me.optLPocket9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket9.Properties.Appearance.Options.UseFont = True
        Me.optLPocket9.Properties.Caption = "Jeans"
        Me.optLPocket9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket9.Properties.RadioGroupIndex = 1
        Me.optLPocket9.Size = New System.Drawing.Size(75, 19)
        Me.optLPocket9.TabIndex = 44
        Me.optLPocket9.TabStop = False
        Me.optLPocket9.Tag = "9"
        Me.optLPocket9.Visible = False
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl30)
        Me.GroupControl5.Location = New System.Drawing.Point(12, 11)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl5.TabIndex = 143
        Me.GroupControl5.Text = "Applied Pockets"
        '
        'XtraScrollableControl30
        '
        Me.XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl30.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl113)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth2)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight2)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl116)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket8)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket2)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl117)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth3)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight8)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight3)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth8)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl118)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket7)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket3)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl119)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth4)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight7)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight4)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth7)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl120)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket6)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket4)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl121)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight6)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth6)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl30.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl30.Name = "XtraScrollableControl30"
        Me.XtraScrollableControl30.Size = New System.Drawing.Size(342, 592)
        Me.XtraScrollableControl30.TabIndex = 0
        '
        'LabelControl113
        '
        Me.LabelControl113.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl113.Appearance.Options.UseFont = True
        Me.LabelControl113.Location = New System.Drawing.Point(18, 42)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl113.TabIndex = 31
        Me.LabelControl113.Text = "Pocket 1:"
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Enabled = False
        Me.cmbPktWidth1.Location = New System.Drawing.Point(248, 61)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth1.TabIndex = 29
        Me.cmbPktWidth1.Tag = "1"
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Enabled = False
        Me.cmbPktHeight1.Location = New System.Drawing.Point(172, 61)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight1.TabIndex = 28
        Me.cmbPktHeight1.Tag = "1"
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Location = New System.Drawing.Point(261, 17)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl114.TabIndex = 30
        Me.LabelControl114.Text = "Width:"
        '
        'LabelControl115
        '
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(181, 17)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl115.TabIndex = 31
        Me.LabelControl115.Text = "Height:"
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(18, 61)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket1.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket1.Properties.DropDownRows = 25
        Me.cmbPocket1.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket1.TabIndex = 20
        Me.cmbPocket1.Tag = "1"
        '
        'cmbPktWidth2
        '
        Me.cmbPktWidth2.Enabled = False
        Me.cmbPktWidth2.Location = New System.Drawing.Point(248, 131)
        Me.cmbPktWidth2.Name = "cmbPktWidth2"
        Me.cmbPktWidth2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth2.TabIndex = 34
        Me.cmbPktWidth2.Tag = "2"
        '
        'cmbPktHeight2
        '
        Me.cmbPktHeight2.Enabled = False
        Me.cmbPktHeight2.Location = New System.Drawing.Point(172, 131)
        Me.cmbPktHeight2.Name = "cmbPktHeight2"
        Me.cmbPktHeight2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight2.TabIndex = 33
        Me.cmbPktHeight2.Tag = "2"
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl116.Appearance.Options.UseFont = True
        Me.LabelControl116.Location = New System.Drawing.Point(18, 112)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl116.TabIndex = 35
        Me.LabelControl116.Text = "Pocket 2:"
        '
        'cmbPocket8
        '
        Me.cmbPocket8.Location = New System.Drawing.Point(18, 551)
        Me.cmbPocket8.Name = "cmbPocket8"
        Me.cmbPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket8.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket8.Properties.DropDownRows = 25
        Me.cmbPocket8.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket8.TabIndex = 56
        Me.cmbPocket8.Tag = "8"
        '
        'cmbPocket2
        '
        Me.cmbPocket2.Location = New System.Drawing.Point(18, 131)
        Me.cmbPocket2.Name = "cmbPocket2"
        Me.cmbPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket2.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket2.Properties.DropDownRows = 25
        Me.cmbPocket2.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket2.TabIndex = 32
        Me.cmbPocket2.Tag = "2"
        '
        'LabelControl117
        '
        Me.LabelControl117.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.Location = New System.Drawing.Point(18, 532)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl117.TabIndex = 59
        Me.LabelControl117.Text = "Flap 4:"
        '
        'cmbPktWidth3
        '
        Me.cmbPktWidth3.Enabled = False
        Me.cmbPktWidth3.Location = New System.Drawing.Point(248, 201)
        Me.cmbPktWidth3.Name = "cmbPktWidth3"
        Me.cmbPktWidth3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth3.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth3.TabIndex = 38
        Me.cmbPktWidth3.Tag = "3"
        '
        'cmbPktHeight8
        '
        Me.cmbPktHeight8.Enabled = False
        Me.cmbPktHeight8.Location = New System.Drawing.Point(172, 551)
        Me.cmbPktHeight8.Name = "cmbPktHeight8"
        Me.cmbPktHeight8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight8.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight8.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight8.TabIndex = 57
        Me.cmbPktHeight8.Tag = "8"
        '
        'cmbPktHeight3
        '
        Me.cmbPktHeight3.Enabled = False
        Me.cmbPktHeight3.Location = New System.Drawing.Point(172, 201)
        Me.cmbPktHeight3.Name = "cmbPktHeight3"
        Me.cmbPktHeight3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight3.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight3.TabIndex = 37
        Me.cmbPktHeight3.Tag = "3"
        '
        'cmbPktWidth8
        '
        Me.cmbPktWidth8.Enabled = False
        Me.cmbPktWidth8.Location = New System.Drawing.Point(248, 551)
        Me.cmbPktWidth8.Name = "cmbPktWidth8"
        Me.cmbPktWidth8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth8.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth8.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth8.TabIndex = 58
        Me.cmbPktWidth8.Tag = "8"
        '
        'LabelControl118
        '
        Me.LabelControl118.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl118.Appearance.Options.UseFont = True
        Me.LabelControl118.Location = New System.Drawing.Point(18, 182)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl118.TabIndex = 39
        Me.LabelControl118.Text = "Pocket 3:"
        '
        'cmbPocket7
        '
        Me.cmbPocket7.Location = New System.Drawing.Point(18, 481)
        Me.cmbPocket7.Name = "cmbPocket7"
        Me.cmbPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket7.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket7.Properties.DropDownRows = 25
        Me.cmbPocket7.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket7.TabIndex = 52
        Me.cmbPocket7.Tag = "7"
        '
        'cmbPocket3
        '
        Me.cmbPocket3.Location = New System.Drawing.Point(18, 201)
        Me.cmbPocket3.Name = "cmbPocket3"
        Me.cmbPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket3.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket3.Properties.DropDownRows = 25
        Me.cmbPocket3.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket3.TabIndex = 36
        Me.cmbPocket3.Tag = "3"
        '
        'LabelControl119
        '
        Me.LabelControl119.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl119.Appearance.Options.UseFont = True
        Me.LabelControl119.Location = New System.Drawing.Point(18, 462)
        Me.LabelControl119.Name = "LabelControl119"
        Me.LabelControl119.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl119.TabIndex = 55
        Me.LabelControl119.Text = "Flap 3:"
        '
        'cmbPktWidth4
        '
        Me.cmbPktWidth4.Enabled = False
        Me.cmbPktWidth4.Location = New System.Drawing.Point(248, 271)
        Me.cmbPktWidth4.Name = "cmbPktWidth4"
        Me.cmbPktWidth4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth4.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth4.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth4.TabIndex = 42
        Me.cmbPktWidth4.Tag = "4"
        '
        'cmbPktHeight7
        '
        Me.cmbPktHeight7.Enabled = False
        Me.cmbPktHeight7.Location = New System.Drawing.Point(172, 481)
        Me.cmbPktHeight7.Name = "cmbPktHeight7"
        Me.cmbPktHeight7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight7.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight7.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight7.TabIndex = 53
        Me.cmbPktHeight7.Tag = "7"
        '
        'cmbPktHeight4
        '
        Me.cmbPktHeight4.Enabled = False
        Me.cmbPktHeight4.Location = New System.Drawing.Point(172, 271)
        Me.cmbPktHeight4.Name = "cmbPktHeight4"
        Me.cmbPktHeight4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight4.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    End Sub

End Class
