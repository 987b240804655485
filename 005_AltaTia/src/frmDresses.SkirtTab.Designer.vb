Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        '
        'LabelControl30
        '
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl30.TabIndex = 30
        Me.LabelControl30.Text = "Depth:"
        '
        'cmbPktDepth
        '
        Me.cmbPktDepth.Enabled = False
        Me.cmbPktDepth.Location = New System.Drawing.Point(86, 384)
        Me.cmbPktDepth.Name = "cmbPktDepth"
        Me.cmbPktDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbPktDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbPktDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktDepth.Size = New System.Drawing.Size(56, 20)
        Me.cmbPktDepth.TabIndex = 29
        '
        'cmbPktOpen
        '
        Me.cmbPktOpen.Enabled = False
        Me.cmbPktOpen.Location = New System.Drawing.Point(86, 358)
        Me.cmbPktOpen.Name = "cmbPktOpen"
        Me.cmbPktOpen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktOpen.Properties.Appearance.Options.UseFont = True
        Me.cmbPktOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbPktOpen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktOpen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktOpen.Size = New System.Drawing.Size(56, 20)
        Me.cmbPktOpen.TabIndex = 28
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(15, 341)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(117, 2)
        Me.LabelControl31.TabIndex = 27
        '
        'tabSkirt
        '
        Me.tabSkirt.Controls.Add(Me.GroupControl2)
        Me.tabSkirt.Controls.Add(Me.fraDressSkirts)
        Me.tabSkirt.Controls.Add(Me.GroupControl21)
        Me.tabSkirt.Controls.Add(Me.GroupControl8)
        Me.tabSkirt.Controls.Add(Me.GroupControl20)
        Me.tabSkirt.Controls.Add(Me.GroupControl10)
        Me.tabSkirt.Controls.Add(Me.GroupControl15)
        Me.tabSkirt.Controls.Add(Me.GroupControl5)
        Me.tabSkirt.Controls.Add(Me.GroupControl4)
        Me.tabSkirt.Controls.Add(Me.GroupControl12)
        Me.tabSkirt.Controls.Add(Me.GroupControl22)
        Me.tabSkirt.Controls.Add(Me.grpHemSweep)
        Me.tabSkirt.ImageOptions.Image = CType(resources.GetObject("tabSkirt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSkirt.Name = "tabSkirt"
        Me.tabSkirt.Size = New System.Drawing.Size(921, 722)
        Me.tabSkirt.Text = "Skirt"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl11)
        Me.GroupControl2.Location = New System.Drawing.Point(14, 509)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(134, 90)
        Me.GroupControl2.TabIndex = 71
        Me.GroupControl2.Text = "Skirt Pleats"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.chkFKickPleat)
        Me.XtraScrollableControl11.Controls.Add(Me.chkBKickPleat)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(130, 66)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'chkFKickPleat
        '
        Me.chkFKickPleat.Enabled = False
        Me.chkFKickPleat.Location = New System.Drawing.Point(7, 7)
        Me.chkFKickPleat.Name = "chkFKickPleat"
        Me.chkFKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFKickPleat.Properties.Appearance.Options.UseFont = True
        Me.chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        Me.chkFKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkFKickPleat.TabIndex = 4
        '
        'chkBKickPleat
        '
        Me.chkBKickPleat.Enabled = False
        Me.chkBKickPleat.Location = New System.Drawing.Point(7, 36)
        Me.chkBKickPleat.Name = "chkBKickPleat"
        Me.chkBKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBKickPleat.Properties.Appearance.Options.UseFont = True
        Me.chkBKickPleat.Properties.Caption = "Back Kick Pleat"
        Me.chkBKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkBKickPleat.TabIndex = 5
        '
        'fraDressSkirts
        '
        Me.fraDressSkirts.Appearance.BackColor = System.Drawing.Color.White
        Me.fraDressSkirts.Appearance.Options.UseBackColor = True
        Me.fraDressSkirts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDressSkirts.AppearanceCaption.Options.UseFont = True
        Me.fraDressSkirts.Controls.Add(Me.XtraScrollableControl52)
        Me.fraDressSkirts.Location = New System.Drawing.Point(14, 14)
        Me.fraDressSkirts.Name = "fraDressSkirts"
        Me.fraDressSkirts.Size = New System.Drawing.Size(134, 485)
        Me.fraDressSkirts.TabIndex = 60
        Me.fraDressSkirts.Text = "Skirt Style"
        '
        'XtraScrollableControl52
        '
        Me.XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl52.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt20)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt18)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt17)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt15)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt11)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt14)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt13)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt9)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt16)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt12)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt6)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt3)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt5)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt7)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt4)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt2)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt1)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
        Me.XtraScrollableControl52.Size = New System.Drawing.Size(130, 461)
        Me.XtraScrollableControl52.TabIndex = 0
        '
        'optDressSkirt20
        '
        Me.optDressSkirt20.Location = New System.Drawing.Point(10, 61)
        Me.optDressSkirt20.Name = "optDressSkirt20"
        Me.optDressSkirt20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt20.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt20.Properties.Caption = "Box Pleats"
        Me.optDressSkirt20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt20.Properties.RadioGroupIndex = 1
        Me.optDressSkirt20.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt20.TabIndex = 15
        Me.optDressSkirt20.TabStop = False
        Me.optDressSkirt20.Tag = "20"
        '
        'optDressSkirt18
        '
        Me.optDressSkirt18.Location = New System.Drawing.Point(10, 411)
        Me.optDressSkirt18.Name = "optDressSkirt18"
        Me.optDressSkirt18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt18.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt18.Properties.Caption = "Wrap"
        Me.optDressSkirt18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt18.Properties.RadioGroupIndex = 1
        Me.optDressSkirt18.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt18.TabIndex = 15
        Me.optDressSkirt18.TabStop = False
        Me.optDressSkirt18.Tag = "18"
        '
        'optDressSkirt17
        '
        Me.optDressSkirt17.Enabled = False
        Me.optDressSkirt17.Location = New System.Drawing.Point(10, 386)
        Me.optDressSkirt17.Name = "optDressSkirt17"
        Me.optDressSkirt17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt17.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt17.Properties.Caption = "Draped"
        Me.optDressSkirt17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt17.Properties.RadioGroupIndex = 1
        Me.optDressSkirt17.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt17.TabIndex = 15
        Me.optDressSkirt17.TabStop = False
        Me.optDressSkirt17.Tag = "17"
        '
        'optDressSkirt15
        '
        Me.optDressSkirt15.Location = New System.Drawing.Point(10, 361)
        Me.optDressSkirt15.Name = "optDressSkirt15"
        Me.optDressSkirt15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt15.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt15.Properties.Caption = "Eight Panel"
        Me.optDressSkirt15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt15.Properties.RadioGroupIndex = 1
        Me.optDressSkirt15.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt15.TabIndex = 15
        Me.optDressSkirt15.TabStop = False
        Me.optDressSkirt15.Tag = "15"
        '
        'optDressSkirt11
        '
        Me.optDressSkirt11.Location = New System.Drawing.Point(10, 236)
        Me.optDressSkirt11.Name = "optDressSkirt11"
        Me.optDressSkirt11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt11.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt11.Properties.Caption = "Handkerchief"
        Me.optDressSkirt11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt11.Properties.RadioGroupIndex = 1
        Me.optDressSkirt11.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt11.TabIndex = 16
        Me.optDressSkirt11.TabStop = False
        Me.optDressSkirt11.Tag = "11"
        '
        'optDressSkirt14
        '
        Me.optDressSkirt14.Location = New System.Drawing.Point(10, 336)
        Me.optDressSkirt14.Name = "optDressSkirt14"
        Me.optDressSkirt14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt14.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt14.Properties.Caption = "Asymmetrical"
        Me.optDressSkirt14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt14.Properties.RadioGroupIndex = 1
        Me.optDressSkirt14.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt14.TabIndex = 14
        Me.optDressSkirt14.TabStop = False
        Me.optDressSkirt14.Tag = "14"
        '
        'optDressSkirt13
        '
        Me.optDressSkirt13.Location = New System.Drawing.Point(10, 311)
        Me.optDressSkirt13.Name = "optDressSkirt13"
        Me.optDressSkirt13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt13.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt13.Properties.Caption = "Chevron"
        Me.optDressSkirt13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt13.Properties.RadioGroupIndex = 1
        Me.optDressSkirt13.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt13.TabIndex = 13
        Me.optDressSkirt13.TabStop = False
        Me.optDressSkirt13.Tag = "13"
        '
        'optDressSkirt9
        '
        Me.optDressSkirt9.Location = New System.Drawing.Point(10, 211)
        Me.optDressSkirt9.Name = "optDressSkirt9"
        Me.optDressSkirt9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt9.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt9.Properties.Caption = "Scarf Hem"
        Me.optDressSkirt9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt9.Properties.RadioGroupIndex = 1
        Me.optDressSkirt9.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt9.TabIndex = 14
        Me.optDressSkirt9.TabStop = False
        Me.optDressSkirt9.Tag = "9"
        '
        'optDressSkirt16
        '
        Me.optDressSkirt16.Location = New System.Drawing.Point(10, 286)
        Me.optDressSkirt16.Name = "optDressSkirt16"
        Me.optDressSkirt16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt16.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt16.Properties.Caption = "Flounced"
        Me.optDressSkirt16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt16.Properties.RadioGroupIndex = 1
        Me.optDressSkirt16.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt16.TabIndex = 12
        Me.optDressSkirt16.TabStop = False
        Me.optDressSkirt16.Tag = "16"
        '
        'optDressSkirt12
        '
        Me.optDressSkirt12.Location = New System.Drawing.Point(10, 261)
        Me.optDressSkirt12.Name = "optDressSkirt12"
        Me.optDressSkirt12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt12.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt12.Properties.Caption = "Tiered"
        Me.optDressSkirt12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt12.Properties.RadioGroupIndex = 1
        Me.optDressSkirt12.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt12.TabIndex = 11
        Me.optDressSkirt12.TabStop = False
        Me.optDressSkirt12.Tag = "12"
        '
        'optDressSkirt6
        '
        Me.optDressSkirt6.Location = New System.Drawing.Point(10, 186)
        Me.optDressSkirt6.Name = "optDressSkirt6"
        Me.optDressSkirt6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt6.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt6.Properties.Caption = "Yoked"
        Me.optDressSkirt6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt6.Properties.RadioGroupIndex = 1
        Me.optDressSkirt6.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt6.TabIndex = 8
        Me.optDressSkirt6.TabStop = False
        Me.optDressSkirt6.Tag = "6"
        '
        'optDressSkirt3
        '
        Me.optDressSkirt3.Location = New System.Drawing.Point(10, 161)
        Me.optDressSkirt3.Name = "optDressSkirt3"
        Me.optDressSkirt3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt3.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt3.Properties.Caption = "Circle"
        Me.optDressSkirt3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt3.Properties.RadioGroupIndex = 1
        Me.optDressSkirt3.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt3.TabIndex = 7
        Me.optDressSkirt3.TabStop = False
        Me.optDressSkirt3.Tag = "3"
        '
        'optDressSkirt5
        '
        Me.optDressSkirt5.Location = New System.Drawing.Point(10, 136)
        Me.optDressSkirt5.Name = "optDressSkirt5"
        Me.optDressSkirt5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt5.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt5.Properties.Caption = "Gored"
        Me.optDressSkirt5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt5.Properties.RadioGroupIndex = 1
        Me.optDressSkirt5.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt5.TabIndex = 6
        Me.optDressSkirt5.TabStop = False
        Me.optDressSkirt5.Tag = "5"
        '
        'optDressSkirt7
        '
        Me.optDressSkirt7.Location = New System.Drawing.Point(10, 86)
        Me.optDressSkirt7.Name = "optDressSkirt7"
        Me.optDressSkirt7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt7.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt7.Properties.Caption = "Knife Pleats"
        Me.optDressSkirt7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt7.Properties.RadioGroupIndex = 1
        Me.optDressSkirt7.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt7.TabIndex = 4
        Me.optDressSkirt7.TabStop = False
        Me.optDressSkirt7.Tag = "7"
        '
        'optDressSkirt4
        '
        Me.optDressSkirt4.Location = New System.Drawing.Point(10, 111)
        Me.optDressSkirt4.Name = "optDressSkirt4"
        Me.optDressSkirt4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt4.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt4.Properties.Caption = "Gathered"
        Me.optDressSkirt4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt4.Properties.RadioGroupIndex = 1
        Me.optDressSkirt4.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt4.TabIndex = 2
        Me.optDressSkirt4.TabStop = False
        Me.optDressSkirt4.Tag = "4"
        '
        'optDressSkirt2
        '
        Me.optDressSkirt2.Location = New System.Drawing.Point(10, 36)
        Me.optDressSkirt2.Name = "optDressSkirt2"
        Me.optDressSkirt2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt2.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt2.Properties.Caption = "Pleated"
        Me.optDressSkirt2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt2.Properties.RadioGroupIndex = 1
        Me.optDressSkirt2.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt2.TabIndex = 1
        Me.optDressSkirt2.TabStop = False
        Me.optDressSkirt2.Tag = "2"
        '
        'optDressSkirt1
        '
        Me.optDressSkirt1.EditValue = True
        Me.optDressSkirt1.Location = New System.Drawing.Point(10, 11)
        Me.optDressSkirt1.Name = "optDressSkirt1"
        Me.optDressSkirt1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt1.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt1.Properties.Caption = "Classic"
        Me.optDressSkirt1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optDressSkirt1.Properties.RadioGroupIndex = 1
        Me.optDressSkirt1.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt1.TabIndex = 0
        Me.optDressSkirt1.Tag = "1"
        '
        'GroupControl21
        '
        Me.GroupControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl21.Appearance.Options.UseBackColor = True
        Me.GroupControl21.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl21.AppearanceCaption.Options.UseFont = True
        Me.GroupControl21.Controls.Add(Me.XtraScrollableControl64)
        Me.GroupControl21.Location = New System.Drawing.Point(302, 446)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(134, 171)
        Me.GroupControl21.TabIndex = 70
        Me.GroupControl21.Text = "Flounce Style"
        '
        'XtraScrollableControl64
        '
        Me.XtraScrollableControl64.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl64.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl64.Controls.Add(Me.optFlounce5)
        Me.XtraScrollableControl64.Controls.Add(Me.optFlounce4)
        Me.XtraScrollableControl64.Controls.Add(Me.optFlounce3)
        Me.XtraScrollableControl64.Controls.Add(Me.optFlounce2)
        Me.XtraScrollableControl64.Controls.Add(Me.optFlounce1)
        Me.XtraScrollableControl64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl64.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl64.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl64.Name = "XtraScrollableControl64"
        Me.XtraScrollableControl64.Size = New System.Drawing.Size(130, 147)
        Me.XtraScrollableControl64.TabIndex = 0
        '
        'optFlounce5
        '
        Me.optFlounce5.Enabled = False
        Me.optFlounce5.Location = New System.Drawing.Point(9, 113)
        Me.optFlounce5.Name = "optFlounce5"
        Me.optFlounce5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce5.Properties.Appearance.Options.UseFont = True
        Me.optFlounce5.Properties.Caption = "Petal"
        Me.optFlounce5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFlounce5.Properties.RadioGroupIndex = 1
        Me.optFlounce5.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce5.TabIndex = 7
        Me.optFlounce5.TabStop = False
        Me.optFlounce5.Tag = "5"
        '
        'optFlounce4
        '
        Me.optFlounce4.Enabled = False
        Me.optFlounce4.Location = New System.Drawing.Point(9, 88)
        Me.optFlounce4.Name = "optFlounce4"
        Me.optFlounce4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce4.Properties.Appearance.Options.UseFont = True
        Me.optFlounce4.Properties.Caption = "Handkerchief"
        Me.optFlounce4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFlounce4.Properties.RadioGroupIndex = 1
        Me.optFlounce4.Size = New System.Drawing.Size(118, 19)
        Me.optFlounce4.TabIndex = 7
        Me.optFlounce4.TabStop = False
        Me.optFlounce4.Tag = "4"
        '
        'optFlounce3
        '
        Me.optFlounce3.Enabled = False
        Me.optFlounce3.Location = New System.Drawing.Point(8, 63)
        Me.optFlounce3.Name = "optFlounce3"
        Me.optFlounce3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce3.Properties.Appearance.Options.UseFont = True
        Me.optFlounce3.Properties.Caption = "Pleated"
        Me.optFlounce3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFlounce3.Properties.RadioGroupIndex = 1
        Me.optFlounce3.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce3.TabIndex = 6
        Me.optFlounce3.TabStop = False
        Me.optFlounce3.Tag = "3"
        '
        'optFlounce2
        '
        Me.optFlounce2.Enabled = False
        Me.optFlounce2.Location = New System.Drawing.Point(8, 38)
        Me.optFlounce2.Name = "optFlounce2"
        Me.optFlounce2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce2.Properties.Appearance.Options.UseFont = True
        Me.optFlounce2.Properties.Caption = "Gathered"
        Me.optFlounce2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFlounce2.Properties.RadioGroupIndex = 1
        Me.optFlounce2.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce2.TabIndex = 2
        Me.optFlounce2.TabStop = False
        Me.optFlounce2.Tag = "2"
        '
        'optFlounce1
        '
        Me.optFlounce1.EditValue = True
        Me.optFlounce1.Enabled = False
        Me.optFlounce1.Location = New System.Drawing.Point(8, 13)
        Me.optFlounce1.Name = "optFlounce1"
        Me.optFlounce1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFlounce1.Properties.Appearance.Options.UseFont = True
        Me.optFlounce1.Properties.Caption = "Circular"
        Me.optFlounce1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFlounce1.Properties.RadioGroupIndex = 1
        Me.optFlounce1.Size = New System.Drawing.Size(105, 19)
        Me.optFlounce1.TabIndex = 1
        Me.optFlounce1.Tag = "1"
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl54)
        Me.GroupControl8.Location = New System.Drawing.Point(447, 14)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(196, 390)
        Me.GroupControl8.TabIndex = 66
        Me.GroupControl8.Text = "Skirt Settings"
        '
        'XtraScrollableControl54
        '
        Me.XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl54.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl54.Controls.Add(Me.cmbKickPleat)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl64)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl78)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl63)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl42)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbHipDepth)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl79)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl94)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbLYokeDepth)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbSkirtGathers)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl71)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbNumPleats)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl73)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbFlare)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl74)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbPleatWidth)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl87)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl100)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbSkirtLength)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbFlareDepth)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbCfExtension)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl49)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbCbExtension)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl89)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl54.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl54.Name = "XtraScrollableControl54"
        Me.XtraScrollableControl54.Size = New System.Drawing.Size(192, 366)
        Me.XtraScrollableControl54.TabIndex = 0
        '
        'cmbKickPleat
        '
        Me.cmbKickPleat.Enabled = False
        Me.cmbKickPleat.Location = New System.Drawing.Point(114, 254)
        Me.cmbKickPleat.Name = "cmbKickPleat"
        Me.cmbKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKickPleat.Properties.Appearance.Options.UseFont = True
        Me.cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbKickPleat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbKickPleat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKickPleat.Size = New System.Drawing.Size(63, 20)
        Me.cmbKickPleat.TabIndex = 105
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Location = New System.Drawing.Point(8, 257)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl64.TabIndex = 104
        Me.LabelControl64.Text = "Kick Pleat Ht:"
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl78.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl78.Appearance.Options.UseBackColor = True
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl78.Location = New System.Drawing.Point(34, 286)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl78.TabIndex = 110
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseBackColor = True
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl63.Location = New System.Drawing.Point(34, 188)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl63.TabIndex = 109
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseBackColor = True
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl42.Location = New System.Drawing.Point(35, 116)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl42.TabIndex = 108
        '
        'cmbHipDepth
        '
        Me.cmbHipDepth.Location = New System.Drawing.Point(114, 202)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipDepth.TabIndex = 107
        '
        'LabelControl79
        '
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Location = New System.Drawing.Point(9, 204)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl79.TabIndex = 106
        Me.LabelControl79.Text = "Hip Depth:"
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.Location = New System.Drawing.Point(7, 230)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl94.TabIndex = 105
        Me.LabelControl94.Text = "Yoke Depth:"
        '
        'cmbLYokeDepth
        '
        Me.cmbLYokeDepth.Enabled = False
        Me.cmbLYokeDepth.Location = New System.Drawing.Point(114, 228)
        Me.cmbLYokeDepth.Name = "cmbLYokeDepth"
        Me.cmbLYokeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLYokeDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbLYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbLYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLYokeDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbLYokeDepth.TabIndex = 104
        '
        'cmbSkirtGathers
        '
        Me.cmbSkirtGathers.Enabled = False
        Me.cmbSkirtGathers.Location = New System.Drawing.Point(114, 34)
        Me.cmbSkirtGathers.Name = "cmbSkirtGathers"
        Me.cmbSkirtGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbSkirtGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbSkirtGathers.TabIndex = 101
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Location = New System.Drawing.Point(8, 37)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl71.TabIndex = 100
        Me.LabelControl71.Text = "Skirt Gathers:"
        '
        'cmbNumPleats
        '
        Me.cmbNumPleats.Enabled = False
        Me.cmbNumPleats.Location = New System.Drawing.Point(114, 158)
        Me.cmbNumPleats.Name = "cmbNumPleats"
        Me.cmbNumPleats.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNumPleats.Properties.Appearance.Options.UseFont = True
        Me.cmbNumPleats.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbNumPleats.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNumPleats.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNumPleats.Size = New System.Drawing.Size(63, 20)
        Me.cmbNumPleats.TabIndex = 97
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Location = New System.Drawing.Point(7, 161)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl73.TabIndex = 96
        Me.LabelControl73.Text = "Num Pleats:"
        '
        'cmbFlare
        '
        Me.cmbFlare.Enabled = False
        Me.cmbFlare.Location = New System.Drawing.Point(114, 60)
        Me.cmbFlare.Name = "cmbFlare"
        Me.cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlare.Properties.Appearance.Options.UseFont = True
        Me.cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbFlare.TabIndex = 95
    End Sub

End Class
