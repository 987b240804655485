Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar28.Properties.Appearance.Options.UseFont = True
        optCollar28.Properties.Caption = "Revere"
        optCollar28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar28.Properties.RadioGroupIndex = 1
        optCollar28.Size = New System.Drawing.Size(105, 19)
        optCollar28.TabIndex = 31
        optCollar28.TabStop = False
        optCollar28.Tag = "28"
        '
        'optCollar26
        '
        optCollar26.Location = New System.Drawing.Point(140, 215)
        optCollar26.Name = "optCollar26"
        optCollar26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar26.Properties.Appearance.Options.UseFont = True
        optCollar26.Properties.Caption = "Notched"
        optCollar26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar26.Properties.RadioGroupIndex = 1
        optCollar26.Size = New System.Drawing.Size(105, 19)
        optCollar26.TabIndex = 30
        optCollar26.TabStop = False
        optCollar26.Tag = "26"
        '
        'LabelControl15
        '
        LabelControl15.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseBackColor = True
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl15.Location = New System.Drawing.Point(130, 24)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(2, 525)
        LabelControl15.TabIndex = 42
        '
        'optCollar38
        '
        optCollar38.Location = New System.Drawing.Point(140, 15)
        optCollar38.Name = "optCollar38"
        optCollar38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar38.Properties.Appearance.Options.UseFont = True
        optCollar38.Properties.Caption = "Binding"
        optCollar38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar38.Properties.RadioGroupIndex = 1
        optCollar38.Size = New System.Drawing.Size(105, 19)
        optCollar38.TabIndex = 41
        optCollar38.TabStop = False
        optCollar38.Tag = "38"
        '
        'optCollar25
        '
        optCollar25.Location = New System.Drawing.Point(140, 340)
        optCollar25.Name = "optCollar25"
        optCollar25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar25.Properties.Appearance.Options.UseFont = True
        optCollar25.Properties.Caption = "Square Neck"
        optCollar25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar25.Properties.RadioGroupIndex = 1
        optCollar25.Size = New System.Drawing.Size(105, 19)
        optCollar25.TabIndex = 35
        optCollar25.TabStop = False
        optCollar25.Tag = "25"
        '
        'optCollar40
        '
        optCollar40.Location = New System.Drawing.Point(140, 315)
        optCollar40.Name = "optCollar40"
        optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar40.Properties.Appearance.Options.UseFont = True
        optCollar40.Properties.Caption = "Cowl"
        optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar40.Properties.RadioGroupIndex = 1
        optCollar40.Size = New System.Drawing.Size(105, 19)
        optCollar40.TabIndex = 36
        optCollar40.TabStop = False
        optCollar40.Tag = "40"
        '
        'optCollar31
        '
        optCollar31.Location = New System.Drawing.Point(140, 515)
        optCollar31.Name = "optCollar31"
        optCollar31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar31.Properties.Appearance.Options.UseFont = True
        optCollar31.Properties.Caption = "Inset Cowl"
        optCollar31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar31.Properties.RadioGroupIndex = 1
        optCollar31.Size = New System.Drawing.Size(105, 19)
        optCollar31.TabIndex = 36
        optCollar31.TabStop = False
        optCollar31.Tag = "31"
        '
        'optCollar24
        '
        optCollar24.Location = New System.Drawing.Point(140, 290)
        optCollar24.Name = "optCollar24"
        optCollar24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar24.Properties.Appearance.Options.UseFont = True
        optCollar24.Properties.Caption = "Scoop Neck"
        optCollar24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar24.Properties.RadioGroupIndex = 1
        optCollar24.Size = New System.Drawing.Size(105, 19)
        optCollar24.TabIndex = 34
        optCollar24.TabStop = False
        optCollar24.Tag = "24"
        '
        'optCollar39
        '
        optCollar39.Location = New System.Drawing.Point(8, 265)
        optCollar39.Name = "optCollar39"
        optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar39.Properties.Appearance.Options.UseFont = True
        optCollar39.Properties.Caption = "Pleated"
        optCollar39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar39.Properties.RadioGroupIndex = 1
        optCollar39.Size = New System.Drawing.Size(105, 19)
        optCollar39.TabIndex = 36
        optCollar39.TabStop = False
        optCollar39.Tag = "39"
        '
        'optCollar42
        '
        optCollar42.Location = New System.Drawing.Point(7, 440)
        optCollar42.Name = "optCollar42"
        optCollar42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar42.Properties.Appearance.Options.UseFont = True
        optCollar42.Properties.Caption = "Henley"
        optCollar42.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar42.Properties.RadioGroupIndex = 1
        optCollar42.Size = New System.Drawing.Size(105, 19)
        optCollar42.TabIndex = 10
        optCollar42.TabStop = False
        optCollar42.Tag = "42"
        '
        'optCollar37
        '
        optCollar37.Location = New System.Drawing.Point(7, 390)
        optCollar37.Name = "optCollar37"
        optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar37.Properties.Appearance.Options.UseFont = True
        optCollar37.Properties.Caption = "Sport"
        optCollar37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar37.Properties.RadioGroupIndex = 1
        optCollar37.Size = New System.Drawing.Size(105, 19)
        optCollar37.TabIndex = 33
        optCollar37.TabStop = False
        optCollar37.Tag = "37"
        '
        'optCollar23
        '
        optCollar23.Location = New System.Drawing.Point(140, 540)
        optCollar23.Name = "optCollar23"
        optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar23.Properties.Appearance.Options.UseFont = True
        optCollar23.Properties.Caption = "Crossover"
        optCollar23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar23.Properties.RadioGroupIndex = 1
        optCollar23.Size = New System.Drawing.Size(105, 19)
        optCollar23.TabIndex = 33
        optCollar23.TabStop = False
        optCollar23.Tag = "23"
        '
        'optCollar27
        '
        optCollar27.Location = New System.Drawing.Point(140, 265)
        optCollar27.Name = "optCollar27"
        optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar27.Properties.Appearance.Options.UseFont = True
        optCollar27.Properties.Caption = "Shawl"
        optCollar27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar27.Properties.RadioGroupIndex = 1
        optCollar27.Size = New System.Drawing.Size(105, 19)
        optCollar27.TabIndex = 32
        optCollar27.TabStop = False
        optCollar27.Tag = "27"
        '
        'optCollar22
        '
        optCollar22.Location = New System.Drawing.Point(140, 40)
        optCollar22.Name = "optCollar22"
        optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar22.Properties.Appearance.Options.UseFont = True
        optCollar22.Properties.Caption = "Flounce"
        optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar22.Properties.RadioGroupIndex = 1
        optCollar22.Size = New System.Drawing.Size(105, 19)
        optCollar22.TabIndex = 29
        optCollar22.TabStop = False
        optCollar22.Tag = "22"
        '
        'optCollar21
        '
        optCollar21.Location = New System.Drawing.Point(140, 490)
        optCollar21.Name = "optCollar21"
        optCollar21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar21.Properties.Appearance.Options.UseFont = True
        optCollar21.Properties.Caption = "Italian"
        optCollar21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar21.Properties.RadioGroupIndex = 1
        optCollar21.Size = New System.Drawing.Size(105, 19)
        optCollar21.TabIndex = 28
        optCollar21.TabStop = False
        optCollar21.Tag = "21"
        '
        'optCollar20
        '
        optCollar20.Location = New System.Drawing.Point(140, 465)
        optCollar20.Name = "optCollar20"
        optCollar20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar20.Properties.Appearance.Options.UseFont = True
        optCollar20.Properties.Caption = "Inset Sailor"
        optCollar20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar20.Properties.RadioGroupIndex = 1
        optCollar20.Size = New System.Drawing.Size(105, 19)
        optCollar20.TabIndex = 27
        optCollar20.TabStop = False
        optCollar20.Tag = "20"
        '
        'optCollar19
        '
        optCollar19.Location = New System.Drawing.Point(140, 440)
        optCollar19.Name = "optCollar19"
        optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar19.Properties.Appearance.Options.UseFont = True
        optCollar19.Properties.Caption = "Sailor"
        optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar19.Properties.RadioGroupIndex = 1
        optCollar19.Size = New System.Drawing.Size(105, 19)
        optCollar19.TabIndex = 26
        optCollar19.TabStop = False
        optCollar19.Tag = "19"
        '
        'optCollar0
        '
        optCollar0.EditValue = True
        optCollar0.Location = New System.Drawing.Point(8, 15)
        optCollar0.Name = "optCollar0"
        optCollar0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar0.Properties.Appearance.Options.UseFont = True
        optCollar0.Properties.Caption = "No Collar"
        optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar0.Properties.RadioGroupIndex = 1
        optCollar0.Size = New System.Drawing.Size(105, 19)
        optCollar0.TabIndex = 25
        optCollar0.Tag = "0"
        '
        'optCollar36
        '
        optCollar36.Location = New System.Drawing.Point(8, 215)
        optCollar36.Name = "optCollar36"
        optCollar36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar36.Properties.Appearance.Options.UseFont = True
        optCollar36.Properties.Caption = "Stand/Fall"
        optCollar36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar36.Properties.RadioGroupIndex = 1
        optCollar36.Size = New System.Drawing.Size(105, 19)
        optCollar36.TabIndex = 24
        optCollar36.TabStop = False
        optCollar36.Tag = "36"
        '
        'optCollar35
        '
        optCollar35.Location = New System.Drawing.Point(8, 290)
        optCollar35.Name = "optCollar35"
        optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar35.Properties.Appearance.Options.UseFont = True
        optCollar35.Properties.Caption = "Gathered"
        optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar35.Properties.RadioGroupIndex = 1
        optCollar35.Size = New System.Drawing.Size(105, 19)
        optCollar35.TabIndex = 23
        optCollar35.TabStop = False
        optCollar35.Tag = "35"
        '
        'optCollar32
        '
        optCollar32.Location = New System.Drawing.Point(7, 515)
        optCollar32.Name = "optCollar32"
        optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar32.Properties.Appearance.Options.UseFont = True
        optCollar32.Properties.Caption = "Wrapped Tie"
        optCollar32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar32.Properties.RadioGroupIndex = 1
        optCollar32.Size = New System.Drawing.Size(105, 19)
        optCollar32.TabIndex = 22
        optCollar32.TabStop = False
        optCollar32.Tag = "32"
        '
        'optCollar18
        '
        optCollar18.Location = New System.Drawing.Point(140, 390)
        optCollar18.Name = "optCollar18"
        optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar18.Properties.Appearance.Options.UseFont = True
        optCollar18.Properties.Caption = "Vee Neck"
        optCollar18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar18.Properties.RadioGroupIndex = 1
        optCollar18.Size = New System.Drawing.Size(105, 19)
        optCollar18.TabIndex = 21
        optCollar18.TabStop = False
        optCollar18.Tag = "18"
        '
        'optCollar34
        '
        optCollar34.Location = New System.Drawing.Point(140, 365)
        optCollar34.Name = "optCollar34"
        optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar34.Properties.Appearance.Options.UseFont = True
        optCollar34.Properties.Caption = "Boat Neck"
        optCollar34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar34.Properties.RadioGroupIndex = 1
        optCollar34.Size = New System.Drawing.Size(105, 19)
        optCollar34.TabIndex = 20
        optCollar34.TabStop = False
        optCollar34.Tag = "34"
        '
        'optCollar33
        '
        optCollar33.Location = New System.Drawing.Point(140, 415)
        optCollar33.Name = "optCollar33"
        optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar33.Properties.Appearance.Options.UseFont = True
        optCollar33.Properties.Caption = "Draped"
        optCollar33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar33.Properties.RadioGroupIndex = 1
        optCollar33.Size = New System.Drawing.Size(105, 19)
        optCollar33.TabIndex = 19
        optCollar33.TabStop = False
        optCollar33.Tag = "33"
        '
        'optCollar30
        '
        optCollar30.Location = New System.Drawing.Point(8, 240)
        optCollar30.Name = "optCollar30"
        optCollar30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar30.Properties.Appearance.Options.UseFont = True
        optCollar30.Properties.Caption = "Darted"
        optCollar30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar30.Properties.RadioGroupIndex = 1
        optCollar30.Size = New System.Drawing.Size(105, 19)
        optCollar30.TabIndex = 18
        optCollar30.TabStop = False
        optCollar30.Tag = "30"
        '
        'optCollar29
        '
        optCollar29.Location = New System.Drawing.Point(6, 465)
        optCollar29.Name = "optCollar29"
        optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar29.Properties.Appearance.Options.UseFont = True
        optCollar29.Properties.Caption = "Ribbing"
        optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar29.Properties.RadioGroupIndex = 1
        optCollar29.Size = New System.Drawing.Size(105, 19)
        optCollar29.TabIndex = 17
        optCollar29.TabStop = False
        optCollar29.Tag = "29"
        '
        'optCollar14
        '
        optCollar14.Location = New System.Drawing.Point(140, 90)
        optCollar14.Name = "optCollar14"
        optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar14.Properties.Appearance.Options.UseFont = True
        optCollar14.Properties.Caption = "Peter Pan"
        optCollar14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar14.Properties.RadioGroupIndex = 1
        optCollar14.Size = New System.Drawing.Size(105, 19)
        optCollar14.TabIndex = 16
        optCollar14.TabStop = False
        optCollar14.Tag = "14"
        '
        'optCollar13
        '
        optCollar13.Location = New System.Drawing.Point(140, 65)
        optCollar13.Name = "optCollar13"
        optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar13.Properties.Appearance.Options.UseFont = True
        optCollar13.Properties.Caption = "Flat"
        optCollar13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar13.Properties.RadioGroupIndex = 1
        optCollar13.Size = New System.Drawing.Size(105, 19)
        optCollar13.TabIndex = 15
        optCollar13.TabStop = False
        optCollar13.Tag = "13"
        '
        'optCollar12
        '
        optCollar12.Location = New System.Drawing.Point(7, 540)
        optCollar12.Name = "optCollar12"
        optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar12.Properties.Appearance.Options.UseFont = True
        optCollar12.Properties.Caption = "Ruffle"
        optCollar12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar12.Properties.RadioGroupIndex = 1
        optCollar12.Size = New System.Drawing.Size(105, 19)
        optCollar12.TabIndex = 14
        optCollar12.TabStop = False
        optCollar12.Tag = "12"
        '
        'optCollar41
        '
        optCollar41.Location = New System.Drawing.Point(140, 190)
        optCollar41.Name = "optCollar41"
        optCollar41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar41.Properties.Appearance.Options.UseFont = True
        optCollar41.Properties.Caption = "Sport Hood"
        optCollar41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar41.Properties.RadioGroupIndex = 1
        optCollar41.Size = New System.Drawing.Size(105, 19)
        optCollar41.TabIndex = 13
        optCollar41.TabStop = False
        optCollar41.Tag = "41"
        '
        'optCollar17
        '
        optCollar17.Location = New System.Drawing.Point(140, 165)
        optCollar17.Name = "optCollar17"
        optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar17.Properties.Appearance.Options.UseFont = True
        optCollar17.Properties.Caption = "Loose Hood"
        optCollar17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar17.Properties.RadioGroupIndex = 1
        optCollar17.Size = New System.Drawing.Size(105, 19)
        optCollar17.TabIndex = 13
        optCollar17.TabStop = False
        optCollar17.Tag = "17"
        '
        'optCollar16
        '
        optCollar16.Location = New System.Drawing.Point(140, 140)
        optCollar16.Name = "optCollar16"
        optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar16.Properties.Appearance.Options.UseFont = True
        optCollar16.Properties.Caption = "Fitted Hood"
        optCollar16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar16.Properties.RadioGroupIndex = 1
        optCollar16.Size = New System.Drawing.Size(105, 19)
        optCollar16.TabIndex = 12
        optCollar16.TabStop = False
        optCollar16.Tag = "16"
        '
        'optCollar15
        '
        optCollar15.Location = New System.Drawing.Point(140, 115)
        optCollar15.Name = "optCollar15"
        optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar15.Properties.Appearance.Options.UseFont = True
        optCollar15.Properties.Caption = "Square"
        optCollar15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar15.Properties.RadioGroupIndex = 1
        optCollar15.Size = New System.Drawing.Size(105, 19)
        optCollar15.TabIndex = 11
        optCollar15.TabStop = False
        optCollar15.Tag = "15"
        '
        'optCollar11
        '
        optCollar11.Location = New System.Drawing.Point(7, 415)
        optCollar11.Name = "optCollar11"
        optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar11.Properties.Appearance.Options.UseFont = True
        optCollar11.Properties.Caption = "Tab"
        optCollar11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar11.Properties.RadioGroupIndex = 1
        optCollar11.Size = New System.Drawing.Size(105, 19)
        optCollar11.TabIndex = 10
        optCollar11.TabStop = False
        optCollar11.Tag = "11"
        '
        'optCollar10
        '
        optCollar10.Location = New System.Drawing.Point(7, 490)
        optCollar10.Name = "optCollar10"
        optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar10.Properties.Appearance.Options.UseFont = True
        optCollar10.Properties.Caption = "Bow Tie"
        optCollar10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar10.Properties.RadioGroupIndex = 1
        optCollar10.Size = New System.Drawing.Size(105, 19)
        optCollar10.TabIndex = 9
        optCollar10.TabStop = False
        optCollar10.Tag = "10"
        '
        'optCollar6
        '
        optCollar6.Location = New System.Drawing.Point(8, 165)
        optCollar6.Name = "optCollar6"
        optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar6.Properties.Appearance.Options.UseFont = True
        optCollar6.Properties.Caption = "Nehru"
        optCollar6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar6.Properties.RadioGroupIndex = 1
        optCollar6.Size = New System.Drawing.Size(105, 19)
        optCollar6.TabIndex = 8
        optCollar6.TabStop = False
        optCollar6.Tag = "6"
        '
        'optCollar5
        '
        optCollar5.Location = New System.Drawing.Point(8, 140)
        optCollar5.Name = "optCollar5"
        optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar5.Properties.Appearance.Options.UseFont = True
        optCollar5.Properties.Caption = "Band"
        optCollar5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar5.Properties.RadioGroupIndex = 1
        optCollar5.Size = New System.Drawing.Size(105, 19)
        optCollar5.TabIndex = 7
        optCollar5.TabStop = False
        optCollar5.Tag = "5"
        '
        'optCollar4
        '
        optCollar4.Location = New System.Drawing.Point(8, 115)
        optCollar4.Name = "optCollar4"
        optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar4.Properties.Appearance.Options.UseFont = True
        optCollar4.Properties.Caption = "Mandarin"
        optCollar4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar4.Properties.RadioGroupIndex = 1
        optCollar4.Size = New System.Drawing.Size(105, 19)
        optCollar4.TabIndex = 6
        optCollar4.TabStop = False
        optCollar4.Tag = "4"
        '
        'optCollar43
        '
        optCollar43.Location = New System.Drawing.Point(7, 365)
        optCollar43.Name = "optCollar43"
        optCollar43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar43.Properties.Appearance.Options.UseFont = True
        optCollar43.Properties.Caption = "Mock Turtleneck"
        optCollar43.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar43.Properties.RadioGroupIndex = 1
        optCollar43.Size = New System.Drawing.Size(121, 19)
        optCollar43.TabIndex = 5
        optCollar43.TabStop = False
        optCollar43.Tag = "43"
        '
        'optCollar9
        '
        optCollar9.Location = New System.Drawing.Point(8, 340)
        optCollar9.Name = "optCollar9"
        optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar9.Properties.Appearance.Options.UseFont = True
        optCollar9.Properties.Caption = "Turtleneck"
        optCollar9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar9.Properties.RadioGroupIndex = 1
        optCollar9.Size = New System.Drawing.Size(105, 19)
        optCollar9.TabIndex = 5
        optCollar9.TabStop = False
        optCollar9.Tag = "9"
        '
        'optCollar8
        '
        optCollar8.Location = New System.Drawing.Point(8, 315)
        optCollar8.Name = "optCollar8"
        optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar8.Properties.Appearance.Options.UseFont = True
        optCollar8.Properties.Caption = "Knit Band"
        optCollar8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar8.Properties.RadioGroupIndex = 1
        optCollar8.Size = New System.Drawing.Size(105, 19)
        optCollar8.TabIndex = 4
        optCollar8.TabStop = False
        optCollar8.Tag = "8"
        '
        'optCollar7
        '
        optCollar7.Location = New System.Drawing.Point(8, 190)
        optCollar7.Name = "optCollar7"
        optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar7.Properties.Appearance.Options.UseFont = True
        optCollar7.Properties.Caption = "Wing Tip"
        optCollar7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar7.Properties.RadioGroupIndex = 1
        optCollar7.Size = New System.Drawing.Size(105, 19)
        optCollar7.TabIndex = 3
        optCollar7.TabStop = False
        optCollar7.Tag = "7"
        '
        'optCollar3
        '
        optCollar3.Location = New System.Drawing.Point(8, 90)
        optCollar3.Name = "optCollar3"
        optCollar3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar3.Properties.Appearance.Options.UseFont = True
        optCollar3.Properties.Caption = "Dress Shirt"
        optCollar3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar3.Properties.RadioGroupIndex = 1
        optCollar3.Size = New System.Drawing.Size(105, 19)
        optCollar3.TabIndex = 2
        optCollar3.TabStop = False
        optCollar3.Tag = "3"
        '
        'optCollar2
        '
        optCollar2.Location = New System.Drawing.Point(8, 65)
        optCollar2.Name = "optCollar2"
        optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar2.Properties.Appearance.Options.UseFont = True
        optCollar2.Properties.Caption = "Shirt"
        optCollar2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar2.Properties.RadioGroupIndex = 1
        optCollar2.Size = New System.Drawing.Size(105, 19)
        optCollar2.TabIndex = 1
        optCollar2.TabStop = False
        optCollar2.Tag = "2"
        '
        'optCollar1
        '
        optCollar1.Location = New System.Drawing.Point(8, 40)
        optCollar1.Name = "optCollar1"
        optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar1.Properties.Appearance.Options.UseFont = True
        optCollar1.Properties.Caption = "Convertible"
        optCollar1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar1.Properties.RadioGroupIndex = 1
        optCollar1.Size = New System.Drawing.Size(105, 19)
        optCollar1.TabIndex = 0
        optCollar1.TabStop = False
        optCollar1.Tag = "1"
        '
        'grpCollarStyle
        '
        grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        grpCollarStyle.Appearance.Options.UseBackColor = True
        grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarStyle.AppearanceCaption.Options.UseFont = True
        grpCollarStyle.Controls.Add(XtraScrollableControl31)
        grpCollarStyle.Location = New System.Drawing.Point(287, 14)
        grpCollarStyle.Name = "grpCollarStyle"
        grpCollarStyle.Size = New System.Drawing.Size(131, 109)
        grpCollarStyle.TabIndex = 47
        grpCollarStyle.Text = "Style Line"
        '
        'XtraScrollableControl31
        '
        XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl31.Appearance.Options.UseBackColor = True
        XtraScrollableControl31.Controls.Add(optCollarLine1)
        XtraScrollableControl31.Controls.Add(optCollarLine3)
        XtraScrollableControl31.Controls.Add(optCollarLine2)
        XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl31.Name = "XtraScrollableControl31"
        XtraScrollableControl31.Size = New System.Drawing.Size(127, 85)
        XtraScrollableControl31.TabIndex = 0
        '
        'optCollarLine1
        '
        optCollarLine1.EditValue = True
        optCollarLine1.Enabled = False
        optCollarLine1.Location = New System.Drawing.Point(8, 9)
        optCollarLine1.Name = "optCollarLine1"
        optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine1.Properties.Appearance.Options.UseFont = True
        optCollarLine1.Properties.Caption = "Straight"
        optCollarLine1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine1.Properties.RadioGroupIndex = 1
        optCollarLine1.Size = New System.Drawing.Size(86, 19)
        optCollarLine1.TabIndex = 22
        optCollarLine1.Tag = "1"
        '
        'optCollarLine3
        '
        optCollarLine3.Enabled = False
        optCollarLine3.Location = New System.Drawing.Point(8, 59)
        optCollarLine3.Name = "optCollarLine3"
        optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine3.Properties.Appearance.Options.UseFont = True
        optCollarLine3.Properties.Caption = "Scalloped"
        optCollarLine3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine3.Properties.RadioGroupIndex = 1
        optCollarLine3.Size = New System.Drawing.Size(86, 19)
        optCollarLine3.TabIndex = 1
        optCollarLine3.TabStop = False
        optCollarLine3.Tag = "3"
        '
        'optCollarLine2
        '
        optCollarLine2.Enabled = False
        optCollarLine2.Location = New System.Drawing.Point(8, 34)
        optCollarLine2.Name = "optCollarLine2"
        optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine2.Properties.Appearance.Options.UseFont = True
        optCollarLine2.Properties.Caption = "Curved"
        optCollarLine2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine2.Properties.RadioGroupIndex = 1
        optCollarLine2.Size = New System.Drawing.Size(86, 19)
        optCollarLine2.TabIndex = 0
        optCollarLine2.TabStop = False
        optCollarLine2.Tag = "2"
        '
        'grpCollarRoll
        '
        grpCollarRoll.Appearance.BackColor = System.Drawing.Color.White
        grpCollarRoll.Appearance.Options.UseBackColor = True
        grpCollarRoll.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarRoll.AppearanceCaption.Options.UseFont = True
        grpCollarRoll.Controls.Add(XtraScrollableControl29)
        grpCollarRoll.Location = New System.Drawing.Point(287, 398)
        grpCollarRoll.Name = "grpCollarRoll"
        grpCollarRoll.Size = New System.Drawing.Size(131, 135)
        grpCollarRoll.TabIndex = 45
        grpCollarRoll.Text = "Roll Type"
        '
        'XtraScrollableControl29
        '
        XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl29.Appearance.Options.UseBackColor = True
        XtraScrollableControl29.Controls.Add(optRollType4)
        XtraScrollableControl29.Controls.Add(optRollType3)
        XtraScrollableControl29.Controls.Add(optRollType2)
        XtraScrollableControl29.Controls.Add(optRollType1)
        XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl29.Name = "XtraScrollableControl29"
        XtraScrollableControl29.Size = New System.Drawing.Size(127, 111)
        XtraScrollableControl29.TabIndex = 0
        '
        'optRollType4
        '
        optRollType4.Enabled = False
        optRollType4.Location = New System.Drawing.Point(8, 82)
        optRollType4.Name = "optRollType4"
        optRollType4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType4.Properties.Appearance.Options.UseFont = True
        optRollType4.Properties.Caption = "Flat"
        optRollType4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType4.Properties.RadioGroupIndex = 1
        optRollType4.Size = New System.Drawing.Size(77, 19)
        optRollType4.TabIndex = 6
        optRollType4.TabStop = False
        optRollType4.Tag = "4"
        '
        'optRollType3
        '
        optRollType3.EditValue = True
        optRollType3.Enabled = False
        optRollType3.Location = New System.Drawing.Point(8, 57)
        optRollType3.Name = "optRollType3"
        optRollType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType3.Properties.Appearance.Options.UseFont = True
        optRollType3.Properties.Caption = "Roll"
        optRollType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType3.Properties.RadioGroupIndex = 1
        optRollType3.Size = New System.Drawing.Size(77, 19)
        optRollType3.TabIndex = 2
        optRollType3.Tag = "3"
        '
        'optRollType2
        '
        optRollType2.Enabled = False
        optRollType2.Location = New System.Drawing.Point(8, 32)
        optRollType2.Name = "optRollType2"
        optRollType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType2.Properties.Appearance.Options.UseFont = True
        optRollType2.Properties.Caption = "Stand"
        optRollType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType2.Properties.RadioGroupIndex = 1
        optRollType2.Size = New System.Drawing.Size(77, 19)
        optRollType2.TabIndex = 1
        optRollType2.TabStop = False
        optRollType2.Tag = "2"
        '
        'optRollType1
        '
        optRollType1.Enabled = False
        optRollType1.Location = New System.Drawing.Point(8, 7)
        optRollType1.Name = "optRollType1"
        optRollType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType1.Properties.Appearance.Options.UseFont = True
        optRollType1.Properties.Caption = "Built Up"
        optRollType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType1.Properties.RadioGroupIndex = 1
        optRollType1.Size = New System.Drawing.Size(77, 19)
        optRollType1.TabIndex = 0
        optRollType1.TabStop = False
        optRollType1.Tag = "1"
        '
        'grpCollarShawlNotch
        '
        grpCollarShawlNotch.Appearance.BackColor = System.Drawing.Color.White
        grpCollarShawlNotch.Appearance.Options.UseBackColor = True
        grpCollarShawlNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarShawlNotch.AppearanceCaption.Options.UseFont = True
    End Sub

End Class
