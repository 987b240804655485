Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.optCollar0.EditValue = True
        Me.optCollar0.Location = New System.Drawing.Point(10, 11)
        Me.optCollar0.Name = "optCollar0"
        Me.optCollar0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar0.Properties.Appearance.Options.UseFont = True
        Me.optCollar0.Properties.Caption = "No Collar"
        Me.optCollar0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar0.Properties.RadioGroupIndex = 1
        Me.optCollar0.Size = New System.Drawing.Size(100, 19)
        Me.optCollar0.TabIndex = 25
        Me.optCollar0.Tag = "0"
        '
        'optCollar36
        '
        Me.optCollar36.Location = New System.Drawing.Point(10, 211)
        Me.optCollar36.Name = "optCollar36"
        Me.optCollar36.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar36.Properties.Appearance.Options.UseFont = True
        Me.optCollar36.Properties.Caption = "Stand/Fall"
        Me.optCollar36.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar36.Properties.RadioGroupIndex = 1
        Me.optCollar36.Size = New System.Drawing.Size(100, 19)
        Me.optCollar36.TabIndex = 24
        Me.optCollar36.TabStop = False
        Me.optCollar36.Tag = "36"
        '
        'optCollar35
        '
        Me.optCollar35.Location = New System.Drawing.Point(10, 261)
        Me.optCollar35.Name = "optCollar35"
        Me.optCollar35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar35.Properties.Appearance.Options.UseFont = True
        Me.optCollar35.Properties.Caption = "Gathered"
        Me.optCollar35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar35.Properties.RadioGroupIndex = 1
        Me.optCollar35.Size = New System.Drawing.Size(100, 19)
        Me.optCollar35.TabIndex = 23
        Me.optCollar35.TabStop = False
        Me.optCollar35.Tag = "35"
        '
        'optCollar32
        '
        Me.optCollar32.Location = New System.Drawing.Point(10, 513)
        Me.optCollar32.Name = "optCollar32"
        Me.optCollar32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar32.Properties.Appearance.Options.UseFont = True
        Me.optCollar32.Properties.Caption = "Wrapped Tie"
        Me.optCollar32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar32.Properties.RadioGroupIndex = 1
        Me.optCollar32.Size = New System.Drawing.Size(100, 19)
        Me.optCollar32.TabIndex = 22
        Me.optCollar32.TabStop = False
        Me.optCollar32.Tag = "32"
        '
        'optCollar18
        '
        Me.optCollar18.Location = New System.Drawing.Point(144, 387)
        Me.optCollar18.Name = "optCollar18"
        Me.optCollar18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar18.Properties.Appearance.Options.UseFont = True
        Me.optCollar18.Properties.Caption = "Vee Neck"
        Me.optCollar18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar18.Properties.RadioGroupIndex = 1
        Me.optCollar18.Size = New System.Drawing.Size(105, 19)
        Me.optCollar18.TabIndex = 21
        Me.optCollar18.TabStop = False
        Me.optCollar18.Tag = "18"
        '
        'optCollar34
        '
        Me.optCollar34.Location = New System.Drawing.Point(144, 337)
        Me.optCollar34.Name = "optCollar34"
        Me.optCollar34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar34.Properties.Appearance.Options.UseFont = True
        Me.optCollar34.Properties.Caption = "Boat Neck"
        Me.optCollar34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar34.Properties.RadioGroupIndex = 1
        Me.optCollar34.Size = New System.Drawing.Size(105, 19)
        Me.optCollar34.TabIndex = 20
        Me.optCollar34.TabStop = False
        Me.optCollar34.Tag = "34"
        '
        'optCollar33
        '
        Me.optCollar33.Location = New System.Drawing.Point(144, 412)
        Me.optCollar33.Name = "optCollar33"
        Me.optCollar33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar33.Properties.Appearance.Options.UseFont = True
        Me.optCollar33.Properties.Caption = "Draped"
        Me.optCollar33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar33.Properties.RadioGroupIndex = 1
        Me.optCollar33.Size = New System.Drawing.Size(105, 19)
        Me.optCollar33.TabIndex = 19
        Me.optCollar33.TabStop = False
        Me.optCollar33.Tag = "33"
        '
        'optCollar30
        '
        Me.optCollar30.Location = New System.Drawing.Point(10, 236)
        Me.optCollar30.Name = "optCollar30"
        Me.optCollar30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar30.Properties.Appearance.Options.UseFont = True
        Me.optCollar30.Properties.Caption = "Darted"
        Me.optCollar30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar30.Properties.RadioGroupIndex = 1
        Me.optCollar30.Size = New System.Drawing.Size(100, 19)
        Me.optCollar30.TabIndex = 18
        Me.optCollar30.TabStop = False
        Me.optCollar30.Tag = "30"
        '
        'optCollar29
        '
        Me.optCollar29.Location = New System.Drawing.Point(10, 438)
        Me.optCollar29.Name = "optCollar29"
        Me.optCollar29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar29.Properties.Appearance.Options.UseFont = True
        Me.optCollar29.Properties.Caption = "Ribbing"
        Me.optCollar29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar29.Properties.RadioGroupIndex = 1
        Me.optCollar29.Size = New System.Drawing.Size(100, 19)
        Me.optCollar29.TabIndex = 17
        Me.optCollar29.TabStop = False
        Me.optCollar29.Tag = "29"
        '
        'optCollar14
        '
        Me.optCollar14.Location = New System.Drawing.Point(144, 87)
        Me.optCollar14.Name = "optCollar14"
        Me.optCollar14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar14.Properties.Appearance.Options.UseFont = True
        Me.optCollar14.Properties.Caption = "Peter Pan"
        Me.optCollar14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar14.Properties.RadioGroupIndex = 1
        Me.optCollar14.Size = New System.Drawing.Size(100, 19)
        Me.optCollar14.TabIndex = 16
        Me.optCollar14.TabStop = False
        Me.optCollar14.Tag = "14"
        '
        'optCollar13
        '
        Me.optCollar13.Location = New System.Drawing.Point(144, 62)
        Me.optCollar13.Name = "optCollar13"
        Me.optCollar13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar13.Properties.Appearance.Options.UseFont = True
        Me.optCollar13.Properties.Caption = "Flat"
        Me.optCollar13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar13.Properties.RadioGroupIndex = 1
        Me.optCollar13.Size = New System.Drawing.Size(100, 19)
        Me.optCollar13.TabIndex = 15
        Me.optCollar13.TabStop = False
        Me.optCollar13.Tag = "13"
        '
        'optCollar12
        '
        Me.optCollar12.Location = New System.Drawing.Point(144, 11)
        Me.optCollar12.Name = "optCollar12"
        Me.optCollar12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar12.Properties.Appearance.Options.UseFont = True
        Me.optCollar12.Properties.Caption = "Ruffle"
        Me.optCollar12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar12.Properties.RadioGroupIndex = 1
        Me.optCollar12.Size = New System.Drawing.Size(100, 19)
        Me.optCollar12.TabIndex = 14
        Me.optCollar12.TabStop = False
        Me.optCollar12.Tag = "12"
        '
        'optCollar39
        '
        Me.optCollar39.Location = New System.Drawing.Point(144, 187)
        Me.optCollar39.Name = "optCollar39"
        Me.optCollar39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar39.Properties.Appearance.Options.UseFont = True
        Me.optCollar39.Properties.Caption = "Sport Hood"
        Me.optCollar39.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar39.Properties.RadioGroupIndex = 1
        Me.optCollar39.Size = New System.Drawing.Size(105, 19)
        Me.optCollar39.TabIndex = 13
        Me.optCollar39.TabStop = False
        Me.optCollar39.Tag = "39"
        '
        'optCollar17
        '
        Me.optCollar17.Location = New System.Drawing.Point(144, 162)
        Me.optCollar17.Name = "optCollar17"
        Me.optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar17.Properties.Appearance.Options.UseFont = True
        Me.optCollar17.Properties.Caption = "Loose Hood"
        Me.optCollar17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar17.Properties.RadioGroupIndex = 1
        Me.optCollar17.Size = New System.Drawing.Size(105, 19)
        Me.optCollar17.TabIndex = 13
        Me.optCollar17.TabStop = False
        Me.optCollar17.Tag = "17"
        '
        'optCollar16
        '
        Me.optCollar16.Location = New System.Drawing.Point(144, 137)
        Me.optCollar16.Name = "optCollar16"
        Me.optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar16.Properties.Appearance.Options.UseFont = True
        Me.optCollar16.Properties.Caption = "Fitted Hood"
        Me.optCollar16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar16.Properties.RadioGroupIndex = 1
        Me.optCollar16.Size = New System.Drawing.Size(105, 19)
        Me.optCollar16.TabIndex = 12
        Me.optCollar16.TabStop = False
        Me.optCollar16.Tag = "16"
        '
        'optCollar15
        '
        Me.optCollar15.Location = New System.Drawing.Point(144, 112)
        Me.optCollar15.Name = "optCollar15"
        Me.optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar15.Properties.Appearance.Options.UseFont = True
        Me.optCollar15.Properties.Caption = "Square"
        Me.optCollar15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar15.Properties.RadioGroupIndex = 1
        Me.optCollar15.Size = New System.Drawing.Size(100, 19)
        Me.optCollar15.TabIndex = 11
        Me.optCollar15.TabStop = False
        Me.optCollar15.Tag = "15"
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(10, 387)
        Me.optCollar11.Name = "optCollar11"
        Me.optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar11.Properties.Appearance.Options.UseFont = True
        Me.optCollar11.Properties.Caption = "Tab"
        Me.optCollar11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar11.Properties.RadioGroupIndex = 1
        Me.optCollar11.Size = New System.Drawing.Size(100, 19)
        Me.optCollar11.TabIndex = 10
        Me.optCollar11.TabStop = False
        Me.optCollar11.Tag = "11"
        '
        'optCollar10
        '
        Me.optCollar10.Location = New System.Drawing.Point(10, 488)
        Me.optCollar10.Name = "optCollar10"
        Me.optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar10.Properties.Appearance.Options.UseFont = True
        Me.optCollar10.Properties.Caption = "Bow Tie"
        Me.optCollar10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar10.Properties.RadioGroupIndex = 1
        Me.optCollar10.Size = New System.Drawing.Size(100, 19)
        Me.optCollar10.TabIndex = 9
        Me.optCollar10.TabStop = False
        Me.optCollar10.Tag = "10"
        '
        'optCollar6
        '
        Me.optCollar6.Location = New System.Drawing.Point(10, 161)
        Me.optCollar6.Name = "optCollar6"
        Me.optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar6.Properties.Appearance.Options.UseFont = True
        Me.optCollar6.Properties.Caption = "Nehru"
        Me.optCollar6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar6.Properties.RadioGroupIndex = 1
        Me.optCollar6.Size = New System.Drawing.Size(100, 19)
        Me.optCollar6.TabIndex = 8
        Me.optCollar6.TabStop = False
        Me.optCollar6.Tag = "6"
        '
        'optCollar5
        '
        Me.optCollar5.Location = New System.Drawing.Point(10, 136)
        Me.optCollar5.Name = "optCollar5"
        Me.optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar5.Properties.Appearance.Options.UseFont = True
        Me.optCollar5.Properties.Caption = "Band"
        Me.optCollar5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar5.Properties.RadioGroupIndex = 1
        Me.optCollar5.Size = New System.Drawing.Size(100, 19)
        Me.optCollar5.TabIndex = 7
        Me.optCollar5.TabStop = False
        Me.optCollar5.Tag = "5"
        '
        'optCollar4
        '
        Me.optCollar4.Location = New System.Drawing.Point(10, 111)
        Me.optCollar4.Name = "optCollar4"
        Me.optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar4.Properties.Appearance.Options.UseFont = True
        Me.optCollar4.Properties.Caption = "Mandarin"
        Me.optCollar4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar4.Properties.RadioGroupIndex = 1
        Me.optCollar4.Size = New System.Drawing.Size(100, 19)
        Me.optCollar4.TabIndex = 6
        Me.optCollar4.TabStop = False
        Me.optCollar4.Tag = "4"
        '
        'optCollar41
        '
        Me.optCollar41.Location = New System.Drawing.Point(10, 337)
        Me.optCollar41.Name = "optCollar41"
        Me.optCollar41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar41.Properties.Appearance.Options.UseFont = True
        Me.optCollar41.Properties.Caption = "Mock Turtleneck"
        Me.optCollar41.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar41.Properties.RadioGroupIndex = 1
        Me.optCollar41.Size = New System.Drawing.Size(120, 19)
        Me.optCollar41.TabIndex = 5
        Me.optCollar41.TabStop = False
        Me.optCollar41.Tag = "41"
        '
        'optCollar9
        '
        Me.optCollar9.Location = New System.Drawing.Point(10, 312)
        Me.optCollar9.Name = "optCollar9"
        Me.optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar9.Properties.Appearance.Options.UseFont = True
        Me.optCollar9.Properties.Caption = "Turtleneck"
        Me.optCollar9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar9.Properties.RadioGroupIndex = 1
        Me.optCollar9.Size = New System.Drawing.Size(100, 19)
        Me.optCollar9.TabIndex = 5
        Me.optCollar9.TabStop = False
        Me.optCollar9.Tag = "9"
        '
        'optCollar8
        '
        Me.optCollar8.Location = New System.Drawing.Point(10, 286)
        Me.optCollar8.Name = "optCollar8"
        Me.optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar8.Properties.Appearance.Options.UseFont = True
        Me.optCollar8.Properties.Caption = "Knit Band"
        Me.optCollar8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar8.Properties.RadioGroupIndex = 1
        Me.optCollar8.Size = New System.Drawing.Size(100, 19)
        Me.optCollar8.TabIndex = 4
        Me.optCollar8.TabStop = False
        Me.optCollar8.Tag = "8"
        '
        'optCollar7
        '
        Me.optCollar7.Location = New System.Drawing.Point(10, 186)
        Me.optCollar7.Name = "optCollar7"
        Me.optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar7.Properties.Appearance.Options.UseFont = True
        Me.optCollar7.Properties.Caption = "Wing Tip"
        Me.optCollar7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar7.Properties.RadioGroupIndex = 1
        Me.optCollar7.Size = New System.Drawing.Size(100, 19)
        Me.optCollar7.TabIndex = 3
        Me.optCollar7.TabStop = False
        Me.optCollar7.Tag = "7"
        '
        'optCollar2
        '
        Me.optCollar2.Location = New System.Drawing.Point(10, 86)
        Me.optCollar2.Name = "optCollar2"
        Me.optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar2.Properties.Appearance.Options.UseFont = True
        Me.optCollar2.Properties.Caption = "Shirt"
        Me.optCollar2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar2.Properties.RadioGroupIndex = 1
        Me.optCollar2.Size = New System.Drawing.Size(100, 19)
        Me.optCollar2.TabIndex = 1
        Me.optCollar2.TabStop = False
        Me.optCollar2.Tag = "2"
        '
        'optCollar1
        '
        Me.optCollar1.Location = New System.Drawing.Point(10, 61)
        Me.optCollar1.Name = "optCollar1"
        Me.optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar1.Properties.Appearance.Options.UseFont = True
        Me.optCollar1.Properties.Caption = "Convertible"
        Me.optCollar1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar1.Properties.RadioGroupIndex = 1
        Me.optCollar1.Size = New System.Drawing.Size(100, 19)
        Me.optCollar1.TabIndex = 0
        Me.optCollar1.TabStop = False
        Me.optCollar1.Tag = "1"
        '
        'tabPocket
        '
        Me.tabPocket.Controls.Add(Me.GroupControl1)
        Me.tabPocket.Controls.Add(Me.LabelControl27)
        Me.tabPocket.Controls.Add(Me.optLPocket4)
        Me.tabPocket.Controls.Add(Me.cmbLPocketWidth)
        Me.tabPocket.Controls.Add(Me.GroupControl33)
        Me.tabPocket.ImageOptions.Image = CType(resources.GetObject("tabPocket.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPocket.Name = "tabPocket"
        Me.tabPocket.Size = New System.Drawing.Size(815, 714)
        Me.tabPocket.Text = "Pocket"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl1.Location = New System.Drawing.Point(14, 21)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl1.TabIndex = 144
        Me.GroupControl1.Text = "Applied Pockets"
        '
        'XtraScrollableControl61
        '
        Me.XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl61.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl113)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth2)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl116)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl117)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth8)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl118)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket3)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl119)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth7)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl120)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket4)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl121)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth6)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl61.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl61.Name = "XtraScrollableControl61"
        Me.XtraScrollableControl61.Size = New System.Drawing.Size(342, 592)
        Me.XtraScrollableControl61.TabIndex = 0
        '
        'LabelControl113
        '
        Me.LabelControl113.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl113.Appearance.Options.UseFont = True
        Me.LabelControl113.Location = New System.Drawing.Point(18, 42)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl113.TabIndex = 31
        Me.LabelControl113.Text = "Pocket 1:"
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Enabled = False
        Me.cmbPktWidth1.Location = New System.Drawing.Point(248, 61)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth1.TabIndex = 29
        Me.cmbPktWidth1.Tag = "1"
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Enabled = False
        Me.cmbPktHeight1.Location = New System.Drawing.Point(172, 61)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight1.TabIndex = 28
        Me.cmbPktHeight1.Tag = "1"
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Location = New System.Drawing.Point(261, 17)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl114.TabIndex = 30
        Me.LabelControl114.Text = "Width:"
        '
        'LabelControl115
        '
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(181, 17)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl115.TabIndex = 31
        Me.LabelControl115.Text = "Height:"
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(18, 61)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket1.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket1.Properties.DropDownRows = 25
        Me.cmbPocket1.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket1.TabIndex = 20
        Me.cmbPocket1.Tag = "1"
        '
        'cmbPktWidth2
        '
        Me.cmbPktWidth2.Enabled = False
        Me.cmbPktWidth2.Location = New System.Drawing.Point(248, 131)
        Me.cmbPktWidth2.Name = "cmbPktWidth2"
        Me.cmbPktWidth2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth2.TabIndex = 34
        Me.cmbPktWidth2.Tag = "2"
        '
        'cmbPktHeight2
        '
        Me.cmbPktHeight2.Enabled = False
        Me.cmbPktHeight2.Location = New System.Drawing.Point(172, 131)
        Me.cmbPktHeight2.Name = "cmbPktHeight2"
        Me.cmbPktHeight2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight2.TabIndex = 33
        Me.cmbPktHeight2.Tag = "2"
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl116.Appearance.Options.UseFont = True
        Me.LabelControl116.Location = New System.Drawing.Point(18, 112)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl116.TabIndex = 35
        Me.LabelControl116.Text = "Pocket 2:"
        '
        'cmbPocket8
        '
        Me.cmbPocket8.Location = New System.Drawing.Point(18, 551)
        Me.cmbPocket8.Name = "cmbPocket8"
        Me.cmbPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket8.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket8.Properties.DropDownRows = 25
        Me.cmbPocket8.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket8.TabIndex = 56
        Me.cmbPocket8.Tag = "8"
        '
        'cmbPocket2
        '
        Me.cmbPocket2.Location = New System.Drawing.Point(18, 131)
        Me.cmbPocket2.Name = "cmbPocket2"
        Me.cmbPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket2.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket2.Properties.DropDownRows = 25
        Me.cmbPocket2.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket2.TabIndex = 32
        Me.cmbPocket2.Tag = "2"
        '
        'LabelControl117
        '
        Me.LabelControl117.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.Location = New System.Drawing.Point(18, 532)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl117.TabIndex = 59
        Me.LabelControl117.Text = "Flap 4:"
        '
        'cmbPktWidth3
        '
        Me.cmbPktWidth3.Enabled = False
        Me.cmbPktWidth3.Location = New System.Drawing.Point(248, 201)
        Me.cmbPktWidth3.Name = "cmbPktWidth3"
        Me.cmbPktWidth3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth3.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth3.TabIndex = 38
        Me.cmbPktWidth3.Tag = "3"
        '
        'cmbPktHeight8
        '
        Me.cmbPktHeight8.Enabled = False
        Me.cmbPktHeight8.Location = New System.Drawing.Point(172, 551)
        Me.cmbPktHeight8.Name = "cmbPktHeight8"
        Me.cmbPktHeight8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight8.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight8.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight8.TabIndex = 57
        Me.cmbPktHeight8.Tag = "8"
        '
        'cmbPktHeight3
        '
        Me.cmbPktHeight3.Enabled = False
        Me.cmbPktHeight3.Location = New System.Drawing.Point(172, 201)
        Me.cmbPktHeight3.Name = "cmbPktHeight3"
        Me.cmbPktHeight3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight3.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight3.TabIndex = 37
        Me.cmbPktHeight3.Tag = "3"
        '
        'cmbPktWidth8
        '
        Me.cmbPktWidth8.Enabled = False
        Me.cmbPktWidth8.Location = New System.Drawing.Point(248, 551)
        Me.cmbPktWidth8.Name = "cmbPktWidth8"
        Me.cmbPktWidth8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth8.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth8.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth8.TabIndex = 58
        Me.cmbPktWidth8.Tag = "8"
        '
        'LabelControl118
        '
        Me.LabelControl118.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl118.Appearance.Options.UseFont = True
        Me.LabelControl118.Location = New System.Drawing.Point(18, 182)
        Me.LabelControl118.Name = "LabelControl118"
        Me.LabelControl118.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl118.TabIndex = 39
        Me.LabelControl118.Text = "Pocket 3:"
        '
        'cmbPocket7
        '
        Me.cmbPocket7.Location = New System.Drawing.Point(18, 481)
        Me.cmbPocket7.Name = "cmbPocket7"
        Me.cmbPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket7.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket7.Properties.DropDownRows = 25
        Me.cmbPocket7.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket7.TabIndex = 52
        Me.cmbPocket7.Tag = "7"
        '
        'cmbPocket3
        '
        Me.cmbPocket3.Location = New System.Drawing.Point(18, 201)
        Me.cmbPocket3.Name = "cmbPocket3"
        Me.cmbPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket3.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket3.Properties.DropDownRows = 25
        Me.cmbPocket3.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket3.TabIndex = 36
        Me.cmbPocket3.Tag = "3"
        '
        'LabelControl119
        '
        Me.LabelControl119.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl119.Appearance.Options.UseFont = True
        Me.LabelControl119.Location = New System.Drawing.Point(18, 462)
        Me.LabelControl119.Name = "LabelControl119"
        Me.LabelControl119.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl119.TabIndex = 55
        Me.LabelControl119.Text = "Flap 3:"
        '
        'cmbPktWidth4
        '
        Me.cmbPktWidth4.Enabled = False
        Me.cmbPktWidth4.Location = New System.Drawing.Point(248, 271)
        Me.cmbPktWidth4.Name = "cmbPktWidth4"
        Me.cmbPktWidth4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth4.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth4.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth4.TabIndex = 42
        Me.cmbPktWidth4.Tag = "4"
        '
        'cmbPktHeight7
        '
        Me.cmbPktHeight7.Enabled = False
        Me.cmbPktHeight7.Location = New System.Drawing.Point(172, 481)
        Me.cmbPktHeight7.Name = "cmbPktHeight7"
        Me.cmbPktHeight7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight7.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    End Sub
#End Region

End Class
