Partial Class frmToddlers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmToddlers))
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(100, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(13, 122)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Back Zipper"
        Me.optClosure4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(100, 19)
        Me.optClosure4.TabIndex = 3
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        '
        'optClosure6
        '
        Me.optClosure6.Location = New System.Drawing.Point(13, 95)
        Me.optClosure6.Name = "optClosure6"
        Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure6.Properties.Appearance.Options.UseFont = True
        Me.optClosure6.Properties.Caption = "Back Button"
        Me.optClosure6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure6.Properties.RadioGroupIndex = 1
        Me.optClosure6.Size = New System.Drawing.Size(100, 19)
        Me.optClosure6.TabIndex = 3
        Me.optClosure6.TabStop = False
        Me.optClosure6.Tag = "6"
        '
        'tabSleeve
        '
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(733, 664)
        Me.tabSleeve.Text = "Sleeve"
        '
        'grpSlvCap
        '
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = True
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(298, 110)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 156)
        Me.grpSlvCap.TabIndex = 37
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
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 132)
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
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(23, 82)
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
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Enabled = False
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 96)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveCapHeight.TabIndex = 34
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(9, 99)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl18.TabIndex = 28
        Me.LabelControl18.Text = "Cap Height:"
        '
        'grpSlvUnderarm
        '
        Me.grpSlvUnderarm.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvUnderarm.Appearance.Options.UseBackColor = True
        Me.grpSlvUnderarm.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvUnderarm.AppearanceCaption.Options.UseFont = True
        Me.grpSlvUnderarm.Controls.Add(Me.XtraScrollableControl14)
        Me.grpSlvUnderarm.Location = New System.Drawing.Point(11, 360)
        Me.grpSlvUnderarm.Name = "grpSlvUnderarm"
        Me.grpSlvUnderarm.Size = New System.Drawing.Size(126, 93)
        Me.grpSlvUnderarm.TabIndex = 14
        Me.grpSlvUnderarm.Text = "Underarm"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam2)
        Me.XtraScrollableControl14.Controls.Add(Me.optUnderarmSeam1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(122, 69)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'optUnderarmSeam2
        '
        Me.optUnderarmSeam2.Enabled = False
        Me.optUnderarmSeam2.Location = New System.Drawing.Point(10, 39)
        Me.optUnderarmSeam2.Name = "optUnderarmSeam2"
        Me.optUnderarmSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam2.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam2.Properties.Caption = "Straight"
        Me.optUnderarmSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam2.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam2.Size = New System.Drawing.Size(77, 19)
        Me.optUnderarmSeam2.TabIndex = 1
        Me.optUnderarmSeam2.TabStop = False
        Me.optUnderarmSeam2.Tag = "2"
        '
        'optUnderarmSeam1
        '
        Me.optUnderarmSeam1.EditValue = True
        Me.optUnderarmSeam1.Enabled = False
        Me.optUnderarmSeam1.Location = New System.Drawing.Point(10, 9)
        Me.optUnderarmSeam1.Name = "optUnderarmSeam1"
        Me.optUnderarmSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnderarmSeam1.Properties.Appearance.Options.UseFont = True
        Me.optUnderarmSeam1.Properties.Caption = "Tapered"
        Me.optUnderarmSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnderarmSeam1.Properties.RadioGroupIndex = 1
        Me.optUnderarmSeam1.Size = New System.Drawing.Size(77, 19)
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
        Me.grpSleeve.Location = New System.Drawing.Point(11, 16)
        Me.grpSleeve.Name = "grpSleeve"
        Me.grpSleeve.Size = New System.Drawing.Size(126, 338)
        Me.grpSleeve.TabIndex = 13
        Me.grpSleeve.Text = "Style"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve34)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve15)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve1)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve28)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve5)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve25)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve13)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve8)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve4)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve7)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve2)
        Me.XtraScrollableControl12.Controls.Add(Me.optSleeve0)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(122, 314)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'optSleeve34
        '
        Me.optSleeve34.Location = New System.Drawing.Point(10, 259)
        Me.optSleeve34.Name = "optSleeve34"
        Me.optSleeve34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve34.Properties.Appearance.Options.UseFont = True
        Me.optSleeve34.Properties.Caption = "Puffed Cap"
        Me.optSleeve34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve34.Properties.RadioGroupIndex = 1
        Me.optSleeve34.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve34.TabIndex = 35
        Me.optSleeve34.TabStop = False
        Me.optSleeve34.Tag = "34"
        '
        'optSleeve15
        '
        Me.optSleeve15.Location = New System.Drawing.Point(10, 34)
        Me.optSleeve15.Name = "optSleeve15"
        Me.optSleeve15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve15.Properties.Appearance.Options.UseFont = True
        Me.optSleeve15.Properties.Caption = "Binding"
        Me.optSleeve15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve15.Properties.RadioGroupIndex = 1
        Me.optSleeve15.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve15.TabIndex = 34
        Me.optSleeve15.TabStop = False
        Me.optSleeve15.Tag = "15"
        '
        'optSleeve1
        '
        Me.optSleeve1.Location = New System.Drawing.Point(10, 59)
        Me.optSleeve1.Name = "optSleeve1"
        Me.optSleeve1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve1.Properties.Appearance.Options.UseFont = True
        Me.optSleeve1.Properties.Caption = "Facing"
        Me.optSleeve1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve1.Properties.RadioGroupIndex = 1
        Me.optSleeve1.Size = New System.Drawing.Size(105, 19)
        Me.optSleeve1.TabIndex = 33
        Me.optSleeve1.TabStop = False
        Me.optSleeve1.Tag = "1"
        '
        'optSleeve28
        '
        Me.optSleeve28.Location = New System.Drawing.Point(10, 209)
        Me.optSleeve28.Name = "optSleeve28"
        Me.optSleeve28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve28.Properties.Appearance.Options.UseFont = True
        Me.optSleeve28.Properties.Caption = "Half Circle"
        Me.optSleeve28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve28.Properties.RadioGroupIndex = 1
        Me.optSleeve28.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve28.TabIndex = 32
        Me.optSleeve28.TabStop = False
        Me.optSleeve28.Tag = "28"
        '
        'optSleeve5
        '
        Me.optSleeve5.Location = New System.Drawing.Point(10, 284)
        Me.optSleeve5.Name = "optSleeve5"
        Me.optSleeve5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve5.Properties.Appearance.Options.UseFont = True
        Me.optSleeve5.Properties.Caption = "Flared"
        Me.optSleeve5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve5.Properties.RadioGroupIndex = 1
        Me.optSleeve5.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve5.TabIndex = 19
        Me.optSleeve5.TabStop = False
        Me.optSleeve5.Tag = "5"
        '
        'optSleeve25
        '
        Me.optSleeve25.Location = New System.Drawing.Point(10, 234)
        Me.optSleeve25.Name = "optSleeve25"
        Me.optSleeve25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve25.Properties.Appearance.Options.UseFont = True
        Me.optSleeve25.Properties.Caption = "Ruffle"
        Me.optSleeve25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve25.Properties.RadioGroupIndex = 1
        Me.optSleeve25.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve25.TabIndex = 19
        Me.optSleeve25.TabStop = False
        Me.optSleeve25.Tag = "25"
        '
        'optSleeve13
        '
        Me.optSleeve13.Location = New System.Drawing.Point(10, 184)
        Me.optSleeve13.Name = "optSleeve13"
        Me.optSleeve13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve13.Properties.Appearance.Options.UseFont = True
        Me.optSleeve13.Properties.Caption = "Circle"
        Me.optSleeve13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve13.Properties.RadioGroupIndex = 1
        Me.optSleeve13.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve13.TabIndex = 11
        Me.optSleeve13.TabStop = False
        Me.optSleeve13.Tag = "13"
        '
        'optSleeve8
        '
        Me.optSleeve8.Location = New System.Drawing.Point(10, 159)
        Me.optSleeve8.Name = "optSleeve8"
        Me.optSleeve8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve8.Properties.Appearance.Options.UseFont = True
        Me.optSleeve8.Properties.Caption = "Puff"
        Me.optSleeve8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve8.Properties.RadioGroupIndex = 1
        Me.optSleeve8.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve8.TabIndex = 10
        Me.optSleeve8.TabStop = False
        Me.optSleeve8.Tag = "8"
        '
        'optSleeve4
        '
        Me.optSleeve4.Location = New System.Drawing.Point(10, 109)
        Me.optSleeve4.Name = "optSleeve4"
        Me.optSleeve4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve4.Properties.Appearance.Options.UseFont = True
        Me.optSleeve4.Properties.Caption = "Petal"
        Me.optSleeve4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve4.Properties.RadioGroupIndex = 1
        Me.optSleeve4.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve4.TabIndex = 6
        Me.optSleeve4.TabStop = False
        Me.optSleeve4.Tag = "4"
        '
        'optSleeve7
        '
        Me.optSleeve7.Location = New System.Drawing.Point(10, 134)
        Me.optSleeve7.Name = "optSleeve7"
        Me.optSleeve7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve7.Properties.Appearance.Options.UseFont = True
        Me.optSleeve7.Properties.Caption = "Full Cap"
        Me.optSleeve7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve7.Properties.RadioGroupIndex = 1
        Me.optSleeve7.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve7.TabIndex = 4
        Me.optSleeve7.TabStop = False
        Me.optSleeve7.Tag = "7"
        '
        'optSleeve2
        '
        Me.optSleeve2.Location = New System.Drawing.Point(10, 84)
        Me.optSleeve2.Name = "optSleeve2"
        Me.optSleeve2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve2.Properties.Appearance.Options.UseFont = True
        Me.optSleeve2.Properties.Caption = "Set In"
        Me.optSleeve2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve2.Properties.RadioGroupIndex = 1
        Me.optSleeve2.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve2.TabIndex = 1
        Me.optSleeve2.TabStop = False
        Me.optSleeve2.Tag = "2"
        '
        'optSleeve0
        '
        Me.optSleeve0.EditValue = True
        Me.optSleeve0.Location = New System.Drawing.Point(10, 9)
        Me.optSleeve0.Name = "optSleeve0"
        Me.optSleeve0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSleeve0.Properties.Appearance.Options.UseFont = True
        Me.optSleeve0.Properties.Caption = "No Sleeve"
        Me.optSleeve0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSleeve0.Properties.RadioGroupIndex = 1
        Me.optSleeve0.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve0.TabIndex = 0
        Me.optSleeve0.Tag = "0"
        '
        'grpSlvSettings
        '
        Me.grpSlvSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvSettings.Appearance.Options.UseBackColor = True
        Me.grpSlvSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvSettings.AppearanceCaption.Options.UseFont = True
        Me.grpSlvSettings.Controls.Add(Me.XtraScrollableControl24)
        Me.grpSlvSettings.Location = New System.Drawing.Point(298, 16)
        Me.grpSlvSettings.Name = "grpSlvSettings"
        Me.grpSlvSettings.Size = New System.Drawing.Size(178, 83)
        Me.grpSlvSettings.TabIndex = 10
        Me.grpSlvSettings.Text = "Settings"
        '
        'XtraScrollableControl24
        '
        Me.XtraScrollableControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl24.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveHemCir)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl24.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl24.Controls.Add(Me.cmbSleeveLength)
        Me.XtraScrollableControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl24.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl24.Name = "XtraScrollableControl24"
        Me.XtraScrollableControl24.Size = New System.Drawing.Size(174, 59)
        Me.XtraScrollableControl24.TabIndex = 0
        '
        'cmbSleeveHemCir
        '
        Me.cmbSleeveHemCir.Enabled = False
        Me.cmbSleeveHemCir.Location = New System.Drawing.Point(103, 32)
        Me.cmbSleeveHemCir.Name = "cmbSleeveHemCir"
        Me.cmbSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveHemCir.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveHemCir.TabIndex = 30
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(7, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl5.TabIndex = 24
        Me.LabelControl5.Text = "Hem Circum:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(7, 9)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Sleeve Length:"
        '
        'cmbSleeveLength
        '
        Me.cmbSleeveLength.Enabled = False
        Me.cmbSleeveLength.Location = New System.Drawing.Point(103, 6)
        Me.cmbSleeveLength.Name = "cmbSleeveLength"
        Me.cmbSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSleeveLength.TabIndex = 22
        '
        'grpSlvCuff
        '
        Me.grpSlvCuff.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCuff.Appearance.Options.UseBackColor = True
        Me.grpSlvCuff.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCuff.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCuff.Controls.Add(Me.XtraScrollableControl17)
        Me.grpSlvCuff.Location = New System.Drawing.Point(149, 16)
        Me.grpSlvCuff.Name = "grpSlvCuff"
        Me.grpSlvCuff.Size = New System.Drawing.Size(138, 437)
        Me.grpSlvCuff.TabIndex = 3
        Me.grpSlvCuff.Text = "Cuffs"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff8)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff0)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffWidth)
        Me.XtraScrollableControl17.Controls.Add(Me.cmbSleeveCuffLength)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff10)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff5)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff14)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff19)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff16)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff20)
        Me.XtraScrollableControl17.Controls.Add(Me.optSlvCuff1)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(134, 413)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'optSlvCuff8
        '
        Me.optSlvCuff8.Enabled = False
        Me.optSlvCuff8.Location = New System.Drawing.Point(10, 84)
        Me.optSlvCuff8.Name = "optSlvCuff8"
        Me.optSlvCuff8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff8.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff8.Properties.Caption = "Ribbing"
        Me.optSlvCuff8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff8.Properties.RadioGroupIndex = 1
        Me.optSlvCuff8.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff8.TabIndex = 23
        Me.optSlvCuff8.TabStop = False
        Me.optSlvCuff8.Tag = "8"
        '
        'optSlvCuff0
        '
        Me.optSlvCuff0.EditValue = True
        Me.optSlvCuff0.Location = New System.Drawing.Point(10, 9)
        Me.optSlvCuff0.Name = "optSlvCuff0"
        Me.optSlvCuff0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff0.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff0.Properties.Caption = "No Cuff"
        Me.optSlvCuff0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff0.Properties.RadioGroupIndex = 1
        Me.optSlvCuff0.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff0.TabIndex = 22
        Me.optSlvCuff0.Tag = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(27, 300)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Cuff Length:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(29, 355)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl2.TabIndex = 20
        Me.LabelControl2.Text = "Cuff Width:"
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Enabled = False
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(27, 375)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(67, 20)
        Me.cmbSleeveCuffWidth.TabIndex = 19
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Enabled = False
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(25, 319)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSleeveCuffLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSleeveCuffLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSleeveCuffLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSleeveCuffLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(67, 20)
        Me.cmbSleeveCuffLength.TabIndex = 18
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(14, 283)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(105, 2)
        Me.LabelControl1.TabIndex = 17
        '
        'optSlvCuff10
        '
        Me.optSlvCuff10.Enabled = False
        Me.optSlvCuff10.Location = New System.Drawing.Point(11, 109)
        Me.optSlvCuff10.Name = "optSlvCuff10"
        Me.optSlvCuff10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff10.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff10.Properties.Caption = "Handkerchief"
        Me.optSlvCuff10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff10.Properties.RadioGroupIndex = 1
        Me.optSlvCuff10.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff10.TabIndex = 9
        Me.optSlvCuff10.TabStop = False
        Me.optSlvCuff10.Tag = "10"
        '
        'optSlvCuff5
        '
        Me.optSlvCuff5.Enabled = False
        Me.optSlvCuff5.Location = New System.Drawing.Point(10, 59)
        Me.optSlvCuff5.Name = "optSlvCuff5"
        Me.optSlvCuff5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff5.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff5.Properties.Caption = "Flounce"
        Me.optSlvCuff5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff5.Properties.RadioGroupIndex = 1
        Me.optSlvCuff5.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff5.TabIndex = 8
        Me.optSlvCuff5.TabStop = False
        Me.optSlvCuff5.Tag = "5"
        '
        'optSlvCuff14
        '
        Me.optSlvCuff14.Enabled = False
        Me.optSlvCuff14.Location = New System.Drawing.Point(11, 209)
        Me.optSlvCuff14.Name = "optSlvCuff14"
        Me.optSlvCuff14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff14.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff14.Properties.Caption = "Mock French"
        Me.optSlvCuff14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff14.Properties.RadioGroupIndex = 1
        Me.optSlvCuff14.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff14.TabIndex = 4
        Me.optSlvCuff14.TabStop = False
        Me.optSlvCuff14.Tag = "14"
        '
        'optSlvCuff19
        '
        Me.optSlvCuff19.Enabled = False
        Me.optSlvCuff19.Location = New System.Drawing.Point(11, 184)
        Me.optSlvCuff19.Name = "optSlvCuff19"
        Me.optSlvCuff19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff19.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff19.Properties.Caption = "Shirt"
        Me.optSlvCuff19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff19.Properties.RadioGroupIndex = 1
        Me.optSlvCuff19.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff19.TabIndex = 4
        Me.optSlvCuff19.TabStop = False
        Me.optSlvCuff19.Tag = "19"
        '
        'optSlvCuff16
        '
        Me.optSlvCuff16.Enabled = False
        Me.optSlvCuff16.Location = New System.Drawing.Point(11, 159)
        Me.optSlvCuff16.Name = "optSlvCuff16"
        Me.optSlvCuff16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff16.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff16.Properties.Caption = "Ruffle"
        Me.optSlvCuff16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff16.Properties.RadioGroupIndex = 1
        Me.optSlvCuff16.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff16.TabIndex = 4
        Me.optSlvCuff16.TabStop = False
        Me.optSlvCuff16.Tag = "16"
        '
        'optSlvCuff20
        '
        Me.optSlvCuff20.Enabled = False
        Me.optSlvCuff20.Location = New System.Drawing.Point(11, 134)
        Me.optSlvCuff20.Name = "optSlvCuff20"
        Me.optSlvCuff20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff20.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff20.Properties.Caption = "Mittens"
        Me.optSlvCuff20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff20.Properties.RadioGroupIndex = 1
        Me.optSlvCuff20.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff20.TabIndex = 4
        Me.optSlvCuff20.TabStop = False
        Me.optSlvCuff20.Tag = "20"
        '
        'optSlvCuff1
        '
        Me.optSlvCuff1.Enabled = False
        Me.optSlvCuff1.Location = New System.Drawing.Point(10, 34)
        Me.optSlvCuff1.Name = "optSlvCuff1"
        Me.optSlvCuff1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlvCuff1.Properties.Appearance.Options.UseFont = True
        Me.optSlvCuff1.Properties.Caption = "Barrel"
        Me.optSlvCuff1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvCuff1.Properties.RadioGroupIndex = 1
        Me.optSlvCuff1.Size = New System.Drawing.Size(105, 19)
        Me.optSlvCuff1.TabIndex = 0
        Me.optSlvCuff1.TabStop = False
        Me.optSlvCuff1.Tag = "1"
        '
        'tabCollar
        '
        Me.tabCollar.Controls.Add(Me.grpCollar)
    End Sub

End Class
