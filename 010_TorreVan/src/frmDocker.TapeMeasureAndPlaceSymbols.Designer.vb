Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.XtraScrollableControl1.Controls.Add(Me.btnTM3)
        Me.XtraScrollableControl1.Controls.Add(Me.btnTM0)
        Me.XtraScrollableControl1.Controls.Add(Me.btnTM2)
        Me.XtraScrollableControl1.Controls.Add(Me.btnTM1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(280, 629)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'btnTMDone
        '
        Me.btnTMDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTMDone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTMDone.Appearance.Options.UseBackColor = True
        Me.btnTMDone.Appearance.Options.UseFont = True
        Me.btnTMDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTMDone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnTMDone.AppearanceHovered.Options.UseFont = True
        Me.btnTMDone.AppearanceHovered.Options.UseForeColor = True
        Me.btnTMDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTMDone.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnTMDone.AppearancePressed.Options.UseFont = True
        Me.btnTMDone.AppearancePressed.Options.UseForeColor = True
        Me.btnTMDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTMDone.ImageOptions.Image = CType(resources.GetObject("btnTMDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTMDone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTMDone.Location = New System.Drawing.Point(97, 526)
        Me.btnTMDone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTMDone.Name = "btnTMDone"
        Me.btnTMDone.Size = New System.Drawing.Size(65, 69)
        Me.btnTMDone.TabIndex = 443
        Me.btnTMDone.Text = "Done"
        '
        'btnTMClear1
        '
        Me.btnTMClear1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTMClear1.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTMClear1.Appearance.Options.UseBackColor = True
        Me.btnTMClear1.Appearance.Options.UseFont = True
        Me.btnTMClear1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTMClear1.ImageOptions.Image = CType(resources.GetObject("btnTMClear1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTMClear1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTMClear1.Location = New System.Drawing.Point(20, 299)
        Me.btnTMClear1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTMClear1.Name = "btnTMClear1"
        Me.btnTMClear1.Size = New System.Drawing.Size(49, 52)
        Me.btnTMClear1.TabIndex = 442
        Me.btnTMClear1.Tag = "1"
        Me.btnTMClear1.ToolTip = "Clear"
        '
        'txtTM0
        '
        Me.txtTM0.CharacterOnly = False
        Me.txtTM0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTM0.EnterKey = False
        Me.txtTM0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTM0.Location = New System.Drawing.Point(97, 25)
        Me.txtTM0.Mandatory = False
        Me.txtTM0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTM0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTM0.Name = "txtTM0"
        Me.txtTM0.NumericOnly = True
        Me.txtTM0.ReplaceApostrophe = False
        Me.txtTM0.ReplaceChar = False
        Me.txtTM0.Size = New System.Drawing.Size(76, 29)
        Me.txtTM0.TabIndex = 421
        Me.txtTM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnTMClear0
        '
        Me.btnTMClear0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTMClear0.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTMClear0.Appearance.Options.UseBackColor = True
        Me.btnTMClear0.Appearance.Options.UseFont = True
        Me.btnTMClear0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTMClear0.ImageOptions.Image = CType(resources.GetObject("btnTMClear0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTMClear0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTMClear0.Location = New System.Drawing.Point(15, 38)
        Me.btnTMClear0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTMClear0.Name = "btnTMClear0"
        Me.btnTMClear0.Size = New System.Drawing.Size(49, 52)
        Me.btnTMClear0.TabIndex = 441
        Me.btnTMClear0.Tag = "0"
        Me.btnTMClear0.ToolTip = "Clear"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(77, 401)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 16)
        Me.Label27.TabIndex = 427
        Me.Label27.Text = "="
        '
        'TMSign7
        '
        Me.TMSign7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign7.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign7.Appearance.Options.UseBackColor = True
        Me.TMSign7.Appearance.Options.UseFont = True
        Me.TMSign7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign7.ImageOptions.Image = CType(resources.GetObject("TMSign7.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign7.Location = New System.Drawing.Point(200, 454)
        Me.TMSign7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign7.Name = "TMSign7"
        Me.TMSign7.Size = New System.Drawing.Size(49, 40)
        Me.TMSign7.TabIndex = 440
        Me.TMSign7.Tag = "7"
        '
        'lblTM1
        '
        Me.lblTM1.BackColor = System.Drawing.Color.Snow
        Me.lblTM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTM1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTM1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTM1.Location = New System.Drawing.Point(97, 400)
        Me.lblTM1.Name = "lblTM1"
        Me.lblTM1.Size = New System.Drawing.Size(77, 25)
        Me.lblTM1.TabIndex = 428
        '
        'TMSign6
        '
        Me.TMSign6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign6.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign6.Appearance.Options.UseBackColor = True
        Me.TMSign6.Appearance.Options.UseFont = True
        Me.TMSign6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign6.ImageOptions.Image = CType(resources.GetObject("TMSign6.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign6.Location = New System.Drawing.Point(142, 454)
        Me.TMSign6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign6.Name = "TMSign6"
        Me.TMSign6.Size = New System.Drawing.Size(49, 40)
        Me.TMSign6.TabIndex = 439
        Me.TMSign6.Tag = "6"
        '
        'txtTM3
        '
        Me.txtTM3.CharacterOnly = False
        Me.txtTM3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTM3.EnterKey = False
        Me.txtTM3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTM3.Location = New System.Drawing.Point(97, 348)
        Me.txtTM3.Mandatory = False
        Me.txtTM3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTM3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTM3.Name = "txtTM3"
        Me.txtTM3.NumericOnly = True
        Me.txtTM3.ReplaceApostrophe = False
        Me.txtTM3.ReplaceChar = False
        Me.txtTM3.Size = New System.Drawing.Size(76, 29)
        Me.txtTM3.TabIndex = 426
        Me.txtTM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TMSign5
        '
        Me.TMSign5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign5.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign5.Appearance.Options.UseBackColor = True
        Me.TMSign5.Appearance.Options.UseFont = True
        Me.TMSign5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign5.ImageOptions.Image = CType(resources.GetObject("TMSign5.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign5.Location = New System.Drawing.Point(83, 454)
        Me.TMSign5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign5.Name = "TMSign5"
        Me.TMSign5.Size = New System.Drawing.Size(49, 40)
        Me.TMSign5.TabIndex = 438
        Me.TMSign5.Tag = "5"
        '
        'txtTM2
        '
        Me.txtTM2.CharacterOnly = False
        Me.txtTM2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTM2.EnterKey = False
        Me.txtTM2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTM2.Location = New System.Drawing.Point(97, 280)
        Me.txtTM2.Mandatory = False
        Me.txtTM2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTM2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTM2.Name = "txtTM2"
        Me.txtTM2.NumericOnly = True
        Me.txtTM2.ReplaceApostrophe = False
        Me.txtTM2.ReplaceChar = False
        Me.txtTM2.Size = New System.Drawing.Size(76, 29)
        Me.txtTM2.TabIndex = 425
        Me.txtTM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TMSign4
        '
        Me.TMSign4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign4.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign4.Appearance.Options.UseBackColor = True
        Me.TMSign4.Appearance.Options.UseFont = True
        Me.TMSign4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign4.ImageOptions.Image = CType(resources.GetObject("TMSign4.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign4.Location = New System.Drawing.Point(24, 448)
        Me.TMSign4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign4.Name = "TMSign4"
        Me.TMSign4.Size = New System.Drawing.Size(49, 40)
        Me.TMSign4.TabIndex = 437
        Me.TMSign4.Tag = "4"
        '
        'lblTM0
        '
        Me.lblTM0.BackColor = System.Drawing.Color.Snow
        Me.lblTM0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTM0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTM0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTM0.Location = New System.Drawing.Point(97, 131)
        Me.lblTM0.Name = "lblTM0"
        Me.lblTM0.Size = New System.Drawing.Size(77, 25)
        Me.lblTM0.TabIndex = 424
        '
        'TMSign3
        '
        Me.TMSign3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign3.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign3.Appearance.Options.UseBackColor = True
        Me.TMSign3.Appearance.Options.UseFont = True
        Me.TMSign3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign3.ImageOptions.Image = CType(resources.GetObject("TMSign3.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign3.Location = New System.Drawing.Point(201, 182)
        Me.TMSign3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign3.Name = "TMSign3"
        Me.TMSign3.Size = New System.Drawing.Size(49, 40)
        Me.TMSign3.TabIndex = 436
        Me.TMSign3.Tag = "3"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(73, 131)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 16)
        Me.Label26.TabIndex = 423
        Me.Label26.Text = "="
        '
        'TMSign2
        '
        Me.TMSign2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign2.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign2.Appearance.Options.UseBackColor = True
        Me.TMSign2.Appearance.Options.UseFont = True
        Me.TMSign2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign2.ImageOptions.Image = CType(resources.GetObject("TMSign2.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign2.Location = New System.Drawing.Point(142, 182)
        Me.TMSign2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign2.Name = "TMSign2"
        Me.TMSign2.Size = New System.Drawing.Size(49, 40)
        Me.TMSign2.TabIndex = 435
        Me.TMSign2.Tag = "2"
        '
        'txtTM1
        '
        Me.txtTM1.CharacterOnly = False
        Me.txtTM1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTM1.EnterKey = False
        Me.txtTM1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTM1.Location = New System.Drawing.Point(97, 78)
        Me.txtTM1.Mandatory = False
        Me.txtTM1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTM1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTM1.Name = "txtTM1"
        Me.txtTM1.NumericOnly = True
        Me.txtTM1.ReplaceApostrophe = False
        Me.txtTM1.ReplaceChar = False
        Me.txtTM1.Size = New System.Drawing.Size(76, 29)
        Me.txtTM1.TabIndex = 422
        Me.txtTM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TMSign1
        '
        Me.TMSign1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign1.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign1.Appearance.Options.UseBackColor = True
        Me.TMSign1.Appearance.Options.UseFont = True
        Me.TMSign1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign1.ImageOptions.Image = CType(resources.GetObject("TMSign1.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign1.Location = New System.Drawing.Point(74, 182)
        Me.TMSign1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign1.Name = "TMSign1"
        Me.TMSign1.Size = New System.Drawing.Size(49, 40)
        Me.TMSign1.TabIndex = 434
        Me.TMSign1.Tag = "1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(36, 235)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(204, 2)
        Me.LabelControl2.TabIndex = 419
        '
        'TMSign0
        '
        Me.TMSign0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TMSign0.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMSign0.Appearance.Options.UseBackColor = True
        Me.TMSign0.Appearance.Options.UseFont = True
        Me.TMSign0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.TMSign0.ImageOptions.Image = CType(resources.GetObject("TMSign0.ImageOptions.Image"), System.Drawing.Image)
        Me.TMSign0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.TMSign0.Location = New System.Drawing.Point(15, 176)
        Me.TMSign0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TMSign0.Name = "TMSign0"
        Me.TMSign0.Size = New System.Drawing.Size(49, 40)
        Me.TMSign0.TabIndex = 433
        Me.TMSign0.Tag = "0"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(36, 501)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(204, 2)
        Me.LabelControl1.TabIndex = 420
        '
        'btnTM3
        '
        Me.btnTM3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTM3.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTM3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnTM3.Appearance.Options.UseBackColor = True
        Me.btnTM3.Appearance.Options.UseFont = True
        Me.btnTM3.Appearance.Options.UseForeColor = True
        Me.btnTM3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTM3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTM3.Location = New System.Drawing.Point(181, 328)
        Me.btnTM3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTM3.Name = "btnTM3"
        Me.btnTM3.Size = New System.Drawing.Size(49, 52)
        Me.btnTM3.TabIndex = 432
        Me.btnTM3.Tag = "4"
        Me.btnTM3.Text = "4"
        '
        'btnTM0
        '
        Me.btnTM0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTM0.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTM0.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnTM0.Appearance.Options.UseBackColor = True
        Me.btnTM0.Appearance.Options.UseFont = True
        Me.btnTM0.Appearance.Options.UseForeColor = True
        Me.btnTM0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTM0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTM0.Location = New System.Drawing.Point(181, 9)
        Me.btnTM0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTM0.Name = "btnTM0"
        Me.btnTM0.Size = New System.Drawing.Size(49, 52)
        Me.btnTM0.TabIndex = 430
        Me.btnTM0.Tag = "1"
        Me.btnTM0.Text = "1"
        '
        'btnTM2
        '
        Me.btnTM2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTM2.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTM2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnTM2.Appearance.Options.UseBackColor = True
        Me.btnTM2.Appearance.Options.UseFont = True
        Me.btnTM2.Appearance.Options.UseForeColor = True
        Me.btnTM2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTM2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTM2.Location = New System.Drawing.Point(184, 261)
        Me.btnTM2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTM2.Name = "btnTM2"
        Me.btnTM2.Size = New System.Drawing.Size(49, 52)
        Me.btnTM2.TabIndex = 431
        Me.btnTM2.Tag = "3"
        Me.btnTM2.Text = "3"
        '
        'btnTM1
        '
        Me.btnTM1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnTM1.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTM1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnTM1.Appearance.Options.UseBackColor = True
        Me.btnTM1.Appearance.Options.UseFont = True
        Me.btnTM1.Appearance.Options.UseForeColor = True
        Me.btnTM1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnTM1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTM1.Location = New System.Drawing.Point(181, 65)
        Me.btnTM1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnTM1.Name = "btnTM1"
        Me.btnTM1.Size = New System.Drawing.Size(49, 52)
        Me.btnTM1.TabIndex = 429
        Me.btnTM1.Tag = "2"
        Me.btnTM1.Text = "2"
        '
        'fraPS
        '
        Me.fraPS.Appearance.BackColor = System.Drawing.Color.White
        Me.fraPS.Appearance.Options.UseBackColor = True
        Me.fraPS.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPS.AppearanceCaption.Options.UseFont = True
        Me.fraPS.Controls.Add(Me.XtraScrollableControl17)
        Me.fraPS.Location = New System.Drawing.Point(1254, 44)
        Me.fraPS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraPS.Name = "fraPS"
        Me.fraPS.Size = New System.Drawing.Size(540, 513)
        Me.fraPS.TabIndex = 241
        Me.fraPS.Text = "Place Symbols"
        Me.fraPS.Visible = False
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl17.Controls.Add(Me.cboPSColorEdit)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPApply)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPScale2)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPScale1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPScale)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPRotate)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPFlip1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPFlip0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPAlign)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPTilt1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPTilt0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDown1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPUp1)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDown0)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPDelete)
        Me.XtraScrollableControl17.Controls.Add(Me.cmdYPUp0)
        Me.XtraScrollableControl17.Controls.Add(Me.chkYP)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPDirection1)
        Me.XtraScrollableControl17.Controls.Add(Me.optYPDirection0)
        Me.XtraScrollableControl17.Controls.Add(Me.cboYP)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYP0)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYP1)
        Me.XtraScrollableControl17.Controls.Add(Me.Label37)
        Me.XtraScrollableControl17.Controls.Add(Me.Label38)
        Me.XtraScrollableControl17.Controls.Add(Me.Label39)
        Me.XtraScrollableControl17.Controls.Add(Me.Label40)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPOffset)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPCopies)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPDiam)
        Me.XtraScrollableControl17.Controls.Add(Me.Label67)
        Me.XtraScrollableControl17.Controls.Add(Me.Label35)
        Me.XtraScrollableControl17.Controls.Add(Me.Label36)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_4)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_3)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_2)
        Me.XtraScrollableControl17.Controls.Add(Me._Label16_5)
        Me.XtraScrollableControl17.Controls.Add(Me.txtYPLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl17.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(536, 480)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(28, 383)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(225, 2)
        Me.LabelControl26.TabIndex = 402
        '
        'cboPSColorEdit
        '
        Me.cboPSColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboPSColorEdit.Location = New System.Drawing.Point(39, 256)
        Me.cboPSColorEdit.Name = "cboPSColorEdit"
        Me.cboPSColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPSColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboPSColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPSColorEdit.Properties.ShowCustomColors = False
        Me.cboPSColorEdit.Properties.ShowSystemColors = False
        Me.cboPSColorEdit.Size = New System.Drawing.Size(187, 28)
        Me.cboPSColorEdit.TabIndex = 401
        '
        'cmdYPApply
        '
        Me.cmdYPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPApply.Appearance.Options.UseBackColor = True
        Me.cmdYPApply.Appearance.Options.UseFont = True
        Me.cmdYPApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdYPApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdYPApply.AppearanceHovered.Options.UseFont = True
        Me.cmdYPApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdYPApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdYPApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdYPApply.AppearancePressed.Options.UseFont = True
        Me.cmdYPApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdYPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPApply.ImageOptions.Image = CType(resources.GetObject("cmdYPApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdYPApply.Location = New System.Drawing.Point(32, 393)
        Me.cmdYPApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPApply.Name = "cmdYPApply"
        Me.cmdYPApply.Size = New System.Drawing.Size(99, 52)
        Me.cmdYPApply.TabIndex = 396
        Me.cmdYPApply.Text = "Place"
        '
        'optYPScale2
        '
        Me.optYPScale2.Location = New System.Drawing.Point(411, 33)
        Me.optYPScale2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optYPScale2.Name = "optYPScale2"
        Me.optYPScale2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPScale2.Properties.Appearance.Options.UseFont = True
        Me.optYPScale2.Properties.Caption = "Grow"
        Me.optYPScale2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPScale2.Properties.RadioGroupIndex = 1
        Me.optYPScale2.Size = New System.Drawing.Size(77, 26)
        Me.optYPScale2.TabIndex = 284
        Me.optYPScale2.TabStop = False
        Me.optYPScale2.Tag = "2"
        '
        'optYPScale1
        '
        Me.optYPScale1.Location = New System.Drawing.Point(299, 33)
        Me.optYPScale1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optYPScale1.Name = "optYPScale1"
        Me.optYPScale1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYPScale1.Properties.Appearance.Options.UseFont = True
        Me.optYPScale1.Properties.Caption = "Shrink"
        Me.optYPScale1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPScale1.Properties.RadioGroupIndex = 1
        Me.optYPScale1.Size = New System.Drawing.Size(89, 26)
        Me.optYPScale1.TabIndex = 283
        Me.optYPScale1.TabStop = False
        Me.optYPScale1.Tag = "1"
        '
        'cmdYPScale
        '
        Me.cmdYPScale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPScale.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPScale.Appearance.Options.UseBackColor = True
        Me.cmdYPScale.Appearance.Options.UseFont = True
        Me.cmdYPScale.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPScale.ImageOptions.Image = CType(resources.GetObject("cmdYPScale.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPScale.Location = New System.Drawing.Point(452, 69)
        Me.cmdYPScale.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPScale.Name = "cmdYPScale"
        Me.cmdYPScale.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPScale.TabIndex = 282
        Me.cmdYPScale.ToolTip = "Scale Symbol"
        '
        'cmdYPRotate
        '
        Me.cmdYPRotate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPRotate.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPRotate.Appearance.Options.UseBackColor = True
        Me.cmdYPRotate.Appearance.Options.UseFont = True
        Me.cmdYPRotate.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPRotate.ImageOptions.Image = CType(resources.GetObject("cmdYPRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPRotate.Location = New System.Drawing.Point(439, 393)
        Me.cmdYPRotate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPRotate.Name = "cmdYPRotate"
        Me.cmdYPRotate.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPRotate.TabIndex = 281
        Me.cmdYPRotate.ToolTip = "Rotate"
        '
        'cmdYPFlip1
        '
        Me.cmdYPFlip1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPFlip1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPFlip1.Appearance.Options.UseBackColor = True
        Me.cmdYPFlip1.Appearance.Options.UseFont = True
        Me.cmdYPFlip1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPFlip1.ImageOptions.Image = CType(resources.GetObject("cmdYPFlip1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPFlip1.Location = New System.Drawing.Point(379, 393)
        Me.cmdYPFlip1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPFlip1.Name = "cmdYPFlip1"
        Me.cmdYPFlip1.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPFlip1.TabIndex = 280
        Me.cmdYPFlip1.ToolTip = "Flip Vertical"
        '
        'cmdYPFlip0
        '
        Me.cmdYPFlip0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPFlip0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPFlip0.Appearance.Options.UseBackColor = True
        Me.cmdYPFlip0.Appearance.Options.UseFont = True
        Me.cmdYPFlip0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPFlip0.ImageOptions.Image = CType(resources.GetObject("cmdYPFlip0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPFlip0.Location = New System.Drawing.Point(318, 393)
        Me.cmdYPFlip0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPFlip0.Name = "cmdYPFlip0"
        Me.cmdYPFlip0.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPFlip0.TabIndex = 279
        Me.cmdYPFlip0.ToolTip = "Flip Horizontal"
        '
        'cmdYPAlign
        '
        Me.cmdYPAlign.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPAlign.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPAlign.Appearance.Options.UseBackColor = True
        Me.cmdYPAlign.Appearance.Options.UseFont = True
        Me.cmdYPAlign.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPAlign.ImageOptions.Image = CType(resources.GetObject("cmdYPAlign.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPAlign.Location = New System.Drawing.Point(439, 329)
        Me.cmdYPAlign.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPAlign.Name = "cmdYPAlign"
        Me.cmdYPAlign.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPAlign.TabIndex = 278
        Me.cmdYPAlign.ToolTip = "Align"
        '
        'cmdYPTilt1
        '
        Me.cmdYPTilt1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPTilt1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPTilt1.Appearance.Options.UseBackColor = True
        Me.cmdYPTilt1.Appearance.Options.UseFont = True
        Me.cmdYPTilt1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPTilt1.ImageOptions.Image = CType(resources.GetObject("cmdYPTilt1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPTilt1.Location = New System.Drawing.Point(379, 329)
        Me.cmdYPTilt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPTilt1.Name = "cmdYPTilt1"
        Me.cmdYPTilt1.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPTilt1.TabIndex = 277
        Me.cmdYPTilt1.ToolTip = "Tilt Plus"
        '
        'cmdYPTilt0
        '
        Me.cmdYPTilt0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPTilt0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPTilt0.Appearance.Options.UseBackColor = True
        Me.cmdYPTilt0.Appearance.Options.UseFont = True
        Me.cmdYPTilt0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPTilt0.ImageOptions.Image = CType(resources.GetObject("cmdYPTilt0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPTilt0.Location = New System.Drawing.Point(318, 329)
        Me.cmdYPTilt0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPTilt0.Name = "cmdYPTilt0"
        Me.cmdYPTilt0.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPTilt0.TabIndex = 276
        Me.cmdYPTilt0.ToolTip = "Tilt Minus"
        '
        'cmdYPDown1
        '
        Me.cmdYPDown1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPDown1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPDown1.Appearance.Options.UseBackColor = True
        Me.cmdYPDown1.Appearance.Options.UseFont = True
        Me.cmdYPDown1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPDown1.ImageOptions.Image = CType(resources.GetObject("cmdYPDown1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPDown1.Location = New System.Drawing.Point(470, 236)
        Me.cmdYPDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPDown1.Name = "cmdYPDown1"
        Me.cmdYPDown1.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPDown1.TabIndex = 275
        '
        'cmdYPUp1
        '
        Me.cmdYPUp1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPUp1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPUp1.Appearance.Options.UseBackColor = True
        Me.cmdYPUp1.Appearance.Options.UseFont = True
        Me.cmdYPUp1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPUp1.ImageOptions.Image = CType(resources.GetObject("cmdYPUp1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPUp1.Location = New System.Drawing.Point(414, 229)
        Me.cmdYPUp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPUp1.Name = "cmdYPUp1"
        Me.cmdYPUp1.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPUp1.TabIndex = 274
        '
        'cmdYPDown0
        '
        Me.cmdYPDown0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPDown0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPDown0.Appearance.Options.UseBackColor = True
        Me.cmdYPDown0.Appearance.Options.UseFont = True
        Me.cmdYPDown0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPDown0.ImageOptions.Image = CType(resources.GetObject("cmdYPDown0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdYPDown0.Location = New System.Drawing.Point(470, 155)
        Me.cmdYPDown0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPDown0.Name = "cmdYPDown0"
        Me.cmdYPDown0.Size = New System.Drawing.Size(49, 52)
        Me.cmdYPDown0.TabIndex = 273
        '
        'cmdYPDelete
        '
        Me.cmdYPDelete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPDelete.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPDelete.Appearance.Options.UseBackColor = True
        Me.cmdYPDelete.Appearance.Options.UseFont = True
        Me.cmdYPDelete.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdYPDelete.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdYPDelete.AppearanceHovered.Options.UseFont = True
        Me.cmdYPDelete.AppearanceHovered.Options.UseForeColor = True
        Me.cmdYPDelete.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdYPDelete.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    End Sub

End Class
