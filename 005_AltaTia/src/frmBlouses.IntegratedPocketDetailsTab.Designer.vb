Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlouses))
        Me.cmbPktHeight7.Size = New Size(63, 20)
        Me.cmbPktHeight7.TabIndex = 53
        Me.cmbPktHeight7.Tag = "7"
        Me.cmbPktHeight4.Enabled = False
        Me.cmbPktHeight4.Location = New Point(172, 271)
        Me.cmbPktHeight4.Name = "cmbPktHeight4"
        Me.cmbPktHeight4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight4.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktHeight4.Size = New Size(63, 20)
        Me.cmbPktHeight4.TabIndex = 41
        Me.cmbPktHeight4.Tag = "4"
        Me.cmbPktWidth7.Enabled = False
        Me.cmbPktWidth7.Location = New Point(248, 481)
        Me.cmbPktWidth7.Name = "cmbPktWidth7"
        Me.cmbPktWidth7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth7.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktWidth7.Size = New Size(63, 20)
        Me.cmbPktWidth7.TabIndex = 54
        Me.cmbPktWidth7.Tag = "7"
        Me.LabelControl120.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl120.Appearance.Options.UseFont = True
        Me.LabelControl120.Location = New Point(18, 252)
        Me.LabelControl120.Name = "LabelControl120"
        Me.LabelControl120.Size = New Size(54, 13)
        Me.LabelControl120.TabIndex = 43
        Me.LabelControl120.Text = "Pocket 4:"
        Me.cmbPocket6.Location = New Point(18, 411)
        Me.cmbPocket6.Name = "cmbPocket6"
        Me.cmbPocket6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket6.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket6.Properties.DropDownRows = 25
        Me.cmbPocket6.Size = New Size(126, 20)
        Me.cmbPocket6.TabIndex = 48
        Me.cmbPocket6.Tag = "6"
        Me.cmbPocket4.Location = New Point(18, 271)
        Me.cmbPocket4.Name = "cmbPocket4"
        Me.cmbPocket4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket4.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket4.Properties.DropDownRows = 25
        Me.cmbPocket4.Size = New Size(126, 20)
        Me.cmbPocket4.TabIndex = 40
        Me.cmbPocket4.Tag = "4"
        Me.LabelControl121.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl121.Appearance.Options.UseFont = True
        Me.LabelControl121.Location = New Point(18, 392)
        Me.LabelControl121.Name = "LabelControl121"
        Me.LabelControl121.Size = New Size(39, 13)
        Me.LabelControl121.TabIndex = 51
        Me.LabelControl121.Text = "Flap 2:"
        Me.cmbPktWidth5.Enabled = False
        Me.cmbPktWidth5.Location = New Point(248, 341)
        Me.cmbPktWidth5.Name = "cmbPktWidth5"
        Me.cmbPktWidth5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth5.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktWidth5.Size = New Size(63, 20)
        Me.cmbPktWidth5.TabIndex = 46
        Me.cmbPktWidth5.Tag = "5"
        Me.cmbPktHeight6.Enabled = False
        Me.cmbPktHeight6.Location = New Point(172, 411)
        Me.cmbPktHeight6.Name = "cmbPktHeight6"
        Me.cmbPktHeight6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight6.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktHeight6.Size = New Size(63, 20)
        Me.cmbPktHeight6.TabIndex = 49
        Me.cmbPktHeight6.Tag = "6"
        Me.cmbPktHeight5.Enabled = False
        Me.cmbPktHeight5.Location = New Point(172, 341)
        Me.cmbPktHeight5.Name = "cmbPktHeight5"
        Me.cmbPktHeight5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight5.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktHeight5.Size = New Size(63, 20)
        Me.cmbPktHeight5.TabIndex = 45
        Me.cmbPktHeight5.Tag = "5"
        Me.cmbPktWidth6.Enabled = False
        Me.cmbPktWidth6.Location = New Point(248, 411)
        Me.cmbPktWidth6.Name = "cmbPktWidth6"
        Me.cmbPktWidth6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth6.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktWidth6.Size = New Size(63, 20)
        Me.cmbPktWidth6.TabIndex = 50
        Me.cmbPktWidth6.Tag = "6"
        Me.LabelControl122.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl122.Appearance.Options.UseFont = True
        Me.LabelControl122.Location = New Point(18, 322)
        Me.LabelControl122.Name = "LabelControl122"
        Me.LabelControl122.Size = New Size(39, 13)
        Me.LabelControl122.TabIndex = 47
        Me.LabelControl122.Text = "Flap 1:"
        Me.cmbPocket5.Location = New Point(18, 341)
        Me.cmbPocket5.Name = "cmbPocket5"
        Me.cmbPocket5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket5.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket5.Properties.DropDownRows = 25
        Me.cmbPocket5.Size = New Size(126, 20)
        Me.cmbPocket5.TabIndex = 44
        Me.cmbPocket5.Tag = "5"
        Me.LabelControl27.Location = New Point(388, 555)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New Size(32, 13)
        Me.LabelControl27.TabIndex = 25
        Me.LabelControl27.Text = "Width:"
        Me.LabelControl27.Visible = False
        Me.optLPocket4.Location = New Point(388, 530)
        Me.optLPocket4.Name = "optLPocket4"
        Me.optLPocket4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket4.Properties.Appearance.Options.UseFont = True
        Me.optLPocket4.Properties.Caption = "Control"
        Me.optLPocket4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket4.Properties.RadioGroupIndex = 1
        Me.optLPocket4.Size = New Size(87, 19)
        Me.optLPocket4.TabIndex = 53
        Me.optLPocket4.TabStop = False
        Me.optLPocket4.Tag = "4"
        Me.optLPocket4.Visible = False
        Me.cmbLPocketWidth.Location = New Point(453, 552)
        Me.cmbLPocketWidth.Name = "cmbLPocketWidth"
        Me.cmbLPocketWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLPocketWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLPocketWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLPocketWidth.Size = New Size(56, 20)
        Me.cmbLPocketWidth.TabIndex = 24
        Me.cmbLPocketWidth.Visible = False
        Me.GroupControl33.Appearance.BackColor = Color.White
        Me.GroupControl33.Appearance.Options.UseBackColor = True
        Me.GroupControl33.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl33.AppearanceCaption.Options.UseFont = True
        Me.GroupControl33.Controls.Add(Me.XtraScrollableControl32)
        Me.GroupControl33.Location = New Point(371, 21)
        Me.GroupControl33.Name = "GroupControl33"
        Me.GroupControl33.Size = New Size(157, 451)
        Me.GroupControl33.TabIndex = 16
        Me.GroupControl33.Text = "Integrated Pocket"
        Me.XtraScrollableControl32.Appearance.BackColor = Color.White
        Me.XtraScrollableControl32.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket9)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket8)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket5)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket3)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket7)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket10)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket6)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket2)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket1)
        Me.XtraScrollableControl32.Controls.Add(Me.optLPocket0)
        Me.XtraScrollableControl32.Controls.Add(Me.cmbLPocketHeight)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl28)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl32)
        Me.XtraScrollableControl32.Controls.Add(Me.cmbPktBag)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl25)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl29)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl30)
        Me.XtraScrollableControl32.Controls.Add(Me.cmbPktDepth)
        Me.XtraScrollableControl32.Controls.Add(Me.cmbPktOpen)
        Me.XtraScrollableControl32.Controls.Add(Me.LabelControl31)
        Me.XtraScrollableControl32.Dock = DockStyle.Fill
        Me.XtraScrollableControl32.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl32.Location = New Point(2, 22)
        Me.XtraScrollableControl32.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl32.Name = "XtraScrollableControl32"
        Me.XtraScrollableControl32.Size = New Size(153, 427)
        Me.XtraScrollableControl32.TabIndex = 0
        Me.optLPocket9.Location = New Point(15, 190)
        Me.optLPocket9.Name = "optLPocket9"
        Me.optLPocket9.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket9.Properties.Appearance.Options.UseFont = True
        Me.optLPocket9.Properties.Caption = "Jeans"
        Me.optLPocket9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket9.Properties.RadioGroupIndex = 1
        Me.optLPocket9.Size = New Size(75, 19)
        Me.optLPocket9.TabIndex = 55
        Me.optLPocket9.TabStop = False
        Me.optLPocket9.Tag = "9"
        Me.optLPocket9.Visible = False
        Me.optLPocket8.Location = New Point(15, 90)
        Me.optLPocket8.Name = "optLPocket8"
        Me.optLPocket8.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket8.Properties.Appearance.Options.UseFont = True
        Me.optLPocket8.Properties.Caption = "Slash"
        Me.optLPocket8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket8.Properties.RadioGroupIndex = 1
        Me.optLPocket8.Size = New Size(75, 19)
        Me.optLPocket8.TabIndex = 56
        Me.optLPocket8.TabStop = False
        Me.optLPocket8.Tag = "8"
        Me.optLPocket5.Location = New Point(15, 140)
        Me.optLPocket5.Name = "optLPocket5"
        Me.optLPocket5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket5.Properties.Appearance.Options.UseFont = True
        Me.optLPocket5.Properties.Caption = "Trouser"
        Me.optLPocket5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket5.Properties.RadioGroupIndex = 1
        Me.optLPocket5.Size = New Size(105, 19)
        Me.optLPocket5.TabIndex = 54
        Me.optLPocket5.TabStop = False
        Me.optLPocket5.Tag = "5"
        Me.optLPocket5.Visible = False
        Me.optLPocket3.Location = New Point(15, 115)
        Me.optLPocket3.Name = "optLPocket3"
        Me.optLPocket3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket3.Properties.Appearance.Options.UseFont = True
        Me.optLPocket3.Properties.Caption = "Inseam"
        Me.optLPocket3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket3.Properties.RadioGroupIndex = 1
        Me.optLPocket3.Size = New Size(105, 19)
        Me.optLPocket3.TabIndex = 52
        Me.optLPocket3.TabStop = False
        Me.optLPocket3.Tag = "3"
        Me.optLPocket7.Location = New Point(15, 165)
        Me.optLPocket7.Name = "optLPocket7"
        Me.optLPocket7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket7.Properties.Appearance.Options.UseFont = True
        Me.optLPocket7.Properties.Caption = "Scoop"
        Me.optLPocket7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket7.Properties.RadioGroupIndex = 1
        Me.optLPocket7.Size = New Size(105, 19)
        Me.optLPocket7.TabIndex = 51
        Me.optLPocket7.TabStop = False
        Me.optLPocket7.Tag = "7"
        Me.optLPocket7.Visible = False
        Me.optLPocket10.Location = New Point(15, 240)
        Me.optLPocket10.Name = "optLPocket10"
        Me.optLPocket10.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket10.Properties.Appearance.Options.UseFont = True
        Me.optLPocket10.Properties.Caption = "Front Hip"
        Me.optLPocket10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket10.Properties.RadioGroupIndex = 1
        Me.optLPocket10.Size = New Size(105, 19)
        Me.optLPocket10.TabIndex = 49
        Me.optLPocket10.TabStop = False
        Me.optLPocket10.Tag = "10"
        Me.optLPocket10.Visible = False
        Me.optLPocket6.Location = New Point(15, 215)
        Me.optLPocket6.Name = "optLPocket6"
        Me.optLPocket6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket6.Properties.Appearance.Options.UseFont = True
        Me.optLPocket6.Properties.Caption = "Western"
        Me.optLPocket6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket6.Properties.RadioGroupIndex = 1
        Me.optLPocket6.Size = New Size(105, 19)
        Me.optLPocket6.TabIndex = 50
        Me.optLPocket6.TabStop = False
        Me.optLPocket6.Tag = "6"
        Me.optLPocket6.Visible = False
        Me.optLPocket2.Location = New Point(15, 65)
        Me.optLPocket2.Name = "optLPocket2"
        Me.optLPocket2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket2.Properties.Appearance.Options.UseFont = True
        Me.optLPocket2.Properties.Caption = "Welt"
        Me.optLPocket2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket2.Properties.RadioGroupIndex = 1
        Me.optLPocket2.Size = New Size(87, 19)
        Me.optLPocket2.TabIndex = 48
        Me.optLPocket2.TabStop = False
        Me.optLPocket2.Tag = "2"
        Me.optLPocket1.Location = New Point(15, 40)
        Me.optLPocket1.Name = "optLPocket1"
        Me.optLPocket1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket1.Properties.Appearance.Options.UseFont = True
        Me.optLPocket1.Properties.Caption = "Zip Pouch"
        Me.optLPocket1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket1.Properties.RadioGroupIndex = 1
        Me.optLPocket1.Size = New Size(105, 19)
        Me.optLPocket1.TabIndex = 47
        Me.optLPocket1.TabStop = False
        Me.optLPocket1.Tag = "1"
        Me.optLPocket0.EditValue = True
        Me.optLPocket0.Location = New Point(15, 15)
        Me.optLPocket0.Name = "optLPocket0"
        Me.optLPocket0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optLPocket0.Properties.Appearance.Options.UseFont = True
        Me.optLPocket0.Properties.Caption = "No Pocket"
        Me.optLPocket0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLPocket0.Properties.RadioGroupIndex = 1
        Me.optLPocket0.Size = New Size(105, 19)
        Me.optLPocket0.TabIndex = 46
        Me.optLPocket0.Tag = "0"
        Me.cmbLPocketHeight.Enabled = False
        Me.cmbLPocketHeight.Location = New Point(83, 289)
        Me.cmbLPocketHeight.Name = "cmbLPocketHeight"
        Me.cmbLPocketHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLPocketHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbLPocketHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLPocketHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLPocketHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbLPocketHeight.Size = New Size(56, 20)
        Me.cmbLPocketHeight.TabIndex = 23
        Me.LabelControl28.Appearance.BackColor = Color.Gainsboro
        Me.LabelControl28.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseBackColor = True
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New Point(12, 274)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New Size(117, 2)
        Me.LabelControl28.TabIndex = 22
        Me.LabelControl32.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New Point(9, 397)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New Size(65, 13)
        Me.LabelControl32.TabIndex = 33
        Me.LabelControl32.Text = "Bag Depth:"
        Me.cmbPktBag.Enabled = False
        Me.cmbPktBag.Location = New Point(83, 394)
        Me.cmbPktBag.Name = "cmbPktBag"
        Me.cmbPktBag.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktBag.Properties.Appearance.Options.UseFont = True
        Me.cmbPktBag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktBag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktBag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktBag.Size = New Size(56, 20)
        Me.cmbPktBag.TabIndex = 32
        Me.LabelControl25.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New Point(9, 292)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New Size(41, 13)
        Me.LabelControl25.TabIndex = 26
        Me.LabelControl25.Text = "Height:"
        Me.LabelControl29.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New Point(9, 345)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New Size(52, 13)
        Me.LabelControl29.TabIndex = 31
        Me.LabelControl29.Text = "Opening:"
        Me.LabelControl30.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New Point(9, 371)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New Size(39, 13)
        Me.LabelControl30.TabIndex = 30
        Me.LabelControl30.Text = "Depth:"
        Me.cmbPktDepth.Enabled = False
        Me.cmbPktDepth.Location = New Point(83, 368)
        Me.cmbPktDepth.Name = "cmbPktDepth"
        Me.cmbPktDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbPktDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktDepth.Size = New Size(56, 20)
        Me.cmbPktDepth.TabIndex = 29
        Me.cmbPktOpen.Enabled = False
        Me.cmbPktOpen.Location = New Point(83, 342)
        Me.cmbPktOpen.Name = "cmbPktOpen"
        Me.cmbPktOpen.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktOpen.Properties.Appearance.Options.UseFont = True
        Me.cmbPktOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktOpen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktOpen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPktOpen.Size = New Size(56, 20)
        Me.cmbPktOpen.TabIndex = 28
        Me.LabelControl31.Appearance.BackColor = Color.Gainsboro
        Me.LabelControl31.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New Point(12, 324)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New Size(117, 2)
        Me.LabelControl31.TabIndex = 27
        Me.tabHemline.Controls.Add(Me.grpPleats)
        Me.tabHemline.Controls.Add(Me.cmbKickPleat)
        Me.tabHemline.Controls.Add(Me.GroupControl23)
        Me.tabHemline.Controls.Add(Me.GroupControl5)
        Me.tabHemline.Controls.Add(Me.GroupControl41)
        Me.tabHemline.Controls.Add(Me.GroupControl40)
        Me.tabHemline.Controls.Add(Me.GroupControl39)
        Me.tabHemline.Controls.Add(Me.GroupControl38)
        Me.tabHemline.ImageOptions.Image = CType(resources.GetObject("tabHemline.ImageOptions.Image"), Image)
        Me.tabHemline.Name = "tabHemline"
        Me.tabHemline.Size = New Size(815, 714)
        Me.tabHemline.Text = "Details"
        Me.grpPleats.Appearance.BackColor = Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl11)
        Me.grpPleats.Location = New Point(339, 361)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New Size(163, 169)
        Me.grpPleats.TabIndex = 36
        Me.grpPleats.Text = "Pleats/Plackets"
        Me.XtraScrollableControl11.Appearance.BackColor = Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl33)
        Me.XtraScrollableControl11.Controls.Add(Me.chkShoulderPlacket)
        Me.XtraScrollableControl11.Controls.Add(Me.chkCbBoxPleat)
        Me.XtraScrollableControl11.Controls.Add(Me.chkSFPleat)
        Me.XtraScrollableControl11.Controls.Add(Me.chkCfBoxPleat)
        Me.XtraScrollableControl11.Dock = DockStyle.Fill
        Me.XtraScrollableControl11.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl11.Location = New Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New Size(159, 145)
        Me.XtraScrollableControl11.TabIndex = 0
        Me.LabelControl33.Appearance.BackColor = Color.Gainsboro
        Me.LabelControl33.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New Point(26, 96)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New Size(87, 2)
        Me.LabelControl33.TabIndex = 20
        Me.chkShoulderPlacket.Location = New Point(13, 106)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New Size(140, 19)
        Me.chkShoulderPlacket.TabIndex = 19
        Me.chkCbBoxPleat.Location = New Point(13, 39)
        Me.chkCbBoxPleat.Name = "chkCbBoxPleat"
        Me.chkCbBoxPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCbBoxPleat.Properties.Caption = "Center Back Pleat"
        Me.chkCbBoxPleat.Size = New Size(140, 19)
        Me.chkCbBoxPleat.TabIndex = 1
        Me.chkSFPleat.Location = New Point(13, 64)
        Me.chkSFPleat.Name = "chkSFPleat"
        Me.chkSFPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkSFPleat.Properties.Appearance.Options.UseFont = True
        Me.chkSFPleat.Properties.Caption = "Sideseam Pleat"
        Me.chkSFPleat.Size = New Size(140, 19)
        Me.chkSFPleat.TabIndex = 0
        Me.chkCfBoxPleat.Enabled = False
        Me.chkCfBoxPleat.Location = New Point(13, 14)
        Me.chkCfBoxPleat.Name = "chkCfBoxPleat"
        Me.chkCfBoxPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.chkCfBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCfBoxPleat.Properties.Caption = "Center Front Pleat"
        Me.chkCfBoxPleat.Size = New Size(140, 19)
        Me.chkCfBoxPleat.TabIndex = 0
        Me.cmbKickPleat.Enabled = False
        Me.cmbKickPleat.Location = New Point(548, 458)
        Me.cmbKickPleat.Name = "cmbKickPleat"
        Me.cmbKickPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKickPleat.Properties.Appearance.Options.UseFont = True
        Me.cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbKickPleat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbKickPleat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbKickPleat.Size = New Size(63, 20)
        Me.cmbKickPleat.TabIndex = 43
        Me.cmbKickPleat.Visible = False
        Me.GroupControl23.Appearance.BackColor = Color.White
        Me.GroupControl23.Appearance.Options.UseBackColor = True
        Me.GroupControl23.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl23.AppearanceCaption.Options.UseFont = True
        Me.GroupControl23.Controls.Add(Me.XtraScrollableControl65)
        Me.GroupControl23.Location = New Point(165, 368)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New Size(163, 162)
        Me.GroupControl23.TabIndex = 40
        Me.GroupControl23.Text = "Belt Style"
        Me.XtraScrollableControl65.Appearance.BackColor = Color.White
        Me.XtraScrollableControl65.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle4)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle3)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle2)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle1)
        Me.XtraScrollableControl65.Dock = DockStyle.Fill
        Me.XtraScrollableControl65.Location = New Point(2, 22)
        Me.XtraScrollableControl65.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl65.Name = "XtraScrollableControl65"
        Me.XtraScrollableControl65.Size = New Size(159, 138)
        Me.XtraScrollableControl65.TabIndex = 0
        Me.optMidriffStyle4.Enabled = False
        Me.optMidriffStyle4.Location = New Point(12, 98)
        Me.optMidriffStyle4.Name = "optMidriffStyle4"
        Me.optMidriffStyle4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle4.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle4.Properties.Caption = "Cummerbund"
        Me.optMidriffStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle4.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle4.Size = New Size(110, 19)
        Me.optMidriffStyle4.TabIndex = 1
        Me.optMidriffStyle4.TabStop = False
        Me.optMidriffStyle4.Tag = "4"
        Me.optMidriffStyle3.Enabled = False
        Me.optMidriffStyle3.Location = New Point(12, 70)
        Me.optMidriffStyle3.Name = "optMidriffStyle3"
        Me.optMidriffStyle3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle3.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle3.Properties.Caption = "Pleated"
        Me.optMidriffStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle3.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle3.Size = New Size(110, 19)
        Me.optMidriffStyle3.TabIndex = 1
        Me.optMidriffStyle3.TabStop = False
        Me.optMidriffStyle3.Tag = "3"
        Me.optMidriffStyle2.Enabled = False
        Me.optMidriffStyle2.Location = New Point(12, 42)
        Me.optMidriffStyle2.Name = "optMidriffStyle2"
        Me.optMidriffStyle2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle2.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle2.Properties.Caption = "Gathered"
        Me.optMidriffStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle2.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle2.Size = New Size(110, 19)
        Me.optMidriffStyle2.TabIndex = 1
        Me.optMidriffStyle2.TabStop = False
        Me.optMidriffStyle2.Tag = "2"
        Me.optMidriffStyle1.EditValue = True
        Me.optMidriffStyle1.Enabled = False
        Me.optMidriffStyle1.Location = New Point(12, 14)
        Me.optMidriffStyle1.Name = "optMidriffStyle1"
        Me.optMidriffStyle1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle1.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle1.Properties.Caption = "Straight"
        Me.optMidriffStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle1.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle1.Size = New Size(110, 19)
        Me.optMidriffStyle1.TabIndex = 0
        Me.optMidriffStyle1.Tag = "1"
        Me.GroupControl5.Appearance.BackColor = Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl51)
        Me.GroupControl5.Location = New Point(165, 16)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New Size(163, 339)
        Me.GroupControl5.TabIndex = 39
        Me.GroupControl5.Text = "Peplum Style"
        Me.XtraScrollableControl51.Appearance.BackColor = Color.White
        Me.XtraScrollableControl51.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum10)

    End Sub
End Class
