Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optSleeve22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve28.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve26.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve25.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optSleeve1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve1.Properties.RadioGroupIndex = 1
        Me.optSleeve1.Size = New System.Drawing.Size(105, 19)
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
        Me.grpSlvSettings.Location = New System.Drawing.Point(564, 13)
        Me.grpSlvSettings.Name = "grpSlvSettings"
        Me.grpSlvSettings.Size = New System.Drawing.Size(175, 220)
        Me.grpSlvSettings.TabIndex = 21
        Me.grpSlvSettings.Text = "Settings"
        '
        'XtraScrollableControl24
        '
        Me.XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl24.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleevePleatWidth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveFlare)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbow)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveElbowDepth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemWidth)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemCir)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl91)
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
        Me.cmbSleevePleatWidth.Location = New System.Drawing.Point(97, 164)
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
        Me.cmbSleeveFlare.Location = New System.Drawing.Point(97, 139)
        Me.cmbSleeveFlare.Name = "cmbSleeveFlare"
        Me.cmbSleeveFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveFlare.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveFlare.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveFlare.TabIndex = 34
        '
        'cmbSleeveElbow
        '
        Me.cmbSleeveElbow.Enabled = False
        Me.cmbSleeveElbow.Location = New System.Drawing.Point(97, 114)
        Me.cmbSleeveElbow.Name = "cmbSleeveElbow"
        Me.cmbSleeveElbow.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbow.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveElbow.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbow.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveElbow.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveElbow.TabIndex = 33
        '
        'cmbSleeveElbowDepth
        '
        Me.cmbSleeveElbowDepth.Enabled = False
        Me.cmbSleeveElbowDepth.Location = New System.Drawing.Point(97, 88)
        Me.cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        Me.cmbSleeveElbowDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveElbowDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveElbowDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveElbowDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveElbowDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveElbowDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveElbowDepth.TabIndex = 32
        '
        'cmbSleeveHemWidth
        '
        Me.cmbSleeveHemWidth.Enabled = False
        Me.cmbSleeveHemWidth.Location = New System.Drawing.Point(97, 62)
        Me.cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        Me.cmbSleeveHemWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHemWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHemWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveHemWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHemWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveHemWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHemWidth.TabIndex = 31
        '
        'cmbSleeveHemCir
        '
        Me.cmbSleeveHemCir.Enabled = False
        Me.cmbSleeveHemCir.Location = New System.Drawing.Point(97, 37)
        Me.cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        Me.cmbSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveHemCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHemCir.TabIndex = 30
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(9, 167)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl10.TabIndex = 29
        Me.LabelControl10.Text = "Pleat Width:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(9, 142)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl9.TabIndex = 28
        Me.LabelControl9.Text = "Sleeve Flare"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(9, 117)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "Elbow Circum:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(9, 91)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl7.TabIndex = 26
        Me.LabelControl7.Text = "Elbow Depth:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(9, 65)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl6.TabIndex = 25
        Me.LabelControl6.Text = "Hem Allow:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl5.TabIndex = 24
        Me.LabelControl5.Text = "Hem Circum:"
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl91.TabIndex = 23
        Me.LabelControl91.Text = "Sleeve Length:"
        '
        'cmbSleeveLength
        '
        Me.cmbSleeveLength.Enabled = False
        Me.cmbSleeveLength.Location = New System.Drawing.Point(97, 11)
        Me.cmbSleeveLength.Name = "cmbSleeveLength"
        Me.cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveLength.TabIndex = 22
        '
        'optSleeve9
        '
        Me.optSleeve9.Location = New System.Drawing.Point(594, 600)
        Me.optSleeve9.Name = "optSleeve9"
        Me.optSleeve9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve9.Properties.Appearance.Options.UseFont = True
        Me.optSleeve9.Properties.Caption = "Darted Split"
        Me.optSleeve9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve9.Properties.RadioGroupIndex = 1
        Me.optSleeve9.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve9.TabIndex = 14
        Me.optSleeve9.TabStop = False
        Me.optSleeve9.Tag = "9"
        Me.optSleeve9.Visible = False
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.grpCollarStyle)
        Me.tabCollar.Controls.Add(Me.grpCollar)
        Me.tabCollar.Controls.Add(Me.GroupControl11)
        Me.tabCollar.Controls.Add(Me.GroupControl24)
        Me.tabCollar.Controls.Add(Me.GroupControl28)
        Me.tabCollar.Controls.Add(Me.grpCollarRoll)
        Me.tabCollar.Controls.Add(Me.grpCollarShawlNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarNotch)
        Me.tabCollar.Controls.Add(Me.grpCollarShawl)
        Me.tabCollar.ImageOptions.Image = CType(resources.GetObject("tabCollar.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCollar.Name = "tabCollar"
        Me.tabCollar.Size = New System.Drawing.Size(921, 722)
        Me.tabCollar.Text = "Collar"
        '
        'grpCollarStyle
        '
        Me.grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarStyle.Appearance.Options.UseBackColor = True
        Me.grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarStyle.AppearanceCaption.Options.UseFont = True
        Me.grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        Me.grpCollarStyle.Location = New System.Drawing.Point(429, 15)
        Me.grpCollarStyle.Name = "grpCollarStyle"
        Me.grpCollarStyle.Size = New System.Drawing.Size(219, 478)
        Me.grpCollarStyle.TabIndex = 50
        Me.grpCollarStyle.Text = "Style Line"
        '
        'XtraScrollableControl31
        '
        Me.XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl31.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl31.Controls.Add(Me.Label3)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarBandHeight)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbPeakDepth)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbNotchPoint)
        Me.XtraScrollableControl31.Controls.Add(Me.Label2)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbLapelAngle)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarBandWidth)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbLapelWidth)
        Me.XtraScrollableControl31.Controls.Add(Me.chkCollarBand)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbNotchAngle)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbNotchDepth)
        Me.XtraScrollableControl31.Controls.Add(Me.Label1)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollar)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl17)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl22)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl23)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl19)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarSpread)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbCollarPoints)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl24)
        Me.XtraScrollableControl31.Controls.Add(Me.cmbNotchWidth)
        Me.XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl31.Name = "XtraScrollableControl31"
        Me.XtraScrollableControl31.Size = New System.Drawing.Size(215, 454)
        Me.XtraScrollableControl31.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Height at CF:"
        '
        'cmbCollarBandHeight
        '
        Me.cmbCollarBandHeight.Enabled = False
        Me.cmbCollarBandHeight.Location = New System.Drawing.Point(123, 205)
        Me.cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        Me.cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbCollarBandHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarBandHeight.TabIndex = 47
        '
        'cmbPeakDepth
        '
        Me.cmbPeakDepth.Location = New System.Drawing.Point(123, 415)
        Me.cmbPeakDepth.Name = "cmbPeakDepth"
        Me.cmbPeakDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPeakDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPeakDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPeakDepth.TabIndex = 35
        '
        'cmbNotchPoint
        '
        Me.cmbNotchPoint.Location = New System.Drawing.Point(123, 383)
        Me.cmbNotchPoint.Name = "cmbNotchPoint"
        Me.cmbNotchPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotchPoint.Properties.Appearance.Options.UseFont = True
        Me.cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbNotchPoint.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchPoint.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Width at CB:"
        '
        'cmbLapelAngle
        '
        Me.cmbLapelAngle.Location = New System.Drawing.Point(123, 358)
        Me.cmbLapelAngle.Name = "cmbLapelAngle"
        Me.cmbLapelAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLapelAngle.Properties.Appearance.Options.UseFont = True
        Me.cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLapelAngle.Size = New System.Drawing.Size(63, 20)
        Me.cmbLapelAngle.TabIndex = 33
        '
        'cmbCollarBandWidth
        '
        Me.cmbCollarBandWidth.Enabled = False
        Me.cmbCollarBandWidth.Location = New System.Drawing.Point(123, 175)
        Me.cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        Me.cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
