Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'optSleeve19
        '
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
        'grpSlvGodet
        '
        Me.grpSlvGodet.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvGodet.Appearance.Options.UseBackColor = True
        Me.grpSlvGodet.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvGodet.AppearanceCaption.Options.UseFont = True
        Me.grpSlvGodet.Controls.Add(Me.XtraScrollableControl21)
        Me.grpSlvGodet.Location = New System.Drawing.Point(146, 609)
        Me.grpSlvGodet.Name = "grpSlvGodet"
        Me.grpSlvGodet.Size = New System.Drawing.Size(126, 118)
        Me.grpSlvGodet.TabIndex = 11
        Me.grpSlvGodet.Text = "Godet Style"
        '
        'XtraScrollableControl21
        '
        Me.XtraScrollableControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl21.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet3)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet2)
        Me.XtraScrollableControl21.Controls.Add(Me.optSleeveGodet1)
        Me.XtraScrollableControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl21.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl21.Name = "XtraScrollableControl21"
        Me.XtraScrollableControl21.Size = New System.Drawing.Size(122, 94)
        Me.XtraScrollableControl21.TabIndex = 0
        '
        'optSleeveGodet3
        '
        Me.optSleeveGodet3.Enabled = False
        Me.optSleeveGodet3.Location = New System.Drawing.Point(10, 58)
        Me.optSleeveGodet3.Name = "optSleeveGodet3"
        Me.optSleeveGodet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet3.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet3.Properties.Caption = "Circle"
        Me.optSleeveGodet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet3.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet3.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet3.TabIndex = 2
        Me.optSleeveGodet3.TabStop = False
        Me.optSleeveGodet3.Tag = "3"
        '
        'optSleeveGodet2
        '
        Me.optSleeveGodet2.Enabled = False
        Me.optSleeveGodet2.Location = New System.Drawing.Point(10, 33)
        Me.optSleeveGodet2.Name = "optSleeveGodet2"
        Me.optSleeveGodet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet2.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet2.Properties.Caption = "Semi-Circle"
        Me.optSleeveGodet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet2.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet2.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet2.TabIndex = 1
        Me.optSleeveGodet2.TabStop = False
        Me.optSleeveGodet2.Tag = "2"
        '
        'optSleeveGodet1
        '
        Me.optSleeveGodet1.EditValue = True
        Me.optSleeveGodet1.Enabled = False
        Me.optSleeveGodet1.Location = New System.Drawing.Point(10, 8)
        Me.optSleeveGodet1.Name = "optSleeveGodet1"
        Me.optSleeveGodet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeveGodet1.Properties.Appearance.Options.UseFont = True
        Me.optSleeveGodet1.Properties.Caption = "Triangle"
        Me.optSleeveGodet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeveGodet1.Properties.RadioGroupIndex = 1
        Me.optSleeveGodet1.Size = New System.Drawing.Size(95, 19)
        Me.optSleeveGodet1.TabIndex = 0
        Me.optSleeveGodet1.Tag = "1"
        '
        'grpSlvRaglan
        '
        Me.grpSlvRaglan.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvRaglan.Appearance.Options.UseBackColor = True
        Me.grpSlvRaglan.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvRaglan.AppearanceCaption.Options.UseFont = True
        Me.grpSlvRaglan.Controls.Add(Me.XtraScrollableControl20)
        Me.grpSlvRaglan.Location = New System.Drawing.Point(13, 609)
        Me.grpSlvRaglan.Name = "grpSlvRaglan"
        Me.grpSlvRaglan.Size = New System.Drawing.Size(125, 117)
        Me.grpSlvRaglan.TabIndex = 10
        Me.grpSlvRaglan.Text = "Raglan Style"
        '
        'XtraScrollableControl20
        '
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan3)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan2)
        Me.XtraScrollableControl20.Controls.Add(Me.optRaglan1)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(121, 93)
        Me.XtraScrollableControl20.TabIndex = 0
        '
        'optRaglan3
        '
        Me.optRaglan3.Enabled = False
        Me.optRaglan3.Location = New System.Drawing.Point(10, 58)
        Me.optRaglan3.Name = "optRaglan3"
        Me.optRaglan3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan3.Properties.Appearance.Options.UseFont = True
        Me.optRaglan3.Properties.Caption = "No Dart"
        Me.optRaglan3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan3.Properties.RadioGroupIndex = 1
        Me.optRaglan3.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan3.TabIndex = 2
        Me.optRaglan3.TabStop = False
        Me.optRaglan3.Tag = "3"
        '
        'optRaglan2
        '
        Me.optRaglan2.Enabled = False
        Me.optRaglan2.Location = New System.Drawing.Point(10, 33)
        Me.optRaglan2.Name = "optRaglan2"
        Me.optRaglan2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan2.Properties.Appearance.Options.UseFont = True
        Me.optRaglan2.Properties.Caption = "Two Piece"
        Me.optRaglan2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan2.Properties.RadioGroupIndex = 1
        Me.optRaglan2.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan2.TabIndex = 1
        Me.optRaglan2.TabStop = False
        Me.optRaglan2.Tag = "2"
        '
        'optRaglan1
        '
        Me.optRaglan1.EditValue = True
        Me.optRaglan1.Enabled = False
        Me.optRaglan1.Location = New System.Drawing.Point(10, 8)
        Me.optRaglan1.Name = "optRaglan1"
        Me.optRaglan1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRaglan1.Properties.Appearance.Options.UseFont = True
        Me.optRaglan1.Properties.Caption = "One Piece"
        Me.optRaglan1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRaglan1.Properties.RadioGroupIndex = 1
        Me.optRaglan1.Size = New System.Drawing.Size(105, 19)
        Me.optRaglan1.TabIndex = 0
        Me.optRaglan1.Tag = "1"
        '
        'grpSlvLength
        '
        Me.grpSlvLength.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvLength.Appearance.Options.UseBackColor = True
        Me.grpSlvLength.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvLength.AppearanceCaption.Options.UseFont = True
        Me.grpSlvLength.Controls.Add(Me.XtraScrollableControl19)
        Me.grpSlvLength.Location = New System.Drawing.Point(282, 509)
        Me.grpSlvLength.Name = "grpSlvLength"
        Me.grpSlvLength.Size = New System.Drawing.Size(116, 183)
        Me.grpSlvLength.TabIndex = 9
        Me.grpSlvLength.Text = "Length"
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl19.Controls.Add(Me.chkDetachable)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl36)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength4)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength3)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength2)
        Me.XtraScrollableControl19.Controls.Add(Me.optSlvLength1)
        Me.XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl19.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        Me.XtraScrollableControl19.Size = New System.Drawing.Size(112, 159)
        Me.XtraScrollableControl19.TabIndex = 0
        '
        'chkDetachable
        '
        Me.chkDetachable.Enabled = False
        Me.chkDetachable.Location = New System.Drawing.Point(8, 128)
        Me.chkDetachable.Name = "chkDetachable"
        Me.chkDetachable.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDetachable.Properties.Appearance.Options.UseFont = True
        Me.chkDetachable.Properties.Caption = "Convertible"
        Me.chkDetachable.Size = New System.Drawing.Size(98, 19)
        Me.chkDetachable.TabIndex = 24
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseBackColor = True
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(10, 115)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl36.TabIndex = 22
        '
        'optSlvLength4
        '
        Me.optSlvLength4.EditValue = True
        Me.optSlvLength4.Enabled = False
        Me.optSlvLength4.Location = New System.Drawing.Point(5, 83)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength4.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength4.Properties.RadioGroupIndex = 1
        Me.optSlvLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength4.TabIndex = 6
        Me.optSlvLength4.Tag = "4"
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Enabled = False
        Me.optSlvLength3.Location = New System.Drawing.Point(5, 58)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength3.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength3.Properties.RadioGroupIndex = 1
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength3.TabIndex = 2
        Me.optSlvLength3.TabStop = False
        Me.optSlvLength3.Tag = "3"
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Enabled = False
        Me.optSlvLength2.Location = New System.Drawing.Point(5, 33)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength2.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength2.Properties.RadioGroupIndex = 1
        Me.optSlvLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength2.TabIndex = 1
        Me.optSlvLength2.TabStop = False
        Me.optSlvLength2.Tag = "2"
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Enabled = False
        Me.optSlvLength1.Location = New System.Drawing.Point(5, 8)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvLength1.Properties.Appearance.Options.UseFont = True
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength1.Properties.RadioGroupIndex = 1
        Me.optSlvLength1.Size = New System.Drawing.Size(90, 19)
        Me.optSlvLength1.TabIndex = 0
        Me.optSlvLength1.TabStop = False
        Me.optSlvLength1.Tag = "1"
        '
        'grpSlvSettings
        '
        Me.grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvSettings.Appearance.Options.UseBackColor = True
        Me.grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvSettings.AppearanceCaption.Options.UseFont = True
        Me.grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        Me.grpSlvSettings.Location = New System.Drawing.Point(556, 15)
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
        Me.cmbSleevePleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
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
        Me.cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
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
        Me.cmbSleeveElbowCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbSleeveElbowCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveElbowCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveElbowCir.TabIndex = 33
        '
        'cmbSleeveElbowDepth
        '
        Me.cmbSleeveElbowDepth.Enabled = False
        Me.cmbSleeveElbowDepth.Location = New System.Drawing.Point(99, 87)
        Me.cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        Me.cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveElbowDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveElbowDepth.TabIndex = 32
        '
        'cmbSleeveHemWidth
        '
        Me.cmbSleeveHemWidth.Enabled = False
        Me.cmbSleeveHemWidth.Location = New System.Drawing.Point(99, 61)
        Me.cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        Me.cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveHemWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHemWidth.TabIndex = 31
        '
        'cmbSleeveHem
        '
        Me.cmbSleeveHem.Enabled = False
        Me.cmbSleeveHem.Location = New System.Drawing.Point(99, 36)
        Me.cmbSleeveHem.Name = "cmbSleeveHem"
        Me.cmbSleeveHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHem.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cmbSleeveHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveHem.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHem.TabIndex = 30
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(9, 166)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl10.TabIndex = 29
        Me.LabelControl10.Text = "Pleat Width:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
    End Sub

End Class
