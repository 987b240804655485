Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt8)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt6)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt3)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt5)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt7)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt4)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt19)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt2)
        Me.XtraScrollableControl52.Controls.Add(Me.optDressSkirt1)
        Me.XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl52.Name = "XtraScrollableControl52"
        Me.XtraScrollableControl52.Size = New System.Drawing.Size(130, 518)
        Me.XtraScrollableControl52.TabIndex = 0
        '
        'optDressSkirt20
        '
        Me.optDressSkirt20.Location = New System.Drawing.Point(7, 281)
        Me.optDressSkirt20.Name = "optDressSkirt20"
        Me.optDressSkirt20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt20.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt20.Properties.Caption = "Scarf Hem"
        Me.optDressSkirt20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt20.Properties.RadioGroupIndex = 1
        Me.optDressSkirt20.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt20.TabIndex = 15
        Me.optDressSkirt20.TabStop = False
        Me.optDressSkirt20.Tag = "20"
        '
        'optDressSkirt18
        '
        Me.optDressSkirt18.Location = New System.Drawing.Point(7, 481)
        Me.optDressSkirt18.Name = "optDressSkirt18"
        Me.optDressSkirt18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt18.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt18.Properties.Caption = "Wrap"
        Me.optDressSkirt18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt18.Properties.RadioGroupIndex = 1
        Me.optDressSkirt18.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt18.TabIndex = 15
        Me.optDressSkirt18.TabStop = False
        Me.optDressSkirt18.Tag = "18"
        '
        'optDressSkirt17
        '
        Me.optDressSkirt17.Enabled = False
        Me.optDressSkirt17.Location = New System.Drawing.Point(7, 456)
        Me.optDressSkirt17.Name = "optDressSkirt17"
        Me.optDressSkirt17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt17.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt17.Properties.Caption = "Draped"
        Me.optDressSkirt17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt17.Properties.RadioGroupIndex = 1
        Me.optDressSkirt17.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt17.TabIndex = 15
        Me.optDressSkirt17.TabStop = False
        Me.optDressSkirt17.Tag = "17"
        '
        'optDressSkirt15
        '
        Me.optDressSkirt15.Location = New System.Drawing.Point(7, 431)
        Me.optDressSkirt15.Name = "optDressSkirt15"
        Me.optDressSkirt15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt15.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt15.Properties.Caption = "Eight Panel"
        Me.optDressSkirt15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt15.Properties.RadioGroupIndex = 1
        Me.optDressSkirt15.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt15.TabIndex = 15
        Me.optDressSkirt15.TabStop = False
        Me.optDressSkirt15.Tag = "15"
        '
        'optDressSkirt11
        '
        Me.optDressSkirt11.Location = New System.Drawing.Point(7, 306)
        Me.optDressSkirt11.Name = "optDressSkirt11"
        Me.optDressSkirt11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt11.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt11.Properties.Caption = "Handkerchief"
        Me.optDressSkirt11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt11.Properties.RadioGroupIndex = 1
        Me.optDressSkirt11.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt11.TabIndex = 16
        Me.optDressSkirt11.TabStop = False
        Me.optDressSkirt11.Tag = "11"
        '
        'optDressSkirt14
        '
        Me.optDressSkirt14.Location = New System.Drawing.Point(7, 406)
        Me.optDressSkirt14.Name = "optDressSkirt14"
        Me.optDressSkirt14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt14.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt14.Properties.Caption = "Asymmetrical"
        Me.optDressSkirt14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt14.Properties.RadioGroupIndex = 1
        Me.optDressSkirt14.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt14.TabIndex = 14
        Me.optDressSkirt14.TabStop = False
        Me.optDressSkirt14.Tag = "14"
        '
        'optDressSkirt10
        '
        Me.optDressSkirt10.Location = New System.Drawing.Point(7, 256)
        Me.optDressSkirt10.Name = "optDressSkirt10"
        Me.optDressSkirt10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt10.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt10.Properties.Caption = "Inset Hem"
        Me.optDressSkirt10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt10.Properties.RadioGroupIndex = 1
        Me.optDressSkirt10.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt10.TabIndex = 15
        Me.optDressSkirt10.TabStop = False
        Me.optDressSkirt10.Tag = "10"
        '
        'optDressSkirt13
        '
        Me.optDressSkirt13.Location = New System.Drawing.Point(7, 381)
        Me.optDressSkirt13.Name = "optDressSkirt13"
        Me.optDressSkirt13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt13.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt13.Properties.Caption = "Chevron"
        Me.optDressSkirt13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt13.Properties.RadioGroupIndex = 1
        Me.optDressSkirt13.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt13.TabIndex = 13
        Me.optDressSkirt13.TabStop = False
        Me.optDressSkirt13.Tag = "13"
        '
        'optDressSkirt9
        '
        Me.optDressSkirt9.Location = New System.Drawing.Point(7, 231)
        Me.optDressSkirt9.Name = "optDressSkirt9"
        Me.optDressSkirt9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt9.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt9.Properties.Caption = "A-Line"
        Me.optDressSkirt9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt9.Properties.RadioGroupIndex = 1
        Me.optDressSkirt9.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt9.TabIndex = 14
        Me.optDressSkirt9.TabStop = False
        Me.optDressSkirt9.Tag = "9"
        '
        'optDressSkirt16
        '
        Me.optDressSkirt16.Location = New System.Drawing.Point(7, 356)
        Me.optDressSkirt16.Name = "optDressSkirt16"
        Me.optDressSkirt16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt16.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt16.Properties.Caption = "Flounced"
        Me.optDressSkirt16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt16.Properties.RadioGroupIndex = 1
        Me.optDressSkirt16.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt16.TabIndex = 12
        Me.optDressSkirt16.TabStop = False
        Me.optDressSkirt16.Tag = "16"
        '
        'optDressSkirt12
        '
        Me.optDressSkirt12.Location = New System.Drawing.Point(7, 331)
        Me.optDressSkirt12.Name = "optDressSkirt12"
        Me.optDressSkirt12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt12.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt12.Properties.Caption = "Tiered"
        Me.optDressSkirt12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt12.Properties.RadioGroupIndex = 1
        Me.optDressSkirt12.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt12.TabIndex = 11
        Me.optDressSkirt12.TabStop = False
        Me.optDressSkirt12.Tag = "12"
        '
        'optDressSkirt8
        '
        Me.optDressSkirt8.Location = New System.Drawing.Point(7, 206)
        Me.optDressSkirt8.Name = "optDressSkirt8"
        Me.optDressSkirt8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt8.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt8.Properties.Caption = "Slinky"
        Me.optDressSkirt8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt8.Properties.RadioGroupIndex = 1
        Me.optDressSkirt8.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt8.TabIndex = 10
        Me.optDressSkirt8.TabStop = False
        Me.optDressSkirt8.Tag = "8"
        '
        'optDressSkirt6
        '
        Me.optDressSkirt6.Location = New System.Drawing.Point(7, 181)
        Me.optDressSkirt6.Name = "optDressSkirt6"
        Me.optDressSkirt6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt6.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt6.Properties.Caption = "Yoked"
        Me.optDressSkirt6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt6.Properties.RadioGroupIndex = 1
        Me.optDressSkirt6.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt6.TabIndex = 8
        Me.optDressSkirt6.TabStop = False
        Me.optDressSkirt6.Tag = "6"
        '
        'optDressSkirt3
        '
        Me.optDressSkirt3.Location = New System.Drawing.Point(7, 156)
        Me.optDressSkirt3.Name = "optDressSkirt3"
        Me.optDressSkirt3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt3.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt3.Properties.Caption = "Circle"
        Me.optDressSkirt3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt3.Properties.RadioGroupIndex = 1
        Me.optDressSkirt3.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt3.TabIndex = 7
        Me.optDressSkirt3.TabStop = False
        Me.optDressSkirt3.Tag = "3"
        '
        'optDressSkirt5
        '
        Me.optDressSkirt5.Location = New System.Drawing.Point(7, 131)
        Me.optDressSkirt5.Name = "optDressSkirt5"
        Me.optDressSkirt5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt5.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt5.Properties.Caption = "Gored"
        Me.optDressSkirt5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt5.Properties.RadioGroupIndex = 1
        Me.optDressSkirt5.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt5.TabIndex = 6
        Me.optDressSkirt5.TabStop = False
        Me.optDressSkirt5.Tag = "5"
        '
        'optDressSkirt7
        '
        Me.optDressSkirt7.Location = New System.Drawing.Point(7, 81)
        Me.optDressSkirt7.Name = "optDressSkirt7"
        Me.optDressSkirt7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt7.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt7.Properties.Caption = "Knife Pleats"
        Me.optDressSkirt7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt7.Properties.RadioGroupIndex = 1
        Me.optDressSkirt7.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt7.TabIndex = 4
        Me.optDressSkirt7.TabStop = False
        Me.optDressSkirt7.Tag = "7"
        '
        'optDressSkirt4
        '
        Me.optDressSkirt4.Location = New System.Drawing.Point(7, 106)
        Me.optDressSkirt4.Name = "optDressSkirt4"
        Me.optDressSkirt4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt4.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt4.Properties.Caption = "Gathered"
        Me.optDressSkirt4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt4.Properties.RadioGroupIndex = 1
        Me.optDressSkirt4.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt4.TabIndex = 2
        Me.optDressSkirt4.TabStop = False
        Me.optDressSkirt4.Tag = "4"
        '
        'optDressSkirt19
        '
        Me.optDressSkirt19.Location = New System.Drawing.Point(7, 56)
        Me.optDressSkirt19.Name = "optDressSkirt19"
        Me.optDressSkirt19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt19.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt19.Properties.Caption = "Box Pleats"
        Me.optDressSkirt19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt19.Properties.RadioGroupIndex = 1
        Me.optDressSkirt19.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt19.TabIndex = 1
        Me.optDressSkirt19.TabStop = False
        Me.optDressSkirt19.Tag = "19"
        '
        'optDressSkirt2
        '
        Me.optDressSkirt2.Location = New System.Drawing.Point(7, 31)
        Me.optDressSkirt2.Name = "optDressSkirt2"
        Me.optDressSkirt2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt2.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt2.Properties.Caption = "Pleated"
        Me.optDressSkirt2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt2.Properties.RadioGroupIndex = 1
        Me.optDressSkirt2.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt2.TabIndex = 1
        Me.optDressSkirt2.TabStop = False
        Me.optDressSkirt2.Tag = "2"
        '
        'optDressSkirt1
        '
        Me.optDressSkirt1.EditValue = True
        Me.optDressSkirt1.Location = New System.Drawing.Point(7, 6)
        Me.optDressSkirt1.Name = "optDressSkirt1"
        Me.optDressSkirt1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt1.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt1.Properties.Caption = "Classic"
        Me.optDressSkirt1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt1.Properties.RadioGroupIndex = 1
        Me.optDressSkirt1.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt1.TabIndex = 0
        Me.optDressSkirt1.Tag = "1"
        '
        'optDressSkirt23: the Pleated skirt (23) of the dress skirt table, which the Drop Waist
        'and no-front-torso-dart rules take off
        '
        Me.optDressSkirt23.Location = New System.Drawing.Point(7, 506)
        Me.optDressSkirt23.Name = "optDressSkirt23"
        Me.optDressSkirt23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDressSkirt23.Properties.Appearance.Options.UseFont = True
        Me.optDressSkirt23.Properties.Caption = "Pleated"
        Me.optDressSkirt23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optDressSkirt23.Properties.RadioGroupIndex = 1
        Me.optDressSkirt23.Size = New System.Drawing.Size(105, 19)
        Me.optDressSkirt23.TabIndex = 20
        Me.optDressSkirt23.TabStop = False
        Me.optDressSkirt23.Tag = "23"
        '
        'GroupControl21
        '
        Me.GroupControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl21.Appearance.Options.UseBackColor = True
        Me.GroupControl21.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl21.AppearanceCaption.Options.UseFont = True
        Me.GroupControl21.Controls.Add(Me.XtraScrollableControl64)
        Me.GroupControl21.Location = New System.Drawing.Point(313, 441)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(134, 171)
        Me.GroupControl21.TabIndex = 45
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
        Me.optFlounce5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFlounce4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFlounce3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFlounce2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optFlounce1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.GroupControl8.Location = New System.Drawing.Point(462, 10)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(196, 390)
        Me.GroupControl8.TabIndex = 39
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
        Me.XtraScrollableControl54.Controls.Add(Me.cmbLength)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbFlareDepth)
        Me.XtraScrollableControl54.Controls.Add(Me.cmbCfExtension)
        Me.XtraScrollableControl54.Controls.Add(Me.LabelControl88)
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
        Me.cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.cmbLYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.cmbSkirtGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.cmbNumPleats.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbFlare.TabIndex = 95
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.Location = New System.Drawing.Point(8, 63)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl74.TabIndex = 94
        Me.LabelControl74.Text = "Flare:"
        '
        'cmbPleatWidth
        '
        Me.cmbPleatWidth.Enabled = False
        Me.cmbPleatWidth.Location = New System.Drawing.Point(114, 132)
        Me.cmbPleatWidth.Name = "cmbPleatWidth"
        Me.cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPleatWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPleatWidth.TabIndex = 89
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl87.Appearance.Options.UseFont = True
        Me.LabelControl87.Location = New System.Drawing.Point(7, 135)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl87.TabIndex = 88
        Me.LabelControl87.Text = "Pleat Width:"
        '
        'LabelControl100
        '
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl100.Appearance.Options.UseFont = True
        Me.LabelControl100.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl100.TabIndex = 41
        Me.LabelControl100.Text = "Skirt Length:"
        '
        'cmbLength
        '
        Me.cmbLength.Enabled = False
        Me.cmbLength.Location = New System.Drawing.Point(114, 8)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLength.Properties.Appearance.Options.UseFont = True
        Me.cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbLength.TabIndex = 40
        '
        'cmbFlareDepth
        '
        Me.cmbFlareDepth.Enabled = False
        Me.cmbFlareDepth.Location = New System.Drawing.Point(114, 86)
        Me.cmbFlareDepth.Name = "cmbFlareDepth"
        Me.cmbFlareDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlareDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFlareDepth.TabIndex = 37
        '
        'cmbCfExtension
        '
        Me.cmbCfExtension.Location = New System.Drawing.Point(114, 297)
        Me.cmbCfExtension.Name = "cmbCfExtension"
        Me.cmbCfExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfExtension.Properties.Appearance.Options.UseFont = True
        Me.cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfExtension.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfExtension.TabIndex = 35
        '
        'LabelControl88
        '
        Me.LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl88.Appearance.Options.UseFont = True
        Me.LabelControl88.Location = New System.Drawing.Point(8, 89)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl88.TabIndex = 36
        Me.LabelControl88.Text = "Flare Depth:"
        '
        'cmbCbExtension
        '
        Me.cmbCbExtension.Location = New System.Drawing.Point(114, 323)
        Me.cmbCbExtension.Name = "cmbCbExtension"
    End Sub

End Class
