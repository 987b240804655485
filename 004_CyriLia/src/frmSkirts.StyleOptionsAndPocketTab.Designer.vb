Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        Me.optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem3.Properties.Appearance.Options.UseFont = True
        Me.optHem3.Properties.Caption = "Ruffles"
        Me.optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        '
        'optHem2
        '
        Me.optHem2.Location = New System.Drawing.Point(10, 35)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Band"
        Me.optHem2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(105, 19)
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        '
        'optClosure17
        '
        Me.optClosure17.Location = New System.Drawing.Point(40, 485)
        Me.optClosure17.Name = "optClosure17"
        Me.optClosure17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure17.Properties.Appearance.Options.UseFont = True
        Me.optClosure17.Properties.Caption = "Side Placket"
        Me.optClosure17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure17.Properties.RadioGroupIndex = 1
        Me.optClosure17.Size = New System.Drawing.Size(105, 19)
        Me.optClosure17.TabIndex = 53
        Me.optClosure17.TabStop = False
        Me.optClosure17.Tag = "17"
        Me.optClosure17.Visible = False
        '
        'optClosure16
        '
        Me.optClosure16.Location = New System.Drawing.Point(40, 460)
        Me.optClosure16.Name = "optClosure16"
        Me.optClosure16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure16.Properties.Appearance.Options.UseFont = True
        Me.optClosure16.Properties.Caption = "Side Gusset"
        Me.optClosure16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure16.Properties.RadioGroupIndex = 1
        Me.optClosure16.Size = New System.Drawing.Size(103, 19)
        Me.optClosure16.TabIndex = 54
        Me.optClosure16.TabStop = False
        Me.optClosure16.Tag = "16"
        Me.optClosure16.Visible = False
        '
        'GroupControl40
        '
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = True
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = True
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(446, 247)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(131, 123)
        Me.GroupControl40.TabIndex = 13
        Me.GroupControl40.Text = "Godet Style"
        '
        'XtraScrollableControl39
        '
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(127, 101)
        Me.XtraScrollableControl39.TabIndex = 0
        '
        'optGodetStyle3
        '
        Me.optGodetStyle3.Enabled = False
        Me.optGodetStyle3.Location = New System.Drawing.Point(10, 63)
        Me.optGodetStyle3.Name = "optGodetStyle3"
        Me.optGodetStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle3.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle3.Properties.Caption = "Circle"
        Me.optGodetStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle3.Properties.RadioGroupIndex = 1
        Me.optGodetStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle3.TabIndex = 2
        Me.optGodetStyle3.TabStop = False
        Me.optGodetStyle3.Tag = "3"
        '
        'optGodetStyle2
        '
        Me.optGodetStyle2.Enabled = False
        Me.optGodetStyle2.Location = New System.Drawing.Point(10, 36)
        Me.optGodetStyle2.Name = "optGodetStyle2"
        Me.optGodetStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle2.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle2.Properties.Caption = "Semi-Circle"
        Me.optGodetStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle2.Properties.RadioGroupIndex = 1
        Me.optGodetStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle2.TabIndex = 1
        Me.optGodetStyle2.TabStop = False
        Me.optGodetStyle2.Tag = "2"
        '
        'optGodetStyle1
        '
        Me.optGodetStyle1.EditValue = True
        Me.optGodetStyle1.Enabled = False
        Me.optGodetStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optGodetStyle1.Name = "optGodetStyle1"
        Me.optGodetStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle1.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle1.Properties.Caption = "Triangle"
        Me.optGodetStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle1.Properties.RadioGroupIndex = 1
        Me.optGodetStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle1.TabIndex = 0
        Me.optGodetStyle1.Tag = "1"
        '
        'optClosure15
        '
        Me.optClosure15.Location = New System.Drawing.Point(40, 437)
        Me.optClosure15.Name = "optClosure15"
        Me.optClosure15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure15.Properties.Appearance.Options.UseFont = True
        Me.optClosure15.Properties.Caption = "Side Button"
        Me.optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure15.Properties.RadioGroupIndex = 1
        Me.optClosure15.Size = New System.Drawing.Size(105, 19)
        Me.optClosure15.TabIndex = 52
        Me.optClosure15.TabStop = False
        Me.optClosure15.Tag = "15"
        Me.optClosure15.Visible = False
        '
        'optClosure1
        '
        Me.optClosure1.Location = New System.Drawing.Point(40, 411)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Single Breasted"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(120, 19)
        Me.optClosure1.TabIndex = 4
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        Me.optClosure1.Visible = False
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(161, 136)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(129, 147)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(125, 125)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(10, 12)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optClosure0.TabIndex = 32
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(10, 87)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Side Zipper"
        Me.optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(105, 19)
        Me.optClosure4.TabIndex = 8
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        '
        'optClosure3
        '
        Me.optClosure3.EditValue = True
        Me.optClosure3.Location = New System.Drawing.Point(10, 37)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Back Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(105, 19)
        Me.optClosure3.TabIndex = 7
        Me.optClosure3.Tag = "3"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(10, 62)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Front Zipper"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(105, 19)
        Me.optClosure2.TabIndex = 6
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl13)
        Me.GroupControl3.Controls.Add(Me.optWaist10)
        Me.GroupControl3.Location = New System.Drawing.Point(161, 11)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(129, 114)
        Me.GroupControl3.TabIndex = 26
        Me.GroupControl3.Text = "Waist Fit"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl13.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(125, 92)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(10, 61)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(10, 36)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit2.TabIndex = 2
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(10, 11)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.Tag = "1"
        '
        'optWaist10
        '
        Me.optWaist10.Location = New System.Drawing.Point(21, 262)
        Me.optWaist10.Name = "optWaist10"
        Me.optWaist10.Properties.Caption = "Curved"
        Me.optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist10.Properties.RadioGroupIndex = 1
        Me.optWaist10.Size = New System.Drawing.Size(93, 19)
        Me.optWaist10.TabIndex = 9
        Me.optWaist10.TabStop = False
        Me.optWaist10.Tag = "10"
        Me.optWaist10.Visible = False
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(302, 11)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(132, 142)
        Me.GroupControl16.TabIndex = 27
        Me.GroupControl16.Text = "Waistline"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist4)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist3)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist2)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist1)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(128, 120)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optWaist4
        '
        Me.optWaist4.Location = New System.Drawing.Point(10, 85)
        Me.optWaist4.Name = "optWaist4"
        Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist4.Properties.Appearance.Options.UseFont = True
        Me.optWaist4.Properties.Caption = "Ribbing"
        Me.optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist4.Properties.RadioGroupIndex = 1
        Me.optWaist4.Size = New System.Drawing.Size(105, 19)
        Me.optWaist4.TabIndex = 1
        Me.optWaist4.TabStop = False
        Me.optWaist4.Tag = "4"
        '
        'optWaist3
        '
        Me.optWaist3.Location = New System.Drawing.Point(10, 60)
        Me.optWaist3.Name = "optWaist3"
        Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist3.Properties.Appearance.Options.UseFont = True
        Me.optWaist3.Properties.Caption = "Drawstring"
        Me.optWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist3.Properties.RadioGroupIndex = 1
        Me.optWaist3.Size = New System.Drawing.Size(105, 19)
        Me.optWaist3.TabIndex = 1
        Me.optWaist3.TabStop = False
        Me.optWaist3.Tag = "3"
        '
        'optWaist2
        '
        Me.optWaist2.Location = New System.Drawing.Point(10, 35)
        Me.optWaist2.Name = "optWaist2"
        Me.optWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist2.Properties.Appearance.Options.UseFont = True
        Me.optWaist2.Properties.Caption = "Waistband"
        Me.optWaist2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist2.Properties.RadioGroupIndex = 1
        Me.optWaist2.Size = New System.Drawing.Size(105, 19)
        Me.optWaist2.TabIndex = 1
        Me.optWaist2.TabStop = False
        Me.optWaist2.Tag = "2"
        '
        'optWaist1
        '
        Me.optWaist1.EditValue = True
        Me.optWaist1.Location = New System.Drawing.Point(10, 10)
        Me.optWaist1.Name = "optWaist1"
        Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist1.Properties.Appearance.Options.UseFont = True
        Me.optWaist1.Properties.Caption = "Casing"
        Me.optWaist1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist1.Properties.RadioGroupIndex = 1
        Me.optWaist1.Size = New System.Drawing.Size(105, 19)
        Me.optWaist1.TabIndex = 0
        Me.optWaist1.Tag = "1"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(302, 166)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(132, 176)
        Me.GroupControl12.TabIndex = 25
        Me.GroupControl12.Text = "Skirt Length"
        '
        'XtraScrollableControl59
        '
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(128, 154)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(10, 112)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(10, 87)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(10, 62)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(10, 37)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.EditValue = True
        Me.optSkirtLength1.Location = New System.Drawing.Point(10, 12)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.Tag = "1"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl6)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(140, 325)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl6.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(136, 303)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(10, 261)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Cabana"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(120, 19)
        Me.optStyle11.TabIndex = 15
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(10, 236)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "One Seam"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(120, 19)
        Me.optStyle10.TabIndex = 15
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(10, 36)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Flared"
        Me.optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(120, 19)
        Me.optStyle9.TabIndex = 15
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(10, 211)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Stretch Yoke"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(120, 19)
        Me.optStyle8.TabIndex = 15
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(10, 136)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Sarong"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(120, 19)
        Me.optStyle5.TabIndex = 8
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(10, 111)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Scarf Hem"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(120, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(10, 186)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Side Panel"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(120, 19)
        Me.optStyle7.TabIndex = 5
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(10, 161)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Slash Waist"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(120, 19)
        Me.optStyle6.TabIndex = 4
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(10, 86)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Handkerchief"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(120, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(10, 61)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Circle"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(120, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(120, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage4.Controls.Add(Me.cmbLPocketWidth)
        Me.XtraTabPage4.Controls.Add(Me.LabelControl27)
        Me.XtraTabPage4.Controls.Add(Me.optLPocket4)
        Me.XtraTabPage4.Controls.Add(Me.GroupControl33)
        Me.XtraTabPage4.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(666, 623)
        Me.XtraTabPage4.Text = "Pocket"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl1.Location = New System.Drawing.Point(15, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl1.TabIndex = 143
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
    End Sub

End Class
