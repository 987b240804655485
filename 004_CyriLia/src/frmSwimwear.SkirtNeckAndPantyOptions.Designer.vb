Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CADEngineCameo.NET


Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: THIS IS A SEPARATE FORM FILE named "Swimwear_Process_Top.vb"
    ' which contains many of the lower-named tabs in the form.
    ' This was done to reduce program compile time

    'We just need the following InitializeComponentPart2 routine here to do the Initalization of the stuff
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        '
        'optLDarts2
        '
        Me.optLDarts2.Name = "optLDarts2"
        Me.optLDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts2.Properties.Appearance.Options.UseFont = True
        Me.optLDarts2.Properties.Caption = "Shirred"
        Me.optLDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLDarts2.Properties.RadioGroupIndex = 1
        Me.optLDarts2.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts2.TabIndex = 1
        Me.optLDarts2.TabStop = False
        Me.optLDarts2.Tag = "2"
        '
        'optLDarts1
        '
        Me.optLDarts1.Enabled = False
        Me.optLDarts1.Location = New System.Drawing.Point(10, 38)
        Me.optLDarts1.Name = "optLDarts1"
        Me.optLDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts1.Properties.Appearance.Options.UseFont = True
        Me.optLDarts1.Properties.Caption = "Princess"
        Me.optLDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLDarts1.Properties.RadioGroupIndex = 1
        Me.optLDarts1.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts1.TabIndex = 1
        Me.optLDarts1.TabStop = False
        Me.optLDarts1.Tag = "1"
        '
        'optLDarts0
        '
        Me.optLDarts0.EditValue = True
        Me.optLDarts0.Enabled = False
        Me.optLDarts0.Location = New System.Drawing.Point(10, 11)
        Me.optLDarts0.Name = "optLDarts0"
        Me.optLDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts0.Properties.Appearance.Options.UseFont = True
        Me.optLDarts0.Properties.Caption = "None"
        Me.optLDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLDarts0.Properties.RadioGroupIndex = 1
        Me.optLDarts0.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts0.TabIndex = 0
        Me.optLDarts0.Tag = "0"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl8)
        Me.GroupControl6.Location = New System.Drawing.Point(457, 340)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(146, 261)
        Me.GroupControl6.TabIndex = 140
        Me.GroupControl6.Text = "Skirt Style"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt7)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt6)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt5)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt4)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt3)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt0)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt2)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirt1)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(142, 239)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optSkirt7
        '
        Me.optSkirt7.Enabled = False
        Me.optSkirt7.Location = New System.Drawing.Point(10, 196)
        Me.optSkirt7.Name = "optSkirt7"
        Me.optSkirt7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt7.Properties.Appearance.Options.UseFont = True
        Me.optSkirt7.Properties.Caption = "Slash Waist"
        Me.optSkirt7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt7.Properties.RadioGroupIndex = 1
        Me.optSkirt7.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt7.TabIndex = 1
        Me.optSkirt7.TabStop = False
        Me.optSkirt7.Tag = "7"
        '
        'optSkirt6
        '
        Me.optSkirt6.Enabled = False
        Me.optSkirt6.Location = New System.Drawing.Point(10, 169)
        Me.optSkirt6.Name = "optSkirt6"
        Me.optSkirt6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt6.Properties.Appearance.Options.UseFont = True
        Me.optSkirt6.Properties.Caption = "Scarf Hem"
        Me.optSkirt6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt6.Properties.RadioGroupIndex = 1
        Me.optSkirt6.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt6.TabIndex = 1
        Me.optSkirt6.TabStop = False
        Me.optSkirt6.Tag = "6"
        '
        'optSkirt5
        '
        Me.optSkirt5.Enabled = False
        Me.optSkirt5.Location = New System.Drawing.Point(10, 143)
        Me.optSkirt5.Name = "optSkirt5"
        Me.optSkirt5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt5.Properties.Appearance.Options.UseFont = True
        Me.optSkirt5.Properties.Caption = "Handkerchief"
        Me.optSkirt5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt5.Properties.RadioGroupIndex = 1
        Me.optSkirt5.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt5.TabIndex = 1
        Me.optSkirt5.TabStop = False
        Me.optSkirt5.Tag = "5"
        '
        'optSkirt4
        '
        Me.optSkirt4.Enabled = False
        Me.optSkirt4.Location = New System.Drawing.Point(10, 116)
        Me.optSkirt4.Name = "optSkirt4"
        Me.optSkirt4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt4.Properties.Appearance.Options.UseFont = True
        Me.optSkirt4.Properties.Caption = "Flounced"
        Me.optSkirt4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt4.Properties.RadioGroupIndex = 1
        Me.optSkirt4.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt4.TabIndex = 1
        Me.optSkirt4.TabStop = False
        Me.optSkirt4.Tag = "4"
        '
        'optSkirt3
        '
        Me.optSkirt3.Enabled = False
        Me.optSkirt3.Location = New System.Drawing.Point(10, 89)
        Me.optSkirt3.Name = "optSkirt3"
        Me.optSkirt3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt3.Properties.Appearance.Options.UseFont = True
        Me.optSkirt3.Properties.Caption = "Gathered"
        Me.optSkirt3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt3.Properties.RadioGroupIndex = 1
        Me.optSkirt3.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt3.TabIndex = 1
        Me.optSkirt3.TabStop = False
        Me.optSkirt3.Tag = "3"
        '
        'optSkirt0
        '
        Me.optSkirt0.EditValue = True
        Me.optSkirt0.Enabled = False
        Me.optSkirt0.Location = New System.Drawing.Point(10, 11)
        Me.optSkirt0.Name = "optSkirt0"
        Me.optSkirt0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt0.Properties.Appearance.Options.UseFont = True
        Me.optSkirt0.Properties.Caption = "No Skirt"
        Me.optSkirt0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt0.Properties.RadioGroupIndex = 1
        Me.optSkirt0.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt0.TabIndex = 1
        Me.optSkirt0.Tag = "0"
        '
        'optSkirt2
        '
        Me.optSkirt2.Enabled = False
        Me.optSkirt2.Location = New System.Drawing.Point(10, 63)
        Me.optSkirt2.Name = "optSkirt2"
        Me.optSkirt2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt2.Properties.Appearance.Options.UseFont = True
        Me.optSkirt2.Properties.Caption = "Gored"
        Me.optSkirt2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt2.Properties.RadioGroupIndex = 1
        Me.optSkirt2.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt2.TabIndex = 1
        Me.optSkirt2.TabStop = False
        Me.optSkirt2.Tag = "2"
        '
        'optSkirt1
        '
        Me.optSkirt1.Enabled = False
        Me.optSkirt1.Location = New System.Drawing.Point(10, 37)
        Me.optSkirt1.Name = "optSkirt1"
        Me.optSkirt1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt1.Properties.Appearance.Options.UseFont = True
        Me.optSkirt1.Properties.Caption = "Classic"
        Me.optSkirt1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt1.Properties.RadioGroupIndex = 1
        Me.optSkirt1.Size = New System.Drawing.Size(115, 19)
        Me.optSkirt1.TabIndex = 0
        Me.optSkirt1.TabStop = False
        Me.optSkirt1.Tag = "1"
        '
        'grpBNeck
        '
        Me.grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBNeck.Appearance.Options.UseBackColor = True
        Me.grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNeck.AppearanceCaption.Options.UseFont = True
        Me.grpBNeck.Controls.Add(Me.optBNeck4)
        Me.grpBNeck.Controls.Add(Me.XtraScrollableControl9)
        Me.grpBNeck.Location = New System.Drawing.Point(163, 300)
        Me.grpBNeck.Name = "grpBNeck"
        Me.grpBNeck.Size = New System.Drawing.Size(136, 195)
        Me.grpBNeck.TabIndex = 138
        Me.grpBNeck.Text = "Back Style"
        '
        'optBNeck4
        '
        Me.optBNeck4.Location = New System.Drawing.Point(139, 94)
        Me.optBNeck4.Name = "optBNeck4"
        Me.optBNeck4.Properties.Caption = "Boat"
        Me.optBNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck4.Properties.RadioGroupIndex = 1
        Me.optBNeck4.Size = New System.Drawing.Size(68, 19)
        Me.optBNeck4.TabIndex = 12
        Me.optBNeck4.TabStop = False
        Me.optBNeck4.Tag = "4"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck7)
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck6)
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck5)
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck3)
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck1)
        Me.XtraScrollableControl9.Controls.Add(Me.optBNeck2)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(132, 173)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optBNeck7
        '
        Me.optBNeck7.Location = New System.Drawing.Point(10, 140)
        Me.optBNeck7.Name = "optBNeck7"
        Me.optBNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck7.Properties.Appearance.Options.UseFont = True
        Me.optBNeck7.Properties.Caption = "Racing"
        Me.optBNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck7.Properties.RadioGroupIndex = 1
        Me.optBNeck7.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck7.TabIndex = 9
        Me.optBNeck7.TabStop = False
        Me.optBNeck7.Tag = "7"
        '
        'optBNeck6
        '
        Me.optBNeck6.Location = New System.Drawing.Point(10, 114)
        Me.optBNeck6.Name = "optBNeck6"
        Me.optBNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck6.Properties.Appearance.Options.UseFont = True
        Me.optBNeck6.Properties.Caption = "Square"
        Me.optBNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck6.Properties.RadioGroupIndex = 1
        Me.optBNeck6.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck6.TabIndex = 7
        Me.optBNeck6.TabStop = False
        Me.optBNeck6.Tag = "6"
        '
        'optBNeck5
        '
        Me.optBNeck5.Location = New System.Drawing.Point(10, 88)
        Me.optBNeck5.Name = "optBNeck5"
        Me.optBNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck5.Properties.Appearance.Options.UseFont = True
        Me.optBNeck5.Properties.Caption = "Curved Vee"
        Me.optBNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck5.Properties.RadioGroupIndex = 1
        Me.optBNeck5.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck5.TabIndex = 6
        Me.optBNeck5.TabStop = False
        Me.optBNeck5.Tag = "5"
        '
        'optBNeck3
        '
        Me.optBNeck3.Location = New System.Drawing.Point(10, 62)
        Me.optBNeck3.Name = "optBNeck3"
        Me.optBNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck3.Properties.Appearance.Options.UseFont = True
        Me.optBNeck3.Properties.Caption = "Straight Vee"
        Me.optBNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck3.Properties.RadioGroupIndex = 1
        Me.optBNeck3.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck3.TabIndex = 2
        Me.optBNeck3.TabStop = False
        Me.optBNeck3.Tag = "3"
        '
        'optBNeck1
        '
        Me.optBNeck1.EditValue = True
        Me.optBNeck1.Location = New System.Drawing.Point(10, 10)
        Me.optBNeck1.Name = "optBNeck1"
        Me.optBNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck1.Properties.Appearance.Options.UseFont = True
        Me.optBNeck1.Properties.Caption = "Jewel"
        Me.optBNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck1.Properties.RadioGroupIndex = 1
        Me.optBNeck1.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck1.TabIndex = 0
        Me.optBNeck1.Tag = "1"
        '
        'optBNeck2
        '
        Me.optBNeck2.Location = New System.Drawing.Point(10, 36)
        Me.optBNeck2.Name = "optBNeck2"
        Me.optBNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck2.Properties.Appearance.Options.UseFont = True
        Me.optBNeck2.Properties.Caption = "Scoop"
        Me.optBNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck2.Properties.RadioGroupIndex = 1
        Me.optBNeck2.Size = New System.Drawing.Size(115, 19)
        Me.optBNeck2.TabIndex = 1
        Me.optBNeck2.TabStop = False
        Me.optBNeck2.Tag = "2"
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl10)
        Me.grpHemSweep.Location = New System.Drawing.Point(310, 11)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(136, 118)
        Me.grpHemSweep.TabIndex = 137
        Me.grpHemSweep.Text = "Waistline"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength2)
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength1)
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength0)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(132, 96)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optBodLength2
        '
        Me.optBodLength2.Location = New System.Drawing.Point(10, 60)
        Me.optBodLength2.Name = "optBodLength2"
        Me.optBodLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength2.Properties.Appearance.Options.UseFont = True
        Me.optBodLength2.Properties.Caption = "Empire"
        Me.optBodLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength2.Properties.RadioGroupIndex = 1
        Me.optBodLength2.Size = New System.Drawing.Size(115, 19)
        Me.optBodLength2.TabIndex = 3
        Me.optBodLength2.TabStop = False
        Me.optBodLength2.Tag = "2"
        '
        'optBodLength1
        '
        Me.optBodLength1.Location = New System.Drawing.Point(10, 35)
        Me.optBodLength1.Name = "optBodLength1"
        Me.optBodLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength1.Properties.Appearance.Options.UseFont = True
        Me.optBodLength1.Properties.Caption = "Waist"
        Me.optBodLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength1.Properties.RadioGroupIndex = 1
        Me.optBodLength1.Size = New System.Drawing.Size(115, 19)
        Me.optBodLength1.TabIndex = 1
        Me.optBodLength1.TabStop = False
        Me.optBodLength1.Tag = "1"
        '
        'optBodLength0
        '
        Me.optBodLength0.EditValue = True
        Me.optBodLength0.Location = New System.Drawing.Point(10, 10)
        Me.optBodLength0.Name = "optBodLength0"
        Me.optBodLength0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength0.Properties.Appearance.Options.UseFont = True
        Me.optBodLength0.Properties.Caption = "No Waistline"
        Me.optBodLength0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength0.Properties.RadioGroupIndex = 1
        Me.optBodLength0.Size = New System.Drawing.Size(115, 19)
        Me.optBodLength0.TabIndex = 0
        Me.optBodLength0.Tag = "0"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.XtraScrollableControl6)
        Me.grpFNeck.Location = New System.Drawing.Point(163, 11)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(136, 280)
        Me.grpFNeck.TabIndex = 135
        Me.grpFNeck.Text = "Front Neck"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck2)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck7)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck6)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck5)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck9)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck8)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck4)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck3)
        Me.XtraScrollableControl6.Controls.Add(Me.optFNeck1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(132, 258)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(10, 36)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Jeweled Vee"
        Me.optFNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck2.TabIndex = 26
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(10, 165)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck7.Properties.Appearance.Options.UseFont = True
        Me.optFNeck7.Properties.Caption = "Vee Boat"
        Me.optFNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck7.TabIndex = 8
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(10, 139)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Boat"
        Me.optFNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck6.TabIndex = 7
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(10, 114)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Curved Vee"
        Me.optFNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck5.TabIndex = 6
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(10, 217)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Square"
        Me.optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck9.TabIndex = 4
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(10, 191)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Sweetheart"
        Me.optFNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck8.TabIndex = 3
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(10, 88)
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Straight Vee"
        Me.optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck4.Properties.RadioGroupIndex = 1
        Me.optFNeck4.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck4.TabIndex = 2
        Me.optFNeck4.TabStop = False
        Me.optFNeck4.Tag = "4"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(10, 62)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Scoop"
        Me.optFNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck3.TabIndex = 1
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(10, 10)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(310, 509)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(136, 92)
        Me.GroupControl2.TabIndex = 133
        Me.GroupControl2.Text = "Styleline"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optFDarts1)
        Me.XtraScrollableControl3.Controls.Add(Me.optFDarts0)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(132, 70)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optFDarts1
        '
        Me.optFDarts1.Location = New System.Drawing.Point(10, 37)
        Me.optFDarts1.Name = "optFDarts1"
        Me.optFDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFDarts1.Properties.Caption = "Princess"
        Me.optFDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts1.Properties.RadioGroupIndex = 1
        Me.optFDarts1.Size = New System.Drawing.Size(115, 19)
        Me.optFDarts1.TabIndex = 1
        Me.optFDarts1.TabStop = False
        Me.optFDarts1.Tag = "1"
        '
        'optFDarts0
        '
        Me.optFDarts0.EditValue = True
        Me.optFDarts0.Location = New System.Drawing.Point(10, 11)
        Me.optFDarts0.Name = "optFDarts0"
        Me.optFDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFDarts0.Properties.Caption = "None"
        Me.optFDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFDarts0.Properties.RadioGroupIndex = 1
        Me.optFDarts0.Size = New System.Drawing.Size(115, 19)
        Me.optFDarts0.TabIndex = 0
        Me.optFDarts0.Tag = "0"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl1.Location = New System.Drawing.Point(457, 10)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(146, 195)
        Me.GroupControl1.TabIndex = 132
        Me.GroupControl1.Text = "Panty Style"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties6)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties5)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties4)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties3)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties2)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(142, 173)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optPanties6
        '
        Me.optPanties6.Enabled = False
        Me.optPanties6.Location = New System.Drawing.Point(10, 141)
        Me.optPanties6.Name = "optPanties6"
        Me.optPanties6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties6.Properties.Appearance.Options.UseFont = True
        Me.optPanties6.Properties.Caption = "Thong"
        Me.optPanties6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties6.Properties.RadioGroupIndex = 1
        Me.optPanties6.Size = New System.Drawing.Size(105, 19)
        Me.optPanties6.TabIndex = 7
        Me.optPanties6.TabStop = False
        Me.optPanties6.Tag = "6"
        '
        'optPanties5
        '
        Me.optPanties5.Enabled = False
        Me.optPanties5.Location = New System.Drawing.Point(10, 115)
        Me.optPanties5.Name = "optPanties5"
        Me.optPanties5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties5.Properties.Appearance.Options.UseFont = True
        Me.optPanties5.Properties.Caption = "String Bikini"
        Me.optPanties5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties5.Properties.RadioGroupIndex = 1
        Me.optPanties5.Size = New System.Drawing.Size(105, 19)
        Me.optPanties5.TabIndex = 7
        Me.optPanties5.TabStop = False
        Me.optPanties5.Tag = "5"
        '
        'optPanties4
        '
        Me.optPanties4.Enabled = False
        Me.optPanties4.Location = New System.Drawing.Point(10, 89)
        Me.optPanties4.Name = "optPanties4"
        Me.optPanties4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties4.Properties.Appearance.Options.UseFont = True
        Me.optPanties4.Properties.Caption = "Shorty"
        Me.optPanties4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties4.Properties.RadioGroupIndex = 1
        Me.optPanties4.Size = New System.Drawing.Size(105, 19)
        Me.optPanties4.TabIndex = 6
        Me.optPanties4.TabStop = False
        Me.optPanties4.Tag = "4"
        '
        'optPanties3
        '
        Me.optPanties3.Enabled = False
        Me.optPanties3.Location = New System.Drawing.Point(10, 63)
        Me.optPanties3.Name = "optPanties3"
        Me.optPanties3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties3.Properties.Appearance.Options.UseFont = True
        Me.optPanties3.Properties.Caption = "Bikinis"
        Me.optPanties3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties3.Properties.RadioGroupIndex = 1
        Me.optPanties3.Size = New System.Drawing.Size(105, 19)
        Me.optPanties3.TabIndex = 2
        Me.optPanties3.TabStop = False
        Me.optPanties3.Tag = "3"
        '
        'optPanties2
        '
        Me.optPanties2.Enabled = False
        Me.optPanties2.Location = New System.Drawing.Point(10, 37)
        Me.optPanties2.Name = "optPanties2"
        Me.optPanties2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties2.Properties.Appearance.Options.UseFont = True
        Me.optPanties2.Properties.Caption = "Hip Huggers"
        Me.optPanties2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties2.Properties.RadioGroupIndex = 1
        Me.optPanties2.Size = New System.Drawing.Size(105, 19)
        Me.optPanties2.TabIndex = 1
        Me.optPanties2.TabStop = False
        Me.optPanties2.Tag = "2"
        '
        'optPanties1
        '
        Me.optPanties1.EditValue = True
        Me.optPanties1.Enabled = False
        Me.optPanties1.Location = New System.Drawing.Point(10, 11)
        Me.optPanties1.Name = "optPanties1"
        Me.optPanties1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties1.Properties.Appearance.Options.UseFont = True
        Me.optPanties1.Properties.Caption = "Briefs"
        Me.optPanties1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPanties1.Properties.RadioGroupIndex = 1
        Me.optPanties1.Size = New System.Drawing.Size(105, 19)
        Me.optPanties1.TabIndex = 0
        Me.optPanties1.Tag = "1"
        '
        'grpLegCut1
        '
        Me.grpLegCut1.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut1.Appearance.Options.UseBackColor = True
        Me.grpLegCut1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLegCut1.AppearanceCaption.Options.UseFont = True
        Me.grpLegCut1.Controls.Add(Me.grpLegCut)
        Me.grpLegCut1.Location = New System.Drawing.Point(310, 284)
        Me.grpLegCut1.Name = "grpLegCut1"
        Me.grpLegCut1.Size = New System.Drawing.Size(136, 211)
        Me.grpLegCut1.TabIndex = 131
        Me.grpLegCut1.Text = "Leg Style"
        '
        'grpLegCut
        '
        Me.grpLegCut.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut.Appearance.Options.UseBackColor = True
        Me.grpLegCut.Controls.Add(Me.LabelControl4)
        Me.grpLegCut.Controls.Add(Me.chkCrotchPanel)
        Me.grpLegCut.Controls.Add(Me.optLeotardLegStyle5)
        Me.grpLegCut.Controls.Add(Me.optLeotardLegStyle4)
        Me.grpLegCut.Controls.Add(Me.optLeotardLegStyle3)
        Me.grpLegCut.Controls.Add(Me.optLeotardLegStyle2)
        Me.grpLegCut.Controls.Add(Me.optLeotardLegStyle1)
        Me.grpLegCut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLegCut.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLegCut.Location = New System.Drawing.Point(2, 20)
        Me.grpLegCut.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpLegCut.Name = "grpLegCut"
        Me.grpLegCut.Size = New System.Drawing.Size(132, 189)
        Me.grpLegCut.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(15, 149)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl4.TabIndex = 139
        '
        'chkCrotchPanel
        '
        Me.chkCrotchPanel.EditValue = True
        Me.chkCrotchPanel.Location = New System.Drawing.Point(16, 161)
        Me.chkCrotchPanel.Name = "chkCrotchPanel"

    End Sub

End Class
