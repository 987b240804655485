Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.grpSlvUnderarm.Controls.Add(Me.XtraScrollableControl14)
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(292, 10)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(116, 235)
        Me.grpSlvUnderarm.TabIndex = 14
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.chkSleeveGusset)
        Me.XtraScrollableControl14.Controls.Add(Me.LabelControl35)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam6)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam5)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam4)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam3)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(112, 211)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'chkSleeveGusset
        '
        Me.chkSleeveGusset.Location = New System.Drawing.Point(10, 177)
        Me.chkSleeveGusset.Name = "chkSleeveGusset"
        Me.chkSleeveGusset.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSleeveGusset.Properties.Appearance.Options.UseFont = True
        Me.chkSleeveGusset.Properties.Caption = "Gusset"
        Me.chkSleeveGusset.Size = New System.Drawing.Size(90, 19)
        Me.chkSleeveGusset.TabIndex = 18
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseBackColor = True
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(5, 166)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl35.TabIndex = 19
        '
        'optUnderarmSeam6
        '
        Me.optUnderarmSeam6.Enabled = False
        Me.optUnderarmSeam6.Location = New System.Drawing.Point(8, 135)
        Me.optUnderarmSeam6.Name = "optUnderarmSeam6"
        Me.optUnderarmSeam6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam6.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam6.Properties.Caption = "Flared"
        Me.optUnderarmSeam6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam6.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam6.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam6.TabIndex = 8
        Me.optUnderarmSeam6.TabStop = False
        Me.optUnderarmSeam6.Tag = "6"
        '
        'optUnderarmSeam5
        '
        Me.optUnderarmSeam5.Enabled = False
        Me.optUnderarmSeam5.Location = New System.Drawing.Point(8, 110)
        Me.optUnderarmSeam5.Name = "optUnderarmSeam5"
        Me.optUnderarmSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam5.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam5.Properties.Caption = "Elbow Dart"
        Me.optUnderarmSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam5.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam5.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam5.TabIndex = 7
        Me.optUnderarmSeam5.TabStop = False
        Me.optUnderarmSeam5.Tag = "5"
        '
        'optUnderarmSeam4
        '
        Me.optUnderarmSeam4.Enabled = False
        Me.optUnderarmSeam4.Location = New System.Drawing.Point(8, 85)
        Me.optUnderarmSeam4.Name = "optUnderarmSeam4"
        Me.optUnderarmSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam4.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam4.Properties.Caption = "Wrist Dart"
        Me.optUnderarmSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam4.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam4.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam4.TabIndex = 6
        Me.optUnderarmSeam4.TabStop = False
        Me.optUnderarmSeam4.Tag = "4"
        '
        'optUnderarmSeam3
        '
        Me.optUnderarmSeam3.Enabled = False
        Me.optUnderarmSeam3.Location = New System.Drawing.Point(8, 60)
        Me.optUnderarmSeam3.Name = "optUnderarmSeam3"
        Me.optUnderarmSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam3.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam3.Properties.Caption = "Curved"
        Me.optUnderarmSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam3.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam3.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam3.TabIndex = 2
        Me.optUnderarmSeam3.TabStop = False
        Me.optUnderarmSeam3.Tag = "3"
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(8, 35)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam2.TabIndex = 1
        Me.optUnderarmSeam2.TabStop = False
        Me.optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        Me.optUnderarmSeam1.EditValue = True
        Me.optUnderarmSeam1.Enabled = False
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(8, 10)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(90, 19)
        Me.optUnderarmSeam1.TabIndex = 0
        Me.optUnderarmSeam1.Tag = "1"
        '
        'grpSleeve
        '
        Me.grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSleeve.Appearance.Options.UseBackColor = True
        Me.grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSleeve.AppearanceCaption.Options.UseFont = True
        Me.grpSleeve.Controls.Add(Me.XtraScrollableControl12)
        Me.grpSleeve.Location = New System.Drawing.Point(11, 10)
        Me.grpSleeve.Name = "grpSleeve"
        Me.grpSleeve.Size = New System.Drawing.Size(270, 447)
        Me.grpSleeve.TabIndex = 13
        Me.grpSleeve.Text = "Sleeve Style"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve34)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve35)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve41)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve29)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve24)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve27)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve22)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve26)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve19)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve18)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve17)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve23)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve15)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve11)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve10)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve14)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve20)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve21)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve12)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve5)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve16)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve6)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve3)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(266, 423)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseBackColor = True
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl86.Location = New System.Drawing.Point(127, 9)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(2, 385)
        Me.LabelControl86.TabIndex = 45
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(10, 336)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Puffed Cap"
        Me.optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve34.TabIndex = 33
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        '
        'optSleeve35
        '
        Me.optSleeve35.Location = New System.Drawing.Point(10, 386)
        Me.optSleeve35.Name = "optSleeve35"
        Me.optSleeve35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve35.Properties.Appearance.Options.UseFont = True
        Me.optSleeve35.Properties.Caption = "Center Placket"
        Me.optSleeve35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve35.Properties.RadioGroupIndex = 1
        Me.optSleeve35.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve35.TabIndex = 33
        Me.optSleeve35.TabStop = False
        Me.optSleeve35.Tag = "35"
        '
        'optSleeve41
        '
        Me.optSleeve41.Location = New System.Drawing.Point(144, 386)
        Me.optSleeve41.Name = "optSleeve41"
        Me.optSleeve41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve41.Properties.Appearance.Options.UseFont = True
        Me.optSleeve41.Properties.Caption = "Oversized"
        Me.optSleeve41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve41.Properties.RadioGroupIndex = 1
        Me.optSleeve41.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve41.TabIndex = 33
        Me.optSleeve41.TabStop = False
        Me.optSleeve41.Tag = "41"
        '
        'optSleeve29
        '
        Me.optSleeve29.Location = New System.Drawing.Point(144, 361)
        Me.optSleeve29.Name = "optSleeve29"
        Me.optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve29.Properties.Appearance.Options.UseFont = True
        Me.optSleeve29.Properties.Caption = "Flange"
        Me.optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve29.Properties.RadioGroupIndex = 1
        Me.optSleeve29.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve29.TabIndex = 33
        Me.optSleeve29.TabStop = False
        Me.optSleeve29.Tag = "29"
        '
        'optSleeve24
        '
        Me.optSleeve24.Location = New System.Drawing.Point(144, 286)
        Me.optSleeve24.Name = "optSleeve24"
        Me.optSleeve24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve24.Properties.Appearance.Options.UseFont = True
        Me.optSleeve24.Properties.Caption = "Fit/Flare"
        Me.optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve24.Properties.RadioGroupIndex = 1
        Me.optSleeve24.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve24.TabIndex = 31
        Me.optSleeve24.TabStop = False
        Me.optSleeve24.Tag = "24"
        '
        'optSleeve27
        '
        Me.optSleeve27.Location = New System.Drawing.Point(144, 336)
        Me.optSleeve27.Name = "optSleeve27"
        Me.optSleeve27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve27.Properties.Appearance.Options.UseFont = True
        Me.optSleeve27.Properties.Caption = "Short Flange"
        Me.optSleeve27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve27.Properties.RadioGroupIndex = 1
        Me.optSleeve27.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve27.TabIndex = 30
        Me.optSleeve27.TabStop = False
        Me.optSleeve27.Tag = "27"
        '
        'optSleeve22
        '
        Me.optSleeve22.Location = New System.Drawing.Point(144, 111)
        Me.optSleeve22.Name = "optSleeve22"
        Me.optSleeve22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve22.Properties.Appearance.Options.UseFont = True
        Me.optSleeve22.Properties.Caption = "Slit"
        Me.optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve22.Properties.RadioGroupIndex = 1
        Me.optSleeve22.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve22.TabIndex = 32
        Me.optSleeve22.TabStop = False
        Me.optSleeve22.Tag = "22"
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(144, 86)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve26
        '
        Me.optSleeve26.Location = New System.Drawing.Point(144, 311)
        Me.optSleeve26.Name = "optSleeve26"
        Me.optSleeve26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve26.Properties.Appearance.Options.UseFont = True
        Me.optSleeve26.Properties.Caption = "Flared Gored"
        Me.optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve26.Properties.RadioGroupIndex = 1
        Me.optSleeve26.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve26.TabIndex = 28
        Me.optSleeve26.TabStop = False
        Me.optSleeve26.Tag = "26"
        '
        'optSleeve19
        '
        Me.optSleeve19.Location = New System.Drawing.Point(144, 236)
        Me.optSleeve19.Name = "optSleeve19"
        Me.optSleeve19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve19.Properties.Appearance.Options.UseFont = True
        Me.optSleeve19.Properties.Caption = "Lantern"
        Me.optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve19.Properties.RadioGroupIndex = 1
        Me.optSleeve19.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve19.TabIndex = 24
        Me.optSleeve19.TabStop = False
        Me.optSleeve19.Tag = "19"
        '
        'optSleeve18
        '
        Me.optSleeve18.Location = New System.Drawing.Point(144, 211)
        Me.optSleeve18.Name = "optSleeve18"
        Me.optSleeve18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve18.Properties.Appearance.Options.UseFont = True
        Me.optSleeve18.Properties.Caption = "Leg O Mutton"
        Me.optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve18.Properties.RadioGroupIndex = 1
        Me.optSleeve18.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve18.TabIndex = 23
        Me.optSleeve18.TabStop = False
        Me.optSleeve18.Tag = "18"
        '
        'optSleeve0
        '
        Me.optSleeve0.EditValue = True
        Me.optSleeve0.Location = New System.Drawing.Point(10, 11)
        Me.optSleeve0.Name = "optSleeve0"
        Me.optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve0.Properties.Appearance.Options.UseFont = True
        Me.optSleeve0.Properties.Caption = "No Sleeve"
        Me.optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve0.Properties.RadioGroupIndex = 1
        Me.optSleeve0.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve0.TabIndex = 22
        Me.optSleeve0.Tag = "0"
        '
        'optSleeve17
        '
        Me.optSleeve17.Location = New System.Drawing.Point(144, 186)
        Me.optSleeve17.Name = "optSleeve17"
        Me.optSleeve17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve17.Properties.Appearance.Options.UseFont = True
        Me.optSleeve17.Properties.Caption = "Overarm Seam"
        Me.optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve17.Properties.RadioGroupIndex = 1
        Me.optSleeve17.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve17.TabIndex = 22
        Me.optSleeve17.TabStop = False
        Me.optSleeve17.Tag = "17"
        '
        'optSleeve25
        '
        Me.optSleeve25.Location = New System.Drawing.Point(144, 261)
        Me.optSleeve25.Name = "optSleeve25"
        Me.optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve25.Properties.Appearance.Options.UseFont = True
        Me.optSleeve25.Properties.Caption = "Ruffle"
        Me.optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve25.Properties.RadioGroupIndex = 1
        Me.optSleeve25.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve25.TabIndex = 19
        Me.optSleeve25.TabStop = False
        Me.optSleeve25.Tag = "25"
        '
        'optSleeve23
        '
        Me.optSleeve23.Location = New System.Drawing.Point(144, 161)
        Me.optSleeve23.Name = "optSleeve23"
        Me.optSleeve23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve23.Properties.Appearance.Options.UseFont = True
        Me.optSleeve23.Properties.Caption = "Ruched"
        Me.optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve23.Properties.RadioGroupIndex = 1
        Me.optSleeve23.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve23.TabIndex = 17
        Me.optSleeve23.TabStop = False
        Me.optSleeve23.Tag = "23"
        '
        'optSleeve15
        '
        Me.optSleeve15.Location = New System.Drawing.Point(10, 61)
        Me.optSleeve15.Name = "optSleeve15"
        Me.optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve15.Properties.Appearance.Options.UseFont = True
        Me.optSleeve15.Properties.Caption = "Binding"
        Me.optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve15.Properties.RadioGroupIndex = 1
        Me.optSleeve15.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve15.TabIndex = 17
        Me.optSleeve15.TabStop = False
        Me.optSleeve15.Tag = "15"
        '
        'optSleeve11
        '
        Me.optSleeve11.Location = New System.Drawing.Point(144, 36)
        Me.optSleeve11.Name = "optSleeve11"
        Me.optSleeve11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve11.Properties.Appearance.Options.UseFont = True
        Me.optSleeve11.Properties.Caption = "Pleated"
        Me.optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve11.Properties.RadioGroupIndex = 1
        Me.optSleeve11.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve11.TabIndex = 16
        Me.optSleeve11.TabStop = False
        Me.optSleeve11.Tag = "11"
        '
        'optSleeve10
        '
        Me.optSleeve10.Location = New System.Drawing.Point(144, 11)
        Me.optSleeve10.Name = "optSleeve10"
        Me.optSleeve10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve10.Properties.Appearance.Options.UseFont = True
        Me.optSleeve10.Properties.Caption = "Cowl"
        Me.optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve10.Properties.RadioGroupIndex = 1
        Me.optSleeve10.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve10.TabIndex = 15
        Me.optSleeve10.TabStop = False
        Me.optSleeve10.Tag = "10"
        '
        'optSleeve14
        '
        Me.optSleeve14.Location = New System.Drawing.Point(144, 136)
        Me.optSleeve14.Name = "optSleeve14"
        Me.optSleeve14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve14.Properties.Appearance.Options.UseFont = True
        Me.optSleeve14.Properties.Caption = "Juliet"
        Me.optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve14.Properties.RadioGroupIndex = 1
        Me.optSleeve14.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve14.TabIndex = 13
        Me.optSleeve14.TabStop = False
        Me.optSleeve14.Tag = "14"
        '
        'optSleeve13
        '
        Me.optSleeve13.Location = New System.Drawing.Point(144, 61)
        Me.optSleeve13.Name = "optSleeve13"
        Me.optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve13.Properties.Appearance.Options.UseFont = True
        Me.optSleeve13.Properties.Caption = "Circle"
        Me.optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve13.Properties.RadioGroupIndex = 1
        Me.optSleeve13.Size = New System.Drawing.Size(115, 19)
        Me.optSleeve13.TabIndex = 12
        Me.optSleeve13.TabStop = False
        Me.optSleeve13.Tag = "13"
        '
        'optSleeve8
        '
        Me.optSleeve8.Location = New System.Drawing.Point(10, 361)
        Me.optSleeve8.Name = "optSleeve8"
        Me.optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve8.Properties.Appearance.Options.UseFont = True
        Me.optSleeve8.Properties.Caption = "Puff"
        Me.optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve8.Properties.RadioGroupIndex = 1
        Me.optSleeve8.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve8.TabIndex = 10
        Me.optSleeve8.TabStop = False
        Me.optSleeve8.Tag = "8"
        '
        'optSleeve20
        '
        Me.optSleeve20.Location = New System.Drawing.Point(10, 286)
        Me.optSleeve20.Name = "optSleeve20"
        Me.optSleeve20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve20.Properties.Appearance.Options.UseFont = True
        Me.optSleeve20.Properties.Caption = "Cut On Flared"
        Me.optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve20.Properties.RadioGroupIndex = 1
        Me.optSleeve20.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve20.TabIndex = 9
        Me.optSleeve20.TabStop = False
        Me.optSleeve20.Tag = "20"
        '
        'optSleeve21
        '
        Me.optSleeve21.Location = New System.Drawing.Point(10, 311)
        Me.optSleeve21.Name = "optSleeve21"
        Me.optSleeve21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve21.Properties.Appearance.Options.UseFont = True
        Me.optSleeve21.Properties.Caption = "Short Cap"
        Me.optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve21.Properties.RadioGroupIndex = 1
        Me.optSleeve21.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve21.TabIndex = 9
        Me.optSleeve21.TabStop = False
        Me.optSleeve21.Tag = "21"
        '
        'optSleeve12
        '
        Me.optSleeve12.Location = New System.Drawing.Point(10, 186)
        Me.optSleeve12.Name = "optSleeve12"
        Me.optSleeve12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve12.Properties.Appearance.Options.UseFont = True
        Me.optSleeve12.Properties.Caption = "Bishop"
        Me.optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve12.Properties.RadioGroupIndex = 1
        Me.optSleeve12.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve12.TabIndex = 8
        Me.optSleeve12.TabStop = False
        Me.optSleeve12.Tag = "12"
        '
        'optSleeve5
        '
        Me.optSleeve5.Location = New System.Drawing.Point(10, 161)
        Me.optSleeve5.Name = "optSleeve5"
        Me.optSleeve5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve5.Properties.Appearance.Options.UseFont = True
        Me.optSleeve5.Properties.Caption = "Bell"
        Me.optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve5.Properties.RadioGroupIndex = 1
        Me.optSleeve5.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve5.TabIndex = 7
        Me.optSleeve5.TabStop = False
        Me.optSleeve5.Tag = "5"
        '
        'optSleeve4
        '
        Me.optSleeve4.Location = New System.Drawing.Point(10, 136)
        Me.optSleeve4.Name = "optSleeve4"
        Me.optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve4.Properties.Appearance.Options.UseFont = True
        Me.optSleeve4.Properties.Caption = "Petal"
        Me.optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve4.Properties.RadioGroupIndex = 1
        Me.optSleeve4.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve4.TabIndex = 6
        Me.optSleeve4.TabStop = False
        Me.optSleeve4.Tag = "4"
        '
        'optSleeve16
        '
        Me.optSleeve16.Location = New System.Drawing.Point(10, 261)
        Me.optSleeve16.Name = "optSleeve16"
        Me.optSleeve16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve16.Properties.Appearance.Options.UseFont = True
        Me.optSleeve16.Properties.Caption = "Cut On Cap"
        Me.optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve16.Properties.RadioGroupIndex = 1
        Me.optSleeve16.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve16.TabIndex = 5
        Me.optSleeve16.TabStop = False
        Me.optSleeve16.Tag = "16"
        '
        'optSleeve7
        '
        Me.optSleeve7.Location = New System.Drawing.Point(10, 236)
        Me.optSleeve7.Name = "optSleeve7"
        Me.optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve7.Properties.Appearance.Options.UseFont = True
        Me.optSleeve7.Properties.Caption = "Full Cap"
        Me.optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve7.Properties.RadioGroupIndex = 1
        Me.optSleeve7.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve7.TabIndex = 4
        Me.optSleeve7.TabStop = False
        Me.optSleeve7.Tag = "7"
        '
        'optSleeve6
        '
        Me.optSleeve6.Location = New System.Drawing.Point(10, 211)
        Me.optSleeve6.Name = "optSleeve6"
        Me.optSleeve6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve6.Properties.Appearance.Options.UseFont = True
        Me.optSleeve6.Properties.Caption = "Split"
        Me.optSleeve6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve6.Properties.RadioGroupIndex = 1
        Me.optSleeve6.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve6.TabIndex = 3
        Me.optSleeve6.TabStop = False
        Me.optSleeve6.Tag = "6"
        '
        'optSleeve3
        '
        Me.optSleeve3.Location = New System.Drawing.Point(10, 111)
        Me.optSleeve3.Name = "optSleeve3"
        Me.optSleeve3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve3.Properties.Appearance.Options.UseFont = True
        Me.optSleeve3.Properties.Caption = "Darted Cap"
        Me.optSleeve3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve3.Properties.RadioGroupIndex = 1
        Me.optSleeve3.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve3.TabIndex = 2
        Me.optSleeve3.TabStop = False
        Me.optSleeve3.Tag = "3"
        '
        'optSleeve2
        '
        Me.optSleeve2.Location = New System.Drawing.Point(10, 86)
        Me.optSleeve2.Name = "optSleeve2"
        Me.optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve2.Properties.Appearance.Options.UseFont = True
        Me.optSleeve2.Properties.Caption = "Set In"
        Me.optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve2.Properties.RadioGroupIndex = 1
        Me.optSleeve2.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve2.TabIndex = 1
        Me.optSleeve2.TabStop = False
        Me.optSleeve2.Tag = "2"
        '
        'optSleeve1
        '
        Me.optSleeve1.Location = New System.Drawing.Point(10, 36)
        Me.optSleeve1.Name = "optSleeve1"
        Me.optSleeve1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve1.Properties.Appearance.Options.UseFont = True
        Me.optSleeve1.Properties.Caption = "Facing"
        Me.optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve1.Properties.RadioGroupIndex = 1
        Me.optSleeve1.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve1.TabIndex = 0
        Me.optSleeve1.TabStop = False
        Me.optSleeve1.Tag = "1"
        '
        'grpSlvCap
        '
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = True
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(562, 233)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 170)
        Me.grpSlvCap.TabIndex = 11
        Me.grpSlvCap.Text = "Cap Settings"
        '
        'XtraScrollableControl25
        '
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveGathers)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdCapReset
        '
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = True
        Me.cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        '
        'cmdCapUp
        '
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = True
        Me.cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        '
        'cmdCapDown
        '
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = True
        Me.cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(23, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        '
        'lblCapEase
        '
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = False
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = False
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = False
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = True
        Me.lblCapEase.ReadOnly = True
        Me.lblCapEase.ReplaceApostrophe = False
        Me.lblCapEase.ReplaceChar = False
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
    End Sub

End Class
