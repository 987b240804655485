Imports System.ComponentModel

Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve29)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve30)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve37)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve36)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve34)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve33)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve32)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve19)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve18)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve17)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve47)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve46)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve16)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve15)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve11)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve10)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve9)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve14)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve12)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve31)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve26)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve5)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve27)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve6)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve3)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl11.Controls.Add(Me.optSleeve1)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(255, 565)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'optSleeve45
        '
        Me.optSleeve45.Location = New System.Drawing.Point(8, 530)
        Me.optSleeve45.Name = "optSleeve45"
        Me.optSleeve45.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve45.Properties.Appearance.Options.UseFont = True
        Me.optSleeve45.Properties.Caption = "Cape"
        Me.optSleeve45.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve45.Properties.RadioGroupIndex = 1
        Me.optSleeve45.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve45.TabIndex = 33
        Me.optSleeve45.TabStop = False
        Me.optSleeve45.Tag = "45"
        '
        'optSleeve43
        '
        Me.optSleeve43.Location = New System.Drawing.Point(8, 305)
        Me.optSleeve43.Name = "optSleeve43"
        Me.optSleeve43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve43.Properties.Appearance.Options.UseFont = True
        Me.optSleeve43.Properties.Caption = "Puffed Cap"
        Me.optSleeve43.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve43.Properties.RadioGroupIndex = 1
        Me.optSleeve43.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve43.TabIndex = 44
        Me.optSleeve43.TabStop = False
        Me.optSleeve43.Tag = "43"
        '
        'optSleeve42
        '
        Me.optSleeve42.Location = New System.Drawing.Point(124, 480)
        Me.optSleeve42.Name = "optSleeve42"
        Me.optSleeve42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve42.Properties.Appearance.Options.UseFont = True
        Me.optSleeve42.Properties.Caption = "Full Off Shoulder"
        Me.optSleeve42.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve42.Properties.RadioGroupIndex = 1
        Me.optSleeve42.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve42.TabIndex = 44
        Me.optSleeve42.TabStop = False
        Me.optSleeve42.Tag = "42"
        '
        'optSleeve44
        '
        Me.optSleeve44.Location = New System.Drawing.Point(124, 505)
        Me.optSleeve44.Name = "optSleeve44"
        Me.optSleeve44.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve44.Properties.Appearance.Options.UseFont = True
        Me.optSleeve44.Properties.Caption = "Center Placket"
        Me.optSleeve44.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve44.Properties.RadioGroupIndex = 1
        Me.optSleeve44.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve44.TabIndex = 20
        Me.optSleeve44.TabStop = False
        Me.optSleeve44.Tag = "44"
        '
        'optSleeve20
        '
        Me.optSleeve20.Location = New System.Drawing.Point(124, 530)
        Me.optSleeve20.Name = "optSleeve20"
        Me.optSleeve20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve20.Properties.Appearance.Options.UseFont = True
        Me.optSleeve20.Properties.Caption = "Oversized"
        Me.optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve20.Properties.RadioGroupIndex = 1
        Me.optSleeve20.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve20.TabIndex = 20
        Me.optSleeve20.TabStop = False
        Me.optSleeve20.Tag = "20"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(107, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(2, 525)
        Me.LabelControl1.TabIndex = 43
        '
        'optSleeve38
        '
        Me.optSleeve38.Location = New System.Drawing.Point(124, 455)
        Me.optSleeve38.Name = "optSleeve38"
        Me.optSleeve38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve38.Properties.Appearance.Options.UseFont = True
        Me.optSleeve38.Properties.Caption = "Off Shoulder"
        Me.optSleeve38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve38.Properties.RadioGroupIndex = 1
        Me.optSleeve38.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve38.TabIndex = 35
        Me.optSleeve38.TabStop = False
        Me.optSleeve38.Tag = "38"
        '
        'optSleeve39
        '
        Me.optSleeve39.Location = New System.Drawing.Point(8, 55)
        Me.optSleeve39.Name = "optSleeve39"
        Me.optSleeve39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve39.Properties.Appearance.Options.UseFont = True
        Me.optSleeve39.Properties.Caption = "Binding"
        Me.optSleeve39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve39.Properties.RadioGroupIndex = 1
        Me.optSleeve39.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve39.TabIndex = 18
        Me.optSleeve39.TabStop = False
        Me.optSleeve39.Tag = "39"
        '
        'optSleeve41
        '
        Me.optSleeve41.Location = New System.Drawing.Point(124, 105)
        Me.optSleeve41.Name = "optSleeve41"
        Me.optSleeve41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve41.Properties.Appearance.Options.UseFont = True
        Me.optSleeve41.Properties.Caption = "Ruched"
        Me.optSleeve41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve41.Properties.RadioGroupIndex = 1
        Me.optSleeve41.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve41.TabIndex = 36
        Me.optSleeve41.TabStop = False
        Me.optSleeve41.Tag = "41"
        '
        'optSleeve40
        '
        Me.optSleeve40.Location = New System.Drawing.Point(124, 430)
        Me.optSleeve40.Name = "optSleeve40"
        Me.optSleeve40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve40.Properties.Appearance.Options.UseFont = True
        Me.optSleeve40.Properties.Caption = "Draped"
        Me.optSleeve40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve40.Properties.RadioGroupIndex = 1
        Me.optSleeve40.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve40.TabIndex = 34
        Me.optSleeve40.TabStop = False
        Me.optSleeve40.Tag = "40"
        '
        'optSleeve35
        '
        Me.optSleeve35.Location = New System.Drawing.Point(124, 55)
        Me.optSleeve35.Name = "optSleeve35"
        Me.optSleeve35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve35.Properties.Appearance.Options.UseFont = True
        Me.optSleeve35.Properties.Caption = "Juliet Pointed"
        Me.optSleeve35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve35.Properties.RadioGroupIndex = 1
        Me.optSleeve35.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve35.TabIndex = 34
        Me.optSleeve35.TabStop = False
        Me.optSleeve35.Tag = "35"
        '
        'optSleeve29
        '
        Me.optSleeve29.Location = New System.Drawing.Point(124, 5)
        Me.optSleeve29.Name = "optSleeve29"
        Me.optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve29.Properties.Appearance.Options.UseFont = True
        Me.optSleeve29.Properties.Caption = "Flange"
        Me.optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve29.Properties.RadioGroupIndex = 1
        Me.optSleeve29.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve29.TabIndex = 33
        Me.optSleeve29.TabStop = False
        Me.optSleeve29.Tag = "29"
        '
        'optSleeve30
        '
        Me.optSleeve30.Location = New System.Drawing.Point(124, 305)
        Me.optSleeve30.Name = "optSleeve30"
        Me.optSleeve30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve30.Properties.Appearance.Options.UseFont = True
        Me.optSleeve30.Properties.Caption = "Fit/Flare"
        Me.optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve30.Properties.RadioGroupIndex = 1
        Me.optSleeve30.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve30.TabIndex = 31
        Me.optSleeve30.TabStop = False
        Me.optSleeve30.Tag = "30"
        '
        'optSleeve37
        '
        Me.optSleeve37.Location = New System.Drawing.Point(124, 405)
        Me.optSleeve37.Name = "optSleeve37"
        Me.optSleeve37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve37.Properties.Appearance.Options.UseFont = True
        Me.optSleeve37.Properties.Caption = "Short Flange"
        Me.optSleeve37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve37.Properties.RadioGroupIndex = 1
        Me.optSleeve37.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve37.TabIndex = 30
        Me.optSleeve37.TabStop = False
        Me.optSleeve37.Tag = "37"
        '
        'optSleeve36
        '
        Me.optSleeve36.Location = New System.Drawing.Point(8, 505)
        Me.optSleeve36.Name = "optSleeve36"
        Me.optSleeve36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve36.Properties.Appearance.Options.UseFont = True
        Me.optSleeve36.Properties.Caption = "Slit"
        Me.optSleeve36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve36.Properties.RadioGroupIndex = 1
        Me.optSleeve36.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve36.TabIndex = 32
        Me.optSleeve36.TabStop = False
        Me.optSleeve36.Tag = "36"
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(8, 480)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(124, 380)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Flared Gored"
        Me.optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve34.TabIndex = 28
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        '
        'optSleeve33
        '
        Me.optSleeve33.Location = New System.Drawing.Point(124, 355)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve33.Properties.Appearance.Options.UseFont = True
        Me.optSleeve33.Properties.Caption = "3-Pc Curved"
        Me.optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve33.TabIndex = 27
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "33"
        '
        'optSleeve32
        '
        Me.optSleeve32.Location = New System.Drawing.Point(124, 330)
        Me.optSleeve32.Name = "optSleeve32"
        Me.optSleeve32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve32.Properties.Appearance.Options.UseFont = True
        Me.optSleeve32.Properties.Caption = "2-Pc Curved"
        Me.optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve32.Properties.RadioGroupIndex = 1
        Me.optSleeve32.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve32.TabIndex = 26
        Me.optSleeve32.TabStop = False
        Me.optSleeve32.Tag = "32"
        '
        'optSleeve19
        '
        Me.optSleeve19.Location = New System.Drawing.Point(124, 255)
        Me.optSleeve19.Name = "optSleeve19"
        Me.optSleeve19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve19.Properties.Appearance.Options.UseFont = True
        Me.optSleeve19.Properties.Caption = "Lantern"
        Me.optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve19.Properties.RadioGroupIndex = 1
        Me.optSleeve19.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve19.TabIndex = 24
        Me.optSleeve19.TabStop = False
        Me.optSleeve19.Tag = "19"
        '
        'optSleeve18
        '
        Me.optSleeve18.Location = New System.Drawing.Point(124, 230)
        Me.optSleeve18.Name = "optSleeve18"
        Me.optSleeve18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve18.Properties.Appearance.Options.UseFont = True
        Me.optSleeve18.Properties.Caption = "Leg O Mutton"
        Me.optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve18.Properties.RadioGroupIndex = 1
        Me.optSleeve18.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve18.TabIndex = 23
        Me.optSleeve18.TabStop = False
        Me.optSleeve18.Tag = "18"
        '
        'optSleeve17
        '
        Me.optSleeve17.Location = New System.Drawing.Point(124, 205)
        Me.optSleeve17.Name = "optSleeve17"
        Me.optSleeve17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve17.Properties.Appearance.Options.UseFont = True
        Me.optSleeve17.Properties.Caption = "Overarm Seam"
        Me.optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve17.Properties.RadioGroupIndex = 1
        Me.optSleeve17.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve17.TabIndex = 22
        Me.optSleeve17.TabStop = False
        Me.optSleeve17.Tag = "17"
        '
        'optSleeve25
        '
        Me.optSleeve25.Location = New System.Drawing.Point(124, 280)
        Me.optSleeve25.Name = "optSleeve25"
        Me.optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve25.Properties.Appearance.Options.UseFont = True
        Me.optSleeve25.Properties.Caption = "Ruffle"
        Me.optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve25.Properties.RadioGroupIndex = 1
        Me.optSleeve25.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve25.TabIndex = 19
        Me.optSleeve25.TabStop = False
        Me.optSleeve25.Tag = "25"
        '
        'optSleeve47
        '
        Me.optSleeve47.Location = New System.Drawing.Point(124, 180)
        Me.optSleeve47.Name = "optSleeve47"
        Me.optSleeve47.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve47.Properties.Appearance.Options.UseFont = True
        Me.optSleeve47.Properties.Caption = "Mock Two Piece"
        Me.optSleeve47.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve47.Properties.RadioGroupIndex = 1
        Me.optSleeve47.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve47.TabIndex = 18
        Me.optSleeve47.TabStop = False
        Me.optSleeve47.Tag = "47"
        '
        'optSleeve46
        '
        Me.optSleeve46.Location = New System.Drawing.Point(124, 155)
        Me.optSleeve46.Name = "optSleeve46"
        Me.optSleeve46.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve46.Properties.Appearance.Options.UseFont = True
        Me.optSleeve46.Properties.Caption = "Shaped Two Pc"
        Me.optSleeve46.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve46.Properties.RadioGroupIndex = 1
        Me.optSleeve46.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve46.TabIndex = 18
        Me.optSleeve46.TabStop = False
        Me.optSleeve46.Tag = "46"
        '
        'optSleeve16
        '
        Me.optSleeve16.Location = New System.Drawing.Point(124, 130)
        Me.optSleeve16.Name = "optSleeve16"
        Me.optSleeve16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve16.Properties.Appearance.Options.UseFont = True
        Me.optSleeve16.Properties.Caption = "Two Piece"
        Me.optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve16.Properties.RadioGroupIndex = 1
        Me.optSleeve16.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve16.TabIndex = 18
        Me.optSleeve16.TabStop = False
        Me.optSleeve16.Tag = "16"
        '
        'optSleeve15
        '
        Me.optSleeve15.Location = New System.Drawing.Point(124, 80)
        Me.optSleeve15.Name = "optSleeve15"
        Me.optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve15.Properties.Appearance.Options.UseFont = True
        Me.optSleeve15.Properties.Caption = "Shirred"
        Me.optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve15.Properties.RadioGroupIndex = 1
        Me.optSleeve15.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve15.TabIndex = 17
        Me.optSleeve15.TabStop = False
        Me.optSleeve15.Tag = "15"
        '
        'optSleeve11
        '
        Me.optSleeve11.Location = New System.Drawing.Point(8, 405)
        Me.optSleeve11.Name = "optSleeve11"
        Me.optSleeve11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve11.Properties.Appearance.Options.UseFont = True
        Me.optSleeve11.Properties.Caption = "Pleated"
        Me.optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve11.Properties.RadioGroupIndex = 1
        Me.optSleeve11.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve11.TabIndex = 16
        Me.optSleeve11.TabStop = False
        Me.optSleeve11.Tag = "11"
        '
        'optSleeve10
        '
        Me.optSleeve10.Location = New System.Drawing.Point(8, 380)
        Me.optSleeve10.Name = "optSleeve10"
        Me.optSleeve10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve10.Properties.Appearance.Options.UseFont = True
        Me.optSleeve10.Properties.Caption = "Cowl"
        Me.optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve10.Properties.RadioGroupIndex = 1
        Me.optSleeve10.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve10.TabIndex = 15
        Me.optSleeve10.TabStop = False
        Me.optSleeve10.Tag = "10"
        '
        'optSleeve9
        '
        Me.optSleeve9.Location = New System.Drawing.Point(8, 355)
        Me.optSleeve9.Name = "optSleeve9"
        Me.optSleeve9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve9.Properties.Appearance.Options.UseFont = True
        Me.optSleeve9.Properties.Caption = "Darted Split"
        Me.optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve9.Properties.RadioGroupIndex = 1
        Me.optSleeve9.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve9.TabIndex = 14
        Me.optSleeve9.TabStop = False
        Me.optSleeve9.Tag = "9"
        '
        'optSleeve14
        '
        Me.optSleeve14.Location = New System.Drawing.Point(124, 30)
        Me.optSleeve14.Name = "optSleeve14"
        Me.optSleeve14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve14.Properties.Appearance.Options.UseFont = True
        Me.optSleeve14.Properties.Caption = "Juliet"
        Me.optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve14.Properties.RadioGroupIndex = 1
        Me.optSleeve14.Size = New System.Drawing.Size(120, 19)
        Me.optSleeve14.TabIndex = 13
        Me.optSleeve14.TabStop = False
        Me.optSleeve14.Tag = "14"
        '
        'optSleeve13
        '
        Me.optSleeve13.Location = New System.Drawing.Point(8, 455)
        Me.optSleeve13.Name = "optSleeve13"
        Me.optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve13.Properties.Appearance.Options.UseFont = True
        Me.optSleeve13.Properties.Caption = "Offset Circle"
        Me.optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve13.Properties.RadioGroupIndex = 1
        Me.optSleeve13.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve13.TabIndex = 12
        Me.optSleeve13.TabStop = False
        Me.optSleeve13.Tag = "13"
        '
        'optSleeve12
        '
        Me.optSleeve12.Location = New System.Drawing.Point(8, 430)
        Me.optSleeve12.Name = "optSleeve12"
        Me.optSleeve12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve12.Properties.Appearance.Options.UseFont = True
        Me.optSleeve12.Properties.Caption = "Circle"
        Me.optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve12.Properties.RadioGroupIndex = 1
        Me.optSleeve12.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve12.TabIndex = 11
        Me.optSleeve12.TabStop = False
        Me.optSleeve12.Tag = "12"
        '
        'optSleeve8
        '
        Me.optSleeve8.Location = New System.Drawing.Point(8, 330)
        Me.optSleeve8.Name = "optSleeve8"
        Me.optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve8.Properties.Appearance.Options.UseFont = True
        Me.optSleeve8.Properties.Caption = "Puff"
        Me.optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve8.Properties.RadioGroupIndex = 1
        Me.optSleeve8.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve8.TabIndex = 10
        Me.optSleeve8.TabStop = False
        Me.optSleeve8.Tag = "8"
        '
        'optSleeve31
        '
        Me.optSleeve31.Location = New System.Drawing.Point(8, 280)
        Me.optSleeve31.Name = "optSleeve31"
        Me.optSleeve31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve31.Properties.Appearance.Options.UseFont = True
        Me.optSleeve31.Properties.Caption = "Short Cap"
        Me.optSleeve31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve31.Properties.RadioGroupIndex = 1
        Me.optSleeve31.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve31.TabIndex = 9
        Me.optSleeve31.TabStop = False
        Me.optSleeve31.Tag = "31"
        '
        'optSleeve26
        '
        Me.optSleeve26.Location = New System.Drawing.Point(8, 180)
        Me.optSleeve26.Name = "optSleeve26"
        Me.optSleeve26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve26.Properties.Appearance.Options.UseFont = True
        Me.optSleeve26.Properties.Caption = "Bishop"
        Me.optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve26.Properties.RadioGroupIndex = 1
        Me.optSleeve26.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve26.TabIndex = 8
        Me.optSleeve26.TabStop = False
        Me.optSleeve26.Tag = "26"
        '
        'optSleeve5
        '
        Me.optSleeve5.Location = New System.Drawing.Point(8, 155)
        Me.optSleeve5.Name = "optSleeve5"
        Me.optSleeve5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve5.Properties.Appearance.Options.UseFont = True
        Me.optSleeve5.Properties.Caption = "Bell"
        Me.optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve5.Properties.RadioGroupIndex = 1
        Me.optSleeve5.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve5.TabIndex = 7
        Me.optSleeve5.TabStop = False
        Me.optSleeve5.Tag = "5"
        '
        'optSleeve4
        '
        Me.optSleeve4.Location = New System.Drawing.Point(8, 130)
        Me.optSleeve4.Name = "optSleeve4"
        Me.optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve4.Properties.Appearance.Options.UseFont = True
        Me.optSleeve4.Properties.Caption = "Petal"
        Me.optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve4.Properties.RadioGroupIndex = 1
        Me.optSleeve4.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve4.TabIndex = 6
        Me.optSleeve4.TabStop = False
        Me.optSleeve4.Tag = "4"
        '
        'optSleeve27
        '
        Me.optSleeve27.Location = New System.Drawing.Point(8, 255)
        Me.optSleeve27.Name = "optSleeve27"
        Me.optSleeve27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve27.Properties.Appearance.Options.UseFont = True
        Me.optSleeve27.Properties.Caption = "Cut On Cap"
        Me.optSleeve27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve27.Properties.RadioGroupIndex = 1
        Me.optSleeve27.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve27.TabIndex = 5
        Me.optSleeve27.TabStop = False
        Me.optSleeve27.Tag = "27"
        '
        'optSleeve7
        '
        Me.optSleeve7.Location = New System.Drawing.Point(8, 230)
        Me.optSleeve7.Name = "optSleeve7"
        Me.optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve7.Properties.Appearance.Options.UseFont = True
        Me.optSleeve7.Properties.Caption = "Full Cap"
        Me.optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve7.Properties.RadioGroupIndex = 1
        Me.optSleeve7.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve7.TabIndex = 4
        Me.optSleeve7.TabStop = False
        Me.optSleeve7.Tag = "7"
        '
        'optSleeve6
        '
        Me.optSleeve6.Location = New System.Drawing.Point(8, 205)
        Me.optSleeve6.Name = "optSleeve6"
        Me.optSleeve6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve6.Properties.Appearance.Options.UseFont = True
        Me.optSleeve6.Properties.Caption = "Split"
        Me.optSleeve6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve6.Properties.RadioGroupIndex = 1
        Me.optSleeve6.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve6.TabIndex = 3
        Me.optSleeve6.TabStop = False
        Me.optSleeve6.Tag = "6"
        '
        'optSleeve3
        '
        Me.optSleeve3.Location = New System.Drawing.Point(8, 105)
        Me.optSleeve3.Name = "optSleeve3"
        Me.optSleeve3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve3.Properties.Appearance.Options.UseFont = True
        Me.optSleeve3.Properties.Caption = "Darted Cap"
        Me.optSleeve3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve3.Properties.RadioGroupIndex = 1
        Me.optSleeve3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve3.TabIndex = 2
        Me.optSleeve3.TabStop = False
        Me.optSleeve3.Tag = "3"
        '
        'optSleeve2
        '
        Me.optSleeve2.Location = New System.Drawing.Point(8, 80)
        Me.optSleeve2.Name = "optSleeve2"
        Me.optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve2.Properties.Appearance.Options.UseFont = True
        Me.optSleeve2.Properties.Caption = "Set In"
        Me.optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve2.Properties.RadioGroupIndex = 1
        Me.optSleeve2.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve2.TabIndex = 1
        Me.optSleeve2.TabStop = False
        Me.optSleeve2.Tag = "2"
        '
        'optSleeve0
        '
        Me.optSleeve0.EditValue = True
        Me.optSleeve0.Location = New System.Drawing.Point(8, 5)
        Me.optSleeve0.Name = "optSleeve0"
        Me.optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve0.Properties.Appearance.Options.UseFont = True
        Me.optSleeve0.Properties.Caption = "No Sleeve"
        Me.optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve0.Properties.RadioGroupIndex = 1
        Me.optSleeve0.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve0.TabIndex = 0
        Me.optSleeve0.Tag = "0"
        '
        'optSleeve1
        '
        Me.optSleeve1.Location = New System.Drawing.Point(8, 30)
        Me.optSleeve1.Name = "optSleeve1"
        Me.optSleeve1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve1.Properties.Appearance.Options.UseFont = True
        Me.optSleeve1.Properties.Caption = "Facing"
        Me.optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve1.Properties.RadioGroupIndex = 1
        Me.optSleeve1.Size = New System.Drawing.Size(95, 19)
        Me.optSleeve1.TabIndex = 0
        Me.optSleeve1.TabStop = False
        Me.optSleeve1.Tag = "1"
        '
        'grpSlvSettings
        '
        Me.grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvSettings.Appearance.Options.UseBackColor = True
        Me.grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvSettings.AppearanceCaption.Options.UseFont = True
        Me.grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        Me.grpSlvSettings.Location = New System.Drawing.Point(561, 14)
        Me.grpSlvSettings.Name = "grpSlvSettings"
        Me.grpSlvSettings.Size = New System.Drawing.Size(175, 220)
        Me.grpSlvSettings.TabIndex = 23
        Me.grpSlvSettings.Text = "Settings"
        '
        'XtraScrollableControl24
        '
        Me.XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl24.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleevePleatWidth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveFlare)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbowCir)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbowDepth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemWidth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHem)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveLength)
        Me.XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl24.Name = "XtraScrollableControl24"
        Me.XtraScrollableControl24.Size = New System.Drawing.Size(171, 196)
        Me.XtraScrollableControl24.TabIndex = 0
        '
        'cmbSleevePleatWidth
        '
        Me.cmbSleevePleatWidth.Enabled = False
        Me.cmbSleevePleatWidth.Location = New System.Drawing.Point(99, 163)
        Me.cmbSleevePleatWidth.Name = "cmbSleevePleatWidth"
        Me.cmbSleevePleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleevePleatWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleevePleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleevePleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleevePleatWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleevePleatWidth.TabIndex = 35
        '
        'cmbSleeveFlare
        '
        Me.cmbSleeveFlare.Enabled = False
        Me.cmbSleeveFlare.Location = New System.Drawing.Point(99, 138)
        Me.cmbSleeveFlare.Name = "cmbSleeveFlare"
        Me.cmbSleeveFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveFlare.TabIndex = 34
        '
        'cmbSleeveElbowCir
        '
        Me.cmbSleeveElbowCir.Enabled = False
        Me.cmbSleeveElbowCir.Location = New System.Drawing.Point(99, 113)
        Me.cmbSleeveElbowCir.Name = "cmbSleeveElbowCir"
        Me.cmbSleeveElbowCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbowCir.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbowCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveElbowCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveElbowCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveElbowCir.TabIndex = 33
        '
        'cmbSleeveElbowDepth
        '
        Me.cmbSleeveElbowDepth.Enabled = False
    End Sub

End Class
