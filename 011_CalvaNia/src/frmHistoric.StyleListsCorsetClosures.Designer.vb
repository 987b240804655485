Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistoric))
        Me.lstCollarStyles.AppearanceSelected.Options.UseBackColor = True
        Me.lstCollarStyles.AppearanceSelected.Options.UseFont = True
        Me.lstCollarStyles.Dock = DockStyle.Fill
        Me.lstCollarStyles.ImageList = Me.imgStyles
        Me.lstCollarStyles.Location = New Point(2, 22)
        Me.lstCollarStyles.Name = "lstCollarStyles"
        Me.lstCollarStyles.Size = New Size(163, 179)
        Me.lstCollarStyles.TabIndex = 361
        Me.imgStyles.ImageStream = CType(resources.GetObject("imgStyles.ImageStream"), ImageListStreamer)
        Me.imgStyles.TransparentColor = Color.Transparent
        Me.imgStyles.Images.SetKeyName(0, "b1.png")
        Me.imgStyles.Images.SetKeyName(1, "b2.png")
        Me.imgStyles.Images.SetKeyName(2, "b3.png")
        Me.imgStyles.Images.SetKeyName(3, "b4.png")
        Me.imgStyles.Images.SetKeyName(4, "b5.png")
        Me.imgStyles.Images.SetKeyName(5, "b6.png")
        Me.imgStyles.Images.SetKeyName(6, "b7.png")
        Me.imgStyles.Images.SetKeyName(7, "b8.png")
        Me.imgStyles.Images.SetKeyName(8, "b9.png")
        Me.imgStyles.Images.SetKeyName(9, "b10.png")
        Me.GroupControl11.Appearance.Options.UseFont = True
        Me.GroupControl11.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.lstSleeveCuffs)
        Me.GroupControl11.Location = New Point(856, 438)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New Size(137, 203)
        Me.GroupControl11.TabIndex = 366
        Me.GroupControl11.Text = "Sleeve Cuffs"
        Me.lstSleeveCuffs.Appearance.BackColor = Color.White
        Me.lstSleeveCuffs.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstSleeveCuffs.Appearance.Options.UseBackColor = True
        Me.lstSleeveCuffs.Appearance.Options.UseFont = True
        Me.lstSleeveCuffs.AppearanceHighlight.BackColor = Color.Transparent
        Me.lstSleeveCuffs.AppearanceHighlight.Options.UseBackColor = True
        Me.lstSleeveCuffs.AppearanceHighlight.Options.UseFont = True
        Me.lstSleeveCuffs.AppearanceSelected.BackColor = Color.Transparent
        Me.lstSleeveCuffs.AppearanceSelected.Options.UseBackColor = True
        Me.lstSleeveCuffs.AppearanceSelected.Options.UseFont = True
        Me.lstSleeveCuffs.Dock = DockStyle.Fill
        Me.lstSleeveCuffs.ImageList = Me.imgStyles
        Me.lstSleeveCuffs.Location = New Point(2, 22)
        Me.lstSleeveCuffs.Name = "lstSleeveCuffs"
        Me.lstSleeveCuffs.Size = New Size(133, 179)
        Me.lstSleeveCuffs.TabIndex = 361
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.lstSleeveStyles)
        Me.GroupControl5.Location = New Point(856, 5)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New Size(137, 247)
        Me.GroupControl5.TabIndex = 365
        Me.GroupControl5.Text = "Sleeve Style"
        Me.lstSleeveStyles.Appearance.BackColor = Color.White
        Me.lstSleeveStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstSleeveStyles.Appearance.Options.UseBackColor = True
        Me.lstSleeveStyles.Appearance.Options.UseFont = True
        Me.lstSleeveStyles.AppearanceHighlight.BackColor = Color.Transparent
        Me.lstSleeveStyles.AppearanceHighlight.Options.UseBackColor = True
        Me.lstSleeveStyles.AppearanceHighlight.Options.UseFont = True
        Me.lstSleeveStyles.AppearanceSelected.BackColor = Color.Transparent
        Me.lstSleeveStyles.AppearanceSelected.Options.UseBackColor = True
        Me.lstSleeveStyles.AppearanceSelected.Options.UseFont = True
        Me.lstSleeveStyles.Dock = DockStyle.Fill
        Me.lstSleeveStyles.ImageList = Me.imgStyles
        Me.lstSleeveStyles.Location = New Point(2, 22)
        Me.lstSleeveStyles.Name = "lstSleeveStyles"
        Me.lstSleeveStyles.Size = New Size(133, 223)
        Me.lstSleeveStyles.TabIndex = 361
        Me.grpPic.Appearance.BackColor = Color.White
        Me.grpPic.Appearance.Options.UseBackColor = True
        Me.grpPic.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpPic.AppearanceCaption.Options.UseFont = True
        Me.grpPic.Controls.Add(Me.picStyle)
        Me.grpPic.Location = New Point(12, 15)
        Me.grpPic.Name = "grpPic"
        Me.grpPic.Size = New Size(220, 373)
        Me.grpPic.TabIndex = 360
        Me.picStyle.Dock = DockStyle.Fill
        Me.picStyle.ImeMode = ImeMode.NoControl
        Me.picStyle.Location = New Point(2, 22)
        Me.picStyle.Name = "picStyle"
        Me.picStyle.Size = New Size(216, 349)
        Me.picStyle.SizeMode = PictureBoxSizeMode.Zoom
        Me.picStyle.TabIndex = 125
        Me.picStyle.TabStop = False
        Me.GroupControl4.Appearance.Font = New Font("Verdana", 8.25!)
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.lstStyles)
        Me.GroupControl4.Location = New Point(248, 6)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New Size(212, 714)
        Me.GroupControl4.TabIndex = 357
        Me.GroupControl4.Text = "Styles"
        Me.lstStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstStyles.Appearance.Options.UseFont = True
        Me.lstStyles.Dock = DockStyle.Fill
        Me.lstStyles.ImageList = Me.imgStyles
        Me.lstStyles.Location = New Point(2, 22)
        Me.lstStyles.Name = "lstStyles"
        Me.lstStyles.Size = New Size(208, 690)
        Me.lstStyles.TabIndex = 361
        Me.grpCorsetTabs.Appearance.BackColor = Color.White
        Me.grpCorsetTabs.Appearance.Options.UseBackColor = True
        Me.grpCorsetTabs.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpCorsetTabs.AppearanceCaption.Options.UseFont = True
        Me.grpCorsetTabs.Controls.Add(Me.XtraScrollableControl14)
        Me.grpCorsetTabs.Location = New Point(477, 583)
        Me.grpCorsetTabs.Name = "grpCorsetTabs"
        Me.grpCorsetTabs.Size = New Size(175, 137)
        Me.grpCorsetTabs.TabIndex = 320
        Me.grpCorsetTabs.Text = "Corset Tabs"
        Me.XtraScrollableControl14.Appearance.BackColor = Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl14.Controls.Add(Me.optTabs1)
        Me.XtraScrollableControl14.Controls.Add(Me.chkLacing)
        Me.XtraScrollableControl14.Controls.Add(Me.optTabs2)
        Me.XtraScrollableControl14.Dock = DockStyle.Fill
        Me.XtraScrollableControl14.Location = New Point(2, 22)
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New Size(171, 113)
        Me.XtraScrollableControl14.TabIndex = 0
        Me.LabelControl21.Appearance.BackColor = Color.Gainsboro
        Me.LabelControl21.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = LabelAutoSizeMode.None
        Me.LabelControl21.Location = New Point(14, 64)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New Size(120, 2)
        Me.LabelControl21.TabIndex = 334
        Me.optTabs1.EditValue = True
        Me.optTabs1.Location = New Point(12, 7)
        Me.optTabs1.Name = "optTabs1"
        Me.optTabs1.Properties.Appearance.Font = New Font("Verdana", 8.25!)
        Me.optTabs1.Properties.Appearance.Options.UseFont = True
        Me.optTabs1.Properties.Caption = "Sewn On"
        Me.optTabs1.Properties.CheckStyle = CheckStyles.Radio
        Me.optTabs1.Properties.RadioGroupIndex = 1
        Me.optTabs1.Size = New Size(98, 19)
        Me.optTabs1.TabIndex = 2
        Me.optTabs1.Tag = "1"
        Me.chkLacing.Enabled = False
        Me.chkLacing.Location = New Point(7, 74)
        Me.chkLacing.Name = "chkLacing"
        Me.chkLacing.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkLacing.Properties.Appearance.Options.UseFont = True
        Me.chkLacing.Properties.Caption = "Lacing Adjustment"
        Me.chkLacing.Size = New Size(161, 19)
        Me.chkLacing.TabIndex = 333
        Me.optTabs2.Location = New Point(13, 33)
        Me.optTabs2.Name = "optTabs2"
        Me.optTabs2.Properties.Appearance.Font = New Font("Verdana", 8.25!)
        Me.optTabs2.Properties.Appearance.Options.UseFont = True
        Me.optTabs2.Properties.Caption = "Cut On"
        Me.optTabs2.Properties.CheckStyle = CheckStyles.Radio
        Me.optTabs2.Properties.RadioGroupIndex = 1
        Me.optTabs2.Size = New Size(94, 19)
        Me.optTabs2.TabIndex = 1
        Me.optTabs2.TabStop = False
        Me.optTabs2.Tag = "2"
        Me.grpSleeveSeam.Appearance.BackColor = Color.White
        Me.grpSleeveSeam.Appearance.Options.UseBackColor = True
        Me.grpSleeveSeam.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpSleeveSeam.AppearanceCaption.Options.UseFont = True
        Me.grpSleeveSeam.Controls.Add(Me.XtraScrollableControl20)
        Me.grpSleeveSeam.Location = New Point(856, 262)
        Me.grpSleeveSeam.Name = "grpSleeveSeam"
        Me.grpSleeveSeam.Size = New Size(137, 149)
        Me.grpSleeveSeam.TabIndex = 6
        Me.grpSleeveSeam.Text = "Sleeve Seam"
        Me.XtraScrollableControl20.Appearance.BackColor = Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.optSleeveSeam9)
        Me.XtraScrollableControl20.Controls.Add(Me.optSleeveSeam8)
        Me.XtraScrollableControl20.Controls.Add(Me.optSleeveSeam7)
        Me.XtraScrollableControl20.Dock = DockStyle.Fill
        Me.XtraScrollableControl20.Location = New Point(2, 22)
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New Size(133, 125)
        Me.XtraScrollableControl20.TabIndex = 0
        Me.optSleeveSeam9.Enabled = False
        Me.optSleeveSeam9.Location = New Point(10, 80)
        Me.optSleeveSeam9.Name = "optSleeveSeam9"
        Me.optSleeveSeam9.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveSeam9.Properties.Appearance.Options.UseFont = True
        Me.optSleeveSeam9.Properties.Caption = "Pinned On"
        Me.optSleeveSeam9.Properties.CheckStyle = CheckStyles.Radio
        Me.optSleeveSeam9.Properties.RadioGroupIndex = 1
        Me.optSleeveSeam9.Size = New Size(96, 19)
        Me.optSleeveSeam9.TabIndex = 2
        Me.optSleeveSeam9.TabStop = False
        Me.optSleeveSeam9.Tag = "9"
        Me.optSleeveSeam8.Enabled = False
        Me.optSleeveSeam8.Location = New Point(10, 47)
        Me.optSleeveSeam8.Name = "optSleeveSeam8"
        Me.optSleeveSeam8.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveSeam8.Properties.Appearance.Options.UseFont = True
        Me.optSleeveSeam8.Properties.Caption = "Sewn On"
        Me.optSleeveSeam8.Properties.CheckStyle = CheckStyles.Radio
        Me.optSleeveSeam8.Properties.RadioGroupIndex = 1
        Me.optSleeveSeam8.Size = New Size(96, 19)
        Me.optSleeveSeam8.TabIndex = 1
        Me.optSleeveSeam8.TabStop = False
        Me.optSleeveSeam8.Tag = "8"
        Me.optSleeveSeam7.EditValue = True
        Me.optSleeveSeam7.Enabled = False
        Me.optSleeveSeam7.Location = New Point(10, 14)
        Me.optSleeveSeam7.Name = "optSleeveSeam7"
        Me.optSleeveSeam7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveSeam7.Properties.Appearance.Options.UseFont = True
        Me.optSleeveSeam7.Properties.Caption = "Cut On"
        Me.optSleeveSeam7.Properties.CheckStyle = CheckStyles.Radio
        Me.optSleeveSeam7.Properties.RadioGroupIndex = 1
        Me.optSleeveSeam7.Size = New Size(96, 19)
        Me.optSleeveSeam7.TabIndex = 0
        Me.optSleeveSeam7.Tag = "7"
        Me.GroupControl1.Appearance.BackColor = Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Location = New Point(671, 262)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New Size(167, 160)
        Me.GroupControl1.TabIndex = 54
        Me.GroupControl1.Text = "Neckline Finish"
        Me.XtraScrollableControl2.Appearance.BackColor = Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optFacing0)
        Me.XtraScrollableControl2.Controls.Add(Me.optFacing3)
        Me.XtraScrollableControl2.Controls.Add(Me.optFacing2)
        Me.XtraScrollableControl2.Controls.Add(Me.optFacing1)
        Me.XtraScrollableControl2.Dock = DockStyle.Fill
        Me.XtraScrollableControl2.Location = New Point(2, 22)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New Size(163, 136)
        Me.XtraScrollableControl2.TabIndex = 0
        Me.optFacing0.EditValue = True
        Me.optFacing0.Enabled = False
        Me.optFacing0.Location = New Point(14, 8)
        Me.optFacing0.Name = "optFacing0"
        Me.optFacing0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFacing0.Properties.Appearance.Options.UseFont = True
        Me.optFacing0.Properties.Caption = "No Finish"
        Me.optFacing0.Properties.CheckStyle = CheckStyles.Radio
        Me.optFacing0.Properties.RadioGroupIndex = 1
        Me.optFacing0.Size = New Size(123, 19)
        Me.optFacing0.TabIndex = 22
        Me.optFacing0.Tag = "0"
        Me.optFacing3.Enabled = False
        Me.optFacing3.Location = New Point(14, 89)
        Me.optFacing3.Name = "optFacing3"
        Me.optFacing3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFacing3.Properties.Appearance.Options.UseFont = True
        Me.optFacing3.Properties.Caption = "Neck Binding"
        Me.optFacing3.Properties.CheckStyle = CheckStyles.Radio
        Me.optFacing3.Properties.RadioGroupIndex = 1
        Me.optFacing3.Size = New Size(123, 19)
        Me.optFacing3.TabIndex = 1
        Me.optFacing3.TabStop = False
        Me.optFacing3.Tag = "3"
        Me.optFacing2.Enabled = False
        Me.optFacing2.Location = New Point(14, 62)
        Me.optFacing2.Name = "optFacing2"
        Me.optFacing2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFacing2.Properties.Appearance.Options.UseFont = True
        Me.optFacing2.Properties.Caption = "Slit Neck Facing"
        Me.optFacing2.Properties.CheckStyle = CheckStyles.Radio
        Me.optFacing2.Properties.RadioGroupIndex = 1
        Me.optFacing2.Size = New Size(136, 19)
        Me.optFacing2.TabIndex = 1
        Me.optFacing2.TabStop = False
        Me.optFacing2.Tag = "2"
        Me.optFacing1.Enabled = False
        Me.optFacing1.Location = New Point(14, 35)
        Me.optFacing1.Name = "optFacing1"
        Me.optFacing1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFacing1.Properties.Appearance.Options.UseFont = True
        Me.optFacing1.Properties.Caption = "Neck Facing"
        Me.optFacing1.Properties.CheckStyle = CheckStyles.Radio
        Me.optFacing1.Properties.RadioGroupIndex = 1
        Me.optFacing1.Size = New Size(136, 19)
        Me.optFacing1.TabIndex = 0
        Me.optFacing1.TabStop = False
        Me.optFacing1.Tag = "1"
        Me.grpBClosure.Appearance.BackColor = Color.White
        Me.grpBClosure.Appearance.Options.UseBackColor = True
        Me.grpBClosure.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpBClosure.AppearanceCaption.Options.UseFont = True
        Me.grpBClosure.Controls.Add(Me.XtraScrollableControl33)
        Me.grpBClosure.Location = New Point(477, 234)
        Me.grpBClosure.Name = "grpBClosure"
        Me.grpBClosure.Size = New Size(175, 218)
        Me.grpBClosure.TabIndex = 53
        Me.grpBClosure.Text = "Center Back Seam"
        Me.XtraScrollableControl33.Appearance.BackColor = Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure2)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure0)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure3)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure1)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure16)
        Me.XtraScrollableControl33.Controls.Add(Me.optBClosure20)
        Me.XtraScrollableControl33.Dock = DockStyle.Fill
        Me.XtraScrollableControl33.Location = New Point(2, 22)
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New Size(171, 194)
        Me.XtraScrollableControl33.TabIndex = 0
        Me.optBClosure2.Location = New Point(13, 151)
        Me.optBClosure2.Name = "optBClosure2"
        Me.optBClosure2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure2.Properties.Appearance.Options.UseFont = True
        Me.optBClosure2.Properties.Caption = "Back Gusset"
        Me.optBClosure2.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure2.Properties.RadioGroupIndex = 1
        Me.optBClosure2.Size = New Size(131, 19)
        Me.optBClosure2.TabIndex = 392
        Me.optBClosure2.TabStop = False
        Me.optBClosure2.Tag = "2"
        Me.optBClosure0.EditValue = True
        Me.optBClosure0.Location = New Point(12, 11)
        Me.optBClosure0.Name = "optBClosure0"
        Me.optBClosure0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure0.Properties.Appearance.Options.UseFont = True
        Me.optBClosure0.Properties.Caption = "Cut On Fold"
        Me.optBClosure0.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure0.Properties.RadioGroupIndex = 1
        Me.optBClosure0.Size = New Size(144, 19)
        Me.optBClosure0.TabIndex = 1
        Me.optBClosure0.Tag = "0"
        Me.optBClosure3.Location = New Point(12, 67)
        Me.optBClosure3.Name = "optBClosure3"
        Me.optBClosure3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure3.Properties.Appearance.Options.UseFont = True
        Me.optBClosure3.Properties.Caption = "Back Buttons"
        Me.optBClosure3.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure3.Properties.RadioGroupIndex = 1
        Me.optBClosure3.Size = New Size(144, 19)
        Me.optBClosure3.TabIndex = 0
        Me.optBClosure3.TabStop = False
        Me.optBClosure3.Tag = "3"
        Me.optBClosure1.Location = New Point(12, 39)
        Me.optBClosure1.Name = "optBClosure1"
        Me.optBClosure1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure1.Properties.Appearance.Options.UseFont = True
        Me.optBClosure1.Properties.Caption = "Back Zipper"
        Me.optBClosure1.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure1.Properties.RadioGroupIndex = 1
        Me.optBClosure1.Size = New Size(144, 19)
        Me.optBClosure1.TabIndex = 0
        Me.optBClosure1.TabStop = False
        Me.optBClosure1.Tag = "1"
        Me.optBClosure16.Location = New Point(12, 123)
        Me.optBClosure16.Name = "optBClosure16"
        Me.optBClosure16.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure16.Properties.Appearance.Options.UseFont = True
        Me.optBClosure16.Properties.Caption = "Back Lacing"
        Me.optBClosure16.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure16.Properties.RadioGroupIndex = 1
        Me.optBClosure16.Size = New Size(144, 19)
        Me.optBClosure16.TabIndex = 0
        Me.optBClosure16.TabStop = False
        Me.optBClosure16.Tag = "16"
        Me.optBClosure20.Location = New Point(12, 95)
        Me.optBClosure20.Name = "optBClosure20"
        Me.optBClosure20.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure20.Properties.Appearance.Options.UseFont = True
        Me.optBClosure20.Properties.Caption = "Back Hooks"
        Me.optBClosure20.Properties.CheckStyle = CheckStyles.Radio
        Me.optBClosure20.Properties.RadioGroupIndex = 1
        Me.optBClosure20.Size = New Size(144, 19)
        Me.optBClosure20.TabIndex = 0
        Me.optBClosure20.TabStop = False
        Me.optBClosure20.Tag = "20"
        Me.grpHemSweep.Appearance.BackColor = Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl10)
        Me.grpHemSweep.Location = New Point(477, 458)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New Size(175, 114)
        Me.grpHemSweep.TabIndex = 15
        Me.grpHemSweep.Text = "Hem Sweep"
        Me.XtraScrollableControl10.Appearance.BackColor = Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep11)
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl10.Dock = DockStyle.Fill
        Me.XtraScrollableControl10.Location = New Point(2, 22)
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New Size(171, 90)
        Me.XtraScrollableControl10.TabIndex = 0
        Me.optHemSweep2.EditValue = True
        Me.optHemSweep2.Location = New Point(14, 3)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = CheckStyles.Radio
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New Size(95, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.Tag = "2"
        Me.optHemSweep11.Location = New Point(14, 29)
        Me.optHemSweep11.Name = "optHemSweep11"
        Me.optHemSweep11.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep11.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep11.Properties.Caption = "Gores"
        Me.optHemSweep11.Properties.CheckStyle = CheckStyles.Radio
        Me.optHemSweep11.Properties.RadioGroupIndex = 1
        Me.optHemSweep11.Size = New Size(95, 19)
        Me.optHemSweep11.TabIndex = 0
        Me.optHemSweep11.TabStop = False
        Me.optHemSweep11.Tag = "11"
        Me.optHemSweep1.Location = New Point(14, 56)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = CheckStyles.Radio
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New Size(95, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.TabStop = False
        Me.optHemSweep1.Tag = "1"
        Me.grpUClosure.Appearance.BackColor = Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New Point(477, 5)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New Size(175, 223)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Center Front Seam"
        Me.XtraScrollableControl5.Appearance.BackColor = Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure15)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure17)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure18)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Dock = DockStyle.Fill
        Me.XtraScrollableControl5.Location = New Point(2, 22)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New Size(171, 199)
        Me.XtraScrollableControl5.TabIndex = 0
        Me.optClosure15.Location = New Point(7, 150)
        Me.optClosure15.Name = "optClosure15"
        Me.optClosure15.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure15.Properties.Appearance.Options.UseFont = True
        Me.optClosure15.Properties.Caption = "Front Opening"
        Me.optClosure15.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure15.Properties.RadioGroupIndex = 1
        Me.optClosure15.Size = New Size(145, 19)
        Me.optClosure15.TabIndex = 10
        Me.optClosure15.TabStop = False
        Me.optClosure15.Tag = "15"
        Me.optClosure17.Location = New Point(7, 122)
        Me.optClosure17.Name = "optClosure17"
        Me.optClosure17.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure17.Properties.Appearance.Options.UseFont = True
        Me.optClosure17.Properties.Caption = "Front Lacing"
        Me.optClosure17.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure17.Properties.RadioGroupIndex = 1
        Me.optClosure17.Size = New Size(139, 19)
        Me.optClosure17.TabIndex = 0
        Me.optClosure17.TabStop = False
        Me.optClosure17.Tag = "17"
        Me.optClosure18.Location = New Point(7, 94)
        Me.optClosure18.Name = "optClosure18"
        Me.optClosure18.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure18.Properties.Appearance.Options.UseFont = True
        Me.optClosure18.Properties.Caption = "Front Hooks"
        Me.optClosure18.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure18.Properties.RadioGroupIndex = 1
        Me.optClosure18.Size = New Size(139, 19)
        Me.optClosure18.TabIndex = 0
        Me.optClosure18.TabStop = False
        Me.optClosure18.Tag = "18"
        Me.optClosure0.EditValue = True
        Me.optClosure0.Location = New Point(7, 10)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "Cut On Fold"
        Me.optClosure0.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New Size(139, 19)
        Me.optClosure0.TabIndex = 0
        Me.optClosure0.Tag = "0"
        Me.optClosure1.Location = New Point(7, 66)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Front Buttons"
        Me.optClosure1.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New Size(139, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        Me.optClosure3.Location = New Point(7, 37)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New Size(139, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        Me.grpFNeck.Appearance.BackColor = Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.scrollFNeck)
        Me.grpFNeck.Location = New Point(671, 5)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New Size(157, 247)
        Me.grpFNeck.TabIndex = 4
        Me.grpFNeck.Text = "Neck Style"
        Me.grpFNeck.ToolTipController = Me.ToolTipController1
        Me.scrollFNeck.Appearance.BackColor = Color.White
        Me.scrollFNeck.Appearance.Options.UseBackColor = True
        Me.scrollFNeck.Controls.Add(Me.optFNeck1)
        Me.scrollFNeck.Controls.Add(Me.optFNeck37)
        Me.scrollFNeck.Controls.Add(Me.optFNeck5)
        Me.scrollFNeck.Controls.Add(Me.optFNeck3)
        Me.scrollFNeck.Controls.Add(Me.optFNeck6)
        Me.scrollFNeck.Controls.Add(Me.optFNeck2)
        Me.scrollFNeck.Controls.Add(Me.optFNeck28)
        Me.scrollFNeck.Dock = DockStyle.Fill
        Me.scrollFNeck.Location = New Point(2, 22)
        Me.scrollFNeck.Name = "scrollFNeck"
        Me.scrollFNeck.Size = New Size(153, 223)
        Me.scrollFNeck.TabIndex = 0
        Me.scrollFNeck.Tag = "2"
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New Point(14, 10)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Round"
        Me.optFNeck1.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New Size(123, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        Me.optFNeck37.Location = New Point(14, 172)
        Me.optFNeck37.Name = "optFNeck37"
        Me.optFNeck37.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck37.Properties.Appearance.Options.UseFont = True
        Me.optFNeck37.Properties.Caption = "Gathered"
        Me.optFNeck37.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck37.Properties.RadioGroupIndex = 1
        Me.optFNeck37.Size = New Size(123, 19)
        Me.optFNeck37.TabIndex = 3
        Me.optFNeck37.TabStop = False
        Me.optFNeck37.Tag = "37"
        Me.optFNeck5.Location = New Point(14, 145)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Sweetheart"
        Me.optFNeck5.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New Size(123, 19)
        Me.optFNeck5.TabIndex = 3
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        Me.optFNeck3.Location = New Point(14, 91)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Straight Vee"
        Me.optFNeck3.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New Size(123, 19)
        Me.optFNeck3.TabIndex = 2
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        Me.optFNeck6.Location = New Point(14, 64)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New Size(123, 19)
        Me.optFNeck6.TabIndex = 4
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        Me.optFNeck2.Location = New Point(14, 37)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Scoop"
        Me.optFNeck2.Properties.CheckStyle = CheckStyles.Radio
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New Size(123, 19)
        Me.optFNeck2.TabIndex = 1
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        Me.optFNeck28.Location = New Point(14, 118)
        Me.optFNeck28.Name = "optFNeck28"
        Me.optFNeck28.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
