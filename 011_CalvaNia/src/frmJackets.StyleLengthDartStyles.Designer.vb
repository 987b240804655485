Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        Me.optStyle29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle29.Properties.Appearance.Options.UseFont = True
        Me.optStyle29.Properties.Caption = "Deco Cape"
        Me.optStyle29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle29.Properties.RadioGroupIndex = 1
        Me.optStyle29.Size = New System.Drawing.Size(120, 27)
        Me.optStyle29.TabIndex = 13
        Me.optStyle29.TabStop = False
        Me.optStyle29.Tag = "29"
        '
        'optStyle26
        '
        Me.optStyle26.Location = New System.Drawing.Point(126, 159)
        Me.optStyle26.Name = "optStyle26"
        Me.optStyle26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle26.Properties.Appearance.Options.UseFont = True
        Me.optStyle26.Properties.Caption = "Layered Cape"
        Me.optStyle26.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle26.Properties.RadioGroupIndex = 1
        Me.optStyle26.Size = New System.Drawing.Size(120, 27)
        Me.optStyle26.TabIndex = 13
        Me.optStyle26.TabStop = False
        Me.optStyle26.Tag = "26"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(126, 359)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Scarf Wrap"
        Me.optStyle22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(120, 27)
        Me.optStyle22.TabIndex = 13
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(7, 409)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Warm Up"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(98, 27)
        Me.optStyle19.TabIndex = 13
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(126, 284)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Hoodie"
        Me.optStyle18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(120, 27)
        Me.optStyle18.TabIndex = 13
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle28
        '
        Me.optStyle28.Location = New System.Drawing.Point(126, 59)
        Me.optStyle28.Name = "optStyle28"
        Me.optStyle28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle28.Properties.Appearance.Options.UseFont = True
        Me.optStyle28.Properties.Caption = "Poncho"
        Me.optStyle28.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle28.Properties.RadioGroupIndex = 1
        Me.optStyle28.Size = New System.Drawing.Size(120, 27)
        Me.optStyle28.TabIndex = 12
        Me.optStyle28.TabStop = False
        Me.optStyle28.Tag = "28"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(126, 34)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Shrug"
        Me.optStyle16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(120, 27)
        Me.optStyle16.TabIndex = 12
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(7, 384)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Kimono"
        Me.optStyle15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(100, 27)
        Me.optStyle15.TabIndex = 11
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(7, 284)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Bolero"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(100, 27)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(7, 259)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Jeans"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(100, 27)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(126, 84)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Cape"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(120, 27)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(7, 134)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Yoked Swing"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(100, 27)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(7, 84)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Swing"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(100, 27)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(7, 234)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Blazer"
        Me.optStyle25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(100, 27)
        Me.optStyle25.TabIndex = 5
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(7, 209)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Panel"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(100, 27)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(7, 184)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Cropped"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(100, 27)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(7, 159)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Oversized"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(100, 27)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(7, 59)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Box"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(100, 27)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(7, 34)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Weskit"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(100, 27)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(7, 9)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(100, 27)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(671, 343)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(133, 194)
        Me.GroupControl12.TabIndex = 25
        Me.GroupControl12.Text = "Jacket Length"
        '
        'XtraScrollableControl59
        '
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength6)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(129, 158)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(9, 133)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength6.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength6.Properties.Caption = "Floor"
        Me.optSheathLength6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength6.Properties.RadioGroupIndex = 1
        Me.optSheathLength6.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength6.TabIndex = 5
        Me.optSheathLength6.TabStop = False
        Me.optSheathLength6.Tag = "6"
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(9, 108)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength5.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength5.Properties.Caption = "Maxi"
        Me.optSheathLength5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength5.Properties.RadioGroupIndex = 1
        Me.optSheathLength5.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength5.TabIndex = 4
        Me.optSheathLength5.TabStop = False
        Me.optSheathLength5.Tag = "5"
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(9, 83)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength4.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength4.Properties.Caption = "Midi"
        Me.optSheathLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength4.Properties.RadioGroupIndex = 1
        Me.optSheathLength4.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength4.TabIndex = 3
        Me.optSheathLength4.TabStop = False
        Me.optSheathLength4.Tag = "4"
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(9, 58)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength3.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength3.Properties.Caption = "Knee"
        Me.optSheathLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength3.Properties.RadioGroupIndex = 1
        Me.optSheathLength3.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength3.TabIndex = 2
        Me.optSheathLength3.TabStop = False
        Me.optSheathLength3.Tag = "3"
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(9, 33)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength2.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength2.Properties.Caption = "Mini"
        Me.optSheathLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength2.Properties.RadioGroupIndex = 1
        Me.optSheathLength2.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength2.TabIndex = 1
        Me.optSheathLength2.TabStop = False
        Me.optSheathLength2.Tag = "2"
        '
        'optSheathLength1
        '
        Me.optSheathLength1.EditValue = True
        Me.optSheathLength1.Location = New System.Drawing.Point(9, 8)
        Me.optSheathLength1.Name = "optSheathLength1"
        Me.optSheathLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength1.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength1.Properties.Caption = "Short"
        Me.optSheathLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSheathLength1.Properties.RadioGroupIndex = 1
        Me.optSheathLength1.Size = New System.Drawing.Size(75, 27)
        Me.optSheathLength1.TabIndex = 0
        Me.optSheathLength1.Tag = "1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl48)
        Me.GroupControl3.Location = New System.Drawing.Point(10, 498)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(115, 92)
        Me.GroupControl3.TabIndex = 27
        Me.GroupControl3.Text = "Center Back"
        '
        'XtraScrollableControl48
        '
        Me.XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl48.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl48.Controls.Add(Me.optCbBack2)
        Me.XtraScrollableControl48.Controls.Add(Me.optCbBack1)
        Me.XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl48.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl48.Name = "XtraScrollableControl48"
        Me.XtraScrollableControl48.Size = New System.Drawing.Size(111, 56)
        Me.XtraScrollableControl48.TabIndex = 0
        '
        'optCbBack2
        '
        Me.optCbBack2.Location = New System.Drawing.Point(8, 34)
        Me.optCbBack2.Name = "optCbBack2"
        Me.optCbBack2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCbBack2.Properties.Appearance.Options.UseFont = True
        Me.optCbBack2.Properties.Caption = "Shaped"
        Me.optCbBack2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCbBack2.Properties.RadioGroupIndex = 1
        Me.optCbBack2.Size = New System.Drawing.Size(79, 27)
        Me.optCbBack2.TabIndex = 1
        Me.optCbBack2.TabStop = False
        Me.optCbBack2.Tag = "2"
        '
        'optCbBack1
        '
        Me.optCbBack1.EditValue = True
        Me.optCbBack1.Location = New System.Drawing.Point(7, 9)
        Me.optCbBack1.Name = "optCbBack1"
        Me.optCbBack1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCbBack1.Properties.Appearance.Options.UseFont = True
        Me.optCbBack1.Properties.Caption = "Straight"
        Me.optCbBack1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCbBack1.Properties.RadioGroupIndex = 1
        Me.optCbBack1.Size = New System.Drawing.Size(79, 27)
        Me.optCbBack1.TabIndex = 0
        Me.optCbBack1.Tag = "1"
        '
        'optStyle34
        '
        Me.optStyle34.Location = New System.Drawing.Point(415, 442)
        Me.optStyle34.Name = "optStyle34"
        Me.optStyle34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle34.Properties.Appearance.Options.UseFont = True
        Me.optStyle34.Properties.Caption = "Coco"
        Me.optStyle34.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle34.Properties.RadioGroupIndex = 1
        Me.optStyle34.Size = New System.Drawing.Size(100, 27)
        Me.optStyle34.TabIndex = 1
        Me.optStyle34.TabStop = False
        Me.optStyle34.Tag = "34"
        Me.optStyle34.Visible = False
        '
        'tabDarts
        '
        Me.tabDarts.Controls.Add(Me.optFDarts14)
        Me.tabDarts.Controls.Add(Me.optFDarts15)
        Me.tabDarts.Controls.Add(Me.optFDarts17)
        Me.tabDarts.Controls.Add(Me.grpBDartStyle)
        Me.tabDarts.Controls.Add(Me.grpFDartStyle)
        Me.tabDarts.Controls.Add(Me.cmbSideDartPos)
        Me.tabDarts.Controls.Add(Me.LabelControl112)
        Me.tabDarts.Controls.Add(Me.grpUBDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl13)
        Me.tabDarts.Controls.Add(Me.grpUFDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl37)
        Me.tabDarts.Controls.Add(Me.GroupControl35)
        Me.tabDarts.Controls.Add(Me.GroupControl36)
        Me.tabDarts.Controls.Add(Me.GroupControl17)
        Me.tabDarts.Controls.Add(Me.GroupControl16)
        Me.tabDarts.Controls.Add(Me.cmbFDartPosition)
        Me.tabDarts.Controls.Add(Me.LabelControl106)
        Me.tabDarts.Controls.Add(Me.cmbBDartPosition)
        Me.tabDarts.Controls.Add(Me.LabelControl105)
        Me.tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDarts.Name = "tabDarts"
        Me.tabDarts.Size = New System.Drawing.Size(825, 762)
        Me.tabDarts.Text = "Darts"
        '
        'optFDarts14
        '
        Me.optFDarts14.Location = New System.Drawing.Point(391, 673)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts14.Properties.Appearance.Options.UseFont = True
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 27)
        Me.optFDarts14.TabIndex = 71
        Me.optFDarts14.TabStop = False
        Me.optFDarts14.Tag = "14"
        Me.optFDarts14.Visible = False
        '
        'optFDarts15
        '
        Me.optFDarts15.Location = New System.Drawing.Point(391, 641)
        Me.optFDarts15.Name = "optFDarts15"
        Me.optFDarts15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts15.Properties.Appearance.Options.UseFont = True
        Me.optFDarts15.Properties.Caption = "Intersecting"
        Me.optFDarts15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts15.Properties.RadioGroupIndex = 1
        Me.optFDarts15.Size = New System.Drawing.Size(105, 27)
        Me.optFDarts15.TabIndex = 72
        Me.optFDarts15.TabStop = False
        Me.optFDarts15.Tag = "15"
        Me.optFDarts15.Visible = False
        '
        'optFDarts17
        '
        Me.optFDarts17.Location = New System.Drawing.Point(391, 606)
        Me.optFDarts17.Name = "optFDarts17"
        Me.optFDarts17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts17.Properties.Appearance.Options.UseFont = True
        Me.optFDarts17.Properties.Caption = "X Dart"
        Me.optFDarts17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts17.Properties.RadioGroupIndex = 1
        Me.optFDarts17.Size = New System.Drawing.Size(105, 27)
        Me.optFDarts17.TabIndex = 65
        Me.optFDarts17.TabStop = False
        Me.optFDarts17.Tag = "17"
        Me.optFDarts17.Visible = False
        '
        'grpBDartStyle
        '
        Me.grpBDartStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBDartStyle.Appearance.Options.UseBackColor = True
        Me.grpBDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBDartStyle.AppearanceCaption.Options.UseFont = True
        Me.grpBDartStyle.Controls.Add(Me.XtraScrollableControl60)
        Me.grpBDartStyle.Location = New System.Drawing.Point(182, 444)
        Me.grpBDartStyle.Name = "grpBDartStyle"
        Me.grpBDartStyle.Size = New System.Drawing.Size(155, 117)
        Me.grpBDartStyle.TabIndex = 69
        Me.grpBDartStyle.Text = "Back Dart Style"
        '
        'XtraScrollableControl60
        '
        Me.XtraScrollableControl60.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl60.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl60.Controls.Add(Me.optBDartStyle2)
        Me.XtraScrollableControl60.Controls.Add(Me.optBDartStyle1)
        Me.XtraScrollableControl60.Controls.Add(Me.optBDartStyle0)
        Me.XtraScrollableControl60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl60.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl60.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl60.Name = "XtraScrollableControl60"
        Me.XtraScrollableControl60.Size = New System.Drawing.Size(151, 81)
        Me.XtraScrollableControl60.TabIndex = 0
        '
        'optBDartStyle2
        '
        Me.optBDartStyle2.Location = New System.Drawing.Point(9, 62)
        Me.optBDartStyle2.Name = "optBDartStyle2"
        Me.optBDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle2.Properties.Caption = "Gathers"
        Me.optBDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle2.Properties.RadioGroupIndex = 1
        Me.optBDartStyle2.Size = New System.Drawing.Size(101, 27)
        Me.optBDartStyle2.TabIndex = 5
        Me.optBDartStyle2.TabStop = False
        Me.optBDartStyle2.Tag = "2"
        '
        'optBDartStyle1
        '
        Me.optBDartStyle1.Location = New System.Drawing.Point(8, 37)
        Me.optBDartStyle1.Name = "optBDartStyle1"
        Me.optBDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle1.Properties.Caption = "Curved"
        Me.optBDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle1.Properties.RadioGroupIndex = 1
        Me.optBDartStyle1.Size = New System.Drawing.Size(105, 27)
        Me.optBDartStyle1.TabIndex = 4
        Me.optBDartStyle1.TabStop = False
        Me.optBDartStyle1.Tag = "1"
        '
        'optBDartStyle0
        '
        Me.optBDartStyle0.EditValue = True
        Me.optBDartStyle0.Location = New System.Drawing.Point(9, 12)
        Me.optBDartStyle0.Name = "optBDartStyle0"
        Me.optBDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle0.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle0.Properties.Caption = "Straight"
        Me.optBDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle0.Properties.RadioGroupIndex = 1
        Me.optBDartStyle0.Size = New System.Drawing.Size(105, 27)
        Me.optBDartStyle0.TabIndex = 3
        Me.optBDartStyle0.Tag = "0"
        '
        'grpFDartStyle
        '
        Me.grpFDartStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFDartStyle.Appearance.Options.UseBackColor = True
        Me.grpFDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFDartStyle.AppearanceCaption.Options.UseFont = True
        Me.grpFDartStyle.Controls.Add(Me.XtraScrollableControl8)
        Me.grpFDartStyle.Location = New System.Drawing.Point(14, 444)
        Me.grpFDartStyle.Name = "grpFDartStyle"
        Me.grpFDartStyle.Size = New System.Drawing.Size(154, 117)
        Me.grpFDartStyle.TabIndex = 67
        Me.grpFDartStyle.Text = "Front Dart Style"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optFDartStyle2)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDartStyle1)
        Me.XtraScrollableControl8.Controls.Add(Me.optFDartStyle0)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(150, 81)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optFDartStyle2
        '
        Me.optFDartStyle2.Location = New System.Drawing.Point(8, 61)
        Me.optFDartStyle2.Name = "optFDartStyle2"
        Me.optFDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle2.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle2.Properties.Caption = "Gathers"
        Me.optFDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle2.Properties.RadioGroupIndex = 1
        Me.optFDartStyle2.Size = New System.Drawing.Size(105, 27)
        Me.optFDartStyle2.TabIndex = 5
        Me.optFDartStyle2.TabStop = False
        Me.optFDartStyle2.Tag = "2"
        '
        'optFDartStyle1
        '
        Me.optFDartStyle1.Location = New System.Drawing.Point(9, 36)
        Me.optFDartStyle1.Name = "optFDartStyle1"
        Me.optFDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle1.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle1.Properties.Caption = "Curved"
        Me.optFDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle1.Properties.RadioGroupIndex = 1
        Me.optFDartStyle1.Size = New System.Drawing.Size(105, 27)
        Me.optFDartStyle1.TabIndex = 4
        Me.optFDartStyle1.TabStop = False
        Me.optFDartStyle1.Tag = "1"
        '
        'optFDartStyle0
        '
        Me.optFDartStyle0.EditValue = True
        Me.optFDartStyle0.Location = New System.Drawing.Point(9, 11)
        Me.optFDartStyle0.Name = "optFDartStyle0"
        Me.optFDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle0.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle0.Properties.Caption = "Straight"
        Me.optFDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle0.Properties.RadioGroupIndex = 1
        Me.optFDartStyle0.Size = New System.Drawing.Size(105, 27)
        Me.optFDartStyle0.TabIndex = 3
        Me.optFDartStyle0.Tag = "0"
        '
        'cmbSideDartPos
        '
        Me.cmbSideDartPos.Location = New System.Drawing.Point(391, 580)
        Me.cmbSideDartPos.Name = "cmbSideDartPos"
        Me.cmbSideDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSideDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbSideDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbSideDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSideDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSideDartPos.Size = New System.Drawing.Size(63, 26)
        Me.cmbSideDartPos.TabIndex = 68
        Me.cmbSideDartPos.Visible = False
        '
        'LabelControl112
        '
        Me.LabelControl112.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl112.Appearance.Options.UseFont = True
        Me.LabelControl112.Location = New System.Drawing.Point(391, 552)
        Me.LabelControl112.Name = "LabelControl112"
        Me.LabelControl112.Size = New System.Drawing.Size(89, 20)
        Me.LabelControl112.TabIndex = 66
        Me.LabelControl112.Text = "Side Dart:"
        Me.LabelControl112.Visible = False
        '
        'grpUBDarts
        '
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl9)
        Me.grpUBDarts.Location = New System.Drawing.Point(182, 14)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(155, 311)
        Me.grpUBDarts.TabIndex = 60
        Me.grpUBDarts.Text = "Back Darts"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts8)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts4)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts9)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts3)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts7)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts6)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts5)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts2)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBDarts0)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(151, 275)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optBDarts8
        '
        Me.optBDarts8.Location = New System.Drawing.Point(9, 246)
        Me.optBDarts8.Name = "optBDarts8"
        Me.optBDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts8.Properties.Appearance.Options.UseFont = True
        Me.optBDarts8.Properties.Caption = "Princess Panel"
        Me.optBDarts8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts8.Properties.RadioGroupIndex = 1
        Me.optBDarts8.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts8.TabIndex = 9
        Me.optBDarts8.TabStop = False
        Me.optBDarts8.Tag = "8"
        '
        'optBDarts4
        '
        Me.optBDarts4.Location = New System.Drawing.Point(9, 142)
        Me.optBDarts4.Name = "optBDarts4"
        Me.optBDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts4.Properties.Appearance.Options.UseFont = True
        Me.optBDarts4.Properties.Caption = "Center Back"
        Me.optBDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts4.Properties.RadioGroupIndex = 1
        Me.optBDarts4.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts4.TabIndex = 8
        Me.optBDarts4.TabStop = False
        Me.optBDarts4.Tag = "4"
        '
        'optBDarts9
        '
        Me.optBDarts9.Location = New System.Drawing.Point(9, 116)
        Me.optBDarts9.Name = "optBDarts9"
        Me.optBDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts9.Properties.Appearance.Options.UseFont = True
        Me.optBDarts9.Properties.Caption = "Armscye Unsewn"
        Me.optBDarts9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts9.Properties.RadioGroupIndex = 1
        Me.optBDarts9.Size = New System.Drawing.Size(135, 27)
        Me.optBDarts9.TabIndex = 7
    End Sub
End Class
