Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        grpSlvRaglan.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSlvRaglan.AppearanceCaption.Options.UseFont = True
        grpSlvRaglan.Controls.Add(XtraScrollableControl20)
        grpSlvRaglan.Location = New Point(16, 609)
        grpSlvRaglan.Name = "grpSlvRaglan"
        grpSlvRaglan.Size = New Size(125, 117)
        grpSlvRaglan.TabIndex = 27
        grpSlvRaglan.Text = "Raglan Style"
        XtraScrollableControl20.Appearance.BackColor = Color.White
        XtraScrollableControl20.Appearance.Options.UseBackColor = True
        XtraScrollableControl20.Controls.Add(optRaglan3)
        XtraScrollableControl20.Controls.Add(optRaglan2)
        XtraScrollableControl20.Controls.Add(optRaglan1)
        XtraScrollableControl20.Dock = DockStyle.Fill
        XtraScrollableControl20.Location = New Point(2, 22)
        XtraScrollableControl20.Name = "XtraScrollableControl20"
        XtraScrollableControl20.Size = New Size(121, 93)
        XtraScrollableControl20.TabIndex = 0
        optRaglan3.Enabled = False
        optRaglan3.Location = New Point(10, 58)
        optRaglan3.Name = "optRaglan3"
        optRaglan3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optRaglan3.Properties.Appearance.Options.UseFont = True
        optRaglan3.Properties.Caption = "No Dart"
        optRaglan3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan3.Properties.RadioGroupIndex = 1
        optRaglan3.Size = New Size(105, 19)
        optRaglan3.TabIndex = 2
        optRaglan3.TabStop = False
        optRaglan3.Tag = "3"
        optRaglan2.Enabled = False
        optRaglan2.Location = New Point(10, 33)
        optRaglan2.Name = "optRaglan2"
        optRaglan2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optRaglan2.Properties.Appearance.Options.UseFont = True
        optRaglan2.Properties.Caption = "Two Piece"
        optRaglan2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan2.Properties.RadioGroupIndex = 1
        optRaglan2.Size = New Size(105, 19)
        optRaglan2.TabIndex = 1
        optRaglan2.TabStop = False
        optRaglan2.Tag = "2"
        optRaglan1.EditValue = True
        optRaglan1.Enabled = False
        optRaglan1.Location = New Point(10, 8)
        optRaglan1.Name = "optRaglan1"
        optRaglan1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optRaglan1.Properties.Appearance.Options.UseFont = True
        optRaglan1.Properties.Caption = "One Piece"
        optRaglan1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optRaglan1.Properties.RadioGroupIndex = 1
        optRaglan1.Size = New Size(105, 19)
        optRaglan1.TabIndex = 0
        optRaglan1.Tag = "1"
        grpSlvLength.Appearance.BackColor = Color.White
        grpSlvLength.Appearance.Options.UseBackColor = True
        grpSlvLength.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSlvLength.AppearanceCaption.Options.UseFont = True
        grpSlvLength.Controls.Add(XtraScrollableControl19)
        grpSlvLength.Location = New Point(285, 509)
        grpSlvLength.Name = "grpSlvLength"
        grpSlvLength.Size = New Size(116, 183)
        grpSlvLength.TabIndex = 26
        grpSlvLength.Text = "Length"
        XtraScrollableControl19.Appearance.BackColor = Color.White
        XtraScrollableControl19.Appearance.Options.UseBackColor = True
        XtraScrollableControl19.Controls.Add(chkDetachable)
        XtraScrollableControl19.Controls.Add(LabelControl2)
        XtraScrollableControl19.Controls.Add(optSlvLength4)
        XtraScrollableControl19.Controls.Add(optSlvLength3)
        XtraScrollableControl19.Controls.Add(optSlvLength2)
        XtraScrollableControl19.Controls.Add(optSlvLength1)
        XtraScrollableControl19.Dock = DockStyle.Fill
        XtraScrollableControl19.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl19.Location = New Point(2, 22)
        XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl19.Name = "XtraScrollableControl19"
        XtraScrollableControl19.Size = New Size(112, 159)
        XtraScrollableControl19.TabIndex = 0
        chkDetachable.Enabled = False
        chkDetachable.Location = New Point(8, 128)
        chkDetachable.Name = "chkDetachable"
        chkDetachable.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkDetachable.Properties.Appearance.Options.UseFont = True
        chkDetachable.Properties.Caption = "Convertible"
        chkDetachable.Size = New Size(98, 19)
        chkDetachable.TabIndex = 24
        LabelControl2.Appearance.BackColor = Color.Gainsboro
        LabelControl2.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New Point(10, 115)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(87, 2)
        LabelControl2.TabIndex = 22
        optSlvLength4.EditValue = True
        optSlvLength4.Enabled = False
        optSlvLength4.Location = New Point(5, 83)
        optSlvLength4.Name = "optSlvLength4"
        optSlvLength4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSlvLength4.Properties.Appearance.Options.UseFont = True
        optSlvLength4.Properties.Caption = "Wrist"
        optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength4.Properties.RadioGroupIndex = 1
        optSlvLength4.Size = New Size(90, 19)
        optSlvLength4.TabIndex = 6
        optSlvLength4.Tag = "4"
        optSlvLength3.Enabled = False
        optSlvLength3.Location = New Point(5, 58)
        optSlvLength3.Name = "optSlvLength3"
        optSlvLength3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSlvLength3.Properties.Appearance.Options.UseFont = True
        optSlvLength3.Properties.Caption = "Three Qtr"
        optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength3.Properties.RadioGroupIndex = 1
        optSlvLength3.Size = New Size(90, 19)
        optSlvLength3.TabIndex = 2
        optSlvLength3.TabStop = False
        optSlvLength3.Tag = "3"
        optSlvLength2.Enabled = False
        optSlvLength2.Location = New Point(5, 33)
        optSlvLength2.Name = "optSlvLength2"
        optSlvLength2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSlvLength2.Properties.Appearance.Options.UseFont = True
        optSlvLength2.Properties.Caption = "Elbow"
        optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength2.Properties.RadioGroupIndex = 1
        optSlvLength2.Size = New Size(90, 19)
        optSlvLength2.TabIndex = 1
        optSlvLength2.TabStop = False
        optSlvLength2.Tag = "2"
        optSlvLength1.Enabled = False
        optSlvLength1.Location = New Point(5, 8)
        optSlvLength1.Name = "optSlvLength1"
        optSlvLength1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSlvLength1.Properties.Appearance.Options.UseFont = True
        optSlvLength1.Properties.Caption = "Short"
        optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSlvLength1.Properties.RadioGroupIndex = 1
        optSlvLength1.Size = New Size(90, 19)
        optSlvLength1.TabIndex = 0
        optSlvLength1.TabStop = False
        optSlvLength1.Tag = "1"
        grpSleeve.Appearance.BackColor = Color.White
        grpSleeve.Appearance.Options.UseBackColor = True
        grpSleeve.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpSleeve.AppearanceCaption.Options.UseFont = True
        grpSleeve.Controls.Add(XtraScrollableControl10)
        grpSleeve.Location = New Point(16, 14)
        grpSleeve.Name = "grpSleeve"
        grpSleeve.Size = New Size(259, 589)
        grpSleeve.TabIndex = 25
        grpSleeve.Text = "Sleeve Style"
        XtraScrollableControl10.Appearance.BackColor = Color.White
        XtraScrollableControl10.Appearance.Options.UseBackColor = True
        XtraScrollableControl10.Controls.Add(optSleeve45)
        XtraScrollableControl10.Controls.Add(optSleeve43)
        XtraScrollableControl10.Controls.Add(optSleeve42)
        XtraScrollableControl10.Controls.Add(optSleeve44)
        XtraScrollableControl10.Controls.Add(optSleeve20)
        XtraScrollableControl10.Controls.Add(LabelControl1)
        XtraScrollableControl10.Controls.Add(optSleeve38)
        XtraScrollableControl10.Controls.Add(optSleeve39)
        XtraScrollableControl10.Controls.Add(optSleeve41)
        XtraScrollableControl10.Controls.Add(optSleeve40)
        XtraScrollableControl10.Controls.Add(optSleeve35)
        XtraScrollableControl10.Controls.Add(optSleeve29)
        XtraScrollableControl10.Controls.Add(optSleeve30)
        XtraScrollableControl10.Controls.Add(optSleeve37)
        XtraScrollableControl10.Controls.Add(optSleeve36)
        XtraScrollableControl10.Controls.Add(optSleeve28)
        XtraScrollableControl10.Controls.Add(optSleeve34)
        XtraScrollableControl10.Controls.Add(optSleeve33)
        XtraScrollableControl10.Controls.Add(optSleeve32)
        XtraScrollableControl10.Controls.Add(optSleeve19)
        XtraScrollableControl10.Controls.Add(optSleeve18)
        XtraScrollableControl10.Controls.Add(optSleeve17)
        XtraScrollableControl10.Controls.Add(optSleeve25)
        XtraScrollableControl10.Controls.Add(optSleeve47)
        XtraScrollableControl10.Controls.Add(optSleeve46)
        XtraScrollableControl10.Controls.Add(optSleeve16)
        XtraScrollableControl10.Controls.Add(optSleeve15)
        XtraScrollableControl10.Controls.Add(optSleeve11)
        XtraScrollableControl10.Controls.Add(optSleeve10)
        XtraScrollableControl10.Controls.Add(optSleeve9)
        XtraScrollableControl10.Controls.Add(optSleeve14)
        XtraScrollableControl10.Controls.Add(optSleeve13)
        XtraScrollableControl10.Controls.Add(optSleeve12)
        XtraScrollableControl10.Controls.Add(optSleeve8)
        XtraScrollableControl10.Controls.Add(optSleeve31)
        XtraScrollableControl10.Controls.Add(optSleeve26)
        XtraScrollableControl10.Controls.Add(optSleeve5)
        XtraScrollableControl10.Controls.Add(optSleeve4)
        XtraScrollableControl10.Controls.Add(optSleeve27)
        XtraScrollableControl10.Controls.Add(optSleeve7)
        XtraScrollableControl10.Controls.Add(optSleeve6)
        XtraScrollableControl10.Controls.Add(optSleeve3)
        XtraScrollableControl10.Controls.Add(optSleeve2)
        XtraScrollableControl10.Controls.Add(optSleeve0)
        XtraScrollableControl10.Controls.Add(optSleeve1)
        XtraScrollableControl10.Dock = DockStyle.Fill
        XtraScrollableControl10.Location = New Point(2, 22)
        XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl10.Name = "XtraScrollableControl10"
        XtraScrollableControl10.Size = New Size(255, 565)
        XtraScrollableControl10.TabIndex = 0
        optSleeve45.Location = New Point(8, 530)
        optSleeve45.Name = "optSleeve45"
        optSleeve45.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve45.Properties.Appearance.Options.UseFont = True
        optSleeve45.Properties.Caption = "Cape"
        optSleeve45.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve45.Properties.RadioGroupIndex = 1
        optSleeve45.Size = New Size(95, 19)
        optSleeve45.TabIndex = 33
        optSleeve45.TabStop = False
        optSleeve45.Tag = "45"
        optSleeve43.Location = New Point(8, 305)
        optSleeve43.Name = "optSleeve43"
        optSleeve43.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve43.Properties.Appearance.Options.UseFont = True
        optSleeve43.Properties.Caption = "Puffed Cap"
        optSleeve43.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve43.Properties.RadioGroupIndex = 1
        optSleeve43.Size = New Size(95, 19)
        optSleeve43.TabIndex = 44
        optSleeve43.TabStop = False
        optSleeve43.Tag = "43"
        optSleeve42.Location = New Point(124, 480)
        optSleeve42.Name = "optSleeve42"
        optSleeve42.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve42.Properties.Appearance.Options.UseFont = True
        optSleeve42.Properties.Caption = "Full Off Shoulder"
        optSleeve42.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve42.Properties.RadioGroupIndex = 1
        optSleeve42.Size = New Size(120, 19)
        optSleeve42.TabIndex = 44
        optSleeve42.TabStop = False
        optSleeve42.Tag = "42"
        optSleeve44.Location = New Point(124, 505)
        optSleeve44.Name = "optSleeve44"
        optSleeve44.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve44.Properties.Appearance.Options.UseFont = True
        optSleeve44.Properties.Caption = "Center Placket"
        optSleeve44.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve44.Properties.RadioGroupIndex = 1
        optSleeve44.Size = New Size(120, 19)
        optSleeve44.TabIndex = 20
        optSleeve44.TabStop = False
        optSleeve44.Tag = "44"
        optSleeve20.Location = New Point(124, 530)
        optSleeve20.Name = "optSleeve20"
        optSleeve20.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve20.Properties.Appearance.Options.UseFont = True
        optSleeve20.Properties.Caption = "Oversized"
        optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve20.Properties.RadioGroupIndex = 1
        optSleeve20.Size = New Size(120, 19)
        optSleeve20.TabIndex = 20
        optSleeve20.TabStop = False
        optSleeve20.Tag = "20"
        LabelControl1.Appearance.BackColor = Color.Gainsboro
        LabelControl1.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Location = New Point(107, 16)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(2, 525)
        LabelControl1.TabIndex = 43
        optSleeve38.Location = New Point(124, 455)
        optSleeve38.Name = "optSleeve38"
        optSleeve38.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve38.Properties.Appearance.Options.UseFont = True
        optSleeve38.Properties.Caption = "Off Shoulder"
        optSleeve38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve38.Properties.RadioGroupIndex = 1
        optSleeve38.Size = New Size(120, 19)
        optSleeve38.TabIndex = 35
        optSleeve38.TabStop = False
        optSleeve38.Tag = "38"
        optSleeve39.Location = New Point(8, 55)
        optSleeve39.Name = "optSleeve39"
        optSleeve39.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve39.Properties.Appearance.Options.UseFont = True
        optSleeve39.Properties.Caption = "Binding"
        optSleeve39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve39.Properties.RadioGroupIndex = 1
        optSleeve39.Size = New Size(95, 19)
        optSleeve39.TabIndex = 18
        optSleeve39.TabStop = False
        optSleeve39.Tag = "39"
        optSleeve41.Location = New Point(124, 105)
        optSleeve41.Name = "optSleeve41"
        optSleeve41.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve41.Properties.Appearance.Options.UseFont = True
        optSleeve41.Properties.Caption = "Ruched"
        optSleeve41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve41.Properties.RadioGroupIndex = 1
        optSleeve41.Size = New Size(120, 19)
        optSleeve41.TabIndex = 36
        optSleeve41.TabStop = False
        optSleeve41.Tag = "41"
        optSleeve40.Location = New Point(124, 430)
        optSleeve40.Name = "optSleeve40"
        optSleeve40.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve40.Properties.Appearance.Options.UseFont = True
        optSleeve40.Properties.Caption = "Draped"
        optSleeve40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve40.Properties.RadioGroupIndex = 1
        optSleeve40.Size = New Size(120, 19)
        optSleeve40.TabIndex = 34
        optSleeve40.TabStop = False
        optSleeve40.Tag = "40"
        optSleeve35.Location = New Point(124, 55)
        optSleeve35.Name = "optSleeve35"
        optSleeve35.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve35.Properties.Appearance.Options.UseFont = True
        optSleeve35.Properties.Caption = "Juliet Pointed"
        optSleeve35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve35.Properties.RadioGroupIndex = 1
        optSleeve35.Size = New Size(120, 19)
        optSleeve35.TabIndex = 34
        optSleeve35.TabStop = False
        optSleeve35.Tag = "35"
        optSleeve29.Location = New Point(124, 5)
        optSleeve29.Name = "optSleeve29"
        optSleeve29.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve29.Properties.Appearance.Options.UseFont = True
        optSleeve29.Properties.Caption = "Flange"
        optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve29.Properties.RadioGroupIndex = 1
        optSleeve29.Size = New Size(120, 19)
        optSleeve29.TabIndex = 33
        optSleeve29.TabStop = False
        optSleeve29.Tag = "29"
        optSleeve30.Location = New Point(124, 305)
        optSleeve30.Name = "optSleeve30"
        optSleeve30.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve30.Properties.Appearance.Options.UseFont = True
        optSleeve30.Properties.Caption = "Fit/Flare"
        optSleeve30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve30.Properties.RadioGroupIndex = 1
        optSleeve30.Size = New Size(120, 19)
        optSleeve30.TabIndex = 31
        optSleeve30.TabStop = False
        optSleeve30.Tag = "30"
        optSleeve37.Location = New Point(124, 405)
        optSleeve37.Name = "optSleeve37"
        optSleeve37.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve37.Properties.Appearance.Options.UseFont = True
        optSleeve37.Properties.Caption = "Short Flange"
        optSleeve37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve37.Properties.RadioGroupIndex = 1
        optSleeve37.Size = New Size(120, 19)
        optSleeve37.TabIndex = 30
        optSleeve37.TabStop = False
        optSleeve37.Tag = "37"
        optSleeve36.Location = New Point(8, 505)
        optSleeve36.Name = "optSleeve36"
        optSleeve36.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve36.Properties.Appearance.Options.UseFont = True
        optSleeve36.Properties.Caption = "Slit"
        optSleeve36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve36.Properties.RadioGroupIndex = 1
        optSleeve36.Size = New Size(95, 19)
        optSleeve36.TabIndex = 32
        optSleeve36.TabStop = False
        optSleeve36.Tag = "36"
        optSleeve28.Location = New Point(8, 480)
        optSleeve28.Name = "optSleeve28"
        optSleeve28.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve28.Properties.Appearance.Options.UseFont = True
        optSleeve28.Properties.Caption = "Half Circle"
        optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve28.Properties.RadioGroupIndex = 1
        optSleeve28.Size = New Size(95, 19)
        optSleeve28.TabIndex = 32
        optSleeve28.TabStop = False
        optSleeve28.Tag = "28"
        optSleeve34.Location = New Point(124, 380)
        optSleeve34.Name = "optSleeve34"
        optSleeve34.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve34.Properties.Appearance.Options.UseFont = True
        optSleeve34.Properties.Caption = "Flared Gored"
        optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve34.Properties.RadioGroupIndex = 1
        optSleeve34.Size = New Size(120, 19)
        optSleeve34.TabIndex = 28
        optSleeve34.TabStop = False
        optSleeve34.Tag = "34"
        optSleeve33.Location = New Point(124, 355)
        optSleeve33.Name = "optSleeve33"
        optSleeve33.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve33.Properties.Appearance.Options.UseFont = True
        optSleeve33.Properties.Caption = "3-Pc Curved"
        optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve33.Properties.RadioGroupIndex = 1
        optSleeve33.Size = New Size(120, 19)
        optSleeve33.TabIndex = 27
        optSleeve33.TabStop = False
        optSleeve33.Tag = "33"
        optSleeve32.Location = New Point(124, 330)
        optSleeve32.Name = "optSleeve32"
        optSleeve32.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve32.Properties.Appearance.Options.UseFont = True
        optSleeve32.Properties.Caption = "2-Pc Curved"
        optSleeve32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve32.Properties.RadioGroupIndex = 1
        optSleeve32.Size = New Size(120, 19)
        optSleeve32.TabIndex = 26
        optSleeve32.TabStop = False
        optSleeve32.Tag = "32"
        optSleeve19.Location = New Point(124, 255)
        optSleeve19.Name = "optSleeve19"
        optSleeve19.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve19.Properties.Appearance.Options.UseFont = True
        optSleeve19.Properties.Caption = "Lantern"
        optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve19.Properties.RadioGroupIndex = 1
        optSleeve19.Size = New Size(120, 19)
        optSleeve19.TabIndex = 24
        optSleeve19.TabStop = False
        optSleeve19.Tag = "19"
        optSleeve18.Location = New Point(124, 230)
        optSleeve18.Name = "optSleeve18"
        optSleeve18.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve18.Properties.Appearance.Options.UseFont = True
        optSleeve18.Properties.Caption = "Leg O Mutton"
        optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve18.Properties.RadioGroupIndex = 1
        optSleeve18.Size = New Size(120, 19)
        optSleeve18.TabIndex = 23
        optSleeve18.TabStop = False
        optSleeve18.Tag = "18"
        optSleeve17.Location = New Point(124, 205)
        optSleeve17.Name = "optSleeve17"
        optSleeve17.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve17.Properties.Appearance.Options.UseFont = True
        optSleeve17.Properties.Caption = "Overarm Seam"
        optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve17.Properties.RadioGroupIndex = 1
        optSleeve17.Size = New Size(120, 19)
        optSleeve17.TabIndex = 22
        optSleeve17.TabStop = False
        optSleeve17.Tag = "17"
        optSleeve25.Location = New Point(124, 280)
        optSleeve25.Name = "optSleeve25"
        optSleeve25.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve25.Properties.Appearance.Options.UseFont = True
        optSleeve25.Properties.Caption = "Ruffle"
        optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve25.Properties.RadioGroupIndex = 1
        optSleeve25.Size = New Size(120, 19)
        optSleeve25.TabIndex = 19
        optSleeve25.TabStop = False
        optSleeve25.Tag = "25"
        optSleeve47.Location = New Point(124, 180)
        optSleeve47.Name = "optSleeve47"
        optSleeve47.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve47.Properties.Appearance.Options.UseFont = True
        optSleeve47.Properties.Caption = "Mock Two Piece"
        optSleeve47.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve47.Properties.RadioGroupIndex = 1
        optSleeve47.Size = New Size(120, 19)
        optSleeve47.TabIndex = 18
        optSleeve47.TabStop = False
        optSleeve47.Tag = "47"
        optSleeve46.Location = New Point(124, 155)
        optSleeve46.Name = "optSleeve46"
        optSleeve46.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve46.Properties.Appearance.Options.UseFont = True
        optSleeve46.Properties.Caption = "Shaped Two Pc"
        optSleeve46.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve46.Properties.RadioGroupIndex = 1
        optSleeve46.Size = New Size(120, 19)
        optSleeve46.TabIndex = 18
        optSleeve46.TabStop = False
        optSleeve46.Tag = "46"
        optSleeve16.Location = New Point(124, 130)
        optSleeve16.Name = "optSleeve16"
        optSleeve16.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve16.Properties.Appearance.Options.UseFont = True
        optSleeve16.Properties.Caption = "Two Piece"
        optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve16.Properties.RadioGroupIndex = 1
        optSleeve16.Size = New Size(120, 19)
        optSleeve16.TabIndex = 18
        optSleeve16.TabStop = False
        optSleeve16.Tag = "16"
        optSleeve15.Location = New Point(124, 80)
        optSleeve15.Name = "optSleeve15"
        optSleeve15.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve15.Properties.Appearance.Options.UseFont = True
        optSleeve15.Properties.Caption = "Shirred"
        optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve15.Properties.RadioGroupIndex = 1
        optSleeve15.Size = New Size(120, 19)
        optSleeve15.TabIndex = 17
        optSleeve15.TabStop = False
        optSleeve15.Tag = "15"
        optSleeve11.Location = New Point(8, 405)
        optSleeve11.Name = "optSleeve11"
        optSleeve11.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve11.Properties.Appearance.Options.UseFont = True
        optSleeve11.Properties.Caption = "Pleated"
        optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve11.Properties.RadioGroupIndex = 1
        optSleeve11.Size = New Size(95, 19)
        optSleeve11.TabIndex = 16
        optSleeve11.TabStop = False
        optSleeve11.Tag = "11"
        optSleeve10.Location = New Point(8, 380)
        optSleeve10.Name = "optSleeve10"
        optSleeve10.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve10.Properties.Appearance.Options.UseFont = True
        optSleeve10.Properties.Caption = "Cowl"
        optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve10.Properties.RadioGroupIndex = 1
        optSleeve10.Size = New Size(95, 19)
        optSleeve10.TabIndex = 15
        optSleeve10.TabStop = False
        optSleeve10.Tag = "10"
        optSleeve9.Location = New Point(8, 355)
        optSleeve9.Name = "optSleeve9"
        optSleeve9.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve9.Properties.Appearance.Options.UseFont = True
        optSleeve9.Properties.Caption = "Darted Split"
        optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve9.Properties.RadioGroupIndex = 1
        optSleeve9.Size = New Size(95, 19)
        optSleeve9.TabIndex = 14
        optSleeve9.TabStop = False
        optSleeve9.Tag = "9"
        optSleeve14.Location = New Point(124, 30)
        optSleeve14.Name = "optSleeve14"
        optSleeve14.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve14.Properties.Appearance.Options.UseFont = True
        optSleeve14.Properties.Caption = "Juliet"
        optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve14.Properties.RadioGroupIndex = 1
        optSleeve14.Size = New Size(120, 19)
        optSleeve14.TabIndex = 13
        optSleeve14.TabStop = False
        optSleeve14.Tag = "14"
        optSleeve13.Location = New Point(8, 455)
        optSleeve13.Name = "optSleeve13"
        optSleeve13.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve13.Properties.Appearance.Options.UseFont = True
        optSleeve13.Properties.Caption = "Offset Circle"
        optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve13.Properties.RadioGroupIndex = 1
        optSleeve13.Size = New Size(95, 19)
        optSleeve13.TabIndex = 12
        optSleeve13.TabStop = False
        optSleeve13.Tag = "13"
        optSleeve12.Location = New Point(8, 430)
        optSleeve12.Name = "optSleeve12"
        optSleeve12.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve12.Properties.Appearance.Options.UseFont = True
        optSleeve12.Properties.Caption = "Circle"
        optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve12.Properties.RadioGroupIndex = 1
        optSleeve12.Size = New Size(95, 19)
        optSleeve12.TabIndex = 11
        optSleeve12.TabStop = False
        optSleeve12.Tag = "12"
        optSleeve8.Location = New Point(8, 330)
        optSleeve8.Name = "optSleeve8"
        optSleeve8.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve8.Properties.Appearance.Options.UseFont = True
        optSleeve8.Properties.Caption = "Puff"
        optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve8.Properties.RadioGroupIndex = 1
        optSleeve8.Size = New Size(95, 19)
        optSleeve8.TabIndex = 10
        optSleeve8.TabStop = False
        optSleeve8.Tag = "8"
        optSleeve31.Location = New Point(8, 280)
        optSleeve31.Name = "optSleeve31"
        optSleeve31.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve31.Properties.Appearance.Options.UseFont = True
        optSleeve31.Properties.Caption = "Short Cap"
        optSleeve31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve31.Properties.RadioGroupIndex = 1
        optSleeve31.Size = New Size(95, 19)
        optSleeve31.TabIndex = 9
        optSleeve31.TabStop = False
        optSleeve31.Tag = "31"
        optSleeve26.Location = New Point(8, 180)
        optSleeve26.Name = "optSleeve26"
        optSleeve26.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve26.Properties.Appearance.Options.UseFont = True
        optSleeve26.Properties.Caption = "Bishop"
        optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSleeve26.Properties.RadioGroupIndex = 1
        optSleeve26.Size = New Size(95, 19)
        optSleeve26.TabIndex = 8
        optSleeve26.TabStop = False
        optSleeve26.Tag = "26"
        optSleeve5.Location = New Point(8, 155)
        optSleeve5.Name = "optSleeve5"
        optSleeve5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        optSleeve5.Properties.Appearance.Options.UseFont = True
        optSleeve5.Properties.Caption = "Bell"
        optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    End Sub

End Class
