Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.LabelControl31.Location = New System.Drawing.Point(26, 436)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl31.TabIndex = 110
        '
        'fraSE
        '
        Me.fraSE.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSE.Appearance.Options.UseBackColor = True
        Me.fraSE.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSE.AppearanceCaption.Options.UseFont = True
        Me.fraSE.Controls.Add(Me.XtraScrollableControl40)
        Me.fraSE.Location = New System.Drawing.Point(14, 586)
        Me.fraSE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSE.Name = "fraSE"
        Me.fraSE.Size = New System.Drawing.Size(261, 226)
        Me.fraSE.TabIndex = 231
        Me.fraSE.Text = "Selection"
        Me.fraSE.Visible = False
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSEApply)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE3)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE2)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE1)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE0)
        Me.XtraScrollableControl40.Controls.Add(Me.LabelControl42)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl40.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(257, 190)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'cmdSEApply
        '
        Me.cmdSEApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSEApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSEApply.Appearance.Options.UseBackColor = True
        Me.cmdSEApply.Appearance.Options.UseFont = True
        Me.cmdSEApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdSEApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSEApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSEApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSEApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdSEApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSEApply.AppearancePressed.Options.UseFont = True
        Me.cmdSEApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSEApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSEApply.ImageOptions.Image = CType(resources.GetObject("cmdSEApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSEApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSEApply.Location = New System.Drawing.Point(75, 130)
        Me.cmdSEApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSEApply.Name = "cmdSEApply"
        Me.cmdSEApply.Size = New System.Drawing.Size(99, 49)
        Me.cmdSEApply.TabIndex = 396
        Me.cmdSEApply.Text = "Apply"
        '
        'cmdSE3
        '
        Me.cmdSE3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE3.Appearance.Options.UseBackColor = True
        Me.cmdSE3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSE3.GroupIndex = 5
        Me.cmdSE3.ImageOptions.Image = CType(resources.GetObject("cmdSE3.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE3.Location = New System.Drawing.Point(185, 28)
        Me.cmdSE3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE3.Name = "cmdSE3"
        Me.cmdSE3.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE3.TabIndex = 261
        Me.cmdSE3.TabStop = False
        Me.cmdSE3.Tag = "3"
        Me.cmdSE3.ToolTip = "Select Adjoining"
        '
        'cmdSE2
        '
        Me.cmdSE2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE2.Appearance.Options.UseBackColor = True
        Me.cmdSE2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSE2.GroupIndex = 5
        Me.cmdSE2.ImageOptions.Image = CType(resources.GetObject("cmdSE2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE2.Location = New System.Drawing.Point(129, 28)
        Me.cmdSE2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE2.Name = "cmdSE2"
        Me.cmdSE2.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE2.TabIndex = 260
        Me.cmdSE2.TabStop = False
        Me.cmdSE2.Tag = "2"
        Me.cmdSE2.ToolTip = "Select Window"
        '
        'cmdSE1
        '
        Me.cmdSE1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE1.Appearance.Options.UseBackColor = True
        Me.cmdSE1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSE1.GroupIndex = 5
        Me.cmdSE1.ImageOptions.Image = CType(resources.GetObject("cmdSE1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE1.Location = New System.Drawing.Point(73, 28)
        Me.cmdSE1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE1.Name = "cmdSE1"
        Me.cmdSE1.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE1.TabIndex = 259
        Me.cmdSE1.TabStop = False
        Me.cmdSE1.Tag = "1"
        Me.cmdSE1.ToolTip = "Select Crossing"
        '
        'cmdSE0
        '
        Me.cmdSE0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE0.Appearance.Options.UseBackColor = True
        Me.cmdSE0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSE0.GroupIndex = 5
        Me.cmdSE0.ImageOptions.Image = CType(resources.GetObject("cmdSE0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE0.Location = New System.Drawing.Point(17, 28)
        Me.cmdSE0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE0.Name = "cmdSE0"
        Me.cmdSE0.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE0.TabIndex = 258
        Me.cmdSE0.TabStop = False
        Me.cmdSE0.Tag = "0"
        Me.cmdSE0.ToolTip = "Select All"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl42.Appearance.Options.UseBackColor = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl42.Location = New System.Drawing.Point(43, 111)
        Me.LabelControl42.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(163, 2)
        Me.LabelControl42.TabIndex = 110
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Location = New System.Drawing.Point(428, 36)
        Me.fraTEChange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(259, 384)
        Me.fraTEChange.TabIndex = 230
        Me.fraTEChange.Text = "Text Change"
        Me.fraTEChange.Visible = False
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.cmdTEChangeApply)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEColorEdit)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEChangeHeight)
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEChangeFont)
        Me.XtraScrollableControl29.Controls.Add(Me._Label1_23)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull3)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull2)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull1)
        Me.XtraScrollableControl29.Controls.Add(Me.txtTEChangeRotation)
        Me.XtraScrollableControl29.Controls.Add(Me.LabelControl32)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl29.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(255, 348)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'cmdTEChangeApply
        '
        Me.cmdTEChangeApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdTEChangeApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTEChangeApply.Appearance.Options.UseBackColor = True
        Me.cmdTEChangeApply.Appearance.Options.UseFont = True
        Me.cmdTEChangeApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdTEChangeApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdTEChangeApply.AppearanceHovered.Options.UseFont = True
        Me.cmdTEChangeApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdTEChangeApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdTEChangeApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdTEChangeApply.AppearancePressed.Options.UseFont = True
        Me.cmdTEChangeApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdTEChangeApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdTEChangeApply.ImageOptions.Image = CType(resources.GetObject("cmdTEChangeApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTEChangeApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdTEChangeApply.Location = New System.Drawing.Point(63, 286)
        Me.cmdTEChangeApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdTEChangeApply.Name = "cmdTEChangeApply"
        Me.cmdTEChangeApply.Size = New System.Drawing.Size(114, 49)
        Me.cmdTEChangeApply.TabIndex = 396
        Me.cmdTEChangeApply.Text = "Apply"
        '
        'cboTEColorEdit
        '
        Me.cboTEColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboTEColorEdit.Location = New System.Drawing.Point(22, 128)
        Me.cboTEColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboTEColorEdit.Name = "cboTEColorEdit"
        Me.cboTEColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboTEColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEColorEdit.Properties.ShowCustomColors = False
        Me.cboTEColorEdit.Size = New System.Drawing.Size(216, 28)
        Me.cboTEColorEdit.TabIndex = 119
        '
        'cboTEChangeHeight
        '
        Me.cboTEChangeHeight.Location = New System.Drawing.Point(28, 220)
        Me.cboTEChangeHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboTEChangeHeight.Name = "cboTEChangeHeight"
        Me.cboTEChangeHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeHeight.Properties.Appearance.Options.UseFont = True
        Me.cboTEChangeHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboTEChangeHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEChangeHeight.Size = New System.Drawing.Size(82, 28)
        Me.cboTEChangeHeight.TabIndex = 117
        '
        'cboTEChangeFont
        '
        Me.cboTEChangeFont.Location = New System.Drawing.Point(22, 47)
        Me.cboTEChangeFont.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboTEChangeFont.Name = "cboTEChangeFont"
        Me.cboTEChangeFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeFont.Properties.Appearance.Options.UseFont = True
        Me.cboTEChangeFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEChangeFont.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboTEChangeFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEChangeFont.Size = New System.Drawing.Size(216, 28)
        Me.cboTEChangeFont.TabIndex = 116
        '
        '_Label1_23
        '
        Me._Label1_23.AutoSize = True
        Me._Label1_23.BackColor = System.Drawing.Color.Transparent
        Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_23.Location = New System.Drawing.Point(19, 94)
        Me._Label1_23.Name = "_Label1_23"
        Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_23.Size = New System.Drawing.Size(66, 22)
        Me._Label1_23.TabIndex = 115
        Me._Label1_23.Text = "Color:"
        '
        'lblNull3
        '
        Me.lblNull3.AutoSize = True
        Me.lblNull3.BackColor = System.Drawing.Color.Transparent
        Me.lblNull3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull3.Location = New System.Drawing.Point(143, 181)
        Me.lblNull3.Name = "lblNull3"
        Me.lblNull3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull3.Size = New System.Drawing.Size(94, 22)
        Me.lblNull3.TabIndex = 114
        Me.lblNull3.Text = "Rotation:"
        '
        'lblNull2
        '
        Me.lblNull2.AutoSize = True
        Me.lblNull2.BackColor = System.Drawing.Color.Transparent
        Me.lblNull2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull2.Location = New System.Drawing.Point(19, 180)
        Me.lblNull2.Name = "lblNull2"
        Me.lblNull2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull2.Size = New System.Drawing.Size(77, 22)
        Me.lblNull2.TabIndex = 113
        Me.lblNull2.Text = "Height:"
        '
        'lblNull1
        '
        Me.lblNull1.AutoSize = True
        Me.lblNull1.BackColor = System.Drawing.Color.Transparent
        Me.lblNull1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull1.Location = New System.Drawing.Point(19, 15)
        Me.lblNull1.Name = "lblNull1"
        Me.lblNull1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull1.Size = New System.Drawing.Size(57, 22)
        Me.lblNull1.TabIndex = 112
        Me.lblNull1.Text = "Font:"
        '
        'txtTEChangeRotation
        '
        Me.txtTEChangeRotation.CharacterOnly = False
        Me.txtTEChangeRotation.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTEChangeRotation.EnterKey = False
        Me.txtTEChangeRotation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTEChangeRotation.Location = New System.Drawing.Point(147, 220)
        Me.txtTEChangeRotation.Mandatory = False
        Me.txtTEChangeRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTEChangeRotation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTEChangeRotation.Name = "txtTEChangeRotation"
        Me.txtTEChangeRotation.NumericOnly = True
        Me.txtTEChangeRotation.ReplaceApostrophe = False
        Me.txtTEChangeRotation.ReplaceChar = False
        Me.txtTEChangeRotation.Size = New System.Drawing.Size(76, 29)
        Me.txtTEChangeRotation.TabIndex = 111
        Me.txtTEChangeRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl32.Appearance.Options.UseBackColor = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Location = New System.Drawing.Point(44, 271)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(163, 2)
        Me.LabelControl32.TabIndex = 110
        '
        'fraCO
        '
        Me.fraCO.Appearance.BackColor = System.Drawing.Color.White
        Me.fraCO.Appearance.Options.UseBackColor = True
        Me.fraCO.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCO.AppearanceCaption.Options.UseFont = True
        Me.fraCO.Controls.Add(Me.XtraScrollableControl36)
        Me.fraCO.Location = New System.Drawing.Point(731, 570)
        Me.fraCO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraCO.Name = "fraCO"
        Me.fraCO.Size = New System.Drawing.Size(188, 206)
        Me.fraCO.TabIndex = 229
        Me.fraCO.Text = "Copy Objects"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmdCOApply)
        Me.XtraScrollableControl36.Controls.Add(Me.Label19)
        Me.XtraScrollableControl36.Controls.Add(Me.txtCO)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl38)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl36.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(184, 170)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmdCOApply
        '
        Me.cmdCOApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCOApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCOApply.Appearance.Options.UseBackColor = True
        Me.cmdCOApply.Appearance.Options.UseFont = True
        Me.cmdCOApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdCOApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCOApply.AppearanceHovered.Options.UseFont = True
        Me.cmdCOApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdCOApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdCOApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCOApply.AppearancePressed.Options.UseFont = True
        Me.cmdCOApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdCOApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdCOApply.ImageOptions.Image = CType(resources.GetObject("cmdCOApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCOApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCOApply.Location = New System.Drawing.Point(33, 96)
        Me.cmdCOApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCOApply.Name = "cmdCOApply"
        Me.cmdCOApply.Size = New System.Drawing.Size(99, 49)
        Me.cmdCOApply.TabIndex = 396
        Me.cmdCOApply.Text = "Apply"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(12, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 22)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "Copies"
        '
        'txtCO
        '
        Me.txtCO.CharacterOnly = False
        Me.txtCO.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCO.EnterKey = False
        Me.txtCO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO.Location = New System.Drawing.Point(82, 17)
        Me.txtCO.Mandatory = False
        Me.txtCO.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCO.Name = "txtCO"
        Me.txtCO.NumericOnly = True
        Me.txtCO.ReplaceApostrophe = False
        Me.txtCO.ReplaceChar = False
        Me.txtCO.Size = New System.Drawing.Size(72, 29)
        Me.txtCO.TabIndex = 111
        Me.txtCO.Text = "1"
        Me.txtCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl38.Appearance.Options.UseBackColor = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(22, 73)
        Me.LabelControl38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl38.TabIndex = 110
        '
        'fraSZ
        '
        Me.fraSZ.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSZ.Appearance.Options.UseBackColor = True
        Me.fraSZ.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSZ.AppearanceCaption.Options.UseFont = True
        Me.fraSZ.Controls.Add(Me.XtraScrollableControl26)
        Me.fraSZ.Location = New System.Drawing.Point(709, 36)
        Me.fraSZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSZ.Name = "fraSZ"
        Me.fraSZ.Size = New System.Drawing.Size(205, 514)
        Me.fraSZ.TabIndex = 235
        Me.fraSZ.Text = "Scale Objects"
        Me.fraSZ.Visible = False
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZApply)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale2)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown0)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp0)
        Me.XtraScrollableControl26.Controls.Add(Me.chkSZ)
        Me.XtraScrollableControl26.Controls.Add(Me.Label6)
        Me.XtraScrollableControl26.Controls.Add(Me.Label1)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ0)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ1)
        Me.XtraScrollableControl26.Controls.Add(Me.Label5)
        Me.XtraScrollableControl26.Controls.Add(Me.Label2)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl29)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl26.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(201, 478)
        Me.XtraScrollableControl26.TabIndex = 0
        '
        'cmdSZApply
        '
        Me.cmdSZApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZApply.Appearance.Options.UseBackColor = True
        Me.cmdSZApply.Appearance.Options.UseFont = True
        Me.cmdSZApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdSZApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSZApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSZApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSZApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdSZApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSZApply.AppearancePressed.Options.UseFont = True
        Me.cmdSZApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSZApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSZApply.ImageOptions.Image = CType(resources.GetObject("cmdSZApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSZApply.Location = New System.Drawing.Point(50, 400)
        Me.cmdSZApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSZApply.Name = "cmdSZApply"
        Me.cmdSZApply.Size = New System.Drawing.Size(99, 49)
        Me.cmdSZApply.TabIndex = 396
        Me.cmdSZApply.Text = "Apply"
        '
        'optScale2
        '
        Me.optScale2.Location = New System.Drawing.Point(97, 18)
        Me.optScale2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optScale2.Name = "optScale2"
        Me.optScale2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScale2.Properties.Appearance.Options.UseFont = True
        Me.optScale2.Properties.Caption = "Grow"
        Me.optScale2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optScale2.Properties.RadioGroupIndex = 1
        Me.optScale2.Size = New System.Drawing.Size(77, 26)
        Me.optScale2.TabIndex = 122
        Me.optScale2.TabStop = False
        Me.optScale2.Tag = "2"
        '
        'optScale1
        '
        Me.optScale1.EditValue = True
        Me.optScale1.Location = New System.Drawing.Point(13, 18)
        Me.optScale1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optScale1.Name = "optScale1"
        Me.optScale1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScale1.Properties.Appearance.Options.UseFont = True
        Me.optScale1.Properties.Caption = "Shrink"
        Me.optScale1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optScale1.Properties.RadioGroupIndex = 1
        Me.optScale1.Size = New System.Drawing.Size(77, 26)
        Me.optScale1.TabIndex = 122
        Me.optScale1.Tag = "1"
        '
        'cmdSZDown1
        '
        Me.cmdSZDown1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZDown1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZDown1.Appearance.Options.UseBackColor = True
        Me.cmdSZDown1.Appearance.Options.UseFont = True
        Me.cmdSZDown1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSZDown1.ImageOptions.Image = CType(resources.GetObject("cmdSZDown1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZDown1.Location = New System.Drawing.Point(125, 315)
        Me.cmdSZDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSZDown1.Name = "cmdSZDown1"
        Me.cmdSZDown1.Size = New System.Drawing.Size(49, 52)
        Me.cmdSZDown1.TabIndex = 121
        '
        'cmdSZUp1
        '
        Me.cmdSZUp1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZUp1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZUp1.Appearance.Options.UseBackColor = True
        Me.cmdSZUp1.Appearance.Options.UseFont = True
        Me.cmdSZUp1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSZUp1.ImageOptions.Image = CType(resources.GetObject("cmdSZUp1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZUp1.Location = New System.Drawing.Point(126, 256)
        Me.cmdSZUp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSZUp1.Name = "cmdSZUp1"
        Me.cmdSZUp1.Size = New System.Drawing.Size(49, 52)
        Me.cmdSZUp1.TabIndex = 120
        '
        'cmdSZDown0
        '
        Me.cmdSZDown0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZDown0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZDown0.Appearance.Options.UseBackColor = True
        Me.cmdSZDown0.Appearance.Options.UseFont = True
        Me.cmdSZDown0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSZDown0.ImageOptions.Image = CType(resources.GetObject("cmdSZDown0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZDown0.Location = New System.Drawing.Point(125, 190)
        Me.cmdSZDown0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSZDown0.Name = "cmdSZDown0"
        Me.cmdSZDown0.Size = New System.Drawing.Size(49, 52)
        Me.cmdSZDown0.TabIndex = 119
        '
        'cmdSZUp0
        '
        Me.cmdSZUp0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZUp0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZUp0.Appearance.Options.UseBackColor = True
        Me.cmdSZUp0.Appearance.Options.UseFont = True
        Me.cmdSZUp0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSZUp0.ImageOptions.Image = CType(resources.GetObject("cmdSZUp0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSZUp0.Location = New System.Drawing.Point(126, 130)
        Me.cmdSZUp0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSZUp0.Name = "cmdSZUp0"
        Me.cmdSZUp0.Size = New System.Drawing.Size(49, 52)
        Me.cmdSZUp0.TabIndex = 118
        '
        'chkSZ
        '
        Me.chkSZ.Location = New System.Drawing.Point(23, 71)
        Me.chkSZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSZ.Name = "chkSZ"
        Me.chkSZ.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSZ.Properties.Appearance.Options.UseFont = True
        Me.chkSZ.Properties.Caption = "Proportional"
        Me.chkSZ.Size = New System.Drawing.Size(118, 26)
        Me.chkSZ.TabIndex = 117
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(85, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 22)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "%"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(85, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 22)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "%"
        '
        'txtSZ0
        '
        Me.txtSZ0.CharacterOnly = False
        Me.txtSZ0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSZ0.EnterKey = False
        Me.txtSZ0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSZ0.Location = New System.Drawing.Point(26, 167)
        Me.txtSZ0.Mandatory = False
        Me.txtSZ0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSZ0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSZ0.Name = "txtSZ0"
        Me.txtSZ0.NumericOnly = True
        Me.txtSZ0.ReplaceApostrophe = False
        Me.txtSZ0.ReplaceChar = False
        Me.txtSZ0.Size = New System.Drawing.Size(52, 29)
        Me.txtSZ0.TabIndex = 114
        Me.txtSZ0.Text = "0"
        Me.txtSZ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSZ1
        '
        Me.txtSZ1.CharacterOnly = False
        Me.txtSZ1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSZ1.EnterKey = False
        Me.txtSZ1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSZ1.Location = New System.Drawing.Point(26, 299)
        Me.txtSZ1.Mandatory = False
        Me.txtSZ1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSZ1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSZ1.Name = "txtSZ1"
        Me.txtSZ1.NumericOnly = True
        Me.txtSZ1.ReplaceApostrophe = False
        Me.txtSZ1.ReplaceChar = False
        Me.txtSZ1.Size = New System.Drawing.Size(52, 29)
        Me.txtSZ1.TabIndex = 113
        Me.txtSZ1.Text = "0"
        Me.txtSZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(15, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 22)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Horizontal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 267)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 22)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Vertical"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl46.Appearance.Options.UseBackColor = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl46.Location = New System.Drawing.Point(34, 388)
        Me.LabelControl46.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl46.TabIndex = 110
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Location = New System.Drawing.Point(24, 57)
        Me.LabelControl45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl45.TabIndex = 110
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseBackColor = True
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Location = New System.Drawing.Point(24, 110)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl29.TabIndex = 110
        '
        'fraTM
        '
        Me.fraTM.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTM.Appearance.Options.UseBackColor = True
        Me.fraTM.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTM.AppearanceCaption.Options.UseFont = True
        Me.fraTM.Controls.Add(Me.XtraScrollableControl1)
        Me.fraTM.Location = New System.Drawing.Point(943, 35)
        Me.fraTM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraTM.Name = "fraTM"
        Me.fraTM.Size = New System.Drawing.Size(284, 665)
        Me.fraTM.TabIndex = 229
        Me.fraTM.Text = "Tape Measure"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.btnTMDone)
        Me.XtraScrollableControl1.Controls.Add(Me.btnTMClear1)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTM0)
        Me.XtraScrollableControl1.Controls.Add(Me.btnTMClear0)
        Me.XtraScrollableControl1.Controls.Add(Me.Label27)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign7)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTM1)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign6)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTM3)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign5)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTM2)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign4)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTM0)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign3)
        Me.XtraScrollableControl1.Controls.Add(Me.Label26)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign2)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTM1)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign1)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.TMSign0)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
    End Sub
End Class
