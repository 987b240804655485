Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        optSleeve29.Tag = "29"
        optSleeve30.Location = New System.Drawing.Point(124, 305)
        optSleeve30.Name = "optSleeve30"
        optSleeve30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve30.Properties.Appearance.Options.UseFont = True
        optSleeve30.Properties.Caption = "Fit/Flare"
        optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve30.Properties.RadioGroupIndex = 1
        optSleeve30.Size = New System.Drawing.Size(120, 19)
        optSleeve30.TabIndex = 31
        optSleeve30.TabStop = False
        optSleeve30.Tag = "30"
        '
        'optSleeve37
        '
        optSleeve37.Location = New System.Drawing.Point(124, 405)
        optSleeve37.Name = "optSleeve37"
        optSleeve37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve37.Properties.Appearance.Options.UseFont = True
        optSleeve37.Properties.Caption = "Short Flange"
        optSleeve37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve37.Properties.RadioGroupIndex = 1
        optSleeve37.Size = New System.Drawing.Size(120, 19)
        optSleeve37.TabIndex = 30
        optSleeve37.TabStop = False
        optSleeve37.Tag = "37"
        '
        'optSleeve36
        '
        optSleeve36.Location = New System.Drawing.Point(8, 505)
        optSleeve36.Name = "optSleeve36"
        optSleeve36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve36.Properties.Appearance.Options.UseFont = True
        optSleeve36.Properties.Caption = "Slit"
        optSleeve36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve36.Properties.RadioGroupIndex = 1
        optSleeve36.Size = New System.Drawing.Size(95, 19)
        optSleeve36.TabIndex = 32
        optSleeve36.TabStop = False
        optSleeve36.Tag = "36"
        '
        'optSleeve28
        '
        optSleeve28.Location = New System.Drawing.Point(8, 480)
        optSleeve28.Name = "optSleeve28"
        optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve28.Properties.Appearance.Options.UseFont = True
        optSleeve28.Properties.Caption = "Half Circle"
        optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve28.Properties.RadioGroupIndex = 1
        optSleeve28.Size = New System.Drawing.Size(95, 19)
        optSleeve28.TabIndex = 32
        optSleeve28.TabStop = False
        optSleeve28.Tag = "28"
        '
        'optSleeve34
        '
        optSleeve34.Location = New System.Drawing.Point(124, 380)
        optSleeve34.Name = "optSleeve34"
        optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve34.Properties.Appearance.Options.UseFont = True
        optSleeve34.Properties.Caption = "Flared Gored"
        optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve34.Properties.RadioGroupIndex = 1
        optSleeve34.Size = New System.Drawing.Size(120, 19)
        optSleeve34.TabIndex = 28
        optSleeve34.TabStop = False
        optSleeve34.Tag = "34"
        '
        'optSleeve33
        '
        optSleeve33.Location = New System.Drawing.Point(124, 355)
        optSleeve33.Name = "optSleeve33"
        optSleeve33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve33.Properties.Appearance.Options.UseFont = True
        optSleeve33.Properties.Caption = "3-Pc Curved"
        optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve33.Properties.RadioGroupIndex = 1
        optSleeve33.Size = New System.Drawing.Size(120, 19)
        optSleeve33.TabIndex = 27
        optSleeve33.TabStop = False
        optSleeve33.Tag = "33"
        '
        'optSleeve32
        '
        optSleeve32.Location = New System.Drawing.Point(124, 330)
        optSleeve32.Name = "optSleeve32"
        optSleeve32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve32.Properties.Appearance.Options.UseFont = True
        optSleeve32.Properties.Caption = "2-Pc Curved"
        optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve32.Properties.RadioGroupIndex = 1
        optSleeve32.Size = New System.Drawing.Size(120, 19)
        optSleeve32.TabIndex = 26
        optSleeve32.TabStop = False
        optSleeve32.Tag = "32"
        '
        'optSleeve19
        '
        optSleeve19.Location = New System.Drawing.Point(124, 255)
        optSleeve19.Name = "optSleeve19"
        optSleeve19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve19.Properties.Appearance.Options.UseFont = True
        optSleeve19.Properties.Caption = "Lantern"
        optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve19.Properties.RadioGroupIndex = 1
        optSleeve19.Size = New System.Drawing.Size(120, 19)
        optSleeve19.TabIndex = 24
        optSleeve19.TabStop = False
        optSleeve19.Tag = "19"
        '
        'optSleeve18
        '
        optSleeve18.Location = New System.Drawing.Point(124, 230)
        optSleeve18.Name = "optSleeve18"
        optSleeve18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve18.Properties.Appearance.Options.UseFont = True
        optSleeve18.Properties.Caption = "Leg O Mutton"
        optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve18.Properties.RadioGroupIndex = 1
        optSleeve18.Size = New System.Drawing.Size(120, 19)
        optSleeve18.TabIndex = 23
        optSleeve18.TabStop = False
        optSleeve18.Tag = "18"
        '
        'optSleeve17
        '
        optSleeve17.Location = New System.Drawing.Point(124, 205)
        optSleeve17.Name = "optSleeve17"
        optSleeve17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve17.Properties.Appearance.Options.UseFont = True
        optSleeve17.Properties.Caption = "Overarm Seam"
        optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve17.Properties.RadioGroupIndex = 1
        optSleeve17.Size = New System.Drawing.Size(120, 19)
        optSleeve17.TabIndex = 22
        optSleeve17.TabStop = False
        optSleeve17.Tag = "17"
        '
        'optSleeve25
        '
        optSleeve25.Location = New System.Drawing.Point(124, 280)
        optSleeve25.Name = "optSleeve25"
        optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve25.Properties.Appearance.Options.UseFont = True
        optSleeve25.Properties.Caption = "Ruffle"
        optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve25.Properties.RadioGroupIndex = 1
        optSleeve25.Size = New System.Drawing.Size(120, 19)
        optSleeve25.TabIndex = 19
        optSleeve25.TabStop = False
        optSleeve25.Tag = "25"
        '
        'optSleeve47
        '
        optSleeve47.Location = New System.Drawing.Point(124, 180)
        optSleeve47.Name = "optSleeve47"
        optSleeve47.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve47.Properties.Appearance.Options.UseFont = True
        optSleeve47.Properties.Caption = "Mock Two Piece"
        optSleeve47.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve47.Properties.RadioGroupIndex = 1
        optSleeve47.Size = New System.Drawing.Size(120, 19)
        optSleeve47.TabIndex = 18
        optSleeve47.TabStop = False
        optSleeve47.Tag = "47"
        '
        'optSleeve46
        '
        optSleeve46.Location = New System.Drawing.Point(124, 155)
        optSleeve46.Name = "optSleeve46"
        optSleeve46.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve46.Properties.Appearance.Options.UseFont = True
        optSleeve46.Properties.Caption = "Shaped Two Pc"
        optSleeve46.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve46.Properties.RadioGroupIndex = 1
        optSleeve46.Size = New System.Drawing.Size(120, 19)
        optSleeve46.TabIndex = 18
        optSleeve46.TabStop = False
        optSleeve46.Tag = "46"
        '
        'optSleeve16
        '
        optSleeve16.Location = New System.Drawing.Point(124, 130)
        optSleeve16.Name = "optSleeve16"
        optSleeve16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve16.Properties.Appearance.Options.UseFont = True
        optSleeve16.Properties.Caption = "Two Piece"
        optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve16.Properties.RadioGroupIndex = 1
        optSleeve16.Size = New System.Drawing.Size(120, 19)
        optSleeve16.TabIndex = 18
        optSleeve16.TabStop = False
        optSleeve16.Tag = "16"
        '
        'optSleeve15
        '
        optSleeve15.Location = New System.Drawing.Point(124, 80)
        optSleeve15.Name = "optSleeve15"
        optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve15.Properties.Appearance.Options.UseFont = True
        optSleeve15.Properties.Caption = "Shirred"
        optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve15.Properties.RadioGroupIndex = 1
        optSleeve15.Size = New System.Drawing.Size(120, 19)
        optSleeve15.TabIndex = 17
        optSleeve15.TabStop = False
        optSleeve15.Tag = "15"
        '
        'optSleeve11
        '
        optSleeve11.Location = New System.Drawing.Point(8, 405)
        optSleeve11.Name = "optSleeve11"
        optSleeve11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve11.Properties.Appearance.Options.UseFont = True
        optSleeve11.Properties.Caption = "Pleated"
        optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve11.Properties.RadioGroupIndex = 1
        optSleeve11.Size = New System.Drawing.Size(95, 19)
        optSleeve11.TabIndex = 16
        optSleeve11.TabStop = False
        optSleeve11.Tag = "11"
        '
        'optSleeve10
        '
        optSleeve10.Location = New System.Drawing.Point(8, 380)
        optSleeve10.Name = "optSleeve10"
        optSleeve10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve10.Properties.Appearance.Options.UseFont = True
        optSleeve10.Properties.Caption = "Cowl"
        optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve10.Properties.RadioGroupIndex = 1
        optSleeve10.Size = New System.Drawing.Size(95, 19)
        optSleeve10.TabIndex = 15
        optSleeve10.TabStop = False
        optSleeve10.Tag = "10"
        '
        'optSleeve9
        '
        optSleeve9.Location = New System.Drawing.Point(8, 355)
        optSleeve9.Name = "optSleeve9"
        optSleeve9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve9.Properties.Appearance.Options.UseFont = True
        optSleeve9.Properties.Caption = "Darted Split"
        optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve9.Properties.RadioGroupIndex = 1
        optSleeve9.Size = New System.Drawing.Size(95, 19)
        optSleeve9.TabIndex = 14
        optSleeve9.TabStop = False
        optSleeve9.Tag = "9"
        '
        'optSleeve14
        '
        optSleeve14.Location = New System.Drawing.Point(124, 30)
        optSleeve14.Name = "optSleeve14"
        optSleeve14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve14.Properties.Appearance.Options.UseFont = True
        optSleeve14.Properties.Caption = "Juliet"
        optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve14.Properties.RadioGroupIndex = 1
        optSleeve14.Size = New System.Drawing.Size(120, 19)
        optSleeve14.TabIndex = 13
        optSleeve14.TabStop = False
        optSleeve14.Tag = "14"
        '
        'optSleeve13
        '
        optSleeve13.Location = New System.Drawing.Point(8, 455)
        optSleeve13.Name = "optSleeve13"
        optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve13.Properties.Appearance.Options.UseFont = True
        optSleeve13.Properties.Caption = "Offset Circle"
        optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve13.Properties.RadioGroupIndex = 1
        optSleeve13.Size = New System.Drawing.Size(95, 19)
        optSleeve13.TabIndex = 12
        optSleeve13.TabStop = False
        optSleeve13.Tag = "13"
        '
        'optSleeve12
        '
        optSleeve12.Location = New System.Drawing.Point(8, 430)
        optSleeve12.Name = "optSleeve12"
        optSleeve12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve12.Properties.Appearance.Options.UseFont = True
        optSleeve12.Properties.Caption = "Circle"
        optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve12.Properties.RadioGroupIndex = 1
        optSleeve12.Size = New System.Drawing.Size(95, 19)
        optSleeve12.TabIndex = 11
        optSleeve12.TabStop = False
        optSleeve12.Tag = "12"
        '
        'optSleeve8
        '
        optSleeve8.Location = New System.Drawing.Point(8, 330)
        optSleeve8.Name = "optSleeve8"
        optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve8.Properties.Appearance.Options.UseFont = True
        optSleeve8.Properties.Caption = "Puff"
        optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve8.Properties.RadioGroupIndex = 1
        optSleeve8.Size = New System.Drawing.Size(95, 19)
        optSleeve8.TabIndex = 10
        optSleeve8.TabStop = False
        optSleeve8.Tag = "8"
        '
        'optSleeve31
        '
        optSleeve31.Location = New System.Drawing.Point(8, 280)
        optSleeve31.Name = "optSleeve31"
        optSleeve31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve31.Properties.Appearance.Options.UseFont = True
        optSleeve31.Properties.Caption = "Short Cap"
        optSleeve31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve31.Properties.RadioGroupIndex = 1
        optSleeve31.Size = New System.Drawing.Size(95, 19)
        optSleeve31.TabIndex = 9
        optSleeve31.TabStop = False
        optSleeve31.Tag = "31"
        '
        'optSleeve26
        '
        optSleeve26.Location = New System.Drawing.Point(8, 180)
        optSleeve26.Name = "optSleeve26"
        optSleeve26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve26.Properties.Appearance.Options.UseFont = True
        optSleeve26.Properties.Caption = "Bishop"
        optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve26.Properties.RadioGroupIndex = 1
        optSleeve26.Size = New System.Drawing.Size(95, 19)
        optSleeve26.TabIndex = 8
        optSleeve26.TabStop = False
        optSleeve26.Tag = "26"
        '
        'optSleeve5
        '
        optSleeve5.Location = New System.Drawing.Point(8, 155)
        optSleeve5.Name = "optSleeve5"
        optSleeve5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve5.Properties.Appearance.Options.UseFont = True
        optSleeve5.Properties.Caption = "Bell"
        optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve5.Properties.RadioGroupIndex = 1
        optSleeve5.Size = New System.Drawing.Size(95, 19)
        optSleeve5.TabIndex = 7
        optSleeve5.TabStop = False
        optSleeve5.Tag = "5"
        '
        'optSleeve4
        '
        optSleeve4.Location = New System.Drawing.Point(8, 130)
        optSleeve4.Name = "optSleeve4"
        optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve4.Properties.Appearance.Options.UseFont = True
        optSleeve4.Properties.Caption = "Petal"
        optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve4.Properties.RadioGroupIndex = 1
        optSleeve4.Size = New System.Drawing.Size(95, 19)
        optSleeve4.TabIndex = 6
        optSleeve4.TabStop = False
        optSleeve4.Tag = "4"
        '
        'optSleeve27
        '
        optSleeve27.Location = New System.Drawing.Point(8, 255)
        optSleeve27.Name = "optSleeve27"
        optSleeve27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve27.Properties.Appearance.Options.UseFont = True
        optSleeve27.Properties.Caption = "Cut On Cap"
        optSleeve27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve27.Properties.RadioGroupIndex = 1
        optSleeve27.Size = New System.Drawing.Size(95, 19)
        optSleeve27.TabIndex = 5
        optSleeve27.TabStop = False
        optSleeve27.Tag = "27"
        '
        'optSleeve7
        '
        optSleeve7.Location = New System.Drawing.Point(8, 230)
        optSleeve7.Name = "optSleeve7"
        optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve7.Properties.Appearance.Options.UseFont = True
        optSleeve7.Properties.Caption = "Full Cap"
        optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve7.Properties.RadioGroupIndex = 1
        optSleeve7.Size = New System.Drawing.Size(95, 19)
        optSleeve7.TabIndex = 4
        optSleeve7.TabStop = False
        optSleeve7.Tag = "7"
        '
        'optSleeve6
        '
        optSleeve6.Location = New System.Drawing.Point(8, 205)
        optSleeve6.Name = "optSleeve6"
        optSleeve6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve6.Properties.Appearance.Options.UseFont = True
        optSleeve6.Properties.Caption = "Split"
        optSleeve6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve6.Properties.RadioGroupIndex = 1
        optSleeve6.Size = New System.Drawing.Size(95, 19)
        optSleeve6.TabIndex = 3
        optSleeve6.TabStop = False
        optSleeve6.Tag = "6"
        '
        'optSleeve3
        '
        optSleeve3.Location = New System.Drawing.Point(8, 105)
        optSleeve3.Name = "optSleeve3"
        optSleeve3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve3.Properties.Appearance.Options.UseFont = True
        optSleeve3.Properties.Caption = "Darted Cap"
        optSleeve3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve3.Properties.RadioGroupIndex = 1
        optSleeve3.Size = New System.Drawing.Size(95, 19)
        optSleeve3.TabIndex = 2
        optSleeve3.TabStop = False
        optSleeve3.Tag = "3"
        '
        'optSleeve2
        '
        optSleeve2.Location = New System.Drawing.Point(8, 80)
        optSleeve2.Name = "optSleeve2"
        optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve2.Properties.Appearance.Options.UseFont = True
        optSleeve2.Properties.Caption = "Set In"
        optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve2.Properties.RadioGroupIndex = 1
        optSleeve2.Size = New System.Drawing.Size(95, 19)
        optSleeve2.TabIndex = 1
        optSleeve2.TabStop = False
        optSleeve2.Tag = "2"
        '
        'optSleeve0
        '
        optSleeve0.EditValue = True
        optSleeve0.Location = New System.Drawing.Point(8, 5)
        optSleeve0.Name = "optSleeve0"
        optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve0.Properties.Appearance.Options.UseFont = True
        optSleeve0.Properties.Caption = "No Sleeve"
        optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve0.Properties.RadioGroupIndex = 1
        optSleeve0.Size = New System.Drawing.Size(95, 19)
        optSleeve0.TabIndex = 0
        optSleeve0.Tag = "0"
        '
        'optSleeve1
        '
        optSleeve1.Location = New System.Drawing.Point(8, 30)
        optSleeve1.Name = "optSleeve1"
        optSleeve1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve1.Properties.Appearance.Options.UseFont = True
        optSleeve1.Properties.Caption = "Facing"
        optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve1.Properties.RadioGroupIndex = 1
        optSleeve1.Size = New System.Drawing.Size(95, 19)
        optSleeve1.TabIndex = 0
        optSleeve1.TabStop = False
        optSleeve1.Tag = "1"
        '
        'grpSlvSettings
        '
        grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        grpSlvSettings.Appearance.Options.UseBackColor = True
        grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvSettings.AppearanceCaption.Options.UseFont = True
        grpSlvSettings.Controls.Add(XtraScrollableControl24)
        grpSlvSettings.Location = New System.Drawing.Point(551, 10)
        grpSlvSettings.Name = "grpSlvSettings"
        grpSlvSettings.Size = New System.Drawing.Size(175, 220)
        grpSlvSettings.TabIndex = 10
        grpSlvSettings.Text = "Settings"
        '
        'XtraScrollableControl24
        '
        XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl24.Appearance.Options.UseBackColor = True
        XtraScrollableControl24.Controls.Add(cmbSleevePleatWidth)
        XtraScrollableControl24.Controls.Add(cmbSleeveFlare)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbowCir)
        XtraScrollableControl24.Controls.Add(cmbSleeveElbowDepth)
        XtraScrollableControl24.Controls.Add(cmbSleeveHemWidth)
        XtraScrollableControl24.Controls.Add(cmbSleeveHem)
        XtraScrollableControl24.Controls.Add(LabelControl10)
        XtraScrollableControl24.Controls.Add(LabelControl9)
        XtraScrollableControl24.Controls.Add(LabelControl8)
        XtraScrollableControl24.Controls.Add(LabelControl7)
        XtraScrollableControl24.Controls.Add(LabelControl6)
        XtraScrollableControl24.Controls.Add(LabelControl5)
        XtraScrollableControl24.Controls.Add(LabelControl4)
        XtraScrollableControl24.Controls.Add(cmbSleeveLength)
        XtraScrollableControl24.Dock = DockStyle.Fill
        XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl24.Name = "XtraScrollableControl24"
        XtraScrollableControl24.Size = New System.Drawing.Size(171, 196)
        XtraScrollableControl24.TabIndex = 0
        '
        'cmbSleevePleatWidth
        '
        cmbSleevePleatWidth.Enabled = False
        cmbSleevePleatWidth.Location = New System.Drawing.Point(99, 163)
        cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        cmbSleevePleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleevePleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleevePleatWidth.Size = New System.Drawing.Size(63, 20)
        cmbSleevePleatWidth.TabIndex = 35
        '
        'cmbSleeveFlare
        '
        cmbSleeveFlare.Enabled = False
        cmbSleeveFlare.Location = New System.Drawing.Point(99, 138)
        cmbSleeveFlare.Name = "cmbSleeveFlare"
        cmbSleeveFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveFlare.Size = New System.Drawing.Size(63, 20)
        cmbSleeveFlare.TabIndex = 34
        '
        'cmbSleeveElbowCir
        '
        cmbSleeveElbowCir.Enabled = False
        cmbSleeveElbowCir.Location = New System.Drawing.Point(99, 113)
        cmbSleeveElbowCir.Name = "cmbSleeveElbowCir"
        cmbSleeveElbowCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowCir.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbowCir.Size = New System.Drawing.Size(63, 20)
        cmbSleeveElbowCir.TabIndex = 33
        '
        'cmbSleeveElbowDepth
        '
        cmbSleeveElbowDepth.Enabled = False
        cmbSleeveElbowDepth.Location = New System.Drawing.Point(99, 87)
        cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveElbowDepth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveElbowDepth.TabIndex = 32
        '
        'cmbSleeveHemWidth
        '
        cmbSleeveHemWidth.Enabled = False
        cmbSleeveHemWidth.Location = New System.Drawing.Point(99, 61)
        cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHemWidth.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHemWidth.TabIndex = 31
        '
        'cmbSleeveHem
        '
        cmbSleeveHem.Enabled = False
        cmbSleeveHem.Location = New System.Drawing.Point(99, 36)
        cmbSleeveHem.Name = "cmbSleeveHem"
        cmbSleeveHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveHem.Properties.Appearance.Options.UseFont = True
        cmbSleeveHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveHem.Size = New System.Drawing.Size(63, 20)
        cmbSleeveHem.TabIndex = 30
        '
        'LabelControl10
        '
        LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(9, 166)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(69, 13)
        LabelControl10.TabIndex = 29
        LabelControl10.Text = "Pleat Width:"
        '
        'LabelControl9
        '
        LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(9, 141)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(71, 13)
        LabelControl9.TabIndex = 28
        LabelControl9.Text = "Sleeve Flare"
        '
        'LabelControl8
        '
        LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(9, 116)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(83, 13)
        LabelControl8.TabIndex = 27
        LabelControl8.Text = "Elbow Circum:"
        '
        'LabelControl7
        '
        LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(9, 90)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(76, 13)
        LabelControl7.TabIndex = 26
        LabelControl7.Text = "Elbow Depth:"
        '
        'LabelControl6
        '
        LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New System.Drawing.Point(9, 64)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(69, 13)
        LabelControl6.TabIndex = 25
        LabelControl6.Text = "Hem Allow.:"
        '
        'LabelControl5
        '
        LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New System.Drawing.Point(8, 39)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(76, 13)
        LabelControl5.TabIndex = 24
        LabelControl5.Text = "Hem Circum:"
        '
        'LabelControl4
        '
        LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New System.Drawing.Point(8, 13)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(86, 13)
        LabelControl4.TabIndex = 23
        LabelControl4.Text = "Sleeve Length:"
        '
        'cmbSleeveLength
        '
        cmbSleeveLength.Enabled = False
        cmbSleeveLength.Location = New System.Drawing.Point(99, 10)
        cmbSleeveLength.Name = "cmbSleeveLength"
        cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        cmbSleeveLength.TabIndex = 22
        '
        'grpSlvPlacket
        '
        grpSlvPlacket.Appearance.BackColor = System.Drawing.Color.White
        grpSlvPlacket.Appearance.Options.UseBackColor = True
        grpSlvPlacket.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvPlacket.AppearanceCaption.Options.UseFont = True
        grpSlvPlacket.Controls.Add(XtraScrollableControl23)
        grpSlvPlacket.Location = New System.Drawing.Point(551, 423)
        grpSlvPlacket.Name = "grpSlvPlacket"
        grpSlvPlacket.Size = New System.Drawing.Size(175, 122)
        grpSlvPlacket.TabIndex = 8
        grpSlvPlacket.Text = "Plackets"
        '
        'XtraScrollableControl23
        '
        XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl23.Appearance.Options.UseBackColor = True
        XtraScrollableControl23.Controls.Add(optPlacket2)
        XtraScrollableControl23.Controls.Add(optPlacket1)
        XtraScrollableControl23.Controls.Add(optPlacket0)
        XtraScrollableControl23.Dock = DockStyle.Fill
        XtraScrollableControl23.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl23.Name = "XtraScrollableControl23"
        XtraScrollableControl23.Size = New System.Drawing.Size(171, 98)
        XtraScrollableControl23.TabIndex = 0
        '
        'optPlacket2
        '
        optPlacket2.Enabled = False
        optPlacket2.Location = New System.Drawing.Point(10, 57)
        optPlacket2.Name = "optPlacket2"
        optPlacket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket2.Properties.Appearance.Options.UseFont = True
        optPlacket2.Properties.Caption = "Bias Bound"
        optPlacket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket2.Properties.RadioGroupIndex = 1
        optPlacket2.Size = New System.Drawing.Size(89, 19)
        optPlacket2.TabIndex = 2
        optPlacket2.TabStop = False
        optPlacket2.Tag = "2"
        '
        'optPlacket1
        '
        optPlacket1.Enabled = False
        optPlacket1.Location = New System.Drawing.Point(11, 32)
        optPlacket1.Name = "optPlacket1"
        optPlacket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket1.Properties.Appearance.Options.UseFont = True
        optPlacket1.Properties.Caption = "Tailored"
        optPlacket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket1.Properties.RadioGroupIndex = 1
        optPlacket1.Size = New System.Drawing.Size(89, 19)
        optPlacket1.TabIndex = 1
        optPlacket1.TabStop = False
        optPlacket1.Tag = "1"
        '
        'optPlacket0
        '
        optPlacket0.EditValue = True
        optPlacket0.Location = New System.Drawing.Point(10, 7)
        optPlacket0.Name = "optPlacket0"
        optPlacket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPlacket0.Properties.Appearance.Options.UseFont = True
        optPlacket0.Properties.Caption = "No Placket"
        optPlacket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optPlacket0.Properties.RadioGroupIndex = 1
        optPlacket0.Size = New System.Drawing.Size(89, 19)
        optPlacket0.TabIndex = 0
        optPlacket0.Tag = "0"
        '
        'grpSlvGodet
        '
        grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        grpSlvGodet.Appearance.Options.UseBackColor = True
        grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvGodet.AppearanceCaption.Options.UseFont = True
        grpSlvGodet.Controls.Add(XtraScrollableControl21)
        grpSlvGodet.Location = New System.Drawing.Point(147, 605)
        grpSlvGodet.Name = "grpSlvGodet"
        grpSlvGodet.Size = New System.Drawing.Size(126, 118)
        grpSlvGodet.TabIndex = 7
        grpSlvGodet.Text = "Godet Style"
        '
        'XtraScrollableControl21
        '
        XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl21.Appearance.Options.UseBackColor = True
        XtraScrollableControl21.Controls.Add(optSleeveGodet3)
        XtraScrollableControl21.Controls.Add(optSleeveGodet2)
        XtraScrollableControl21.Controls.Add(optSleeveGodet1)
    End Sub

End Class
