Partial Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistoric))
        Me.optFNeck28.Properties.Appearance.Options.UseFont = True
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(123, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Object
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'tabSettings
        '
        Me.tabSettings.AutoScroll = True
        Me.tabSettings.Controls.Add(Me.cmbZipperType)
        Me.tabSettings.Controls.Add(Me.LabelControl27)
        Me.tabSettings.Controls.Add(Me.grpPadSettings)
        Me.tabSettings.Controls.Add(Me.picFront)
        Me.tabSettings.Controls.Add(Me.GroupControl6)
        Me.tabSettings.Controls.Add(Me.picStylePicBack)
        Me.tabSettings.Controls.Add(Me.picStylePicFront)
        Me.tabSettings.Controls.Add(Me.picBack)
        Me.tabSettings.Controls.Add(Me.grpDartLengths)
        Me.tabSettings.Controls.Add(Me.GroupControl37)
        Me.tabSettings.Controls.Add(Me.GroupControl3)
        Me.tabSettings.Controls.Add(Me.GroupControl38)
        Me.tabSettings.Controls.Add(Me.grpSlvSettings)
        Me.tabSettings.Controls.Add(Me.GroupControl25)
        Me.tabSettings.Controls.Add(Me.GroupControl2)
        Me.tabSettings.Controls.Add(Me.grpWaistDepth)
        Me.tabSettings.Controls.Add(Me.GroupControl44)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl46)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(1141, 1006)
        Me.tabSettings.Text = "Settings"
        '
        'grpPadSettings
        '
        Me.grpPadSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPadSettings.Appearance.Options.UseBackColor = True
        Me.grpPadSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPadSettings.AppearanceCaption.Options.UseFont = True
        Me.grpPadSettings.Controls.Add(Me.XtraScrollableControl8)
        Me.grpPadSettings.Location = New System.Drawing.Point(734, 292)
        Me.grpPadSettings.Name = "grpPadSettings"
        Me.grpPadSettings.Size = New System.Drawing.Size(251, 255)
        Me.grpPadSettings.TabIndex = 134
        Me.grpPadSettings.Text = "Accessories Settings"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.Label4)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbRuffleGathers)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbMiscHeight)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbMiscDepth)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl8.Controls.Add(Me.Label5)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbMiscLength)
        Me.XtraScrollableControl8.Controls.Add(Me.Label2)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbRuffleWidth)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl8.Controls.Add(Me.Label10)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbMiscWidth)
        Me.XtraScrollableControl8.Controls.Add(Me.cmbMiscCircum)
        Me.XtraScrollableControl8.Controls.Add(Me.Label3)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(247, 231)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 120)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 339
        Me.Label4.Text = "Depth:"
        '
        'cmbRuffleGathers
        '
        Me.cmbRuffleGathers.Enabled = False
        Me.cmbRuffleGathers.Location = New System.Drawing.Point(148, 187)
        Me.cmbRuffleGathers.Name = "cmbRuffleGathers"
        Me.cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleGathers.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleGathers.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleGathers.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleGathers.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRuffleGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleGathers.TabIndex = 339
        '
        'cmbMiscHeight
        '
        Me.cmbMiscHeight.Enabled = False
        Me.cmbMiscHeight.Location = New System.Drawing.Point(148, 87)
        Me.cmbMiscHeight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cmbMiscHeight.Name = "cmbMiscHeight"
        Me.cmbMiscHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbMiscHeight.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscHeight.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbMiscHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMiscHeight.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscHeight.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbMiscHeight.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscHeight.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbMiscHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMiscHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbMiscHeight.TabIndex = 336
        '
        'cmbMiscDepth
        '
        Me.cmbMiscDepth.Enabled = False
        Me.cmbMiscDepth.Location = New System.Drawing.Point(148, 113)
        Me.cmbMiscDepth.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cmbMiscDepth.Name = "cmbMiscDepth"
        Me.cmbMiscDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbMiscDepth.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscDepth.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbMiscDepth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscDepth.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMiscDepth.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscDepth.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbMiscDepth.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscDepth.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbMiscDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMiscDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbMiscDepth.TabIndex = 338
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(22, 190)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl20.TabIndex = 338
        Me.LabelControl20.Text = "Ruffle Gathers:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 94)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 337
        Me.Label5.Text = "Height:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(29, 146)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl15.TabIndex = 17
        '
        'cmbMiscLength
        '
        Me.cmbMiscLength.Enabled = False
        Me.cmbMiscLength.Location = New System.Drawing.Point(148, 6)
        Me.cmbMiscLength.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cmbMiscLength.Name = "cmbMiscLength"
        Me.cmbMiscLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscLength.Properties.Appearance.Options.UseFont = True
        Me.cmbMiscLength.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscLength.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbMiscLength.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscLength.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMiscLength.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscLength.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbMiscLength.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscLength.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbMiscLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMiscLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbMiscLength.TabIndex = 336
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 337
        Me.Label2.Text = "Length:"
        '
        'cmbRuffleWidth
        '
        Me.cmbRuffleWidth.Enabled = False
        Me.cmbRuffleWidth.Location = New System.Drawing.Point(148, 161)
        Me.cmbRuffleWidth.Name = "cmbRuffleWidth"
        Me.cmbRuffleWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleWidth.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleWidth.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleWidth.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbRuffleWidth.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRuffleWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleWidth.TabIndex = 42
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(22, 164)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl96.TabIndex = 41
        Me.LabelControl96.Text = "Ruffle Width:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 67)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 335
        Me.Label10.Text = "Circum:"
        '
        'cmbMiscWidth
        '
        Me.cmbMiscWidth.Enabled = False
        Me.cmbMiscWidth.Location = New System.Drawing.Point(148, 34)
        Me.cmbMiscWidth.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cmbMiscWidth.Name = "cmbMiscWidth"
        Me.cmbMiscWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbMiscWidth.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscWidth.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbMiscWidth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscWidth.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMiscWidth.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscWidth.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbMiscWidth.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscWidth.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbMiscWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMiscWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbMiscWidth.TabIndex = 332
        '
        'cmbMiscCircum
        '
        Me.cmbMiscCircum.Enabled = False
        Me.cmbMiscCircum.Location = New System.Drawing.Point(148, 60)
        Me.cmbMiscCircum.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.cmbMiscCircum.Name = "cmbMiscCircum"
        Me.cmbMiscCircum.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscCircum.Properties.Appearance.Options.UseFont = True
        Me.cmbMiscCircum.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscCircum.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cmbMiscCircum.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscCircum.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMiscCircum.Properties.AppearanceFocused.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscCircum.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbMiscCircum.Properties.AppearanceItemSelected.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbMiscCircum.Properties.AppearanceItemSelected.Options.UseFont = True
        Me.cmbMiscCircum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMiscCircum.Size = New System.Drawing.Size(63, 20)
        Me.cmbMiscCircum.TabIndex = 334
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 333
        Me.Label3.Text = "Width:"
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(903, 684)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 19)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 125
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl7)
        Me.GroupControl6.Location = New System.Drawing.Point(276, 203)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(214, 161)
        Me.GroupControl6.TabIndex = 133
        Me.GroupControl6.Text = "Lengths"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.txtTrainLength)
        Me.XtraScrollableControl7.Controls.Add(Me.cmbBodiceLength)
        Me.XtraScrollableControl7.Controls.Add(Me.lblLength)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl7.Controls.Add(Me.cmbSkirtLength)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl7.Controls.Add(Me.cmbCfLength)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl66)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(210, 137)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'txtTrainLength
        '
        Me.txtTrainLength.CharacterOnly = False
        Me.txtTrainLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTrainLength.EnterKey = True
        Me.txtTrainLength.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrainLength.ForeColor = System.Drawing.Color.Black
        Me.txtTrainLength.Location = New System.Drawing.Point(136, 91)
        Me.txtTrainLength.Mandatory = False
        Me.txtTrainLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTrainLength.Name = "txtTrainLength"
        Me.txtTrainLength.NumericOnly = True
        Me.txtTrainLength.ReplaceApostrophe = False
        Me.txtTrainLength.ReplaceChar = False
        Me.txtTrainLength.SelectAllText = False
        Me.txtTrainLength.Size = New System.Drawing.Size(63, 21)
        Me.txtTrainLength.TabIndex = 136
        Me.txtTrainLength.Tag = "1"
        Me.txtTrainLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbBodiceLength
        '
        Me.cmbBodiceLength.Location = New System.Drawing.Point(136, 5)
        Me.cmbBodiceLength.Name = "cmbBodiceLength"
        Me.cmbBodiceLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBodiceLength.Properties.Appearance.Options.UseFont = True
        Me.cmbBodiceLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBodiceLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBodiceLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBodiceLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbBodiceLength.TabIndex = 22
        '
        'lblLength
        '
        Me.lblLength.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.Appearance.Options.UseFont = True
        Me.lblLength.Location = New System.Drawing.Point(9, 34)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(74, 13)
        Me.lblLength.TabIndex = 23
        Me.lblLength.Text = "Skirt Length:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(9, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl6.TabIndex = 133
        Me.LabelControl6.Text = "Garment Length:"
        '
        'cmbSkirtLength
        '
        Me.cmbSkirtLength.Location = New System.Drawing.Point(136, 32)
        Me.cmbSkirtLength.Name = "cmbSkirtLength"
        Me.cmbSkirtLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSkirtLength.TabIndex = 132
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(8, 93)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl10.TabIndex = 135
        Me.LabelControl10.Text = "Train Length:"
        '
        'cmbCfLength
        '
        Me.cmbCfLength.Location = New System.Drawing.Point(136, 61)
        Me.cmbCfLength.Name = "cmbCfLength"
        Me.cmbCfLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfLength.Properties.Appearance.Options.UseFont = True
        Me.cmbCfLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfLength.TabIndex = 30
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Location = New System.Drawing.Point(8, 63)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl66.TabIndex = 24
        Me.LabelControl66.Text = "Cf Length:"
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(991, 709)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(77, 19)
        Me.picStylePicBack.TabIndex = 124
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(991, 684)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(77, 22)
        Me.picStylePicFront.TabIndex = 123
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(903, 709)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(82, 19)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 126
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'grpDartLengths
        '
        Me.grpDartLengths.Appearance.BackColor = System.Drawing.Color.White
        Me.grpDartLengths.Appearance.Options.UseBackColor = True
        Me.grpDartLengths.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDartLengths.AppearanceCaption.Options.UseFont = True
        Me.grpDartLengths.Controls.Add(Me.XtraScrollableControl35)
        Me.grpDartLengths.Location = New System.Drawing.Point(505, 328)
        Me.grpDartLengths.Name = "grpDartLengths"
        Me.grpDartLengths.Size = New System.Drawing.Size(215, 92)
        Me.grpDartLengths.TabIndex = 12
        Me.grpDartLengths.Text = "Dart Lengths"
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFLDartLength)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbFUDartLength)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(211, 68)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'cmbFLDartLength
        '
        Me.cmbFLDartLength.Location = New System.Drawing.Point(132, 26)
        Me.cmbFLDartLength.Name = "cmbFLDartLength"
        Me.cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFLDartLength.TabIndex = 30
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(9, 29)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl47.TabIndex = 24
        Me.LabelControl47.Text = "Lower Front:"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(9, 4)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl48.TabIndex = 23
        Me.LabelControl48.Text = "Upper Front:"
        '
        'cmbFUDartLength
        '
        Me.cmbFUDartLength.Location = New System.Drawing.Point(132, 1)
        Me.cmbFUDartLength.Name = "cmbFUDartLength"
        Me.cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        Me.cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbFUDartLength.TabIndex = 22
        '
        'GroupControl37
        '
        Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl37.Appearance.Options.UseBackColor = True
        Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.AppearanceCaption.Options.UseFont = True
        Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        Me.GroupControl37.Location = New System.Drawing.Point(506, 426)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(214, 104)
        Me.GroupControl37.TabIndex = 14
        Me.GroupControl37.Text = "Dart Position"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtHorz)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbDartPtVert)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl49)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl50)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(210, 80)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmbDartPtHorz
        '
        Me.cmbDartPtHorz.Location = New System.Drawing.Point(131, 33)
        Me.cmbDartPtHorz.Name = "cmbDartPtHorz"
        Me.cmbDartPtHorz.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartPtHorz.Properties.Appearance.Options.UseFont = True
        Me.cmbDartPtHorz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartPtHorz.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartPtHorz.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartPtHorz.Size = New System.Drawing.Size(63, 20)
        Me.cmbDartPtHorz.TabIndex = 35
        '
        'cmbDartPtVert
        '
        Me.cmbDartPtVert.Location = New System.Drawing.Point(131, 4)
        Me.cmbDartPtVert.Name = "cmbDartPtVert"
        Me.cmbDartPtVert.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDartPtVert.Properties.Appearance.Options.UseFont = True
        Me.cmbDartPtVert.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDartPtVert.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbDartPtVert.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDartPtVert.Size = New System.Drawing.Size(63, 20)
        Me.cmbDartPtVert.TabIndex = 34
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Location = New System.Drawing.Point(8, 39)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl49.TabIndex = 29
        Me.LabelControl49.Text = "Dart Pt Horz:"
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(8, 10)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl50.TabIndex = 28
        Me.LabelControl50.Text = "Dart Pt Vert:"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl3.Location = New System.Drawing.Point(16, 426)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(234, 120)
        Me.GroupControl3.TabIndex = 131
        Me.GroupControl3.Text = "Shoulder Settings"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.cmbShoulderHeight)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl81)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbShoulderPoint)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl80)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbShoulderLength)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(230, 96)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'cmbShoulderHeight
        '
        Me.cmbShoulderHeight.Location = New System.Drawing.Point(153, 10)
        Me.cmbShoulderHeight.Name = "cmbShoulderHeight"
        Me.cmbShoulderHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShoulderHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbShoulderHeight.TabIndex = 32
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.Location = New System.Drawing.Point(9, 63)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl86.TabIndex = 140
        Me.LabelControl86.Text = "Shoulder Point:"
        '
        'LabelControl81
        '
        Me.LabelControl81.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl81.Appearance.Options.UseFont = True
        Me.LabelControl81.Location = New System.Drawing.Point(9, 13)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl81.TabIndex = 26
        Me.LabelControl81.Text = "Shoulder Height:"
        '
        'cmbShoulderPoint
        '
        Me.cmbShoulderPoint.Location = New System.Drawing.Point(154, 60)
        Me.cmbShoulderPoint.Name = "cmbShoulderPoint"
        Me.cmbShoulderPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShoulderPoint.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
