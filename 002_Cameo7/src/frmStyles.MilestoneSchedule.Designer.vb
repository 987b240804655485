Partial Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStyles))
        XtraScrollableControl8.Controls.Add(Me.dtTarget1)
        XtraScrollableControl8.Controls.Add(Me.dtDone0)
        XtraScrollableControl8.Controls.Add(Me.dtTarget0)
        XtraScrollableControl8.Controls.Add(Me.txtBy8)
        XtraScrollableControl8.Controls.Add(Me.txtBy11)
        XtraScrollableControl8.Controls.Add(Me.txtBy7)
        XtraScrollableControl8.Controls.Add(Me.txtBy6)
        XtraScrollableControl8.Controls.Add(Me.txtBy9)
        XtraScrollableControl8.Controls.Add(Me.txtBy10)
        XtraScrollableControl8.Controls.Add(Me.txtBy5)
        XtraScrollableControl8.Controls.Add(Me.txtBy4)
        XtraScrollableControl8.Controls.Add(Me.txtBy3)
        XtraScrollableControl8.Controls.Add(Me.txtBy1)
        XtraScrollableControl8.Controls.Add(Me.txtBy2)
        XtraScrollableControl8.Controls.Add(Me.txtBy0)
        XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl8.Location = New System.Drawing.Point(2, 29)
        XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        XtraScrollableControl8.Name = "XtraScrollableControl8"
        XtraScrollableControl8.Size = New System.Drawing.Size(774, 479)
        XtraScrollableControl8.TabIndex = 1
        '
        'btnClearSchedule
        '
        btnClearSchedule.Appearance.BackColor = System.Drawing.Color.Transparent
        btnClearSchedule.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnClearSchedule.Appearance.Options.UseBackColor = True
        btnClearSchedule.Appearance.Options.UseFont = True
        btnClearSchedule.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        btnClearSchedule.ImageOptions.Image = CType(resources.GetObject("btnClearSchedule.ImageOptions.Image"), System.Drawing.Image)
        btnClearSchedule.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnClearSchedule.Location = New System.Drawing.Point(720, 4)
        btnClearSchedule.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        btnClearSchedule.Name = "btnClearSchedule"
        btnClearSchedule.Size = New System.Drawing.Size(37, 39)
        btnClearSchedule.TabIndex = 344
        btnClearSchedule.Tag = "2"
        btnClearSchedule.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        btnClearSchedule.ToolTip = "Clear Photo"
        '
        'txtMilestone11
        '
        txtMilestone11.CharacterOnly = False
        txtMilestone11.Enabled = False
        txtMilestone11.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone11.EnterKey = False
        txtMilestone11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone11.Location = New System.Drawing.Point(61, 412)
        txtMilestone11.Mandatory = False
        txtMilestone11.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone11.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone11.Name = "txtMilestone11"
        txtMilestone11.NumericOnly = False
        txtMilestone11.ReplaceApostrophe = False
        txtMilestone11.ReplaceChar = True
        txtMilestone11.Size = New System.Drawing.Size(172, 29)
        txtMilestone11.TabIndex = 383
        txtMilestone11.Tag = "11"
        txtMilestone11.Text = "Ship Date"
        '
        'txtMilestone10
        '
        txtMilestone10.CharacterOnly = False
        txtMilestone10.Enabled = False
        txtMilestone10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone10.EnterKey = False
        txtMilestone10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone10.Location = New System.Drawing.Point(61, 380)
        txtMilestone10.Mandatory = False
        txtMilestone10.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone10.Name = "txtMilestone10"
        txtMilestone10.NumericOnly = False
        txtMilestone10.ReplaceApostrophe = False
        txtMilestone10.ReplaceChar = True
        txtMilestone10.Size = New System.Drawing.Size(172, 29)
        txtMilestone10.TabIndex = 382
        txtMilestone10.Tag = "10"
        txtMilestone10.Text = "Production"
        '
        'txtMilestone9
        '
        txtMilestone9.CharacterOnly = False
        txtMilestone9.Enabled = False
        txtMilestone9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone9.EnterKey = False
        txtMilestone9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone9.Location = New System.Drawing.Point(61, 347)
        txtMilestone9.Mandatory = False
        txtMilestone9.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone9.Name = "txtMilestone9"
        txtMilestone9.NumericOnly = False
        txtMilestone9.ReplaceApostrophe = False
        txtMilestone9.ReplaceChar = True
        txtMilestone9.Size = New System.Drawing.Size(172, 29)
        txtMilestone9.TabIndex = 381
        txtMilestone9.Tag = "9"
        txtMilestone9.Text = "Cutting"
        '
        'txtMilestone8
        '
        txtMilestone8.CharacterOnly = False
        txtMilestone8.Enabled = False
        txtMilestone8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone8.EnterKey = False
        txtMilestone8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone8.Location = New System.Drawing.Point(61, 315)
        txtMilestone8.Mandatory = False
        txtMilestone8.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone8.Name = "txtMilestone8"
        txtMilestone8.NumericOnly = False
        txtMilestone8.ReplaceApostrophe = False
        txtMilestone8.ReplaceChar = True
        txtMilestone8.Size = New System.Drawing.Size(172, 29)
        txtMilestone8.TabIndex = 380
        txtMilestone8.Tag = "8"
        txtMilestone8.Text = "Specifications"
        '
        'txtMilestone7
        '
        txtMilestone7.CharacterOnly = False
        txtMilestone7.Enabled = False
        txtMilestone7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone7.EnterKey = False
        txtMilestone7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone7.Location = New System.Drawing.Point(61, 286)
        txtMilestone7.Mandatory = False
        txtMilestone7.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone7.Name = "txtMilestone7"
        txtMilestone7.NumericOnly = False
        txtMilestone7.ReplaceApostrophe = False
        txtMilestone7.ReplaceChar = True
        txtMilestone7.Size = New System.Drawing.Size(172, 29)
        txtMilestone7.TabIndex = 379
        txtMilestone7.Tag = "7"
        txtMilestone7.Text = "Production Marker"
        '
        'txtMilestone6
        '
        txtMilestone6.CharacterOnly = False
        txtMilestone6.Enabled = False
        txtMilestone6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone6.EnterKey = False
        txtMilestone6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone6.Location = New System.Drawing.Point(61, 250)
        txtMilestone6.Mandatory = False
        txtMilestone6.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone6.Name = "txtMilestone6"
        txtMilestone6.NumericOnly = False
        txtMilestone6.ReplaceApostrophe = False
        txtMilestone6.ReplaceChar = True
        txtMilestone6.Size = New System.Drawing.Size(172, 29)
        txtMilestone6.TabIndex = 378
        txtMilestone6.Tag = "6"
        txtMilestone6.Text = "Grading"
        '
        'txtMilestone5
        '
        txtMilestone5.CharacterOnly = False
        txtMilestone5.Enabled = False
        txtMilestone5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone5.EnterKey = False
        txtMilestone5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone5.Location = New System.Drawing.Point(61, 217)
        txtMilestone5.Mandatory = False
        txtMilestone5.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone5.Name = "txtMilestone5"
        txtMilestone5.NumericOnly = False
        txtMilestone5.ReplaceApostrophe = False
        txtMilestone5.ReplaceChar = True
        txtMilestone5.Size = New System.Drawing.Size(172, 29)
        txtMilestone5.TabIndex = 377
        txtMilestone5.Tag = "5"
        txtMilestone5.Text = "Costing"
        '
        'txtMilestone4
        '
        txtMilestone4.CharacterOnly = False
        txtMilestone4.Enabled = False
        txtMilestone4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone4.EnterKey = False
        txtMilestone4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone4.Location = New System.Drawing.Point(61, 185)
        txtMilestone4.Mandatory = False
        txtMilestone4.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone4.Name = "txtMilestone4"
        txtMilestone4.NumericOnly = False
        txtMilestone4.ReplaceApostrophe = False
        txtMilestone4.ReplaceChar = True
        txtMilestone4.Size = New System.Drawing.Size(172, 29)
        txtMilestone4.TabIndex = 376
        txtMilestone4.Tag = "4"
        txtMilestone4.Text = "Sample Marker"
        '
        'txtMilestone3
        '
        txtMilestone3.CharacterOnly = False
        txtMilestone3.Enabled = False
        txtMilestone3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone3.EnterKey = False
        txtMilestone3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone3.Location = New System.Drawing.Point(61, 154)
        txtMilestone3.Mandatory = False
        txtMilestone3.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone3.Name = "txtMilestone3"
        txtMilestone3.NumericOnly = False
        txtMilestone3.ReplaceApostrophe = False
        txtMilestone3.ReplaceChar = True
        txtMilestone3.Size = New System.Drawing.Size(172, 29)
        txtMilestone3.TabIndex = 375
        txtMilestone3.Tag = "3"
        txtMilestone3.Text = "Sample Garment"
        '
        'txtMilestone2
        '
        txtMilestone2.CharacterOnly = False
        txtMilestone2.Enabled = False
        txtMilestone2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone2.EnterKey = False
        txtMilestone2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone2.Location = New System.Drawing.Point(61, 118)
        txtMilestone2.Mandatory = False
        txtMilestone2.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone2.Name = "txtMilestone2"
        txtMilestone2.NumericOnly = False
        txtMilestone2.ReplaceApostrophe = False
        txtMilestone2.ReplaceChar = True
        txtMilestone2.Size = New System.Drawing.Size(172, 29)
        txtMilestone2.TabIndex = 374
        txtMilestone2.Tag = "2"
        txtMilestone2.Text = "Materials"
        '
        'txtMilestone1
        '
        txtMilestone1.CharacterOnly = False
        txtMilestone1.Enabled = False
        txtMilestone1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone1.EnterKey = False
        txtMilestone1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone1.Location = New System.Drawing.Point(61, 84)
        txtMilestone1.Mandatory = False
        txtMilestone1.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone1.Name = "txtMilestone1"
        txtMilestone1.NumericOnly = False
        txtMilestone1.ReplaceApostrophe = False
        txtMilestone1.ReplaceChar = True
        txtMilestone1.Size = New System.Drawing.Size(172, 29)
        txtMilestone1.TabIndex = 373
        txtMilestone1.Tag = "1"
        txtMilestone1.Text = "Patterns"
        '
        'txtMilestone0
        '
        txtMilestone0.CharacterOnly = False
        txtMilestone0.Enabled = False
        txtMilestone0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtMilestone0.EnterKey = False
        txtMilestone0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMilestone0.Location = New System.Drawing.Point(61, 53)
        txtMilestone0.Mandatory = False
        txtMilestone0.MandatoryColor = System.Drawing.Color.Empty
        txtMilestone0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        txtMilestone0.Name = "txtMilestone0"
        txtMilestone0.NumericOnly = False
        txtMilestone0.ReplaceApostrophe = False
        txtMilestone0.ReplaceChar = True
        txtMilestone0.Size = New System.Drawing.Size(172, 29)
        txtMilestone0.TabIndex = 372
        txtMilestone0.Tag = "0"
        txtMilestone0.Text = "Style Initiated"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Black
        Label25.Location = New System.Drawing.Point(520, 25)
        Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(145, 22)
        Label25.TabIndex = 371
        Label25.Text = "Completed By:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Black
        Label24.Location = New System.Drawing.Point(385, 23)
        Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(116, 22)
        Label24.TabIndex = 370
        Label24.Text = "Completed:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(57, 25)
        Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(95, 22)
        Label5.TabIndex = 369
        Label5.Text = "Milestone"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Black
        Label23.Location = New System.Drawing.Point(251, 23)
        Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(75, 22)
        Label23.TabIndex = 369
        Label23.Text = "Target:"
        '
        'chkUse11
        '
        chkUse11.Location = New System.Drawing.Point(22, 411)
        chkUse11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse11.Name = "chkUse11"
        chkUse11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse11.Properties.Appearance.Options.UseFont = True
        chkUse11.Properties.Caption = ""
        chkUse11.Size = New System.Drawing.Size(27, 19)
        chkUse11.TabIndex = 368
        chkUse11.TabStop = False
        chkUse11.Tag = "11"
        '
        'chkUse10
        '
        chkUse10.Location = New System.Drawing.Point(22, 380)
        chkUse10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse10.Name = "chkUse10"
        chkUse10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse10.Properties.Appearance.Options.UseFont = True
        chkUse10.Properties.Caption = ""
        chkUse10.Size = New System.Drawing.Size(27, 19)
        chkUse10.TabIndex = 368
        chkUse10.TabStop = False
        chkUse10.Tag = "10"
        '
        'chkUse9
        '
        chkUse9.Location = New System.Drawing.Point(22, 347)
        chkUse9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse9.Name = "chkUse9"
        chkUse9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse9.Properties.Appearance.Options.UseFont = True
        chkUse9.Properties.Caption = ""
        chkUse9.Size = New System.Drawing.Size(27, 19)
        chkUse9.TabIndex = 368
        chkUse9.TabStop = False
        chkUse9.Tag = "9"
        '
        'chkUse8
        '
        chkUse8.Location = New System.Drawing.Point(22, 315)
        chkUse8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse8.Name = "chkUse8"
        chkUse8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse8.Properties.Appearance.Options.UseFont = True
        chkUse8.Properties.Caption = ""
        chkUse8.Size = New System.Drawing.Size(27, 19)
        chkUse8.TabIndex = 368
        chkUse8.TabStop = False
        chkUse8.Tag = "8"
        '
        'chkUse7
        '
        chkUse7.Location = New System.Drawing.Point(22, 284)
        chkUse7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse7.Name = "chkUse7"
        chkUse7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse7.Properties.Appearance.Options.UseFont = True
        chkUse7.Properties.Caption = ""
        chkUse7.Size = New System.Drawing.Size(27, 19)
        chkUse7.TabIndex = 368
        chkUse7.TabStop = False
        chkUse7.Tag = "7"
        '
        'chkUse6
        '
        chkUse6.Location = New System.Drawing.Point(22, 250)
        chkUse6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse6.Name = "chkUse6"
        chkUse6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse6.Properties.Appearance.Options.UseFont = True
        chkUse6.Properties.Caption = ""
        chkUse6.Size = New System.Drawing.Size(27, 19)
        chkUse6.TabIndex = 368
        chkUse6.TabStop = False
        chkUse6.Tag = "6"
        '
        'chkUse5
        '
        chkUse5.Location = New System.Drawing.Point(22, 217)
        chkUse5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse5.Name = "chkUse5"
        chkUse5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse5.Properties.Appearance.Options.UseFont = True
        chkUse5.Properties.Caption = ""
        chkUse5.Size = New System.Drawing.Size(27, 19)
        chkUse5.TabIndex = 368
        chkUse5.TabStop = False
        chkUse5.Tag = "5"
        '
        'chkUse4
        '
        chkUse4.Location = New System.Drawing.Point(22, 183)
        chkUse4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse4.Name = "chkUse4"
        chkUse4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse4.Properties.Appearance.Options.UseFont = True
        chkUse4.Properties.Caption = ""
        chkUse4.Size = New System.Drawing.Size(27, 19)
        chkUse4.TabIndex = 368
        chkUse4.TabStop = False
        chkUse4.Tag = "4"
        '
        'chkUse3
        '
        chkUse3.Location = New System.Drawing.Point(22, 151)
        chkUse3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse3.Name = "chkUse3"
        chkUse3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse3.Properties.Appearance.Options.UseFont = True
        chkUse3.Properties.Caption = ""
        chkUse3.Size = New System.Drawing.Size(27, 19)
        chkUse3.TabIndex = 368
        chkUse3.TabStop = False
        chkUse3.Tag = "3"
        '
        'chkUse2
        '
        chkUse2.Location = New System.Drawing.Point(22, 118)
        chkUse2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse2.Name = "chkUse2"
        chkUse2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse2.Properties.Appearance.Options.UseFont = True
        chkUse2.Properties.Caption = ""
        chkUse2.Size = New System.Drawing.Size(27, 19)
        chkUse2.TabIndex = 368
        chkUse2.TabStop = False
        chkUse2.Tag = "2"
        '
        'chkUse1
        '
        chkUse1.Location = New System.Drawing.Point(22, 85)
        chkUse1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse1.Name = "chkUse1"
        chkUse1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse1.Properties.Appearance.Options.UseFont = True
        chkUse1.Properties.Caption = ""
        chkUse1.Size = New System.Drawing.Size(27, 19)
        chkUse1.TabIndex = 368
        chkUse1.TabStop = False
        chkUse1.Tag = "1"
        '
        'chkUse0
        '
        chkUse0.Location = New System.Drawing.Point(22, 53)
        chkUse0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkUse0.Name = "chkUse0"
        chkUse0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUse0.Properties.Appearance.Options.UseFont = True
        chkUse0.Properties.Caption = ""
        chkUse0.Size = New System.Drawing.Size(27, 19)
        chkUse0.TabIndex = 368
        chkUse0.TabStop = False
        chkUse0.Tag = "0"
        '
        'dtDone11
        '
        dtDone11.EditValue = Nothing
        dtDone11.Enabled = False
        dtDone11.Location = New System.Drawing.Point(388, 414)
        dtDone11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone11.Name = "dtDone11"
        dtDone11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone11.Properties.Appearance.Options.UseFont = True
        dtDone11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone11.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone11.Size = New System.Drawing.Size(127, 28)
        dtDone11.TabIndex = 367
        dtDone11.Tag = "11"
        '
        'dtTarget11
        '
        dtTarget11.EditValue = Nothing
        dtTarget11.Enabled = False
        dtTarget11.Location = New System.Drawing.Point(254, 414)
        dtTarget11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget11.Name = "dtTarget11"
        dtTarget11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget11.Properties.Appearance.Options.UseFont = True
        dtTarget11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget11.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget11.Size = New System.Drawing.Size(127, 28)
        dtTarget11.TabIndex = 366
        dtTarget11.Tag = "11"
        '
        'dtDone10
        '
        dtDone10.EditValue = Nothing
        dtDone10.Enabled = False
        dtDone10.Location = New System.Drawing.Point(388, 383)
        dtDone10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone10.Name = "dtDone10"
        dtDone10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone10.Properties.Appearance.Options.UseFont = True
        dtDone10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone10.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone10.Size = New System.Drawing.Size(127, 28)
        dtDone10.TabIndex = 367
        dtDone10.Tag = "10"
        '
        'dtTarget10
        '
        dtTarget10.EditValue = Nothing
        dtTarget10.Enabled = False
        dtTarget10.Location = New System.Drawing.Point(254, 383)
        dtTarget10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget10.Name = "dtTarget10"
        dtTarget10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget10.Properties.Appearance.Options.UseFont = True
        dtTarget10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget10.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget10.Size = New System.Drawing.Size(127, 28)
        dtTarget10.TabIndex = 366
        dtTarget10.Tag = "10"
        '
        'dtDone9
        '
        dtDone9.EditValue = Nothing
        dtDone9.Enabled = False
        dtDone9.Location = New System.Drawing.Point(388, 350)
        dtDone9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone9.Name = "dtDone9"
        dtDone9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone9.Properties.Appearance.Options.UseFont = True
        dtDone9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone9.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone9.Size = New System.Drawing.Size(127, 28)
        dtDone9.TabIndex = 367
        dtDone9.Tag = "9"
        '
        'dtTarget9
        '
        dtTarget9.EditValue = Nothing
        dtTarget9.Enabled = False
        dtTarget9.Location = New System.Drawing.Point(254, 350)
        dtTarget9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget9.Name = "dtTarget9"
        dtTarget9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget9.Properties.Appearance.Options.UseFont = True
        dtTarget9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget9.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget9.Size = New System.Drawing.Size(127, 28)
        dtTarget9.TabIndex = 366
        dtTarget9.Tag = "9"
        '
        'dtDone8
        '
        dtDone8.EditValue = Nothing
        dtDone8.Enabled = False
        dtDone8.Location = New System.Drawing.Point(388, 318)
        dtDone8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone8.Name = "dtDone8"
        dtDone8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone8.Properties.Appearance.Options.UseFont = True
        dtDone8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone8.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone8.Size = New System.Drawing.Size(127, 28)
        dtDone8.TabIndex = 367
        dtDone8.Tag = "8"
        '
        'dtTarget8
        '
        dtTarget8.EditValue = Nothing
        dtTarget8.Enabled = False
        dtTarget8.Location = New System.Drawing.Point(254, 318)
        dtTarget8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget8.Name = "dtTarget8"
        dtTarget8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget8.Properties.Appearance.Options.UseFont = True
        dtTarget8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget8.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget8.Size = New System.Drawing.Size(127, 28)
        dtTarget8.TabIndex = 366
        dtTarget8.Tag = "8"
        '
        'dtDone7
        '
        dtDone7.EditValue = Nothing
        dtDone7.Enabled = False
        dtDone7.Location = New System.Drawing.Point(388, 287)
        dtDone7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone7.Name = "dtDone7"
        dtDone7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone7.Properties.Appearance.Options.UseFont = True
        dtDone7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone7.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone7.Size = New System.Drawing.Size(127, 28)
        dtDone7.TabIndex = 367
        dtDone7.Tag = "7"
        '
        'dtTarget7
        '
        dtTarget7.EditValue = Nothing
        dtTarget7.Enabled = False
        dtTarget7.Location = New System.Drawing.Point(254, 287)
        dtTarget7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget7.Name = "dtTarget7"
        dtTarget7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget7.Properties.Appearance.Options.UseFont = True
        dtTarget7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget7.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget7.Size = New System.Drawing.Size(127, 28)
        dtTarget7.TabIndex = 366
        dtTarget7.Tag = "7"
        '
        'dtDone6
        '
        dtDone6.EditValue = Nothing
        dtDone6.Enabled = False
        dtDone6.Location = New System.Drawing.Point(388, 252)
        dtDone6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone6.Name = "dtDone6"
        dtDone6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone6.Properties.Appearance.Options.UseFont = True
        dtDone6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone6.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone6.Size = New System.Drawing.Size(127, 28)
        dtDone6.TabIndex = 367
        dtDone6.Tag = "6"
        '
        'dtTarget6
        '
        dtTarget6.EditValue = Nothing
        dtTarget6.Enabled = False
        dtTarget6.Location = New System.Drawing.Point(254, 252)
        dtTarget6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget6.Name = "dtTarget6"
        dtTarget6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget6.Properties.Appearance.Options.UseFont = True
        dtTarget6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget6.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget6.Size = New System.Drawing.Size(127, 28)
        dtTarget6.TabIndex = 366
        dtTarget6.Tag = "6"
        '
        'dtDone5
        '
        dtDone5.EditValue = Nothing
        dtDone5.Enabled = False
        dtDone5.Location = New System.Drawing.Point(388, 219)
        dtDone5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone5.Name = "dtDone5"
        dtDone5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone5.Properties.Appearance.Options.UseFont = True
        dtDone5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone5.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone5.Size = New System.Drawing.Size(127, 28)
        dtDone5.TabIndex = 367
        dtDone5.Tag = "5"
        '
        'dtTarget5
        '
        dtTarget5.EditValue = Nothing
        dtTarget5.Enabled = False
        dtTarget5.Location = New System.Drawing.Point(254, 219)
        dtTarget5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget5.Name = "dtTarget5"
        dtTarget5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget5.Properties.Appearance.Options.UseFont = True
        dtTarget5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget5.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget5.Size = New System.Drawing.Size(127, 28)
        dtTarget5.TabIndex = 366
        dtTarget5.Tag = "5"
        '
        'dtDone4
        '
        dtDone4.EditValue = Nothing
        dtDone4.Enabled = False
        dtDone4.Location = New System.Drawing.Point(388, 186)
        dtDone4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone4.Name = "dtDone4"
        dtDone4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone4.Properties.Appearance.Options.UseFont = True
        dtDone4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone4.Size = New System.Drawing.Size(127, 28)
        dtDone4.TabIndex = 367
        dtDone4.Tag = "4"
        '
        'dtTarget4
        '
        dtTarget4.EditValue = Nothing
        dtTarget4.Enabled = False
        dtTarget4.Location = New System.Drawing.Point(254, 186)
        dtTarget4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget4.Name = "dtTarget4"
        dtTarget4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget4.Properties.Appearance.Options.UseFont = True
        dtTarget4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget4.Size = New System.Drawing.Size(127, 28)
        dtTarget4.TabIndex = 366
        dtTarget4.Tag = "4"
        '
        'dtDone3
        '
        dtDone3.EditValue = Nothing
        dtDone3.Enabled = False
        dtDone3.Location = New System.Drawing.Point(388, 154)
        dtDone3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtDone3.Name = "dtDone3"
        dtDone3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtDone3.Properties.Appearance.Options.UseFont = True
        dtDone3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtDone3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtDone3.Size = New System.Drawing.Size(127, 28)
        dtDone3.TabIndex = 367
        dtDone3.Tag = "3"
        '
        'dtTarget3
        '
        dtTarget3.EditValue = Nothing
        dtTarget3.Enabled = False
        dtTarget3.Location = New System.Drawing.Point(254, 154)
        dtTarget3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        dtTarget3.Name = "dtTarget3"
        dtTarget3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtTarget3.Properties.Appearance.Options.UseFont = True
        dtTarget3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtTarget3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtTarget3.Size = New System.Drawing.Size(127, 28)
    End Sub

End Class
