Imports CADEngineCameo
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports System.Drawing.Drawing2D
Imports DevExpress.Data.WcfLinq.Helpers

Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As New ComponentModel.ComponentResourceManager(GetType(frmDocker))
        chkOF1.TabIndex = 335
        chkOF1.TabStop = False
        chkOF1.Tag = "1"
        chkOF0.Location = New System.Drawing.Point(32, 43)
        chkOF0.Name = "chkOF0"
        chkOF0.Properties.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkOF0.Properties.Appearance.Options.UseFont = True
        chkOF0.Properties.Caption = "0.125"
        chkOF0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        chkOF0.Properties.RadioGroupIndex = 1
        chkOF0.Size = New System.Drawing.Size(59, 20)
        chkOF0.TabIndex = 334
        chkOF0.TabStop = False
        chkOF0.Tag = "0"
        Label21.AutoSize = True
        Label21.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label21.Location = New System.Drawing.Point(10, 14)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(65, 16)
        Label21.TabIndex = 333
        Label21.Text = "Distance"
        lblOFUnits.AutoSize = True
        lblOFUnits.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblOFUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblOFUnits.Location = New System.Drawing.Point(107, 264)
        lblOFUnits.Name = "lblOFUnits"
        lblOFUnits.Size = New System.Drawing.Size(26, 16)
        lblOFUnits.TabIndex = 113
        lblOFUnits.Text = "ins"
        txtOF.CharacterOnly = False
        txtOF.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtOF.EnterKey = False
        txtOF.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtOF.Location = New System.Drawing.Point(42, 259)
        txtOF.Mandatory = False
        txtOF.MandatoryColor = System.Drawing.Color.Empty
        txtOF.Name = "txtOF"
        txtOF.NumericOnly = True
        txtOF.ReplaceApostrophe = False
        txtOF.ReplaceChar = False
        txtOF.Size = New System.Drawing.Size(62, 23)
        txtOF.TabIndex = 111
        txtOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl36.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl36.Appearance.Font = New Font("Microsoft Sans Serif", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl36.Appearance.Options.UseBackColor = True
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl36.Location = New System.Drawing.Point(22, 296)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(115, 2)
        LabelControl36.TabIndex = 110
        fraSQ.Appearance.BackColor = System.Drawing.Color.White
        fraSQ.Appearance.Options.UseBackColor = True
        fraSQ.AppearanceCaption.Font = New Font("Verdana", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        fraSQ.AppearanceCaption.Options.UseFont = True
        fraSQ.Controls.Add(XtraScrollableControl30)
        fraSQ.Location = New System.Drawing.Point(12, 469)
        fraSQ.Name = "fraSQ"
        fraSQ.Size = New System.Drawing.Size(159, 224)
        fraSQ.TabIndex = 220
        fraSQ.Text = "Square Line"
        fraSQ.Visible = False
        XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl30.Appearance.Options.UseBackColor = True
        XtraScrollableControl30.Controls.Add(btnSQFlip)
        XtraScrollableControl30.Controls.Add(cmdSQApply)
        XtraScrollableControl30.Controls.Add(lblSQUnits)
        XtraScrollableControl30.Controls.Add(txtSQ)
        XtraScrollableControl30.Controls.Add(LabelControl33)
        XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl30.Location = New System.Drawing.Point(2, 25)
        XtraScrollableControl30.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl30.Name = "XtraScrollableControl30"
        XtraScrollableControl30.Size = New System.Drawing.Size(155, 197)
        XtraScrollableControl30.TabIndex = 0
        btnSQFlip.Appearance.BackColor = System.Drawing.Color.Transparent
        btnSQFlip.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnSQFlip.Appearance.Options.UseBackColor = True
        btnSQFlip.Appearance.Options.UseFont = True
        btnSQFlip.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        btnSQFlip.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnSQFlip.AppearanceHovered.Options.UseFont = True
        btnSQFlip.AppearanceHovered.Options.UseForeColor = True
        btnSQFlip.AppearancePressed.Font = New Font("Verdana", 12.0!)
        btnSQFlip.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnSQFlip.AppearancePressed.Options.UseFont = True
        btnSQFlip.AppearancePressed.Options.UseForeColor = True
        btnSQFlip.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        btnSQFlip.ImageOptions.Image = CType(resources.GetObject("btnSQFlip.ImageOptions.Image"), System.Drawing.Image)
        btnSQFlip.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnSQFlip.Location = New System.Drawing.Point(23, 140)
        btnSQFlip.Name = "btnSQFlip"
        btnSQFlip.Size = New System.Drawing.Size(100, 40)
        btnSQFlip.TabIndex = 398
        btnSQFlip.Text = "Flip"
        cmdSQApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSQApply.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdSQApply.Appearance.Options.UseBackColor = True
        cmdSQApply.Appearance.Options.UseFont = True
        cmdSQApply.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdSQApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSQApply.AppearanceHovered.Options.UseFont = True
        cmdSQApply.AppearanceHovered.Options.UseForeColor = True
        cmdSQApply.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdSQApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSQApply.AppearancePressed.Options.UseFont = True
        cmdSQApply.AppearancePressed.Options.UseForeColor = True
        cmdSQApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSQApply.ImageOptions.Image = CType(resources.GetObject("cmdSQApply.ImageOptions.Image"), System.Drawing.Image)
        cmdSQApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdSQApply.Location = New System.Drawing.Point(24, 86)
        cmdSQApply.Name = "cmdSQApply"
        cmdSQApply.Size = New System.Drawing.Size(100, 40)
        cmdSQApply.TabIndex = 396
        cmdSQApply.Text = "Apply"
        lblSQUnits.AutoSize = True
        lblSQUnits.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblSQUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblSQUnits.Location = New System.Drawing.Point(97, 24)
        lblSQUnits.Name = "lblSQUnits"
        lblSQUnits.Size = New System.Drawing.Size(26, 16)
        lblSQUnits.TabIndex = 112
        lblSQUnits.Text = "ins"
        txtSQ.AcceptsReturn = True
        txtSQ.CharacterOnly = False
        txtSQ.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtSQ.EnterKey = False
        txtSQ.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtSQ.Location = New System.Drawing.Point(31, 20)
        txtSQ.Mandatory = False
        txtSQ.MandatoryColor = System.Drawing.Color.Empty
        txtSQ.Name = "txtSQ"
        txtSQ.NumericOnly = True
        txtSQ.ReplaceApostrophe = False
        txtSQ.ReplaceChar = False
        txtSQ.Size = New System.Drawing.Size(60, 23)
        txtSQ.TabIndex = 111
        txtSQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl33.Appearance.Options.UseBackColor = True
        LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl33.Location = New System.Drawing.Point(7, 69)
        LabelControl33.Name = "LabelControl33"
        LabelControl33.Size = New System.Drawing.Size(130, 2)
        LabelControl33.TabIndex = 110
        fraRC.Appearance.BackColor = System.Drawing.Color.White
        fraRC.Appearance.Options.UseBackColor = True
        fraRC.AppearanceCaption.Font = New Font("Verdana", 12.0!, FontStyle.Bold)
        fraRC.AppearanceCaption.Options.UseFont = True
        fraRC.Controls.Add(XtraScrollableControl14)
        fraRC.Location = New System.Drawing.Point(645, 8)
        fraRC.Name = "fraRC"
        fraRC.Size = New System.Drawing.Size(183, 199)
        fraRC.TabIndex = 223
        fraRC.Text = "Radial Copy"
        XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl14.Appearance.Options.UseBackColor = True
        XtraScrollableControl14.Controls.Add(cmdRCApply)
        XtraScrollableControl14.Controls.Add(Label60)
        XtraScrollableControl14.Controls.Add(Label59)
        XtraScrollableControl14.Controls.Add(txtRCDeg)
        XtraScrollableControl14.Controls.Add(txtRCCopies)
        XtraScrollableControl14.Controls.Add(LabelControl17)
        XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl14.Location = New System.Drawing.Point(2, 25)
        XtraScrollableControl14.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl14.Name = "XtraScrollableControl14"
        XtraScrollableControl14.Size = New System.Drawing.Size(179, 172)
        XtraScrollableControl14.TabIndex = 0
        cmdRCApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdRCApply.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdRCApply.Appearance.Options.UseBackColor = True
        cmdRCApply.Appearance.Options.UseFont = True
        cmdRCApply.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdRCApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdRCApply.AppearanceHovered.Options.UseFont = True
        cmdRCApply.AppearanceHovered.Options.UseForeColor = True
        cmdRCApply.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdRCApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdRCApply.AppearancePressed.Options.UseFont = True
        cmdRCApply.AppearancePressed.Options.UseForeColor = True
        cmdRCApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdRCApply.ImageOptions.Image = CType(resources.GetObject("cmdRCApply.ImageOptions.Image"), System.Drawing.Image)
        cmdRCApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdRCApply.Location = New System.Drawing.Point(36, 111)
        cmdRCApply.Name = "cmdRCApply"
        cmdRCApply.Size = New System.Drawing.Size(100, 40)
        cmdRCApply.TabIndex = 396
        cmdRCApply.Text = "Apply"
        Label60.AutoSize = True
        Label60.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label60.Location = New System.Drawing.Point(11, 53)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(90, 16)
        Label60.TabIndex = 114
        Label60.Text = "Num Copies:"
        Label59.AutoSize = True
        Label59.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label59.Location = New System.Drawing.Point(11, 21)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(88, 16)
        Label59.TabIndex = 113
        Label59.Text = "Span Angle:"
        txtRCDeg.CharacterOnly = False
        txtRCDeg.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtRCDeg.EnterKey = False
        txtRCDeg.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRCDeg.Location = New System.Drawing.Point(108, 18)
        txtRCDeg.Mandatory = False
        txtRCDeg.MandatoryColor = System.Drawing.Color.Empty
        txtRCDeg.Name = "txtRCDeg"
        txtRCDeg.NumericOnly = True
        txtRCDeg.ReplaceApostrophe = False
        txtRCDeg.ReplaceChar = False
        txtRCDeg.Size = New System.Drawing.Size(57, 23)
        txtRCDeg.TabIndex = 112
        txtRCDeg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtRCCopies.CharacterOnly = False
        txtRCCopies.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtRCCopies.EnterKey = False
        txtRCCopies.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRCCopies.Location = New System.Drawing.Point(108, 47)
        txtRCCopies.Mandatory = False
        txtRCCopies.MandatoryColor = System.Drawing.Color.Empty
        txtRCCopies.Name = "txtRCCopies"
        txtRCCopies.NumericOnly = True
        txtRCCopies.ReplaceApostrophe = False
        txtRCCopies.ReplaceChar = False
        txtRCCopies.Size = New System.Drawing.Size(57, 23)
        txtRCCopies.TabIndex = 111
        txtRCCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl17.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl17.Appearance.Options.UseBackColor = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New System.Drawing.Point(29, 95)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(115, 2)
        LabelControl17.TabIndex = 110
        fraLP.Appearance.BackColor = System.Drawing.Color.White
        fraLP.Appearance.Options.UseBackColor = True
        fraLP.AppearanceCaption.Font = New Font("Verdana", 12.0!, FontStyle.Bold)
        fraLP.AppearanceCaption.Options.UseFont = True
        fraLP.Controls.Add(XtraScrollableControl38)
        fraLP.Location = New System.Drawing.Point(645, 215)
        fraLP.Name = "fraLP"
        fraLP.Size = New System.Drawing.Size(205, 290)
        fraLP.TabIndex = 227
        fraLP.Text = "Locate Points"
        fraLP.Visible = False
        XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl38.Appearance.Options.UseBackColor = True
        XtraScrollableControl38.Controls.Add(cmdLPApply)
        XtraScrollableControl38.Controls.Add(LabelControl40)
        XtraScrollableControl38.Controls.Add(_Label1_3)
        XtraScrollableControl38.Controls.Add(lblLPUnits)
        XtraScrollableControl38.Controls.Add(_Label1_2)
        XtraScrollableControl38.Controls.Add(txtLP1)
        XtraScrollableControl38.Controls.Add(txtLP0)
        XtraScrollableControl38.Controls.Add(LabelControl41)
        XtraScrollableControl38.Controls.Add(optLP1)
        XtraScrollableControl38.Controls.Add(optLP0)
        XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl38.Location = New System.Drawing.Point(2, 25)
        XtraScrollableControl38.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl38.Name = "XtraScrollableControl38"
        XtraScrollableControl38.Size = New System.Drawing.Size(201, 263)
        XtraScrollableControl38.TabIndex = 0
        cmdLPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdLPApply.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdLPApply.Appearance.Options.UseBackColor = True
        cmdLPApply.Appearance.Options.UseFont = True
        cmdLPApply.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdLPApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdLPApply.AppearanceHovered.Options.UseFont = True
        cmdLPApply.AppearanceHovered.Options.UseForeColor = True
        cmdLPApply.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdLPApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdLPApply.AppearancePressed.Options.UseFont = True
        cmdLPApply.AppearancePressed.Options.UseForeColor = True
        cmdLPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdLPApply.ImageOptions.Image = CType(resources.GetObject("cmdLPApply.ImageOptions.Image"), System.Drawing.Image)
        cmdLPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdLPApply.Location = New System.Drawing.Point(47, 207)
        cmdLPApply.Name = "cmdLPApply"
        cmdLPApply.Size = New System.Drawing.Size(100, 40)
        cmdLPApply.TabIndex = 396
        cmdLPApply.Text = "Apply"
        LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl40.Appearance.Options.UseBackColor = True
        LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl40.Location = New System.Drawing.Point(37, 193)
        LabelControl40.Name = "LabelControl40"
        LabelControl40.Size = New System.Drawing.Size(115, 2)
        LabelControl40.TabIndex = 116
        _Label1_3.BackColor = System.Drawing.Color.Transparent
        _Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        _Label1_3.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        _Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
        _Label1_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        _Label1_3.Location = New System.Drawing.Point(16, 137)
        _Label1_3.Name = "_Label1_3"
        _Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label1_3.Size = New System.Drawing.Size(74, 40)
        _Label1_3.TabIndex = 115
        _Label1_3.Text = "Number of Points:"
        lblLPUnits.AutoSize = True
        lblLPUnits.BackColor = System.Drawing.Color.Transparent
        lblLPUnits.Cursor = System.Windows.Forms.Cursors.Default
        lblLPUnits.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblLPUnits.ForeColor = System.Drawing.SystemColors.ControlText
        lblLPUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblLPUnits.Location = New System.Drawing.Point(158, 53)
        lblLPUnits.Name = "lblLPUnits"
        lblLPUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblLPUnits.Size = New System.Drawing.Size(26, 16)
        lblLPUnits.TabIndex = 114
        lblLPUnits.Text = "ins"
        _Label1_2.AutoSize = True
        _Label1_2.BackColor = System.Drawing.Color.Transparent
        _Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        _Label1_2.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        _Label1_2.ForeColor = System.Drawing.SystemColors.WindowText
        _Label1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        _Label1_2.Location = New System.Drawing.Point(18, 51)
        _Label1_2.Name = "_Label1_2"
        _Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label1_2.Size = New System.Drawing.Size(71, 16)
        _Label1_2.TabIndex = 113
        _Label1_2.Text = "Distance:"
        txtLP1.CharacterOnly = False
        txtLP1.Enabled = False
        txtLP1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtLP1.EnterKey = False
        txtLP1.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtLP1.Location = New System.Drawing.Point(95, 149)
        txtLP1.Mandatory = False
        txtLP1.MandatoryColor = System.Drawing.Color.Empty
        txtLP1.Name = "txtLP1"
        txtLP1.NumericOnly = True
        txtLP1.ReplaceApostrophe = False
        txtLP1.ReplaceChar = False
        txtLP1.Size = New System.Drawing.Size(56, 23)
        txtLP1.TabIndex = 112
        txtLP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtLP0.AcceptsReturn = True
        txtLP0.CharacterOnly = False
        txtLP0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtLP0.EnterKey = False
        txtLP0.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtLP0.Location = New System.Drawing.Point(96, 50)
        txtLP0.Mandatory = False
        txtLP0.MandatoryColor = System.Drawing.Color.Empty
        txtLP0.Name = "txtLP0"
        txtLP0.NumericOnly = True
        txtLP0.ReplaceApostrophe = False
        txtLP0.ReplaceChar = False
        txtLP0.Size = New System.Drawing.Size(56, 23)
        txtLP0.TabIndex = 111
        txtLP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl41.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl41.Appearance.Options.UseBackColor = True
        LabelControl41.Appearance.Options.UseFont = True
        LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl41.Location = New System.Drawing.Point(36, 87)
        LabelControl41.Name = "LabelControl41"
        LabelControl41.Size = New System.Drawing.Size(115, 2)
        LabelControl41.TabIndex = 110
        optLP1.Location = New System.Drawing.Point(13, 100)
        optLP1.Name = "optLP1"
        optLP1.Properties.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optLP1.Properties.Appearance.Options.UseFont = True
        optLP1.Properties.Caption = "Multiple Points"
        optLP1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLP1.Properties.RadioGroupIndex = 1
        optLP1.Size = New System.Drawing.Size(128, 20)
        optLP1.TabIndex = 1
        optLP1.TabStop = False
        optLP1.Tag = "1"
        optLP0.EditValue = CType(True, Object)
        optLP0.Location = New System.Drawing.Point(13, 14)
        optLP0.Name = "optLP0"
        optLP0.Properties.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optLP0.Properties.Appearance.Options.UseFont = True
        optLP0.Properties.Caption = "Single Point"
        optLP0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLP0.Properties.RadioGroupIndex = 1
        optLP0.Size = New System.Drawing.Size(117, 20)
        optLP0.TabIndex = 0
        optLP0.Tag = "0"
        fraSF.Appearance.BackColor = System.Drawing.Color.White
        fraSF.Appearance.Options.UseBackColor = True
        fraSF.AppearanceCaption.Font = New Font("Verdana", 12.0!, FontStyle.Bold)
        fraSF.AppearanceCaption.Options.UseFont = True
        fraSF.Controls.Add(XtraScrollableControl18)
        fraSF.Location = New System.Drawing.Point(404, 4)
        fraSF.Name = "fraSF"
        fraSF.Size = New System.Drawing.Size(235, 329)
        fraSF.TabIndex = 229
        fraSF.Text = "Selection Filter"
        fraSF.Visible = False
        XtraScrollableControl18.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl18.Appearance.Options.UseBackColor = True
        XtraScrollableControl18.Controls.Add(cmdSFReset)
        XtraScrollableControl18.Controls.Add(cmdSFApply)
        XtraScrollableControl18.Controls.Add(cboSFStyle)
        XtraScrollableControl18.Controls.Add(cboSFObject)
        XtraScrollableControl18.Controls.Add(chbtnSFWidth4)
        XtraScrollableControl18.Controls.Add(chbtnSFWidth3)
        XtraScrollableControl18.Controls.Add(chbtnSFWidth2)
        XtraScrollableControl18.Controls.Add(chbtnSFWidth1)
        XtraScrollableControl18.Controls.Add(chbtnSFWidth0)
        XtraScrollableControl18.Controls.Add(_Label3_3)
        XtraScrollableControl18.Controls.Add(Label65)
        XtraScrollableControl18.Controls.Add(Label63)
        XtraScrollableControl18.Controls.Add(LabelControl22)
        XtraScrollableControl18.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl18.Location = New System.Drawing.Point(2, 25)
        XtraScrollableControl18.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl18.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl18.Name = "XtraScrollableControl18"
        XtraScrollableControl18.Size = New System.Drawing.Size(231, 302)
        XtraScrollableControl18.TabIndex = 0
        cmdSFReset.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSFReset.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdSFReset.Appearance.Options.UseBackColor = True
        cmdSFReset.Appearance.Options.UseFont = True
        cmdSFReset.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdSFReset.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSFReset.AppearanceHovered.Options.UseFont = True
        cmdSFReset.AppearanceHovered.Options.UseForeColor = True
        cmdSFReset.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdSFReset.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSFReset.AppearancePressed.Options.UseFont = True
        cmdSFReset.AppearancePressed.Options.UseForeColor = True
        cmdSFReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSFReset.ImageOptions.Image = CType(resources.GetObject("cmdSFReset.ImageOptions.Image"), System.Drawing.Image)
        cmdSFReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdSFReset.Location = New System.Drawing.Point(122, 230)
        cmdSFReset.Name = "cmdSFReset"
        cmdSFReset.Size = New System.Drawing.Size(100, 40)
        cmdSFReset.TabIndex = 397
        cmdSFReset.Text = "Reset"
        cmdSFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSFApply.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdSFApply.Appearance.Options.UseBackColor = True
        cmdSFApply.Appearance.Options.UseFont = True
        cmdSFApply.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdSFApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSFApply.AppearanceHovered.Options.UseFont = True
        cmdSFApply.AppearanceHovered.Options.UseForeColor = True
        cmdSFApply.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdSFApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSFApply.AppearancePressed.Options.UseFont = True
        cmdSFApply.AppearancePressed.Options.UseForeColor = True
        cmdSFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSFApply.ImageOptions.Image = CType(resources.GetObject("cmdSFApply.ImageOptions.Image"), System.Drawing.Image)
        cmdSFApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdSFApply.Location = New System.Drawing.Point(16, 230)
        cmdSFApply.Name = "cmdSFApply"
        cmdSFApply.Size = New System.Drawing.Size(100, 40)
        cmdSFApply.TabIndex = 396
        cmdSFApply.Text = "Apply"
        cboSFStyle.Location = New System.Drawing.Point(19, 100)
        cboSFStyle.Name = "cboSFStyle"
        cboSFStyle.Properties.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cboSFStyle.Properties.Appearance.Options.UseFont = True
        cboSFStyle.Properties.AppearanceDropDown.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cboSFStyle.Properties.AppearanceDropDown.Options.UseFont = True
        cboSFStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboSFStyle.Size = New System.Drawing.Size(185, 22)
        cboSFStyle.TabIndex = 310
        cboSFObject.Location = New System.Drawing.Point(18, 36)
        cboSFObject.Name = "cboSFObject"
        cboSFObject.Properties.Appearance.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cboSFObject.Properties.Appearance.Options.UseFont = True
        cboSFObject.Properties.AppearanceDropDown.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cboSFObject.Properties.AppearanceDropDown.Options.UseFont = True
        cboSFObject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboSFObject.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("All Objects", 8, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Line", 0, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Arc", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Circle", 2, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Parabola", 4, 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Point", 5, 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Symbol", 6, 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Text", 7, 7)})
        cboSFObject.Properties.SmallImages = imglstObjects
        cboSFObject.Size = New System.Drawing.Size(185, 22)
        cboSFObject.TabIndex = 265
        chbtnSFWidth4.Appearance.BackColor = System.Drawing.Color.Transparent
        chbtnSFWidth4.Appearance.Options.UseBackColor = True
        chbtnSFWidth4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        chbtnSFWidth4.GroupIndex = 5
        chbtnSFWidth4.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth4.ImageOptions.Image"), System.Drawing.Image)
        chbtnSFWidth4.Location = New System.Drawing.Point(177, 166)
        chbtnSFWidth4.Name = "chbtnSFWidth4"
        chbtnSFWidth4.Size = New System.Drawing.Size(32, 32)
        chbtnSFWidth4.TabIndex = 258
        chbtnSFWidth4.TabStop = False
        chbtnSFWidth4.Tag = "4"
        chbtnSFWidth3.Appearance.BackColor = System.Drawing.Color.Transparent
        chbtnSFWidth3.Appearance.Options.UseBackColor = True
        chbtnSFWidth3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        chbtnSFWidth3.GroupIndex = 5
        chbtnSFWidth3.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth3.ImageOptions.Image"), System.Drawing.Image)
        chbtnSFWidth3.Location = New System.Drawing.Point(139, 166)
        chbtnSFWidth3.Name = "chbtnSFWidth3"
        chbtnSFWidth3.Size = New System.Drawing.Size(32, 32)
        chbtnSFWidth3.TabIndex = 257
        chbtnSFWidth3.TabStop = False
        chbtnSFWidth3.Tag = "3"
        chbtnSFWidth2.Appearance.BackColor = System.Drawing.Color.Transparent
        chbtnSFWidth2.Appearance.Options.UseBackColor = True
        chbtnSFWidth2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        chbtnSFWidth2.GroupIndex = 5
        chbtnSFWidth2.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth2.ImageOptions.Image"), System.Drawing.Image)
        chbtnSFWidth2.Location = New System.Drawing.Point(101, 166)
        chbtnSFWidth2.Name = "chbtnSFWidth2"
        chbtnSFWidth2.Size = New System.Drawing.Size(32, 32)
        chbtnSFWidth2.TabIndex = 256
        chbtnSFWidth2.TabStop = False
        chbtnSFWidth2.Tag = "2"
        chbtnSFWidth1.Appearance.BackColor = System.Drawing.Color.Transparent
        chbtnSFWidth1.Appearance.Options.UseBackColor = True
        chbtnSFWidth1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        chbtnSFWidth1.GroupIndex = 5
        chbtnSFWidth1.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth1.ImageOptions.Image"), System.Drawing.Image)
        chbtnSFWidth1.Location = New System.Drawing.Point(63, 166)
        chbtnSFWidth1.Name = "chbtnSFWidth1"
        chbtnSFWidth1.Size = New System.Drawing.Size(32, 32)
        chbtnSFWidth1.TabIndex = 255
        chbtnSFWidth1.TabStop = False
        chbtnSFWidth1.Tag = "1"
        chbtnSFWidth0.Appearance.BackColor = System.Drawing.Color.Transparent
        chbtnSFWidth0.Appearance.Options.UseBackColor = True
        chbtnSFWidth0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        chbtnSFWidth0.GroupIndex = 5
        chbtnSFWidth0.ImageOptions.Image = CType(resources.GetObject("chbtnSFWidth0.ImageOptions.Image"), System.Drawing.Image)
        chbtnSFWidth0.Location = New System.Drawing.Point(25, 166)
        chbtnSFWidth0.Name = "chbtnSFWidth0"
        chbtnSFWidth0.Size = New System.Drawing.Size(32, 32)
        chbtnSFWidth0.TabIndex = 254
        chbtnSFWidth0.TabStop = False
        chbtnSFWidth0.Tag = "0"
        _Label3_3.AutoSize = True
        _Label3_3.BackColor = System.Drawing.Color.Transparent
        _Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        _Label3_3.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        _Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        _Label3_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        _Label3_3.Location = New System.Drawing.Point(16, 137)
        _Label3_3.Name = "_Label3_3"
        _Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label3_3.Size = New System.Drawing.Size(101, 16)
        _Label3_3.TabIndex = 245
        _Label3_3.Text = "Object Width:"
        Label65.AutoSize = True
        Label65.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label65.Location = New System.Drawing.Point(17, 72)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(97, 16)
        Label65.TabIndex = 244
        Label65.Text = "Object Style:"
        Label63.AutoSize = True
        Label63.Font = New Font("Verdana", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label63.Location = New System.Drawing.Point(18, 12)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(58, 16)
        Label63.TabIndex = 242
        Label63.Text = "Object:"
        LabelControl22.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl22.Appearance.Options.UseBackColor = True
        LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl22.Location = New System.Drawing.Point(34, 211)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(160, 2)
        LabelControl22.TabIndex = 110
        fraRA.Appearance.BackColor = System.Drawing.Color.White
        fraRA.Appearance.Options.UseBackColor = True
        fraRA.AppearanceCaption.Font = New Font("Verdana", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        fraRA.AppearanceCaption.Options.UseFont = True
        fraRA.Controls.Add(XtraScrollableControl28)
        fraRA.Location = New System.Drawing.Point(1747, 224)
        fraRA.Name = "fraRA"
        fraRA.Size = New System.Drawing.Size(173, 444)
        fraRA.TabIndex = 233
        fraRA.Text = "Rotate by Angle"
        fraRA.Visible = False
        XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl28.Appearance.Options.UseBackColor = True
        XtraScrollableControl28.Controls.Add(cmdRAApply)
        XtraScrollableControl28.Controls.Add(optRA6)
        XtraScrollableControl28.Controls.Add(optRA5)
        XtraScrollableControl28.Controls.Add(optRA3)
        XtraScrollableControl28.Controls.Add(optRA4)
        XtraScrollableControl28.Controls.Add(optRA2)
        XtraScrollableControl28.Controls.Add(txtRA)
        XtraScrollableControl28.Controls.Add(Label4)
        XtraScrollableControl28.Controls.Add(Label3)
        XtraScrollableControl28.Controls.Add(PictureBox51)
        XtraScrollableControl28.Controls.Add(optRA1)
        XtraScrollableControl28.Controls.Add(optRA0)
        XtraScrollableControl28.Controls.Add(LabelControl31)
        XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl28.Location = New System.Drawing.Point(2, 25)
        XtraScrollableControl28.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl28.Name = "XtraScrollableControl28"
        XtraScrollableControl28.Size = New System.Drawing.Size(169, 417)
        XtraScrollableControl28.TabIndex = 0
        cmdRAApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdRAApply.Appearance.Font = New Font("Verdana", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmdRAApply.Appearance.Options.UseBackColor = True
        cmdRAApply.Appearance.Options.UseFont = True
        cmdRAApply.AppearanceHovered.Font = New Font("Verdana", 12.0!)
        cmdRAApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdRAApply.AppearanceHovered.Options.UseFont = True
        cmdRAApply.AppearanceHovered.Options.UseForeColor = True
        cmdRAApply.AppearancePressed.Font = New Font("Verdana", 12.0!)
        cmdRAApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdRAApply.AppearancePressed.Options.UseFont = True
        cmdRAApply.AppearancePressed.Options.UseForeColor = True
        cmdRAApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdRAApply.ImageOptions.Image = CType(resources.GetObject("cmdRAApply.ImageOptions.Image"), System.Drawing.Image)
    End Sub
#End Region
End Class
