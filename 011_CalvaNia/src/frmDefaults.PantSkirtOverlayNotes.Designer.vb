Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDefaults))
        Me.optPantLength4.TabStop = False
        Me.optPantLength4.Tag = "4"
        Me.optPantLength3.Location = New System.Drawing.Point(7, 89)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength3.Properties.Appearance.Options.UseFont = True
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength3.Properties.RadioGroupIndex = 1
        Me.optPantLength3.Size = New System.Drawing.Size(66, 19)
        Me.optPantLength3.TabIndex = 2
        Me.optPantLength3.TabStop = False
        Me.optPantLength3.Tag = "3"
        Me.cmbPantAnkle.Location = New System.Drawing.Point(99, 145)
        Me.cmbPantAnkle.Name = "cmbPantAnkle"
        Me.cmbPantAnkle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantAnkle.Properties.Appearance.Options.UseFont = True
        Me.cmbPantAnkle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantAnkle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantAnkle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantAnkle.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantAnkle.TabIndex = 43
        Me.optPantLength2.Location = New System.Drawing.Point(7, 62)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength2.Properties.Appearance.Options.UseFont = True
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength2.Properties.RadioGroupIndex = 1
        Me.optPantLength2.Size = New System.Drawing.Size(72, 19)
        Me.optPantLength2.TabIndex = 1
        Me.optPantLength2.TabStop = False
        Me.optPantLength2.Tag = "2"
        Me.optPantLength1.Location = New System.Drawing.Point(7, 34)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength1.Properties.Appearance.Options.UseFont = True
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength1.Properties.RadioGroupIndex = 1
        Me.optPantLength1.Size = New System.Drawing.Size(72, 19)
        Me.optPantLength1.TabIndex = 0
        Me.optPantLength1.TabStop = False
        Me.optPantLength1.Tag = "1"
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(159, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 28)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Hem Circum:"
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(96, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 28)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Inseam Length:"
        Me.cmbPantKneeHem.Location = New System.Drawing.Point(158, 90)
        Me.cmbPantKneeHem.Name = "cmbPantKneeHem"
        Me.cmbPantKneeHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantKneeHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantKneeHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantKneeHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantKneeHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantKneeHem.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantKneeHem.TabIndex = 39
        Me.cmbPantBermudaHem.Location = New System.Drawing.Point(158, 62)
        Me.cmbPantBermudaHem.Name = "cmbPantBermudaHem"
        Me.cmbPantBermudaHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantBermudaHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantBermudaHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantBermudaHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantBermudaHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantBermudaHem.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantBermudaHem.TabIndex = 35
        Me.cmbPantShortsHem.Location = New System.Drawing.Point(158, 34)
        Me.cmbPantShortsHem.Name = "cmbPantShortsHem"
        Me.cmbPantShortsHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantShortsHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantShortsHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantShortsHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantShortsHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantShortsHem.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantShortsHem.TabIndex = 34
        Me.cmbPantCapriHem.Location = New System.Drawing.Point(158, 118)
        Me.cmbPantCapriHem.Name = "cmbPantCapriHem"
        Me.cmbPantCapriHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantCapriHem.Properties.Appearance.Options.UseFont = True
        Me.cmbPantCapriHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantCapriHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantCapriHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantCapriHem.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantCapriHem.TabIndex = 33
        Me.cmbPantCapri.Location = New System.Drawing.Point(99, 117)
        Me.cmbPantCapri.Name = "cmbPantCapri"
        Me.cmbPantCapri.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantCapri.Properties.Appearance.Options.UseFont = True
        Me.cmbPantCapri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantCapri.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantCapri.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantCapri.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantCapri.TabIndex = 32
        Me.cmbPantKnee.Location = New System.Drawing.Point(99, 89)
        Me.cmbPantKnee.Name = "cmbPantKnee"
        Me.cmbPantKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantKnee.Properties.Appearance.Options.UseFont = True
        Me.cmbPantKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantKnee.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantKnee.TabIndex = 31
        Me.cmbPantBermuda.Location = New System.Drawing.Point(99, 62)
        Me.cmbPantBermuda.Name = "cmbPantBermuda"
        Me.cmbPantBermuda.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantBermuda.Properties.Appearance.Options.UseFont = True
        Me.cmbPantBermuda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantBermuda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantBermuda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantBermuda.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantBermuda.TabIndex = 30
        Me.cmbPantShorts.Location = New System.Drawing.Point(99, 34)
        Me.cmbPantShorts.Name = "cmbPantShorts"
        Me.cmbPantShorts.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPantShorts.Properties.Appearance.Options.UseFont = True
        Me.cmbPantShorts.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPantShorts.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPantShorts.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPantShorts.Size = New System.Drawing.Size(53, 20)
        Me.cmbPantShorts.TabIndex = 22
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl12.Location = New System.Drawing.Point(280, 278)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(175, 205)
        Me.GroupControl12.TabIndex = 45
        Me.GroupControl12.Text = "Skirt Length"
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.Label11)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength5)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtFloor)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength4)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength3)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength2)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMaxi)
        Me.XtraScrollableControl16.Controls.Add(Me.optSkirtLength1)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMidi)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtKnee)
        Me.XtraScrollableControl16.Controls.Add(Me.cmbSkirtMini)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(171, 181)
        Me.XtraScrollableControl16.TabIndex = 0
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(100, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 18)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Length:"
        Me.optSkirtLength5.Location = New System.Drawing.Point(17, 145)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(66, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        Me.cmbSkirtFloor.Location = New System.Drawing.Point(101, 145)
        Me.cmbSkirtFloor.Name = "cmbSkirtFloor"
        Me.cmbSkirtFloor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtFloor.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtFloor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtFloor.Size = New System.Drawing.Size(53, 20)
        Me.cmbSkirtFloor.TabIndex = 34
        Me.optSkirtLength4.Location = New System.Drawing.Point(17, 117)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(66, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        Me.optSkirtLength3.Location = New System.Drawing.Point(17, 89)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(66, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        Me.optSkirtLength2.Location = New System.Drawing.Point(17, 60)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(66, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        Me.cmbSkirtMaxi.Location = New System.Drawing.Point(101, 117)
        Me.cmbSkirtMaxi.Name = "cmbSkirtMaxi"
        Me.cmbSkirtMaxi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMaxi.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMaxi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMaxi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMaxi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtMaxi.Size = New System.Drawing.Size(53, 20)
        Me.cmbSkirtMaxi.TabIndex = 32
        Me.optSkirtLength1.Location = New System.Drawing.Point(17, 33)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(56, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.TabStop = False
        Me.optSkirtLength1.Tag = "1"
        Me.cmbSkirtMidi.Location = New System.Drawing.Point(101, 89)
        Me.cmbSkirtMidi.Name = "cmbSkirtMidi"
        Me.cmbSkirtMidi.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMidi.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMidi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMidi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMidi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtMidi.Size = New System.Drawing.Size(53, 20)
        Me.cmbSkirtMidi.TabIndex = 31
        Me.cmbSkirtKnee.Location = New System.Drawing.Point(101, 62)
        Me.cmbSkirtKnee.Name = "cmbSkirtKnee"
        Me.cmbSkirtKnee.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtKnee.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtKnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtKnee.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtKnee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtKnee.Size = New System.Drawing.Size(53, 20)
        Me.cmbSkirtKnee.TabIndex = 30
        Me.cmbSkirtMini.Location = New System.Drawing.Point(101, 34)
        Me.cmbSkirtMini.Name = "cmbSkirtMini"
        Me.cmbSkirtMini.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtMini.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtMini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtMini.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtMini.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtMini.Size = New System.Drawing.Size(53, 20)
        Me.cmbSkirtMini.TabIndex = 22
        Me.tabOverlay.Controls.Add(Me.LabelControl36)
        Me.tabOverlay.Controls.Add(Me.LabelControl35)
        Me.tabOverlay.Controls.Add(Me.GroupControl4)
        Me.tabOverlay.Controls.Add(Me.GroupControl3)
        Me.tabOverlay.Controls.Add(Me.GroupControl1)
        Me.tabOverlay.ImageOptions.Image = CType(resources.GetObject("tabOverlay.ImageOptions.Image"), System.Drawing.Image)
        Me.tabOverlay.Name = "tabOverlay"
        Me.tabOverlay.Size = New System.Drawing.Size(792, 641)
        Me.tabOverlay.Text = "Overlay"
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(24, 51)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(503, 17)
        Me.LabelControl36.TabIndex = 64
        Me.LabelControl36.Text = "They are only used to draft and display the red fitting garment overlay."
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New System.Drawing.Point(24, 27)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(437, 17)
        Me.LabelControl35.TabIndex = 63
        Me.LabelControl35.Text = "These overlay settings are not used to draft the fit garments."
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl4.Location = New System.Drawing.Point(24, 84)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(240, 86)
        Me.GroupControl4.TabIndex = 58
        Me.GroupControl4.Text = "Sheath Overlay Settings"
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbShellLength)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(236, 62)
        Me.XtraScrollableControl3.TabIndex = 0
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 16)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Cb/Hem Length:"
        Me.cmbShellLength.Location = New System.Drawing.Point(155, 19)
        Me.cmbShellLength.Name = "cmbShellLength"
        Me.cmbShellLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellLength.Size = New System.Drawing.Size(69, 20)
        Me.cmbShellLength.TabIndex = 52
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl3.Location = New System.Drawing.Point(279, 84)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(208, 209)
        Me.GroupControl3.TabIndex = 57
        Me.GroupControl3.Text = "Pant Overlay Settings"
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellKneeWidth)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellPantHemCir)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl98)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellKneeDepth)
        Me.XtraScrollableControl2.Controls.Add(Me.cmbShellPantLength)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(204, 185)
        Me.XtraScrollableControl2.TabIndex = 0
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(15, 92)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(171, 2)
        Me.LabelControl7.TabIndex = 38
        Me.cmbShellKneeWidth.Location = New System.Drawing.Point(131, 18)
        Me.cmbShellKneeWidth.Name = "cmbShellKneeWidth"
        Me.cmbShellKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellKneeWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbShellKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellKneeWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellKneeWidth.Size = New System.Drawing.Size(62, 20)
        Me.cmbShellKneeWidth.TabIndex = 52
        Me.cmbShellPantHemCir.Location = New System.Drawing.Point(131, 144)
        Me.cmbShellPantHemCir.Name = "cmbShellPantHemCir"
        Me.cmbShellPantHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellPantHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbShellPantHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellPantHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellPantHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellPantHemCir.Size = New System.Drawing.Size(62, 20)
        Me.cmbShellPantHemCir.TabIndex = 44
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(79, 14)
        Me.LabelControl96.TabIndex = 51
        Me.LabelControl96.Text = "Knee Depth:"
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 16)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Inseam Length:"
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.Location = New System.Drawing.Point(13, 22)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(78, 14)
        Me.LabelControl98.TabIndex = 50
        Me.LabelControl98.Text = "Knee Width:"
        Me.cmbShellKneeDepth.Location = New System.Drawing.Point(131, 55)
        Me.cmbShellKneeDepth.Name = "cmbShellKneeDepth"
        Me.cmbShellKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellKneeDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbShellKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellKneeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellKneeDepth.Size = New System.Drawing.Size(62, 20)
        Me.cmbShellKneeDepth.TabIndex = 53
        Me.cmbShellPantLength.Location = New System.Drawing.Point(131, 111)
        Me.cmbShellPantLength.Name = "cmbShellPantLength"
        Me.cmbShellPantLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellPantLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellPantLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellPantLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellPantLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellPantLength.Size = New System.Drawing.Size(62, 20)
        Me.cmbShellPantLength.TabIndex = 43
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Hem Circum:"
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(24, 177)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(240, 116)
        Me.GroupControl1.TabIndex = 56
        Me.GroupControl1.Text = "Sleeve Overlay Settings"
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbShellSleeveHemCir)
        Me.XtraScrollableControl1.Controls.Add(Me.Label3)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbShellSleeveLength)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(236, 92)
        Me.XtraScrollableControl1.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 16)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Underarm Length:"
        Me.cmbShellSleeveHemCir.Location = New System.Drawing.Point(157, 50)
        Me.cmbShellSleeveHemCir.Name = "cmbShellSleeveHemCir"
        Me.cmbShellSleeveHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellSleeveHemCir.Properties.Appearance.Options.UseFont = True
        Me.cmbShellSleeveHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellSleeveHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellSleeveHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellSleeveHemCir.Size = New System.Drawing.Size(69, 20)
        Me.cmbShellSleeveHemCir.TabIndex = 53
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 16)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Hem Circumference:"
        Me.cmbShellSleeveLength.Location = New System.Drawing.Point(155, 18)
        Me.cmbShellSleeveLength.Name = "cmbShellSleeveLength"
        Me.cmbShellSleeveLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShellSleeveLength.Properties.Appearance.Options.UseFont = True
        Me.cmbShellSleeveLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbShellSleeveLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbShellSleeveLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbShellSleeveLength.Size = New System.Drawing.Size(69, 20)
        Me.cmbShellSleeveLength.TabIndex = 52
        Me.tabNotes.Controls.Add(Me.GroupControl8)
        Me.tabNotes.ImageOptions.Image = CType(resources.GetObject("tabNotes.ImageOptions.Image"), System.Drawing.Image)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(792, 641)
        Me.tabNotes.Text = "Notes"
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.rtfNotes)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(792, 641)
        Me.GroupControl8.TabIndex = 84
        Me.rtfNotes.BackColor = System.Drawing.Color.White
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNotes.Location = New System.Drawing.Point(2, 22)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(788, 617)
        Me.rtfNotes.TabIndex = 112
        Me.rtfNotes.Text = ""
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(10, 12)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(235, 92)
        Me.GroupControl5.TabIndex = 24
        Me.GroupControl5.Text = "Chart Options"
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optSetDefaults1)
        Me.XtraScrollableControl4.Controls.Add(Me.optSetDefaults2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 24)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(231, 66)
        Me.XtraScrollableControl4.TabIndex = 0
        Me.optSetDefaults1.EditValue = True
        Me.optSetDefaults1.Location = New System.Drawing.Point(16, 4)
        Me.optSetDefaults1.Name = "optSetDefaults1"
        Me.optSetDefaults1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetDefaults1.Properties.Appearance.Options.UseFont = True
        Me.optSetDefaults1.Properties.Caption = "Save for this chart only"
        Me.optSetDefaults1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSetDefaults1.Properties.RadioGroupIndex = 1
        Me.optSetDefaults1.Size = New System.Drawing.Size(192, 20)
        Me.optSetDefaults1.TabIndex = 20
        Me.optSetDefaults1.Tag = "1"
        Me.optSetDefaults2.Location = New System.Drawing.Point(16, 30)
        Me.optSetDefaults2.Name = "optSetDefaults2"
    End Sub
End Class
