Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        cmbBShoulderDartLen.Location = New System.Drawing.Point(114, 138)
        cmbBShoulderDartLen.Name = "cmbBShoulderDartLen"
        cmbBShoulderDartLen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBShoulderDartLen.Properties.Appearance.Options.UseFont = True
        cmbBShoulderDartLen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBShoulderDartLen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBShoulderDartLen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBShoulderDartLen.Size = New System.Drawing.Size(63, 20)
        cmbBShoulderDartLen.TabIndex = 34
        cmbBLDartLength.Location = New System.Drawing.Point(114, 87)
        cmbBLDartLength.Name = "cmbBLDartLength"
        cmbBLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBLDartLength.Properties.Appearance.Options.UseFont = True
        cmbBLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBLDartLength.TabIndex = 32
        cmbBUDartLength.Location = New System.Drawing.Point(114, 61)
        cmbBUDartLength.Name = "cmbBUDartLength"
        cmbBUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBUDartLength.Properties.Appearance.Options.UseFont = True
        cmbBUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbBUDartLength.TabIndex = 31
        cmbFLDartLength.Location = New System.Drawing.Point(114, 36)
        cmbFLDartLength.Name = "cmbFLDartLength"
        cmbFLDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFLDartLength.Properties.Appearance.Options.UseFont = True
        cmbFLDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFLDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFLDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFLDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFLDartLength.TabIndex = 30
        LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl43.Appearance.Options.UseFont = True
        LabelControl43.Location = New System.Drawing.Point(9, 141)
        LabelControl43.Name = "LabelControl43"
        LabelControl43.Size = New System.Drawing.Size(88, 13)
        LabelControl43.TabIndex = 28
        LabelControl43.Text = "Back Shoulder:"
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New System.Drawing.Point(9, 90)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(71, 13)
        LabelControl45.TabIndex = 26
        LabelControl45.Text = "Lower Back:"
        LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl46.Appearance.Options.UseFont = True
        LabelControl46.Location = New System.Drawing.Point(9, 64)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New System.Drawing.Size(71, 13)
        LabelControl46.TabIndex = 25
        LabelControl46.Text = "Upper Back:"
        LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl47.Appearance.Options.UseFont = True
        LabelControl47.Location = New System.Drawing.Point(8, 39)
        LabelControl47.Name = "LabelControl47"
        LabelControl47.Size = New System.Drawing.Size(72, 13)
        LabelControl47.TabIndex = 24
        LabelControl47.Text = "Lower Front:"
        LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl48.Appearance.Options.UseFont = True
        LabelControl48.Location = New System.Drawing.Point(8, 13)
        LabelControl48.Name = "LabelControl48"
        LabelControl48.Size = New System.Drawing.Size(72, 13)
        LabelControl48.TabIndex = 23
        LabelControl48.Text = "Upper Front:"
        cmbFUDartLength.Location = New System.Drawing.Point(114, 10)
        cmbFUDartLength.Name = "cmbFUDartLength"
        cmbFUDartLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFUDartLength.Properties.Appearance.Options.UseFont = True
        cmbFUDartLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFUDartLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFUDartLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFUDartLength.Size = New System.Drawing.Size(63, 20)
        cmbFUDartLength.TabIndex = 22
        GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        GroupControl17.Appearance.Options.UseBackColor = True
        GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl17.AppearanceCaption.Options.UseFont = True
        GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        GroupControl17.Location = New System.Drawing.Point(345, 193)
        GroupControl17.Name = "GroupControl17"
        GroupControl17.Size = New System.Drawing.Size(143, 170)
        GroupControl17.TabIndex = 4
        GroupControl17.Text = "Back Torso Darts"
        XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl16.Appearance.Options.UseBackColor = True
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts2)
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts4)
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts3)
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts1)
        XtraScrollableControl16.Controls.Add(Me.optBTorsoDarts0)
        XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl16.Name = "XtraScrollableControl16"
        XtraScrollableControl16.Size = New System.Drawing.Size(139, 146)
        XtraScrollableControl16.TabIndex = 0
        optBTorsoDarts2.Location = New System.Drawing.Point(9, 62)
        optBTorsoDarts2.Name = "optBTorsoDarts2"
        optBTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts2.Properties.Caption = "2 Darts"
        optBTorsoDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts2.Properties.RadioGroupIndex = 1
        optBTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts2.TabIndex = 2
        optBTorsoDarts2.TabStop = False
        optBTorsoDarts2.Tag = "2"
        optBTorsoDarts4.Location = New System.Drawing.Point(9, 114)
        optBTorsoDarts4.Name = "optBTorsoDarts4"
        optBTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts4.Properties.Caption = "4 Darts"
        optBTorsoDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts4.Properties.RadioGroupIndex = 1
        optBTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts4.TabIndex = 1
        optBTorsoDarts4.TabStop = False
        optBTorsoDarts4.Tag = "4"
        optBTorsoDarts3.Location = New System.Drawing.Point(9, 89)
        optBTorsoDarts3.Name = "optBTorsoDarts3"
        optBTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts3.Properties.Caption = "3 Darts"
        optBTorsoDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts3.Properties.RadioGroupIndex = 1
        optBTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts3.TabIndex = 1
        optBTorsoDarts3.TabStop = False
        optBTorsoDarts3.Tag = "3"
        optBTorsoDarts1.EditValue = True
        optBTorsoDarts1.Location = New System.Drawing.Point(9, 37)
        optBTorsoDarts1.Name = "optBTorsoDarts1"
        optBTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts1.Properties.Caption = "1 Dart"
        optBTorsoDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts1.Properties.RadioGroupIndex = 1
        optBTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts1.TabIndex = 1
        optBTorsoDarts1.Tag = "1"
        optBTorsoDarts0.Location = New System.Drawing.Point(9, 12)
        optBTorsoDarts0.Name = "optBTorsoDarts0"
        optBTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optBTorsoDarts0.Properties.Caption = "0 Darts"
        optBTorsoDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optBTorsoDarts0.Properties.RadioGroupIndex = 1
        optBTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optBTorsoDarts0.TabIndex = 0
        optBTorsoDarts0.TabStop = False
        optBTorsoDarts0.Tag = "0"
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        GroupControl16.Location = New System.Drawing.Point(345, 13)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(143, 170)
        GroupControl16.TabIndex = 3
        GroupControl16.Text = "Front Torso Darts"
        XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl15.Appearance.Options.UseBackColor = True
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts2)
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts4)
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts3)
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts1)
        XtraScrollableControl15.Controls.Add(Me.optFTorsoDarts0)
        XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl15.Name = "XtraScrollableControl15"
        XtraScrollableControl15.Size = New System.Drawing.Size(139, 146)
        XtraScrollableControl15.TabIndex = 0
        optFTorsoDarts2.Location = New System.Drawing.Point(9, 59)
        optFTorsoDarts2.Name = "optFTorsoDarts2"
        optFTorsoDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts2.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts2.Properties.Caption = "2 Darts"
        optFTorsoDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts2.Properties.RadioGroupIndex = 1
        optFTorsoDarts2.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts2.TabIndex = 2
        optFTorsoDarts2.TabStop = False
        optFTorsoDarts2.Tag = "2"
        optFTorsoDarts4.Location = New System.Drawing.Point(9, 109)
        optFTorsoDarts4.Name = "optFTorsoDarts4"
        optFTorsoDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts4.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts4.Properties.Caption = "4 Darts"
        optFTorsoDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts4.Properties.RadioGroupIndex = 1
        optFTorsoDarts4.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts4.TabIndex = 1
        optFTorsoDarts4.TabStop = False
        optFTorsoDarts4.Tag = "4"
        optFTorsoDarts3.Location = New System.Drawing.Point(9, 84)
        optFTorsoDarts3.Name = "optFTorsoDarts3"
        optFTorsoDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts3.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts3.Properties.Caption = "3 Darts"
        optFTorsoDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts3.Properties.RadioGroupIndex = 1
        optFTorsoDarts3.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts3.TabIndex = 1
        optFTorsoDarts3.TabStop = False
        optFTorsoDarts3.Tag = "3"
        optFTorsoDarts1.EditValue = True
        optFTorsoDarts1.Location = New System.Drawing.Point(9, 34)
        optFTorsoDarts1.Name = "optFTorsoDarts1"
        optFTorsoDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts1.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts1.Properties.Caption = "1 Dart"
        optFTorsoDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts1.Properties.RadioGroupIndex = 1
        optFTorsoDarts1.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts1.TabIndex = 1
        optFTorsoDarts1.Tag = "1"
        optFTorsoDarts0.Location = New System.Drawing.Point(9, 9)
        optFTorsoDarts0.Name = "optFTorsoDarts0"
        optFTorsoDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFTorsoDarts0.Properties.Appearance.Options.UseFont = True
        optFTorsoDarts0.Properties.Caption = "0 Darts"
        optFTorsoDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optFTorsoDarts0.Properties.RadioGroupIndex = 1
        optFTorsoDarts0.Size = New System.Drawing.Size(78, 19)
        optFTorsoDarts0.TabIndex = 0
        optFTorsoDarts0.TabStop = False
        optFTorsoDarts0.Tag = "0"
        tabSleeve.Controls.Add(Me.grpSlvCap)
        tabSleeve.Controls.Add(Me.grpSleeve)
        tabSleeve.Controls.Add(Me.grpSlvSettings)
        tabSleeve.Controls.Add(Me.grpSlvPlacket)
        tabSleeve.Controls.Add(Me.grpSlvGodet)
        tabSleeve.Controls.Add(Me.grpSlvRaglan)
        tabSleeve.Controls.Add(Me.grpSlvLength)
        tabSleeve.Controls.Add(Me.grpSlvHemShape)
        tabSleeve.Controls.Add(Me.grpSlvCuff)
        tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        tabSleeve.Name = "tabSleeve"
        tabSleeve.Size = New System.Drawing.Size(1061, 808)
        tabSleeve.Text = "Sleeve"
        grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        grpSlvCap.Appearance.Options.UseBackColor = True
        grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSlvCap.AppearanceCaption.Options.UseFont = True
        grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        grpSlvCap.Location = New System.Drawing.Point(551, 241)
        grpSlvCap.Name = "grpSlvCap"
        grpSlvCap.Size = New System.Drawing.Size(175, 170)
        grpSlvCap.TabIndex = 16
        grpSlvCap.Text = "Cap Settings"
        XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl25.Appearance.Options.UseBackColor = True
        XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        XtraScrollableControl25.Controls.Add(Me.cmbSleeveGathers)
        XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        XtraScrollableControl25.Controls.Add(Me.LabelControl11)
        XtraScrollableControl25.Controls.Add(Me.LabelControl12)
        XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl25.Name = "XtraScrollableControl25"
        XtraScrollableControl25.Size = New System.Drawing.Size(171, 146)
        XtraScrollableControl25.TabIndex = 0
        cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapReset.Appearance.Options.UseFont = True
        cmdCapReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        cmdCapReset.Location = New System.Drawing.Point(136, 5)
        cmdCapReset.Name = "cmdCapReset"
        cmdCapReset.Size = New System.Drawing.Size(32, 32)
        cmdCapReset.TabIndex = 41
        cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapUp.Appearance.Options.UseFont = True
        cmdCapUp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        cmdCapUp.Location = New System.Drawing.Point(106, 41)
        cmdCapUp.Name = "cmdCapUp"
        cmdCapUp.Size = New System.Drawing.Size(29, 25)
        cmdCapUp.TabIndex = 40
        cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCapDown.Appearance.Options.UseFont = True
        cmdCapDown.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        cmdCapDown.Location = New System.Drawing.Point(74, 41)
        cmdCapDown.Name = "cmdCapDown"
        cmdCapDown.Size = New System.Drawing.Size(29, 25)
        cmdCapDown.TabIndex = 39
        LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseBackColor = True
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New System.Drawing.Point(23, 71)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(122, 2)
        LabelControl14.TabIndex = 38
        lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        lblCapEase.CharacterOnly = False
        lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        lblCapEase.EnterKey = False
        lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCapEase.Location = New System.Drawing.Point(73, 13)
        lblCapEase.Mandatory = False
        lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        lblCapEase.Name = "lblCapEase"
        lblCapEase.NumericOnly = True
        lblCapEase.ReadOnly = True
        lblCapEase.ReplaceApostrophe = False
        lblCapEase.ReplaceChar = False
        lblCapEase.SelectAllText = False
        lblCapEase.Size = New System.Drawing.Size(55, 21)
        lblCapEase.TabIndex = 37
        LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New System.Drawing.Point(8, 17)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(59, 13)
        LabelControl13.TabIndex = 36
        LabelControl13.Text = "Cap Ease:"
        cmbSleeveGathers.Enabled = False
        cmbSleeveGathers.Location = New System.Drawing.Point(94, 110)
        cmbSleeveGathers.Name = "cmbSleeveGathers"
        cmbSleeveGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveGathers.Properties.Appearance.Options.UseFont = True
        cmbSleeveGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveGathers.Size = New System.Drawing.Size(63, 20)
        cmbSleeveGathers.TabIndex = 35
        cmbSleeveCapHeight.Enabled = False
        cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSleeveCapHeight.Properties.Appearance.Options.UseFont = True
        cmbSleeveCapHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSleeveCapHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSleeveCapHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSleeveCapHeight.Size = New System.Drawing.Size(63, 20)
        cmbSleeveCapHeight.TabIndex = 34
        LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New System.Drawing.Point(9, 113)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(77, 13)
        LabelControl11.TabIndex = 29
        LabelControl11.Text = "Gather Ratio:"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New System.Drawing.Point(9, 88)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(68, 13)
        LabelControl12.TabIndex = 28
        LabelControl12.Text = "Cap Height:"
        grpSleeve.Appearance.BackColor = System.Drawing.Color.White
        grpSleeve.Appearance.Options.UseBackColor = True
        grpSleeve.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpSleeve.AppearanceCaption.Options.UseFont = True
        grpSleeve.Controls.Add(Me.XtraScrollableControl12)
        grpSleeve.Location = New System.Drawing.Point(14, 10)
        grpSleeve.Name = "grpSleeve"
        grpSleeve.Size = New System.Drawing.Size(259, 589)
        grpSleeve.TabIndex = 15
        grpSleeve.Text = "Sleeve Style"
        XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl12.Appearance.Options.UseBackColor = True
        XtraScrollableControl12.Controls.Add(Me.optSleeve45)
        XtraScrollableControl12.Controls.Add(Me.optSleeve43)
        XtraScrollableControl12.Controls.Add(Me.optSleeve42)
        XtraScrollableControl12.Controls.Add(Me.optSleeve44)
        XtraScrollableControl12.Controls.Add(Me.optSleeve20)
        XtraScrollableControl12.Controls.Add(Me.LabelControl37)
        XtraScrollableControl12.Controls.Add(Me.optSleeve38)
        XtraScrollableControl12.Controls.Add(Me.optSleeve39)
        XtraScrollableControl12.Controls.Add(Me.optSleeve41)
        XtraScrollableControl12.Controls.Add(Me.optSleeve40)
        XtraScrollableControl12.Controls.Add(Me.optSleeve35)
        XtraScrollableControl12.Controls.Add(Me.optSleeve29)
        XtraScrollableControl12.Controls.Add(Me.optSleeve30)
        XtraScrollableControl12.Controls.Add(Me.optSleeve37)
        XtraScrollableControl12.Controls.Add(Me.optSleeve36)
        XtraScrollableControl12.Controls.Add(Me.optSleeve28)
        XtraScrollableControl12.Controls.Add(Me.optSleeve34)
        XtraScrollableControl12.Controls.Add(Me.optSleeve33)
        XtraScrollableControl12.Controls.Add(Me.optSleeve32)
        XtraScrollableControl12.Controls.Add(Me.optSleeve19)
        XtraScrollableControl12.Controls.Add(Me.optSleeve18)
        XtraScrollableControl12.Controls.Add(Me.optSleeve17)
        XtraScrollableControl12.Controls.Add(Me.optSleeve25)
        XtraScrollableControl12.Controls.Add(Me.optSleeve47)
        XtraScrollableControl12.Controls.Add(Me.optSleeve46)
        XtraScrollableControl12.Controls.Add(Me.optSleeve16)
        XtraScrollableControl12.Controls.Add(Me.optSleeve15)
        XtraScrollableControl12.Controls.Add(Me.optSleeve11)
        XtraScrollableControl12.Controls.Add(Me.optSleeve10)
        XtraScrollableControl12.Controls.Add(Me.optSleeve9)
        XtraScrollableControl12.Controls.Add(Me.optSleeve14)
        XtraScrollableControl12.Controls.Add(Me.optSleeve13)
        XtraScrollableControl12.Controls.Add(Me.optSleeve12)
        XtraScrollableControl12.Controls.Add(Me.optSleeve8)
        XtraScrollableControl12.Controls.Add(Me.optSleeve31)
        XtraScrollableControl12.Controls.Add(Me.optSleeve26)
        XtraScrollableControl12.Controls.Add(Me.optSleeve5)
        XtraScrollableControl12.Controls.Add(Me.optSleeve4)
        XtraScrollableControl12.Controls.Add(Me.optSleeve27)
        XtraScrollableControl12.Controls.Add(Me.optSleeve7)
        XtraScrollableControl12.Controls.Add(Me.optSleeve6)
        XtraScrollableControl12.Controls.Add(Me.optSleeve3)
        XtraScrollableControl12.Controls.Add(Me.optSleeve2)
        XtraScrollableControl12.Controls.Add(Me.optSleeve0)
        XtraScrollableControl12.Controls.Add(Me.optSleeve1)
        XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl12.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl12.Name = "XtraScrollableControl12"
        XtraScrollableControl12.Size = New System.Drawing.Size(255, 565)
        XtraScrollableControl12.TabIndex = 0
        optSleeve45.Location = New System.Drawing.Point(8, 530)
        optSleeve45.Name = "optSleeve45"
        optSleeve45.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve45.Properties.Appearance.Options.UseFont = True
        optSleeve45.Properties.Caption = "Cape"
        optSleeve45.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve45.Properties.RadioGroupIndex = 1
        optSleeve45.Size = New System.Drawing.Size(95, 19)
        optSleeve45.TabIndex = 33
        optSleeve45.TabStop = False
        optSleeve45.Tag = "45"
        optSleeve43.Location = New System.Drawing.Point(8, 305)
        optSleeve43.Name = "optSleeve43"
        optSleeve43.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve43.Properties.Appearance.Options.UseFont = True
        optSleeve43.Properties.Caption = "Puffed Cap"
        optSleeve43.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve43.Properties.RadioGroupIndex = 1
        optSleeve43.Size = New System.Drawing.Size(95, 19)
        optSleeve43.TabIndex = 44
        optSleeve43.TabStop = False
        optSleeve43.Tag = "43"
        optSleeve42.Location = New System.Drawing.Point(124, 480)
        optSleeve42.Name = "optSleeve42"
        optSleeve42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve42.Properties.Appearance.Options.UseFont = True
        optSleeve42.Properties.Caption = "Full Off Shoulder"
        optSleeve42.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve42.Properties.RadioGroupIndex = 1
        optSleeve42.Size = New System.Drawing.Size(120, 19)
        optSleeve42.TabIndex = 44
        optSleeve42.TabStop = False
        optSleeve42.Tag = "42"
        optSleeve44.Location = New System.Drawing.Point(124, 505)
        optSleeve44.Name = "optSleeve44"
        optSleeve44.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve44.Properties.Appearance.Options.UseFont = True
        optSleeve44.Properties.Caption = "Center Placket"
        optSleeve44.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve44.Properties.RadioGroupIndex = 1
        optSleeve44.Size = New System.Drawing.Size(120, 19)
        optSleeve44.TabIndex = 20
        optSleeve44.TabStop = False
        optSleeve44.Tag = "44"
        optSleeve20.Location = New System.Drawing.Point(124, 530)
        optSleeve20.Name = "optSleeve20"
        optSleeve20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve20.Properties.Appearance.Options.UseFont = True
        optSleeve20.Properties.Caption = "Oversized"
        optSleeve20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve20.Properties.RadioGroupIndex = 1
        optSleeve20.Size = New System.Drawing.Size(120, 19)
        optSleeve20.TabIndex = 20
        optSleeve20.TabStop = False
        optSleeve20.Tag = "20"
        LabelControl37.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl37.Appearance.Options.UseBackColor = True
        LabelControl37.Appearance.Options.UseFont = True
        LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl37.Location = New System.Drawing.Point(107, 16)
        LabelControl37.Name = "LabelControl37"
        LabelControl37.Size = New System.Drawing.Size(2, 525)
        LabelControl37.TabIndex = 43
        optSleeve38.Location = New System.Drawing.Point(124, 455)
        optSleeve38.Name = "optSleeve38"
        optSleeve38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve38.Properties.Appearance.Options.UseFont = True
        optSleeve38.Properties.Caption = "Off Shoulder"
        optSleeve38.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve38.Properties.RadioGroupIndex = 1
        optSleeve38.Size = New System.Drawing.Size(120, 19)
        optSleeve38.TabIndex = 35
        optSleeve38.TabStop = False
        optSleeve38.Tag = "38"
        optSleeve39.Location = New System.Drawing.Point(8, 55)
        optSleeve39.Name = "optSleeve39"
        optSleeve39.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve39.Properties.Appearance.Options.UseFont = True
        optSleeve39.Properties.Caption = "Binding"
        optSleeve39.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve39.Properties.RadioGroupIndex = 1
        optSleeve39.Size = New System.Drawing.Size(95, 19)
        optSleeve39.TabIndex = 18
        optSleeve39.TabStop = False
        optSleeve39.Tag = "39"
        optSleeve41.Location = New System.Drawing.Point(124, 105)
        optSleeve41.Name = "optSleeve41"
        optSleeve41.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve41.Properties.Appearance.Options.UseFont = True
        optSleeve41.Properties.Caption = "Ruched"
        optSleeve41.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve41.Properties.RadioGroupIndex = 1
        optSleeve41.Size = New System.Drawing.Size(120, 19)
        optSleeve41.TabIndex = 36
        optSleeve41.TabStop = False
        optSleeve41.Tag = "41"
        optSleeve40.Location = New System.Drawing.Point(124, 430)
        optSleeve40.Name = "optSleeve40"
        optSleeve40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve40.Properties.Appearance.Options.UseFont = True
        optSleeve40.Properties.Caption = "Draped"
        optSleeve40.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve40.Properties.RadioGroupIndex = 1
        optSleeve40.Size = New System.Drawing.Size(120, 19)
        optSleeve40.TabIndex = 34
        optSleeve40.TabStop = False
        optSleeve40.Tag = "40"
        optSleeve35.Location = New System.Drawing.Point(124, 55)
        optSleeve35.Name = "optSleeve35"
        optSleeve35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve35.Properties.Appearance.Options.UseFont = True
        optSleeve35.Properties.Caption = "Juliet Pointed"
        optSleeve35.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve35.Properties.RadioGroupIndex = 1
        optSleeve35.Size = New System.Drawing.Size(120, 19)
        optSleeve35.TabIndex = 34
        optSleeve35.TabStop = False
        optSleeve35.Tag = "35"
        optSleeve29.Location = New System.Drawing.Point(124, 5)
        optSleeve29.Name = "optSleeve29"
        optSleeve29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSleeve29.Properties.Appearance.Options.UseFont = True
        optSleeve29.Properties.Caption = "Flange"
        optSleeve29.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optSleeve29.Properties.RadioGroupIndex = 1
        optSleeve29.Size = New System.Drawing.Size(120, 19)
        optSleeve29.TabIndex = 33
        optSleeve29.TabStop = False

    End Sub


End Class
