Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.optCollar36.TabIndex = 24
        Me.optCollar36.TabStop = False
        Me.optCollar36.Tag = "36"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(10, 261)
        Me.optCollar35.Name = "optCollar35"
        Me.optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar35.Properties.Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(100, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(10, 513)
        Me.optCollar32.Name = "optCollar32"
        Me.optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar32.Properties.Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(100, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(148, 387)
        Me.optCollar18.Name = "optCollar18"
        Me.optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar18.Properties.Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(148, 337)
        Me.optCollar34.Name = "optCollar34"
        Me.optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar34.Properties.Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(148, 412)
        Me.optCollar33.Name = "optCollar33"
        Me.optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar33.Properties.Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(105, 19)
        Me.optCollar33.TabIndex = 19
        Me.optCollar33.TabStop = False
        Me.optCollar33.Tag = "33"
        '
        'optCollar30
        '
        Me.optCollar30.Location = New System.Drawing.Point(10, 236)
        Me.optCollar30.Name = "optCollar30"
        Me.optCollar30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar30.Properties.Appearance.Options.UseFont = True
        Me.optCollar30.Properties.Caption = "Darted"
        Me.optCollar30.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(100, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(10, 438)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(100, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(148, 87)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(100, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(148, 62)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(100, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(148, 11)
        Me.optCollar12.Name = "optCollar12"
        Me.optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar12.Properties.Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(100, 19)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(148, 187)
        Me.optCollar39.Name = "optCollar39"
        Me.optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar39.Properties.Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Sport Hood"
        Me.optCollar39.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 13
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar17
        '
        Me.optCollar17.Location = New System.Drawing.Point(148, 162)
        Me.optCollar17.Name = "optCollar17"
        Me.optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar17.Properties.Appearance.Options.UseFont = True
        Me.optCollar17.Properties.Caption = "Loose Hood"
        Me.optCollar17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar17.Properties.RadioGroupIndex = 1
        Me.optCollar17.Size = New System.Drawing.Size(105, 19)
        Me.optCollar17.TabIndex = 13
        Me.optCollar17.TabStop = False
        Me.optCollar17.Tag = "17"
        '
        'optCollar16
        '
        Me.optCollar16.Location = New System.Drawing.Point(148, 137)
        Me.optCollar16.Name = "optCollar16"
        Me.optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar16.Properties.Appearance.Options.UseFont = True
        Me.optCollar16.Properties.Caption = "Fitted Hood"
        Me.optCollar16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar16.Properties.RadioGroupIndex = 1
        Me.optCollar16.Size = New System.Drawing.Size(105, 19)
        Me.optCollar16.TabIndex = 12
        Me.optCollar16.TabStop = False
        Me.optCollar16.Tag = "16"
        '
        'optCollar15
        '
        Me.optCollar15.Location = New System.Drawing.Point(148, 112)
        Me.optCollar15.Name = "optCollar15"
        Me.optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar15.Properties.Appearance.Options.UseFont = True
        Me.optCollar15.Properties.Caption = "Square"
        Me.optCollar15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar15.Properties.RadioGroupIndex = 1
        Me.optCollar15.Size = New System.Drawing.Size(100, 19)
        Me.optCollar15.TabIndex = 11
        Me.optCollar15.TabStop = False
        Me.optCollar15.Tag = "15"
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(10, 387)
        Me.optCollar11.Name = "optCollar11"
        Me.optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar11.Properties.Appearance.Options.UseFont = True
        Me.optCollar11.Properties.Caption = "Tab"
        Me.optCollar11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar11.Properties.RadioGroupIndex = 1
        Me.optCollar11.Size = New System.Drawing.Size(100, 19)
        Me.optCollar11.TabIndex = 10
        Me.optCollar11.TabStop = False
        Me.optCollar11.Tag = "11"
        '
        'optCollar10
        '
        Me.optCollar10.Location = New System.Drawing.Point(10, 488)
        Me.optCollar10.Name = "optCollar10"
        Me.optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar10.Properties.Appearance.Options.UseFont = True
        Me.optCollar10.Properties.Caption = "Bow Tie"
        Me.optCollar10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar10.Properties.RadioGroupIndex = 1
        Me.optCollar10.Size = New System.Drawing.Size(100, 19)
        Me.optCollar10.TabIndex = 9
        Me.optCollar10.TabStop = False
        Me.optCollar10.Tag = "10"
        '
        'optCollar6
        '
        Me.optCollar6.Location = New System.Drawing.Point(10, 161)
        Me.optCollar6.Name = "optCollar6"
        Me.optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar6.Properties.Appearance.Options.UseFont = True
        Me.optCollar6.Properties.Caption = "Nehru"
        Me.optCollar6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar6.Properties.RadioGroupIndex = 1
        Me.optCollar6.Size = New System.Drawing.Size(100, 19)
        Me.optCollar6.TabIndex = 8
        Me.optCollar6.TabStop = False
        Me.optCollar6.Tag = "6"
        '
        'optCollar5
        '
        Me.optCollar5.Location = New System.Drawing.Point(10, 136)
        Me.optCollar5.Name = "optCollar5"
        Me.optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar5.Properties.Appearance.Options.UseFont = True
        Me.optCollar5.Properties.Caption = "Band"
        Me.optCollar5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar5.Properties.RadioGroupIndex = 1
        Me.optCollar5.Size = New System.Drawing.Size(100, 19)
        Me.optCollar5.TabIndex = 7
        Me.optCollar5.TabStop = False
        Me.optCollar5.Tag = "5"
        '
        'optCollar4
        '
        Me.optCollar4.Location = New System.Drawing.Point(10, 111)
        Me.optCollar4.Name = "optCollar4"
        Me.optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar4.Properties.Appearance.Options.UseFont = True
        Me.optCollar4.Properties.Caption = "Mandarin"
        Me.optCollar4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar4.Properties.RadioGroupIndex = 1
        Me.optCollar4.Size = New System.Drawing.Size(100, 19)
        Me.optCollar4.TabIndex = 6
        Me.optCollar4.TabStop = False
        Me.optCollar4.Tag = "4"
        '
        'optCollar9
        '
        Me.optCollar9.Location = New System.Drawing.Point(10, 311)
        Me.optCollar9.Name = "optCollar9"
        Me.optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar9.Properties.Appearance.Options.UseFont = True
        Me.optCollar9.Properties.Caption = "Turtleneck"
        Me.optCollar9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar9.Properties.RadioGroupIndex = 1
        Me.optCollar9.Size = New System.Drawing.Size(100, 19)
        Me.optCollar9.TabIndex = 5
        Me.optCollar9.TabStop = False
        Me.optCollar9.Tag = "9"
        '
        'optCollar8
        '
        Me.optCollar8.Location = New System.Drawing.Point(10, 286)
        Me.optCollar8.Name = "optCollar8"
        Me.optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar8.Properties.Appearance.Options.UseFont = True
        Me.optCollar8.Properties.Caption = "Knit Band"
        Me.optCollar8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar8.Properties.RadioGroupIndex = 1
        Me.optCollar8.Size = New System.Drawing.Size(100, 19)
        Me.optCollar8.TabIndex = 4
        Me.optCollar8.TabStop = False
        Me.optCollar8.Tag = "8"
        '
        'optCollar7
        '
        Me.optCollar7.Location = New System.Drawing.Point(10, 186)
        Me.optCollar7.Name = "optCollar7"
        Me.optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar7.Properties.Appearance.Options.UseFont = True
        Me.optCollar7.Properties.Caption = "Wing Tip"
        Me.optCollar7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar7.Properties.RadioGroupIndex = 1
        Me.optCollar7.Size = New System.Drawing.Size(100, 19)
        Me.optCollar7.TabIndex = 3
        Me.optCollar7.TabStop = False
        Me.optCollar7.Tag = "7"
        '
        'optCollar2
        '
        Me.optCollar2.Location = New System.Drawing.Point(10, 86)
        Me.optCollar2.Name = "optCollar2"
        Me.optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar2.Properties.Appearance.Options.UseFont = True
        Me.optCollar2.Properties.Caption = "Shirt"
        Me.optCollar2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar2.Properties.RadioGroupIndex = 1
        Me.optCollar2.Size = New System.Drawing.Size(100, 19)
        Me.optCollar2.TabIndex = 1
        Me.optCollar2.TabStop = False
        Me.optCollar2.Tag = "2"
        '
        'optCollar1
        '
        Me.optCollar1.Location = New System.Drawing.Point(10, 61)
        Me.optCollar1.Name = "optCollar1"
        Me.optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar1.Properties.Appearance.Options.UseFont = True
        Me.optCollar1.Properties.Caption = "Convertible"
        Me.optCollar1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar1.Properties.RadioGroupIndex = 1
        Me.optCollar1.Size = New System.Drawing.Size(100, 19)
        Me.optCollar1.TabIndex = 0
        Me.optCollar1.TabStop = False
        Me.optCollar1.Tag = "1"
        '
        'GroupControl18
        '
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.XtraScrollableControl56)
        Me.GroupControl18.Location = New System.Drawing.Point(542, 500)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(108, 118)
        Me.GroupControl18.TabIndex = 49
        Me.GroupControl18.Text = "Lapel Shape"
        '
        'XtraScrollableControl56
        '
        Me.XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl56.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl56.Controls.Add(Me.optLapelShape2)
        Me.XtraScrollableControl56.Controls.Add(Me.optLapelShape1)
        Me.XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl56.Name = "XtraScrollableControl56"
        Me.XtraScrollableControl56.Size = New System.Drawing.Size(104, 94)
        Me.XtraScrollableControl56.TabIndex = 0
        '
        'optLapelShape2
        '
        Me.optLapelShape2.Location = New System.Drawing.Point(8, 48)
        Me.optLapelShape2.Name = "optLapelShape2"
        Me.optLapelShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape2.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape2.Properties.Caption = "Clover"
        Me.optLapelShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapelShape2.Properties.RadioGroupIndex = 1
        Me.optLapelShape2.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape2.TabIndex = 1
        Me.optLapelShape2.TabStop = False
        Me.optLapelShape2.Tag = "2"
        '
        'optLapelShape1
        '
        Me.optLapelShape1.EditValue = True
        Me.optLapelShape1.Location = New System.Drawing.Point(8, 18)
        Me.optLapelShape1.Name = "optLapelShape1"
        Me.optLapelShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape1.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape1.Properties.Caption = "Straight"
        Me.optLapelShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapelShape1.Properties.RadioGroupIndex = 1
        Me.optLapelShape1.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape1.TabIndex = 0
        Me.optLapelShape1.Tag = "1"
        '
        'GroupControl19
        '
        Me.GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl19.Appearance.Options.UseBackColor = True
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl19.Location = New System.Drawing.Point(431, 500)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(105, 118)
        Me.GroupControl19.TabIndex = 48
        Me.GroupControl19.Tag = "1"
        Me.GroupControl19.Text = "Lapel Style"
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel3)
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel2)
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(101, 94)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optLapel3
        '
        Me.optLapel3.Enabled = False
        Me.optLapel3.Location = New System.Drawing.Point(8, 58)
        Me.optLapel3.Name = "optLapel3"
        Me.optLapel3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel3.Properties.Appearance.Options.UseFont = True
        Me.optLapel3.Properties.Caption = "Squared"
        Me.optLapel3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel3.Properties.RadioGroupIndex = 1
        Me.optLapel3.Size = New System.Drawing.Size(85, 19)
        Me.optLapel3.TabIndex = 1
        Me.optLapel3.TabStop = False
        Me.optLapel3.Tag = "3"
        '
        'optLapel2
        '
        Me.optLapel2.Enabled = False
        Me.optLapel2.Location = New System.Drawing.Point(7, 33)
        Me.optLapel2.Name = "optLapel2"
        Me.optLapel2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel2.Properties.Appearance.Options.UseFont = True
        Me.optLapel2.Properties.Caption = "Peaked"
        Me.optLapel2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel2.Properties.RadioGroupIndex = 1
        Me.optLapel2.Size = New System.Drawing.Size(85, 19)
        Me.optLapel2.TabIndex = 1
        Me.optLapel2.TabStop = False
        Me.optLapel2.Tag = "2"
        '
        'optLapel1
        '
        Me.optLapel1.EditValue = True
        Me.optLapel1.Enabled = False
        Me.optLapel1.Location = New System.Drawing.Point(8, 8)
        Me.optLapel1.Name = "optLapel1"
        Me.optLapel1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel1.Properties.Appearance.Options.UseFont = True
        Me.optLapel1.Properties.Caption = "Traditional"
        Me.optLapel1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel1.Properties.RadioGroupIndex = 1
        Me.optLapel1.Size = New System.Drawing.Size(85, 19)
        Me.optLapel1.TabIndex = 0
        Me.optLapel1.Tag = "1"
        '
        'GroupControl20
        '
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl20.Location = New System.Drawing.Point(285, 11)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(131, 109)
        Me.GroupControl20.TabIndex = 47
        Me.GroupControl20.Text = "Style Line"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optCollarLine1)
        Me.XtraScrollableControl3.Controls.Add(Me.optCollarLine3)
        Me.XtraScrollableControl3.Controls.Add(Me.optCollarLine2)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(127, 85)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optCollarLine1
        '
        Me.optCollarLine1.EditValue = True
        Me.optCollarLine1.Enabled = False
        Me.optCollarLine1.Location = New System.Drawing.Point(8, 9)
        Me.optCollarLine1.Name = "optCollarLine1"
        Me.optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine1.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine1.Properties.Caption = "Straight"
        Me.optCollarLine1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine1.Properties.RadioGroupIndex = 1
        Me.optCollarLine1.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine1.TabIndex = 22
        Me.optCollarLine1.Tag = "1"
        '
        'optCollarLine3
        '
        Me.optCollarLine3.Enabled = False
        Me.optCollarLine3.Location = New System.Drawing.Point(8, 59)
        Me.optCollarLine3.Name = "optCollarLine3"
        Me.optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine3.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine3.Properties.Caption = "Scalloped"
        Me.optCollarLine3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine3.Properties.RadioGroupIndex = 1
        Me.optCollarLine3.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine3.TabIndex = 1
        Me.optCollarLine3.TabStop = False
        Me.optCollarLine3.Tag = "3"
        '
        'optCollarLine2
        '
        Me.optCollarLine2.Enabled = False
        Me.optCollarLine2.Location = New System.Drawing.Point(8, 34)
        Me.optCollarLine2.Name = "optCollarLine2"
        Me.optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine2.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine2.Properties.Caption = "Curved"
        Me.optCollarLine2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine2.Properties.RadioGroupIndex = 1
        Me.optCollarLine2.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine2.TabIndex = 0
        Me.optCollarLine2.TabStop = False
        Me.optCollarLine2.Tag = "2"
        '
        'grpCollarRoll
        '
        Me.grpCollarRoll.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarRoll.Appearance.Options.UseBackColor = True
        Me.grpCollarRoll.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarRoll.AppearanceCaption.Options.UseFont = True
        Me.grpCollarRoll.Controls.Add(Me.XtraScrollableControl29)
        Me.grpCollarRoll.Location = New System.Drawing.Point(285, 391)
        Me.grpCollarRoll.Name = "grpCollarRoll"
        Me.grpCollarRoll.Size = New System.Drawing.Size(131, 135)
        Me.grpCollarRoll.TabIndex = 46
        Me.grpCollarRoll.Text = "Roll Type"
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType4)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType3)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType2)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType1)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(127, 111)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'optRollType4
        '
        Me.optRollType4.Enabled = False
        Me.optRollType4.Location = New System.Drawing.Point(8, 82)
        Me.optRollType4.Name = "optRollType4"
        Me.optRollType4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType4.Properties.Appearance.Options.UseFont = True
        Me.optRollType4.Properties.Caption = "Flat"
        Me.optRollType4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRollType4.Properties.RadioGroupIndex = 1
        Me.optRollType4.Size = New System.Drawing.Size(77, 19)
        Me.optRollType4.TabIndex = 6
        Me.optRollType4.TabStop = False
        Me.optRollType4.Tag = "4"
        '
        'optRollType3
        '
        Me.optRollType3.EditValue = True
        Me.optRollType3.Enabled = False
        Me.optRollType3.Location = New System.Drawing.Point(8, 57)
        Me.optRollType3.Name = "optRollType3"
        Me.optRollType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType3.Properties.Appearance.Options.UseFont = True
        Me.optRollType3.Properties.Caption = "Roll"
        Me.optRollType3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRollType3.Properties.RadioGroupIndex = 1
        Me.optRollType3.Size = New System.Drawing.Size(77, 19)
        Me.optRollType3.TabIndex = 2
        Me.optRollType3.Tag = "3"
        '
        'optRollType2
        '
        Me.optRollType2.Enabled = False
        Me.optRollType2.Location = New System.Drawing.Point(8, 32)
        Me.optRollType2.Name = "optRollType2"
        Me.optRollType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType2.Properties.Appearance.Options.UseFont = True
        Me.optRollType2.Properties.Caption = "Stand"
        Me.optRollType2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRollType2.Properties.RadioGroupIndex = 1
        Me.optRollType2.Size = New System.Drawing.Size(77, 19)
        Me.optRollType2.TabIndex = 1
        Me.optRollType2.TabStop = False
        Me.optRollType2.Tag = "2"
        '
        'optRollType1
        '
        Me.optRollType1.Enabled = False
        Me.optRollType1.Location = New System.Drawing.Point(8, 7)
        Me.optRollType1.Name = "optRollType1"
        Me.optRollType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType1.Properties.Appearance.Options.UseFont = True
        Me.optRollType1.Properties.Caption = "Built Up"
        Me.optRollType1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRollType1.Properties.RadioGroupIndex = 1
        Me.optRollType1.Size = New System.Drawing.Size(77, 19)
        Me.optRollType1.TabIndex = 0
        Me.optRollType1.TabStop = False
        Me.optRollType1.Tag = "1"
        '
        'grpCollarShawlNotch
        '
        Me.grpCollarShawlNotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarShawlNotch.Appearance.Options.UseBackColor = True
        Me.grpCollarShawlNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarShawlNotch.AppearanceCaption.Options.UseFont = True
        Me.grpCollarShawlNotch.Controls.Add(Me.XtraScrollableControl26)
        Me.grpCollarShawlNotch.Location = New System.Drawing.Point(285, 274)
        Me.grpCollarShawlNotch.Name = "grpCollarShawlNotch"
        Me.grpCollarShawlNotch.Size = New System.Drawing.Size(131, 111)
        Me.grpCollarShawlNotch.TabIndex = 45
        Me.grpCollarShawlNotch.Text = "Shawl Notch"
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType3)
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType2)
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType1)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl26.TabIndex = 0
        '
        'optShawlNotchType3
        '
        Me.optShawlNotchType3.Location = New System.Drawing.Point(8, 57)
        Me.optShawlNotchType3.Name = "optShawlNotchType3"
        Me.optShawlNotchType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType3.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType3.Properties.Caption = "Round"
        Me.optShawlNotchType3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optShawlNotchType3.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType3.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType3.TabIndex = 2
        Me.optShawlNotchType3.TabStop = False
        Me.optShawlNotchType3.Tag = "3"
        '
        'optShawlNotchType2
        '
        Me.optShawlNotchType2.Location = New System.Drawing.Point(8, 32)
        Me.optShawlNotchType2.Name = "optShawlNotchType2"
        Me.optShawlNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType2.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType2.Properties.Caption = "Square"
        Me.optShawlNotchType2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optShawlNotchType2.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType2.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType2.TabIndex = 1
        Me.optShawlNotchType2.TabStop = False
        Me.optShawlNotchType2.Tag = "2"
        '
        'optShawlNotchType1
        '
        Me.optShawlNotchType1.EditValue = True
        Me.optShawlNotchType1.Location = New System.Drawing.Point(8, 7)
        Me.optShawlNotchType1.Name = "optShawlNotchType1"
        Me.optShawlNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType1.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType1.Properties.Caption = "V-Notch"
        Me.optShawlNotchType1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optShawlNotchType1.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType1.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType1.TabIndex = 0
        Me.optShawlNotchType1.Tag = "1"
        '
        'grpCollarNotch
        '
        Me.grpCollarNotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarNotch.Appearance.Options.UseBackColor = True
        Me.grpCollarNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarNotch.AppearanceCaption.Options.UseFont = True
        Me.grpCollarNotch.Controls.Add(Me.XtraScrollableControl27)
        Me.grpCollarNotch.Location = New System.Drawing.Point(285, 532)
        Me.grpCollarNotch.Name = "grpCollarNotch"
        Me.grpCollarNotch.Size = New System.Drawing.Size(131, 88)
        Me.grpCollarNotch.TabIndex = 44
        Me.grpCollarNotch.Text = "Notch Shape"
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.optNotchType2)
        Me.XtraScrollableControl27.Controls.Add(Me.optNotchType1)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(127, 64)
        Me.XtraScrollableControl27.TabIndex = 0
        '
        'optNotchType2
        '
        Me.optNotchType2.Location = New System.Drawing.Point(8, 30)
        Me.optNotchType2.Name = "optNotchType2"
        Me.optNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNotchType2.Properties.Appearance.Options.UseFont = True
        Me.optNotchType2.Properties.Caption = "Clover"
        Me.optNotchType2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNotchType2.Properties.RadioGroupIndex = 1
        Me.optNotchType2.Size = New System.Drawing.Size(86, 19)
        Me.optNotchType2.TabIndex = 1
        Me.optNotchType2.TabStop = False
        Me.optNotchType2.Tag = "2"
        '
        'optNotchType1
        '
        Me.optNotchType1.EditValue = True
        Me.optNotchType1.Location = New System.Drawing.Point(8, 5)
        Me.optNotchType1.Name = "optNotchType1"
        Me.optNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNotchType1.Properties.Appearance.Options.UseFont = True
        Me.optNotchType1.Properties.Caption = "Straight"
        Me.optNotchType1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optNotchType1.Properties.RadioGroupIndex = 1
        Me.optNotchType1.Size = New System.Drawing.Size(86, 19)
        Me.optNotchType1.TabIndex = 0
        Me.optNotchType1.Tag = "1"
        '
        'grpCollarShawl
        '
        Me.grpCollarShawl.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarShawl.Appearance.Options.UseBackColor = True
        Me.grpCollarShawl.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarShawl.AppearanceCaption.Options.UseFont = True
        Me.grpCollarShawl.Controls.Add(Me.XtraScrollableControl28)
        Me.grpCollarShawl.Location = New System.Drawing.Point(285, 127)
        Me.grpCollarShawl.Name = "grpCollarShawl"
        Me.grpCollarShawl.Size = New System.Drawing.Size(131, 141)
        Me.grpCollarShawl.TabIndex = 43
        Me.grpCollarShawl.Text = "Shawl Collar"
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl4)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl3)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl2)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl1)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(127, 117)
        Me.XtraScrollableControl28.TabIndex = 0
        '
        'optShawl4
        '
        Me.optShawl4.Location = New System.Drawing.Point(8, 83)
        Me.optShawl4.Name = "optShawl4"
        Me.optShawl4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawl4.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
