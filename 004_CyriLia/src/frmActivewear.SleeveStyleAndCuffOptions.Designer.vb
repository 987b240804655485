Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.LabelControl11.Text = "Gather Ratio:"
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(13, 95)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl12.TabIndex = 28
        Me.LabelControl12.Text = "Cap Height:"
        '
        'grpSleeve
        '
        Me.grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSleeve.Appearance.Options.UseBackColor = True
        Me.grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSleeve.AppearanceCaption.Options.UseFont = True
        Me.grpSleeve.Controls.Add(Me.XtraScrollableControl6)
        Me.grpSleeve.Location = New System.Drawing.Point(8, 11)
        Me.grpSleeve.Name = "grpSleeve"
        Me.grpSleeve.Size = New System.Drawing.Size(259, 446)
        Me.grpSleeve.TabIndex = 14
        Me.grpSleeve.Text = "Sleeve Style"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve40)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve33)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve34)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl56)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve29)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve15)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve24)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve27)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve22)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve26)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve19)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve18)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve17)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve23)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve1)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve11)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve10)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve9)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve14)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve20)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve21)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve12)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve5)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve16)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve6)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve3)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl6.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(255, 422)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optSleeve40
        '
        Me.optSleeve40.Location = New System.Drawing.Point(138, 364)
        Me.optSleeve40.Name = "optSleeve40"
        Me.optSleeve40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve40.Properties.Appearance.Options.UseFont = True
        Me.optSleeve40.Properties.Caption = "Center Placket"
        Me.optSleeve40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve40.Properties.RadioGroupIndex = 1
        Me.optSleeve40.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve40.TabIndex = 33
        Me.optSleeve40.TabStop = False
        Me.optSleeve40.Tag = "40"
        '
        'optSleeve33
        '
        Me.optSleeve33.Location = New System.Drawing.Point(138, 389)
        Me.optSleeve33.Name = "optSleeve33"
        Me.optSleeve33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve33.Properties.Appearance.Options.UseFont = True
        Me.optSleeve33.Properties.Caption = "Dolman"
        Me.optSleeve33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve33.Properties.RadioGroupIndex = 1
        Me.optSleeve33.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve33.TabIndex = 33
        Me.optSleeve33.TabStop = False
        Me.optSleeve33.Tag = "33"
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(138, 414)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Kimono"
        Me.optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve34.TabIndex = 33
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseBackColor = True
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl56.Location = New System.Drawing.Point(123, 17)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(2, 375)
        Me.LabelControl56.TabIndex = 27
        '
        'optSleeve29
        '
        Me.optSleeve29.Location = New System.Drawing.Point(138, 339)
        Me.optSleeve29.Name = "optSleeve29"
        Me.optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve29.Properties.Appearance.Options.UseFont = True
        Me.optSleeve29.Properties.Caption = "Oversized"
        Me.optSleeve29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve29.Properties.RadioGroupIndex = 1
        Me.optSleeve29.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve29.TabIndex = 33
        Me.optSleeve29.TabStop = False
        Me.optSleeve29.Tag = "29"
        '
        'optSleeve15
        '
        Me.optSleeve15.Location = New System.Drawing.Point(138, 314)
        Me.optSleeve15.Name = "optSleeve15"
        Me.optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve15.Properties.Appearance.Options.UseFont = True
        Me.optSleeve15.Properties.Caption = "Flange"
        Me.optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve15.Properties.RadioGroupIndex = 1
        Me.optSleeve15.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve15.TabIndex = 33
        Me.optSleeve15.TabStop = False
        Me.optSleeve15.Tag = "15"
        '
        'optSleeve24
        '
        Me.optSleeve24.Location = New System.Drawing.Point(138, 239)
        Me.optSleeve24.Name = "optSleeve24"
        Me.optSleeve24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve24.Properties.Appearance.Options.UseFont = True
        Me.optSleeve24.Properties.Caption = "Fit/Flare"
        Me.optSleeve24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve24.Properties.RadioGroupIndex = 1
        Me.optSleeve24.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve24.TabIndex = 31
        Me.optSleeve24.TabStop = False
        Me.optSleeve24.Tag = "24"
        '
        'optSleeve27
        '
        Me.optSleeve27.Location = New System.Drawing.Point(138, 289)
        Me.optSleeve27.Name = "optSleeve27"
        Me.optSleeve27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve27.Properties.Appearance.Options.UseFont = True
        Me.optSleeve27.Properties.Caption = "Short Flange"
        Me.optSleeve27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve27.Properties.RadioGroupIndex = 1
        Me.optSleeve27.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve27.TabIndex = 30
        Me.optSleeve27.TabStop = False
        Me.optSleeve27.Tag = "27"
        '
        'optSleeve22
        '
        Me.optSleeve22.Location = New System.Drawing.Point(138, 64)
        Me.optSleeve22.Name = "optSleeve22"
        Me.optSleeve22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve22.Properties.Appearance.Options.UseFont = True
        Me.optSleeve22.Properties.Caption = "Slit"
        Me.optSleeve22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve22.Properties.RadioGroupIndex = 1
        Me.optSleeve22.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve22.TabIndex = 32
        Me.optSleeve22.TabStop = False
        Me.optSleeve22.Tag = "22"
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(138, 39)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve26
        '
        Me.optSleeve26.Location = New System.Drawing.Point(138, 264)
        Me.optSleeve26.Name = "optSleeve26"
        Me.optSleeve26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve26.Properties.Appearance.Options.UseFont = True
        Me.optSleeve26.Properties.Caption = "Flared Gored"
        Me.optSleeve26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve26.Properties.RadioGroupIndex = 1
        Me.optSleeve26.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve26.TabIndex = 28
        Me.optSleeve26.TabStop = False
        Me.optSleeve26.Tag = "26"
        '
        'optSleeve19
        '
        Me.optSleeve19.Location = New System.Drawing.Point(138, 189)
        Me.optSleeve19.Name = "optSleeve19"
        Me.optSleeve19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve19.Properties.Appearance.Options.UseFont = True
        Me.optSleeve19.Properties.Caption = "Lantern"
        Me.optSleeve19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve19.Properties.RadioGroupIndex = 1
        Me.optSleeve19.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve19.TabIndex = 24
        Me.optSleeve19.TabStop = False
        Me.optSleeve19.Tag = "19"
        '
        'optSleeve18
        '
        Me.optSleeve18.Location = New System.Drawing.Point(138, 164)
        Me.optSleeve18.Name = "optSleeve18"
        Me.optSleeve18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve18.Properties.Appearance.Options.UseFont = True
        Me.optSleeve18.Properties.Caption = "Leg O'Mutton"
        Me.optSleeve18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve18.Properties.RadioGroupIndex = 1
        Me.optSleeve18.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve18.TabIndex = 23
        Me.optSleeve18.TabStop = False
        Me.optSleeve18.Tag = "18"
        '
        'optSleeve17
        '
        Me.optSleeve17.Location = New System.Drawing.Point(138, 139)
        Me.optSleeve17.Name = "optSleeve17"
        Me.optSleeve17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve17.Properties.Appearance.Options.UseFont = True
        Me.optSleeve17.Properties.Caption = "Off Shoulder"
        Me.optSleeve17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve17.Properties.RadioGroupIndex = 1
        Me.optSleeve17.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve17.TabIndex = 22
        Me.optSleeve17.TabStop = False
        Me.optSleeve17.Tag = "17"
        '
        'optSleeve25
        '
        Me.optSleeve25.Location = New System.Drawing.Point(138, 214)
        Me.optSleeve25.Name = "optSleeve25"
        Me.optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve25.Properties.Appearance.Options.UseFont = True
        Me.optSleeve25.Properties.Caption = "Ruffle"
        Me.optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve25.Properties.RadioGroupIndex = 1
        Me.optSleeve25.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve25.TabIndex = 19
        Me.optSleeve25.TabStop = False
        Me.optSleeve25.Tag = "25"
        '
        'optSleeve23
        '
        Me.optSleeve23.Location = New System.Drawing.Point(138, 114)
        Me.optSleeve23.Name = "optSleeve23"
        Me.optSleeve23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve23.Properties.Appearance.Options.UseFont = True
        Me.optSleeve23.Properties.Caption = "Ruched"
        Me.optSleeve23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve23.Properties.RadioGroupIndex = 1
        Me.optSleeve23.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve23.TabIndex = 17
        Me.optSleeve23.TabStop = False
        Me.optSleeve23.Tag = "23"
        '
        'optSleeve1
        '
        Me.optSleeve1.Location = New System.Drawing.Point(10, 39)
        Me.optSleeve1.Name = "optSleeve1"
        Me.optSleeve1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve1.Properties.Appearance.Options.UseFont = True
        Me.optSleeve1.Properties.Caption = "Binding"
        Me.optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve1.Properties.RadioGroupIndex = 1
        Me.optSleeve1.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve1.TabIndex = 17
        Me.optSleeve1.TabStop = False
        Me.optSleeve1.Tag = "1"
        '
        'optSleeve11
        '
        Me.optSleeve11.Location = New System.Drawing.Point(10, 389)
        Me.optSleeve11.Name = "optSleeve11"
        Me.optSleeve11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve11.Properties.Appearance.Options.UseFont = True
        Me.optSleeve11.Properties.Caption = "Pleated"
        Me.optSleeve11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve11.Properties.RadioGroupIndex = 1
        Me.optSleeve11.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve11.TabIndex = 16
        Me.optSleeve11.TabStop = False
        Me.optSleeve11.Tag = "11"
        '
        'optSleeve10
        '
        Me.optSleeve10.Location = New System.Drawing.Point(10, 364)
        Me.optSleeve10.Name = "optSleeve10"
        Me.optSleeve10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve10.Properties.Appearance.Options.UseFont = True
        Me.optSleeve10.Properties.Caption = "Cowl"
        Me.optSleeve10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve10.Properties.RadioGroupIndex = 1
        Me.optSleeve10.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve10.TabIndex = 15
        Me.optSleeve10.TabStop = False
        Me.optSleeve10.Tag = "10"
        '
        'optSleeve9
        '
        Me.optSleeve9.Location = New System.Drawing.Point(10, 339)
        Me.optSleeve9.Name = "optSleeve9"
        Me.optSleeve9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve9.Properties.Appearance.Options.UseFont = True
        Me.optSleeve9.Properties.Caption = "Darted Split"
        Me.optSleeve9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve9.Properties.RadioGroupIndex = 1
        Me.optSleeve9.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve9.TabIndex = 14
        Me.optSleeve9.TabStop = False
        Me.optSleeve9.Tag = "9"
        '
        'optSleeve14
        '
        Me.optSleeve14.Location = New System.Drawing.Point(138, 89)
        Me.optSleeve14.Name = "optSleeve14"
        Me.optSleeve14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve14.Properties.Appearance.Options.UseFont = True
        Me.optSleeve14.Properties.Caption = "Juliet"
        Me.optSleeve14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve14.Properties.RadioGroupIndex = 1
        Me.optSleeve14.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve14.TabIndex = 13
        Me.optSleeve14.TabStop = False
        Me.optSleeve14.Tag = "14"
        '
        'optSleeve13
        '
        Me.optSleeve13.Location = New System.Drawing.Point(138, 14)
        Me.optSleeve13.Name = "optSleeve13"
        Me.optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve13.Properties.Appearance.Options.UseFont = True
        Me.optSleeve13.Properties.Caption = "Circle"
        Me.optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve13.Properties.RadioGroupIndex = 1
        Me.optSleeve13.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve13.TabIndex = 12
        Me.optSleeve13.TabStop = False
        Me.optSleeve13.Tag = "13"
        '
        'optSleeve8
        '
        Me.optSleeve8.Location = New System.Drawing.Point(10, 314)
        Me.optSleeve8.Name = "optSleeve8"
        Me.optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve8.Properties.Appearance.Options.UseFont = True
        Me.optSleeve8.Properties.Caption = "Puff"
        Me.optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve8.Properties.RadioGroupIndex = 1
        Me.optSleeve8.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve8.TabIndex = 10
        Me.optSleeve8.TabStop = False
        Me.optSleeve8.Tag = "8"
        '
        'optSleeve20
        '
        Me.optSleeve20.Location = New System.Drawing.Point(10, 264)
        Me.optSleeve20.Name = "optSleeve20"
        Me.optSleeve20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve20.Properties.Appearance.Options.UseFont = True
        Me.optSleeve20.Properties.Caption = "Cut On Flared"
        Me.optSleeve20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve20.Properties.RadioGroupIndex = 1
        Me.optSleeve20.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve20.TabIndex = 9
        Me.optSleeve20.TabStop = False
        Me.optSleeve20.Tag = "20"
        '
        'optSleeve21
        '
        Me.optSleeve21.Location = New System.Drawing.Point(10, 289)
        Me.optSleeve21.Name = "optSleeve21"
        Me.optSleeve21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve21.Properties.Appearance.Options.UseFont = True
        Me.optSleeve21.Properties.Caption = "Short Cap"
        Me.optSleeve21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve21.Properties.RadioGroupIndex = 1
        Me.optSleeve21.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve21.TabIndex = 9
        Me.optSleeve21.TabStop = False
        Me.optSleeve21.Tag = "21"
        '
        'optSleeve12
        '
        Me.optSleeve12.Location = New System.Drawing.Point(10, 164)
        Me.optSleeve12.Name = "optSleeve12"
        Me.optSleeve12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve12.Properties.Appearance.Options.UseFont = True
        Me.optSleeve12.Properties.Caption = "Bishop"
        Me.optSleeve12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve12.Properties.RadioGroupIndex = 1
        Me.optSleeve12.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve12.TabIndex = 8
        Me.optSleeve12.TabStop = False
        Me.optSleeve12.Tag = "12"
        '
        'optSleeve5
        '
        Me.optSleeve5.Location = New System.Drawing.Point(10, 139)
        Me.optSleeve5.Name = "optSleeve5"
        Me.optSleeve5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve5.Properties.Appearance.Options.UseFont = True
        Me.optSleeve5.Properties.Caption = "Bell"
        Me.optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve5.Properties.RadioGroupIndex = 1
        Me.optSleeve5.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve5.TabIndex = 7
        Me.optSleeve5.TabStop = False
        Me.optSleeve5.Tag = "5"
        '
        'optSleeve4
        '
        Me.optSleeve4.Location = New System.Drawing.Point(10, 114)
        Me.optSleeve4.Name = "optSleeve4"
        Me.optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve4.Properties.Appearance.Options.UseFont = True
        Me.optSleeve4.Properties.Caption = "Petal"
        Me.optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve4.Properties.RadioGroupIndex = 1
        Me.optSleeve4.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve4.TabIndex = 6
        Me.optSleeve4.TabStop = False
        Me.optSleeve4.Tag = "4"
        '
        'optSleeve16
        '
        Me.optSleeve16.Location = New System.Drawing.Point(10, 239)
        Me.optSleeve16.Name = "optSleeve16"
        Me.optSleeve16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve16.Properties.Appearance.Options.UseFont = True
        Me.optSleeve16.Properties.Caption = "Cut On Cap"
        Me.optSleeve16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve16.Properties.RadioGroupIndex = 1
        Me.optSleeve16.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve16.TabIndex = 5
        Me.optSleeve16.TabStop = False
        Me.optSleeve16.Tag = "16"
        '
        'optSleeve7
        '
        Me.optSleeve7.Location = New System.Drawing.Point(10, 214)
        Me.optSleeve7.Name = "optSleeve7"
        Me.optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve7.Properties.Appearance.Options.UseFont = True
        Me.optSleeve7.Properties.Caption = "Full Cap"
        Me.optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve7.Properties.RadioGroupIndex = 1
        Me.optSleeve7.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve7.TabIndex = 4
        Me.optSleeve7.TabStop = False
        Me.optSleeve7.Tag = "7"
        '
        'optSleeve6
        '
        Me.optSleeve6.Location = New System.Drawing.Point(10, 189)
        Me.optSleeve6.Name = "optSleeve6"
        Me.optSleeve6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve6.Properties.Appearance.Options.UseFont = True
        Me.optSleeve6.Properties.Caption = "Split"
        Me.optSleeve6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve6.Properties.RadioGroupIndex = 1
        Me.optSleeve6.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve6.TabIndex = 3
        Me.optSleeve6.TabStop = False
        Me.optSleeve6.Tag = "6"
        '
        'optSleeve3
        '
        Me.optSleeve3.Location = New System.Drawing.Point(10, 89)
        Me.optSleeve3.Name = "optSleeve3"
        Me.optSleeve3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve3.Properties.Appearance.Options.UseFont = True
        Me.optSleeve3.Properties.Caption = "Darted Cap"
        Me.optSleeve3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve3.Properties.RadioGroupIndex = 1
        Me.optSleeve3.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve3.TabIndex = 2
        Me.optSleeve3.TabStop = False
        Me.optSleeve3.Tag = "3"
        '
        'optSleeve2
        '
        Me.optSleeve2.Location = New System.Drawing.Point(10, 64)
        Me.optSleeve2.Name = "optSleeve2"
        Me.optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve2.Properties.Appearance.Options.UseFont = True
        Me.optSleeve2.Properties.Caption = "Set In"
        Me.optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve2.Properties.RadioGroupIndex = 1
        Me.optSleeve2.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve2.TabIndex = 1
        Me.optSleeve2.TabStop = False
        Me.optSleeve2.Tag = "2"
        '
        'optSleeve0
        '
        Me.optSleeve0.Location = New System.Drawing.Point(10, 14)
        Me.optSleeve0.Name = "optSleeve0"
        Me.optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve0.Properties.Appearance.Options.UseFont = True
        Me.optSleeve0.Properties.Caption = "No Sleeve"
        Me.optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSleeve0.Properties.RadioGroupIndex = 1
        Me.optSleeve0.Size = New System.Drawing.Size(110, 19)
        Me.optSleeve0.TabIndex = 0
        Me.optSleeve0.TabStop = False
        Me.optSleeve0.Tag = "0"
        '
        'grpSlvCuff
        '
        Me.grpSlvCuff.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCuff.Appearance.Options.UseBackColor = True
        Me.grpSlvCuff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCuff.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCuff.Controls.Add(Me.XtraScrollableControl17)
        Me.grpSlvCuff.Location = New System.Drawing.Point(408, 11)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(132, 669)
        Me.grpSlvCuff.TabIndex = 12
        Me.grpSlvCuff.Text = "Cuffs"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff19)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff18)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff17)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff16)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff8)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff0)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff15)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff13)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff12)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff11)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff10)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff5)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff4)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff3)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff9)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff7)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff6)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff14)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff2)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff1)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(128, 645)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'optSlvCuff19
        '
        Me.optSlvCuff19.Enabled = False
        Me.optSlvCuff19.Location = New System.Drawing.Point(12, 64)
        Me.optSlvCuff19.Name = "optSlvCuff19"
        Me.optSlvCuff19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff19.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff19.Properties.Caption = "Shirt"
        Me.optSlvCuff19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff19.Properties.RadioGroupIndex = 1
        Me.optSlvCuff19.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff19.TabIndex = 23
        Me.optSlvCuff19.TabStop = False
        Me.optSlvCuff19.Tag = "19"
        '
        'optSlvCuff18
        '
        Me.optSlvCuff18.Enabled = False
        Me.optSlvCuff18.Location = New System.Drawing.Point(12, 339)
        Me.optSlvCuff18.Name = "optSlvCuff18"
        Me.optSlvCuff18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff18.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff18.Properties.Caption = "Pleated"
        Me.optSlvCuff18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff18.Properties.RadioGroupIndex = 1
        Me.optSlvCuff18.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff18.TabIndex = 23
        Me.optSlvCuff18.TabStop = False
        Me.optSlvCuff18.Tag = "18"
        '
        'optSlvCuff17
        '
        Me.optSlvCuff17.Enabled = False
        Me.optSlvCuff17.Location = New System.Drawing.Point(12, 314)
        Me.optSlvCuff17.Name = "optSlvCuff17"
        Me.optSlvCuff17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff17.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff17.Properties.Caption = "Tie"
        Me.optSlvCuff17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff17.Properties.RadioGroupIndex = 1
        Me.optSlvCuff17.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff17.TabIndex = 23
        Me.optSlvCuff17.TabStop = False
        Me.optSlvCuff17.Tag = "17"
        '
        'optSlvCuff16
        '
        Me.optSlvCuff16.Enabled = False
        Me.optSlvCuff16.Location = New System.Drawing.Point(12, 289)
        Me.optSlvCuff16.Name = "optSlvCuff16"
        Me.optSlvCuff16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff16.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff16.Properties.Caption = "Ruffle"
        Me.optSlvCuff16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff16.Properties.RadioGroupIndex = 1
        Me.optSlvCuff16.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff16.TabIndex = 23
        Me.optSlvCuff16.TabStop = False
        Me.optSlvCuff16.Tag = "16"
        '
        'optSlvCuff8
        '
        Me.optSlvCuff8.Enabled = False
        Me.optSlvCuff8.Location = New System.Drawing.Point(12, 389)
        Me.optSlvCuff8.Name = "optSlvCuff8"
        Me.optSlvCuff8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff8.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff8.Properties.Caption = "Ribbing"
        Me.optSlvCuff8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff8.Properties.RadioGroupIndex = 1
        Me.optSlvCuff8.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff8.TabIndex = 23
        Me.optSlvCuff8.TabStop = False
        Me.optSlvCuff8.Tag = "8"
        '
        'optSlvCuff0
        '
        Me.optSlvCuff0.EditValue = True
        Me.optSlvCuff0.Location = New System.Drawing.Point(11, 14)
        Me.optSlvCuff0.Name = "optSlvCuff0"
        Me.optSlvCuff0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff0.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff0.Properties.Caption = "No Cuff"
        Me.optSlvCuff0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff0.Properties.RadioGroupIndex = 1
        Me.optSlvCuff0.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff0.TabIndex = 22
        Me.optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(22, 533)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(24, 581)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Enabled = False
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(19, 604)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(78, 20)
        Me.cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Enabled = False
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(19, 552)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(78, 20)
        Me.cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(14, 521)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl1.TabIndex = 17
        '
        'optSlvCuff15
        '
        Me.optSlvCuff15.Enabled = False
        Me.optSlvCuff15.Location = New System.Drawing.Point(12, 264)
        Me.optSlvCuff15.Name = "optSlvCuff15"
        Me.optSlvCuff15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff15.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff15.Properties.Caption = "Petal"
        Me.optSlvCuff15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff15.Properties.RadioGroupIndex = 1
        Me.optSlvCuff15.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff15.TabIndex = 16
        Me.optSlvCuff15.TabStop = False
        Me.optSlvCuff15.Tag = "15"
        '
        'optSlvCuff13
        '
        Me.optSlvCuff13.Enabled = False
        Me.optSlvCuff13.Location = New System.Drawing.Point(12, 214)
        Me.optSlvCuff13.Name = "optSlvCuff13"
        Me.optSlvCuff13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff13.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff13.Properties.Caption = "Tab"
        Me.optSlvCuff13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
        Me.optSlvCuff13.Properties.RadioGroupIndex = 1
        Me.optSlvCuff13.Size = New System.Drawing.Size(100, 19)
        Me.optSlvCuff13.TabIndex = 15
        Me.optSlvCuff13.TabStop = False
        Me.optSlvCuff13.Tag = "13"
        '
        'optSlvCuff12
        '
        Me.optSlvCuff12.Enabled = False
        Me.optSlvCuff12.Location = New System.Drawing.Point(12, 189)
        Me.optSlvCuff12.Name = "optSlvCuff12"
        Me.optSlvCuff12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff12.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff12.Properties.Caption = "Angled"
        Me.optSlvCuff12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.[Default]
    End Sub

End Class
