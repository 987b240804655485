Imports System.Data.SqlServerCe
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.Pdf
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports DevExpress.CodeParser
Imports DevExpress.Diagram.Core.Themes
Imports PresentationControls
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.Utils.Extensions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.btnWidth1.Location = New System.Drawing.Point(67, 189)
        Me.btnWidth1.Name = "btnWidth1"
        Me.btnWidth1.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth1.TabIndex = 299
        Me.btnWidth1.TabStop = False
        Me.btnWidth1.Tag = "1"
        '
        'btnWidth0
        '
        Me.btnWidth0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWidth0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnWidth0.Appearance.Options.UseBackColor = True
        Me.btnWidth0.Appearance.Options.UseFont = True
        Me.btnWidth0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWidth0.GroupIndex = 1
        Me.btnWidth0.ImageOptions.Image = CType(resources.GetObject("btnWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth0.Location = New System.Drawing.Point(29, 189)
        Me.btnWidth0.Name = "btnWidth0"
        Me.btnWidth0.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth0.TabIndex = 298
        Me.btnWidth0.TabStop = False
        Me.btnWidth0.Tag = "0"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(12, 156)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(101, 16)
        Me.Label72.TabIndex = 297
        Me.Label72.Text = "Object Width:"
        '
        'chkPRDefaults
        '
        Me.chkPRDefaults.Location = New System.Drawing.Point(11, 335)
        Me.chkPRDefaults.Name = "chkPRDefaults"
        Me.chkPRDefaults.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPRDefaults.Properties.Appearance.Options.UseFont = True
        Me.chkPRDefaults.Properties.Caption = "Set as default"
        Me.chkPRDefaults.Size = New System.Drawing.Size(164, 22)
        Me.chkPRDefaults.TabIndex = 296
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl43.Appearance.Options.UseBackColor = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl43.Location = New System.Drawing.Point(29, 243)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl43.TabIndex = 295
        '
        'lstSymbolFiles
        '
        Me.lstSymbolFiles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSymbolFiles.FormattingEnabled = True
        Me.lstSymbolFiles.ItemHeight = 16
        Me.lstSymbolFiles.Location = New System.Drawing.Point(1308, 423)
        Me.lstSymbolFiles.Name = "lstSymbolFiles"
        Me.lstSymbolFiles.Size = New System.Drawing.Size(147, 68)
        Me.lstSymbolFiles.TabIndex = 196
        '
        'fraSK
        '
        Me.fraSK.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSK.Appearance.Options.UseBackColor = True
        Me.fraSK.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fraSK.AppearanceCaption.Options.UseFont = True
        Me.fraSK.Controls.Add(Me.XtraScrollableControl6)
        Me.fraSK.Location = New System.Drawing.Point(1747, 22)
        Me.fraSK.Name = "fraSK"
        Me.fraSK.Size = New System.Drawing.Size(200, 180)
        Me.fraSK.TabIndex = 200
        Me.fraSK.Text = "Specification"
        Me.fraSK.Visible = False
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.cmdSKApply)
        Me.XtraScrollableControl6.Controls.Add(Me.Label22)
        Me.XtraScrollableControl6.Controls.Add(Me.Label23)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSKTextHeight)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSK)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(196, 153)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'cmdSKApply
        '
        Me.cmdSKApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSKApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSKApply.Appearance.Options.UseBackColor = True
        Me.cmdSKApply.Appearance.Options.UseFont = True
        Me.cmdSKApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSKApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSKApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSKApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSKApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSKApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSKApply.AppearancePressed.Options.UseFont = True
        Me.cmdSKApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSKApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSKApply.ImageOptions.Image = CType(resources.GetObject("cmdSKApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSKApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSKApply.Location = New System.Drawing.Point(45, 96)
        Me.cmdSKApply.Name = "cmdSKApply"
        Me.cmdSKApply.Size = New System.Drawing.Size(100, 40)
        Me.cmdSKApply.TabIndex = 396
        Me.cmdSKApply.Text = "Apply"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(15, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 16)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Text Height:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(15, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 16)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Measurement:"
        '
        'txtSKTextHeight
        '
        Me.txtSKTextHeight.CharacterOnly = False
        Me.txtSKTextHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSKTextHeight.EnterKey = False
        Me.txtSKTextHeight.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSKTextHeight.Location = New System.Drawing.Point(120, 44)
        Me.txtSKTextHeight.Mandatory = False
        Me.txtSKTextHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSKTextHeight.Name = "txtSKTextHeight"
        Me.txtSKTextHeight.NumericOnly = True
        Me.txtSKTextHeight.ReplaceApostrophe = False
        Me.txtSKTextHeight.ReplaceChar = False
        Me.txtSKTextHeight.Size = New System.Drawing.Size(56, 23)
        Me.txtSKTextHeight.TabIndex = 111
        Me.txtSKTextHeight.Text = "0.5"
        Me.txtSKTextHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSK
        '
        Me.txtSK.CharacterOnly = False
        Me.txtSK.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSK.EnterKey = False
        Me.txtSK.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSK.Location = New System.Drawing.Point(120, 14)
        Me.txtSK.Mandatory = False
        Me.txtSK.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSK.Name = "txtSK"
        Me.txtSK.NumericOnly = True
        Me.txtSK.ReplaceApostrophe = False
        Me.txtSK.ReplaceChar = False
        Me.txtSK.Size = New System.Drawing.Size(56, 23)
        Me.txtSK.TabIndex = 112
        Me.txtSK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(38, 84)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl8.TabIndex = 110
        '
        'fraSymSelect
        '
        Me.fraSymSelect.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSymSelect.Appearance.Options.UseBackColor = True
        Me.fraSymSelect.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSymSelect.AppearanceCaption.Options.UseFont = True
        Me.fraSymSelect.Controls.Add(Me.XtraScrollableControl42)
        Me.fraSymSelect.Location = New System.Drawing.Point(13, 260)
        Me.fraSymSelect.Name = "fraSymSelect"
        Me.fraSymSelect.Size = New System.Drawing.Size(201, 187)
        Me.fraSymSelect.TabIndex = 212
        Me.fraSymSelect.Text = "Select Symbol"
        Me.fraSymSelect.Visible = False
        '
        'XtraScrollableControl42
        '
        Me.XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl42.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl42.Controls.Add(Me.cmdSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.Label8)
        Me.XtraScrollableControl42.Controls.Add(Me.txtSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.LabelControl44)
        Me.XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl42.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl42.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl42.Name = "XtraScrollableControl42"
        Me.XtraScrollableControl42.Size = New System.Drawing.Size(197, 160)
        Me.XtraScrollableControl42.TabIndex = 0
        '
        'cmdSymSelect
        '
        Me.cmdSymSelect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSymSelect.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSymSelect.Appearance.Options.UseBackColor = True
        Me.cmdSymSelect.Appearance.Options.UseFont = True
        Me.cmdSymSelect.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSymSelect.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSymSelect.AppearanceHovered.Options.UseFont = True
        Me.cmdSymSelect.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSymSelect.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSymSelect.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSymSelect.AppearancePressed.Options.UseFont = True
        Me.cmdSymSelect.AppearancePressed.Options.UseForeColor = True
        Me.cmdSymSelect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSymSelect.ImageOptions.Image = CType(resources.GetObject("cmdSymSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSymSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSymSelect.Location = New System.Drawing.Point(42, 106)
        Me.cmdSymSelect.Name = "cmdSymSelect"
        Me.cmdSymSelect.Size = New System.Drawing.Size(100, 40)
        Me.cmdSymSelect.TabIndex = 395
        Me.cmdSymSelect.Text = "Apply"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(12, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "Symbol Name"
        '
        'txtSymSelect
        '
        Me.txtSymSelect.AcceptsReturn = True
        Me.txtSymSelect.CharacterOnly = False
        Me.txtSymSelect.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSymSelect.EnterKey = False
        Me.txtSymSelect.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymSelect.Location = New System.Drawing.Point(16, 47)
        Me.txtSymSelect.Mandatory = False
        Me.txtSymSelect.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSymSelect.Name = "txtSymSelect"
        Me.txtSymSelect.NumericOnly = False
        Me.txtSymSelect.ReplaceApostrophe = False
        Me.txtSymSelect.ReplaceChar = True
        Me.txtSymSelect.Size = New System.Drawing.Size(163, 23)
        Me.txtSymSelect.TabIndex = 111
        Me.txtSymSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl44.Appearance.Options.UseBackColor = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(37, 90)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl44.TabIndex = 110
        '
        'fraSG
        '
        Me.fraSG.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSG.Appearance.Options.UseBackColor = True
        Me.fraSG.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSG.AppearanceCaption.Options.UseFont = True
        Me.fraSG.Controls.Add(Me.XtraScrollableControl37)
        Me.fraSG.Location = New System.Drawing.Point(12, 717)
        Me.fraSG.Name = "fraSG"
        Me.fraSG.Size = New System.Drawing.Size(168, 161)
        Me.fraSG.TabIndex = 211
        Me.fraSG.Text = "Segment"
        Me.fraSG.Visible = False
        '
        'XtraScrollableControl37
        '
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.cmdSGApply)
        Me.XtraScrollableControl37.Controls.Add(Me.Label20)
        Me.XtraScrollableControl37.Controls.Add(Me.txtSG)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl37.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl37.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl37.Name = "XtraScrollableControl37"
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(164, 134)
        Me.XtraScrollableControl37.TabIndex = 0
        '
        'cmdSGApply
        '
        Me.cmdSGApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSGApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSGApply.Appearance.Options.UseBackColor = True
        Me.cmdSGApply.Appearance.Options.UseFont = True
        Me.cmdSGApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSGApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSGApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSGApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSGApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSGApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSGApply.AppearancePressed.Options.UseFont = True
        Me.cmdSGApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSGApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSGApply.ImageOptions.Image = CType(resources.GetObject("cmdSGApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSGApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSGApply.Location = New System.Drawing.Point(28, 79)
        Me.cmdSGApply.Name = "cmdSGApply"
        Me.cmdSGApply.Size = New System.Drawing.Size(100, 40)
        Me.cmdSGApply.TabIndex = 396
        Me.cmdSGApply.Text = "Apply"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(13, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 37)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Number of Segments:"
        '
        'txtSG
        '
        Me.txtSG.CharacterOnly = False
        Me.txtSG.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSG.EnterKey = False
        Me.txtSG.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSG.Location = New System.Drawing.Point(101, 21)
        Me.txtSG.Mandatory = False
        Me.txtSG.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSG.Name = "txtSG"
        Me.txtSG.NumericOnly = True
        Me.txtSG.ReplaceApostrophe = False
        Me.txtSG.ReplaceChar = False
        Me.txtSG.Size = New System.Drawing.Size(43, 23)
        Me.txtSG.TabIndex = 111
        Me.txtSG.Text = "1"
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl39.Appearance.Options.UseBackColor = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.Location = New System.Drawing.Point(22, 65)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl39.TabIndex = 110
        '
        'fraRU
        '
        Me.fraRU.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRU.Appearance.Options.UseBackColor = True
        Me.fraRU.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRU.AppearanceCaption.Options.UseFont = True
        Me.fraRU.Controls.Add(Me.XtraScrollableControl23)
        Me.fraRU.Location = New System.Drawing.Point(8, 4)
        Me.fraRU.Name = "fraRU"
        Me.fraRU.Size = New System.Drawing.Size(188, 252)
        Me.fraRU.TabIndex = 214
        Me.fraRU.Text = "Rotate by Units"
        Me.fraRU.Visible = False
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.PictureEdit2)
        Me.XtraScrollableControl23.Controls.Add(Me.PictureEdit1)
        Me.XtraScrollableControl23.Controls.Add(Me.cmdRUApply)
        Me.XtraScrollableControl23.Controls.Add(Me.lblRUUnits)
        Me.XtraScrollableControl23.Controls.Add(Me.txtRU)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection1)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection0)
        Me.XtraScrollableControl23.Controls.Add(Me.LabelControl24)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl23.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(184, 225)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = CType(resources.GetObject("PictureEdit2.EditValue"), Object)
        Me.PictureEdit2.Location = New System.Drawing.Point(136, 98)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Size = New System.Drawing.Size(32, 32)
        Me.PictureEdit2.TabIndex = 398
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(136, 56)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(32, 32)
        Me.PictureEdit1.TabIndex = 397
        '
        'cmdRUApply
        '
        Me.cmdRUApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRUApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRUApply.Appearance.Options.UseBackColor = True
        Me.cmdRUApply.Appearance.Options.UseFont = True
        Me.cmdRUApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRUApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRUApply.AppearanceHovered.Options.UseFont = True
        Me.cmdRUApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdRUApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRUApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRUApply.AppearancePressed.Options.UseFont = True
        Me.cmdRUApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdRUApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRUApply.ImageOptions.Image = CType(resources.GetObject("cmdRUApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRUApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRUApply.Location = New System.Drawing.Point(39, 171)
        Me.cmdRUApply.Name = "cmdRUApply"
        Me.cmdRUApply.Size = New System.Drawing.Size(100, 40)
        Me.cmdRUApply.TabIndex = 396
        Me.cmdRUApply.Text = "Apply"
        '
        'lblRUUnits
        '
        Me.lblRUUnits.AutoSize = True
        Me.lblRUUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRUUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRUUnits.Location = New System.Drawing.Point(110, 21)
        Me.lblRUUnits.Name = "lblRUUnits"
        Me.lblRUUnits.Size = New System.Drawing.Size(26, 16)
        Me.lblRUUnits.TabIndex = 118
        Me.lblRUUnits.Text = "ins"
        '
        'txtRU
        '
        Me.txtRU.AcceptsReturn = True
        Me.txtRU.CharacterOnly = False
        Me.txtRU.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRU.EnterKey = False
        Me.txtRU.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRU.Location = New System.Drawing.Point(33, 17)
        Me.txtRU.Mandatory = False
        Me.txtRU.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRU.Name = "txtRU"
        Me.txtRU.NumericOnly = True
        Me.txtRU.ReplaceApostrophe = False
        Me.txtRU.ReplaceChar = False
        Me.txtRU.Size = New System.Drawing.Size(64, 23)
        Me.txtRU.TabIndex = 117
        Me.txtRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'optRUDirection1
        '
        Me.optRUDirection1.Location = New System.Drawing.Point(13, 105)
        Me.optRUDirection1.Name = "optRUDirection1"
        Me.optRUDirection1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection1.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection1.Properties.Caption = "Clockwise"
        Me.optRUDirection1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRUDirection1.Properties.RadioGroupIndex = 1
        Me.optRUDirection1.Size = New System.Drawing.Size(112, 20)
        Me.optRUDirection1.TabIndex = 114
        Me.optRUDirection1.TabStop = False
        Me.optRUDirection1.Tag = "1"
        '
        'optRUDirection0
        '
        Me.optRUDirection0.Location = New System.Drawing.Point(14, 64)
        Me.optRUDirection0.Name = "optRUDirection0"
        Me.optRUDirection0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection0.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection0.Properties.Caption = "CtnClockwise"
        Me.optRUDirection0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRUDirection0.Properties.RadioGroupIndex = 1
        Me.optRUDirection0.Size = New System.Drawing.Size(111, 20)
        Me.optRUDirection0.TabIndex = 113
        Me.optRUDirection0.TabStop = False
        Me.optRUDirection0.Tag = "0"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(31, 155)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl24.TabIndex = 110
        '
        'fraOF
        '
        Me.fraOF.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOF.Appearance.Options.UseBackColor = True
        Me.fraOF.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fraOF.AppearanceCaption.Options.UseFont = True
        Me.fraOF.Controls.Add(Me.XtraScrollableControl34)
        Me.fraOF.Location = New System.Drawing.Point(220, 4)
        Me.fraOF.Name = "fraOF"
        Me.fraOF.Size = New System.Drawing.Size(166, 546)
        Me.fraOF.TabIndex = 221
        Me.fraOF.Text = "Offset"
        Me.fraOF.Visible = False
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cboOFStyle)
        Me.XtraScrollableControl34.Controls.Add(Me.cboOFColorEdit)
        Me.XtraScrollableControl34.Controls.Add(Me.Label18)
        Me.XtraScrollableControl34.Controls.Add(Me.Label62)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl34.Controls.Add(Me.cmdOFApply)
        Me.XtraScrollableControl34.Controls.Add(Me.Label78)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF7)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.Label21)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOFUnits)
        Me.XtraScrollableControl34.Controls.Add(Me.txtOF)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl36)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl34.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(162, 519)
        Me.XtraScrollableControl34.TabIndex = 0
        '
        'cboOFStyle
        '
        Me.cboOFStyle.Location = New System.Drawing.Point(15, 403)
        Me.cboOFStyle.Name = "cboOFStyle"
        Me.cboOFStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFStyle.Properties.Appearance.Options.UseFont = True
        Me.cboOFStyle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFStyle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboOFStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOFStyle.Size = New System.Drawing.Size(127, 22)
        Me.cboOFStyle.TabIndex = 403
        '
        'cboOFColorEdit
        '
        Me.cboOFColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboOFColorEdit.Location = New System.Drawing.Point(15, 342)
        Me.cboOFColorEdit.Name = "cboOFColorEdit"
        Me.cboOFColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboOFColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOFColorEdit.Properties.ShowSystemColors = False
        Me.cboOFColorEdit.Size = New System.Drawing.Size(127, 22)
        Me.cboOFColorEdit.TabIndex = 402
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(10, 318)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 16)
        Me.Label18.TabIndex = 401
        Me.Label18.Text = "Object Color:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(10, 377)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(97, 16)
        Me.Label62.TabIndex = 399
        Me.Label62.Text = "Object Style:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(24, 451)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(115, 2)
        Me.LabelControl12.TabIndex = 397
        '
        'cmdOFApply
        '
        Me.cmdOFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOFApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOFApply.Appearance.Options.UseBackColor = True
        Me.cmdOFApply.Appearance.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdOFApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearanceHovered.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdOFApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdOFApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearancePressed.Options.UseFont = True
        Me.cmdOFApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdOFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOFApply.ImageOptions.Image = CType(resources.GetObject("cmdOFApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOFApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdOFApply.Location = New System.Drawing.Point(35, 464)
        Me.cmdOFApply.Name = "cmdOFApply"
        Me.cmdOFApply.Size = New System.Drawing.Size(100, 40)
        Me.cmdOFApply.TabIndex = 396
        Me.cmdOFApply.Text = "Apply"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(68, 234)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(26, 16)
        Me.Label78.TabIndex = 349
        Me.Label78.Text = "OR"
        '
        'lblOF6
        '
        Me.lblOF6.AutoSize = True
        Me.lblOF6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF6.Location = New System.Drawing.Point(110, 188)
        Me.lblOF6.Name = "lblOF6"
        Me.lblOF6.Size = New System.Drawing.Size(30, 16)
        Me.lblOF6.TabIndex = 344
        Me.lblOF6.Text = "7/8"
        '
        'lblOF5
        '
        Me.lblOF5.AutoSize = True
        Me.lblOF5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF5.Location = New System.Drawing.Point(110, 165)
        Me.lblOF5.Name = "lblOF5"
        Me.lblOF5.Size = New System.Drawing.Size(30, 16)
        Me.lblOF5.TabIndex = 343
        Me.lblOF5.Text = "3/4"
        '
        'lblOF4
        '
        Me.lblOF4.AutoSize = True
        Me.lblOF4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF4.Location = New System.Drawing.Point(110, 141)
        Me.lblOF4.Name = "lblOF4"
        Me.lblOF4.Size = New System.Drawing.Size(30, 16)
        Me.lblOF4.TabIndex = 342
        Me.lblOF4.Text = "5/8"
        '
        'lblOF3
        '
        Me.lblOF3.AutoSize = True
        Me.lblOF3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF3.Location = New System.Drawing.Point(110, 118)
        Me.lblOF3.Name = "lblOF3"
        Me.lblOF3.Size = New System.Drawing.Size(30, 16)
        Me.lblOF3.TabIndex = 345
        Me.lblOF3.Text = "1/2"
        '
        'lblOF2
        '
        Me.lblOF2.AutoSize = True
        Me.lblOF2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF2.Location = New System.Drawing.Point(110, 94)
        Me.lblOF2.Name = "lblOF2"
        Me.lblOF2.Size = New System.Drawing.Size(30, 16)
        Me.lblOF2.TabIndex = 348
        Me.lblOF2.Text = "3/8"
        '
        'lblOF1
        '
        Me.lblOF1.AutoSize = True
        Me.lblOF1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF1.Location = New System.Drawing.Point(110, 70)
        Me.lblOF1.Name = "lblOF1"
        Me.lblOF1.Size = New System.Drawing.Size(30, 16)
        Me.lblOF1.TabIndex = 347
        Me.lblOF1.Text = "1/4"
        '
        'lblOF0
        '
        Me.lblOF0.AutoSize = True
        Me.lblOF0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF0.Location = New System.Drawing.Point(110, 46)
        Me.lblOF0.Name = "lblOF0"
        Me.lblOF0.Size = New System.Drawing.Size(30, 16)
        Me.lblOF0.TabIndex = 346
        Me.lblOF0.Text = "1/8"
        '
        'chkOF4
        '
        Me.chkOF4.Location = New System.Drawing.Point(32, 138)
        Me.chkOF4.Name = "chkOF4"
        Me.chkOF4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF4.Properties.Appearance.Options.UseFont = True
        Me.chkOF4.Properties.Caption = "0.625"
        Me.chkOF4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF4.Properties.RadioGroupIndex = 1
        Me.chkOF4.Size = New System.Drawing.Size(59, 20)
        Me.chkOF4.TabIndex = 341
        Me.chkOF4.TabStop = False
        Me.chkOF4.Tag = "4"
        '
        'chkOF7
        '
        Me.chkOF7.Location = New System.Drawing.Point(32, 209)
        Me.chkOF7.Name = "chkOF7"
        Me.chkOF7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF7.Properties.Appearance.Options.UseFont = True
        Me.chkOF7.Properties.Caption = "1"
        Me.chkOF7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF7.Properties.RadioGroupIndex = 1
        Me.chkOF7.Size = New System.Drawing.Size(59, 20)
        Me.chkOF7.TabIndex = 338
        Me.chkOF7.TabStop = False
        Me.chkOF7.Tag = "7"
        '
        'chkOF6
        '
        Me.chkOF6.Location = New System.Drawing.Point(32, 185)
        Me.chkOF6.Name = "chkOF6"
        Me.chkOF6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF6.Properties.Appearance.Options.UseFont = True
        Me.chkOF6.Properties.Caption = "0.875"
        Me.chkOF6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF6.Properties.RadioGroupIndex = 1
        Me.chkOF6.Size = New System.Drawing.Size(59, 20)
        Me.chkOF6.TabIndex = 339
        Me.chkOF6.TabStop = False
        Me.chkOF6.Tag = "6"
        '
        'chkOF5
        '
        Me.chkOF5.Location = New System.Drawing.Point(32, 162)
        Me.chkOF5.Name = "chkOF5"
        Me.chkOF5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF5.Properties.Appearance.Options.UseFont = True
        Me.chkOF5.Properties.Caption = "0.75"
        Me.chkOF5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF5.Properties.RadioGroupIndex = 1
        Me.chkOF5.Size = New System.Drawing.Size(59, 20)
        Me.chkOF5.TabIndex = 340
        Me.chkOF5.TabStop = False
        Me.chkOF5.Tag = "5"
        '
        'chkOF3
        '
        Me.chkOF3.Location = New System.Drawing.Point(32, 115)
        Me.chkOF3.Name = "chkOF3"
        Me.chkOF3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF3.Properties.Appearance.Options.UseFont = True
        Me.chkOF3.Properties.Caption = "0.5"
        Me.chkOF3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF3.Properties.RadioGroupIndex = 1
        Me.chkOF3.Size = New System.Drawing.Size(59, 20)
        Me.chkOF3.TabIndex = 337
        Me.chkOF3.TabStop = False
        Me.chkOF3.Tag = "3"
        '
        'chkOF2
        '
        Me.chkOF2.Location = New System.Drawing.Point(32, 91)
        Me.chkOF2.Name = "chkOF2"
        Me.chkOF2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF2.Properties.Appearance.Options.UseFont = True
        Me.chkOF2.Properties.Caption = "0.375"
        Me.chkOF2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF2.Properties.RadioGroupIndex = 1
        Me.chkOF2.Size = New System.Drawing.Size(59, 20)
        Me.chkOF2.TabIndex = 336
        Me.chkOF2.TabStop = False
        Me.chkOF2.Tag = "2"
        '
        'chkOF1
        '
        Me.chkOF1.Location = New System.Drawing.Point(32, 67)
        Me.chkOF1.Name = "chkOF1"
        Me.chkOF1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF1.Properties.Appearance.Options.UseFont = True
        Me.chkOF1.Properties.Caption = "0.25"
        Me.chkOF1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF1.Properties.RadioGroupIndex = 1
        Me.chkOF1.Size = New System.Drawing.Size(59, 20)
    End Sub

End Class
