Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        CType(cmbPktWidth8.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth8.Size = New System.Drawing.Size(63, 32)
        cmbPktWidth8.TabIndex = 58
        cmbPktWidth8.Tag = "8"
        LabelControl118.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        LabelControl118.Appearance.Options.UseFont = True
        LabelControl118.Location = New System.Drawing.Point(18, 182)
        LabelControl118.Name = "LabelControl118"
        LabelControl118.Size = New System.Drawing.Size(95, 25)
        LabelControl118.TabIndex = 39
        LabelControl118.Text = "Pocket 3:"
        cmbPocket7.Location = New System.Drawing.Point(18, 481)
        cmbPocket7.Name = "cmbPocket7"
        cmbPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket7.Properties.Appearance.Options.UseFont = True
        cmbPocket7.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket7.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPocket7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket7.Properties.DropDownRows = 25
        cmbPocket7.Size = New System.Drawing.Size(148, 32)
        cmbPocket7.TabIndex = 52
        cmbPocket7.Tag = "7"
        cmbPocket3.Location = New System.Drawing.Point(18, 201)
        cmbPocket3.Name = "cmbPocket3"
        cmbPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket3.Properties.Appearance.Options.UseFont = True
        cmbPocket3.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket3.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPocket3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket3.Properties.DropDownRows = 25
        cmbPocket3.Size = New System.Drawing.Size(148, 32)
        cmbPocket3.TabIndex = 36
        cmbPocket3.Tag = "3"
        LabelControl119.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        LabelControl119.Appearance.Options.UseFont = True
        LabelControl119.Location = New System.Drawing.Point(18, 462)
        LabelControl119.Name = "LabelControl119"
        LabelControl119.Size = New System.Drawing.Size(71, 25)
        LabelControl119.TabIndex = 55
        LabelControl119.Text = "Flap 3:"
        cmbPktWidth4.Enabled = False
        cmbPktWidth4.Location = New System.Drawing.Point(256, 271)
        cmbPktWidth4.Name = "cmbPktWidth4"
        cmbPktWidth4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth4.Properties.Appearance.Options.UseFont = True
        cmbPktWidth4.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth4.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktWidth4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktWidth4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth4.Size = New System.Drawing.Size(63, 32)
        cmbPktWidth4.TabIndex = 42
        cmbPktWidth4.Tag = "4"
        cmbPktHeight7.Enabled = False
        cmbPktHeight7.Location = New System.Drawing.Point(180, 481)
        cmbPktHeight7.Name = "cmbPktHeight7"
        cmbPktHeight7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight7.Properties.Appearance.Options.UseFont = True
        cmbPktHeight7.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight7.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktHeight7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktHeight7.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight7.Size = New System.Drawing.Size(63, 32)
        cmbPktHeight7.TabIndex = 53
        cmbPktHeight7.Tag = "7"
        cmbPktHeight4.Enabled = False
        cmbPktHeight4.Location = New System.Drawing.Point(180, 271)
        cmbPktHeight4.Name = "cmbPktHeight4"
        cmbPktHeight4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight4.Properties.Appearance.Options.UseFont = True
        cmbPktHeight4.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight4.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktHeight4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktHeight4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight4.Size = New System.Drawing.Size(63, 32)
        cmbPktHeight4.TabIndex = 41
        cmbPktHeight4.Tag = "4"
        cmbPktWidth7.Enabled = False
        cmbPktWidth7.Location = New System.Drawing.Point(256, 481)
        cmbPktWidth7.Name = "cmbPktWidth7"
        cmbPktWidth7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth7.Properties.Appearance.Options.UseFont = True
        cmbPktWidth7.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth7.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktWidth7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktWidth7.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth7.Size = New System.Drawing.Size(63, 32)
        cmbPktWidth7.TabIndex = 54
        cmbPktWidth7.Tag = "7"
        LabelControl120.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        LabelControl120.Appearance.Options.UseFont = True
        LabelControl120.Location = New System.Drawing.Point(18, 252)
        LabelControl120.Name = "LabelControl120"
        LabelControl120.Size = New System.Drawing.Size(95, 25)
        LabelControl120.TabIndex = 43
        LabelControl120.Text = "Pocket 4:"
        cmbPocket6.Location = New System.Drawing.Point(18, 411)
        cmbPocket6.Name = "cmbPocket6"
        cmbPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket6.Properties.Appearance.Options.UseFont = True
        cmbPocket6.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket6.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPocket6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket6.Properties.DropDownRows = 25
        cmbPocket6.Size = New System.Drawing.Size(148, 32)
        cmbPocket6.TabIndex = 48
        cmbPocket6.Tag = "6"
        cmbPocket4.Location = New System.Drawing.Point(18, 271)
        cmbPocket4.Name = "cmbPocket4"
        cmbPocket4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket4.Properties.Appearance.Options.UseFont = True
        cmbPocket4.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket4.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPocket4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket4.Properties.DropDownRows = 25
        cmbPocket4.Size = New System.Drawing.Size(148, 32)
        cmbPocket4.TabIndex = 40
        cmbPocket4.Tag = "4"
        LabelControl121.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        LabelControl121.Appearance.Options.UseFont = True
        LabelControl121.Location = New System.Drawing.Point(18, 392)
        LabelControl121.Name = "LabelControl121"
        LabelControl121.Size = New System.Drawing.Size(71, 25)
        LabelControl121.TabIndex = 51
        LabelControl121.Text = "Flap 2:"
        cmbPktWidth5.Enabled = False
        cmbPktWidth5.Location = New System.Drawing.Point(256, 341)
        cmbPktWidth5.Name = "cmbPktWidth5"
        cmbPktWidth5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth5.Properties.Appearance.Options.UseFont = True
        cmbPktWidth5.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth5.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktWidth5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktWidth5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth5.Size = New System.Drawing.Size(63, 32)
        cmbPktWidth5.TabIndex = 46
        cmbPktWidth5.Tag = "5"
        cmbPktHeight6.Enabled = False
        cmbPktHeight6.Location = New System.Drawing.Point(180, 411)
        cmbPktHeight6.Name = "cmbPktHeight6"
        cmbPktHeight6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight6.Properties.Appearance.Options.UseFont = True
        cmbPktHeight6.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight6.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktHeight6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktHeight6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight6.Size = New System.Drawing.Size(63, 32)
        cmbPktHeight6.TabIndex = 49
        cmbPktHeight6.Tag = "6"
        cmbPktHeight5.Enabled = False
        cmbPktHeight5.Location = New System.Drawing.Point(180, 341)
        cmbPktHeight5.Name = "cmbPktHeight5"
        cmbPktHeight5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight5.Properties.Appearance.Options.UseFont = True
        cmbPktHeight5.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktHeight5.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktHeight5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktHeight5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktHeight5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktHeight5.Size = New System.Drawing.Size(63, 32)
        cmbPktHeight5.TabIndex = 45
        cmbPktHeight5.Tag = "5"
        cmbPktWidth6.Enabled = False
        cmbPktWidth6.Location = New System.Drawing.Point(256, 411)
        cmbPktWidth6.Name = "cmbPktWidth6"
        cmbPktWidth6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth6.Properties.Appearance.Options.UseFont = True
        cmbPktWidth6.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktWidth6.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktWidth6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktWidth6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktWidth6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktWidth6.Size = New System.Drawing.Size(63, 32)
        cmbPktWidth6.TabIndex = 50
        cmbPktWidth6.Tag = "6"
        LabelControl122.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        LabelControl122.Appearance.Options.UseFont = True
        LabelControl122.Location = New System.Drawing.Point(18, 322)
        LabelControl122.Name = "LabelControl122"
        LabelControl122.Size = New System.Drawing.Size(71, 25)
        LabelControl122.TabIndex = 47
        LabelControl122.Text = "Flap 1:"
        cmbPocket5.Location = New System.Drawing.Point(18, 341)
        cmbPocket5.Name = "cmbPocket5"
        cmbPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket5.Properties.Appearance.Options.UseFont = True
        cmbPocket5.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPocket5.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPocket5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPocket5.Properties.DropDownRows = 25
        cmbPocket5.Size = New System.Drawing.Size(148, 32)
        cmbPocket5.TabIndex = 44
        cmbPocket5.Tag = "5"
        cmbLPocketWidth.Location = New System.Drawing.Point(457, 567)
        cmbLPocketWidth.Name = "cmbLPocketWidth"
        cmbLPocketWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLPocketWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbLPocketWidth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLPocketWidth.Size = New System.Drawing.Size(56, 26)
        cmbLPocketWidth.TabIndex = 24
        cmbLPocketWidth.Visible = False
        LabelControl27.Location = New System.Drawing.Point(382, 570)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New System.Drawing.Size(47, 19)
        LabelControl27.TabIndex = 25
        LabelControl27.Text = "Width:"
        LabelControl27.Visible = False
        GroupControl33.Appearance.BackColor = System.Drawing.Color.White
        GroupControl33.Appearance.Options.UseBackColor = True
        GroupControl33.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl33.AppearanceCaption.Options.UseFont = True
        GroupControl33.Controls.Add(XtraScrollableControl32)
        GroupControl33.Location = New System.Drawing.Point(373, 21)
        GroupControl33.Name = "GroupControl33"
        GroupControl33.Size = New System.Drawing.Size(172, 500)
        GroupControl33.TabIndex = 16
        GroupControl33.Text = "Integrated Pocket"
        XtraScrollableControl32.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl32.Appearance.Options.UseBackColor = True
        XtraScrollableControl32.Controls.Add(optLPocket9)
        XtraScrollableControl32.Controls.Add(optLPocket8)
        XtraScrollableControl32.Controls.Add(optLPocket5)
        XtraScrollableControl32.Controls.Add(optLPocket4)
        XtraScrollableControl32.Controls.Add(optLPocket10)
        XtraScrollableControl32.Controls.Add(optLPocket3)
        XtraScrollableControl32.Controls.Add(optLPocket7)
        XtraScrollableControl32.Controls.Add(optLPocket6)
        XtraScrollableControl32.Controls.Add(optLPocket2)
        XtraScrollableControl32.Controls.Add(optLPocket1)
        XtraScrollableControl32.Controls.Add(optLPocket0)
        XtraScrollableControl32.Controls.Add(cmbLPocketHeight)
        XtraScrollableControl32.Controls.Add(LabelControl28)
        XtraScrollableControl32.Controls.Add(LabelControl32)
        XtraScrollableControl32.Controls.Add(cmbPktBag)
        XtraScrollableControl32.Controls.Add(LabelControl25)
        XtraScrollableControl32.Controls.Add(LabelControl29)
        XtraScrollableControl32.Controls.Add(LabelControl30)
        XtraScrollableControl32.Controls.Add(cmbPktDepth)
        XtraScrollableControl32.Controls.Add(cmbPktOpen)
        XtraScrollableControl32.Controls.Add(LabelControl31)
        XtraScrollableControl32.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl32.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl32.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl32.Name = "XtraScrollableControl32"
        XtraScrollableControl32.Size = New System.Drawing.Size(168, 464)
        XtraScrollableControl32.TabIndex = 0
        optLPocket9.Location = New System.Drawing.Point(13, 240)
        optLPocket9.Name = "optLPocket9"
        optLPocket9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket9.Properties.Appearance.Options.UseFont = True
        optLPocket9.Properties.Caption = "Jeans"
        optLPocket9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket9.Properties.RadioGroupIndex = 1
        optLPocket9.Size = New System.Drawing.Size(105, 27)
        optLPocket9.TabIndex = 44
        optLPocket9.TabStop = False
        optLPocket9.Tag = "9"
        optLPocket9.Visible = False
        optLPocket8.Location = New System.Drawing.Point(13, 90)
        optLPocket8.Name = "optLPocket8"
        optLPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket8.Properties.Appearance.Options.UseFont = True
        optLPocket8.Properties.Caption = "Slash"
        optLPocket8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket8.Properties.RadioGroupIndex = 1
        optLPocket8.Size = New System.Drawing.Size(105, 27)
        optLPocket8.TabIndex = 45
        optLPocket8.TabStop = False
        optLPocket8.Tag = "8"
        optLPocket5.Location = New System.Drawing.Point(13, 190)
        optLPocket5.Name = "optLPocket5"
        optLPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket5.Properties.Appearance.Options.UseFont = True
        optLPocket5.Properties.Caption = "Trouser"
        optLPocket5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket5.Properties.RadioGroupIndex = 1
        optLPocket5.Size = New System.Drawing.Size(105, 27)
        optLPocket5.TabIndex = 43
        optLPocket5.TabStop = False
        optLPocket5.Tag = "5"
        optLPocket5.Visible = False
        optLPocket4.Location = New System.Drawing.Point(13, 165)
        optLPocket4.Name = "optLPocket4"
        optLPocket4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket4.Properties.Appearance.Options.UseFont = True
        optLPocket4.Properties.Caption = "Control"
        optLPocket4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket4.Properties.RadioGroupIndex = 1
        optLPocket4.Size = New System.Drawing.Size(105, 27)
        optLPocket4.TabIndex = 42
        optLPocket4.TabStop = False
        optLPocket4.Tag = "4"
        optLPocket4.Visible = False
        optLPocket10.Location = New System.Drawing.Point(13, 140)
        optLPocket10.Name = "optLPocket10"
        optLPocket10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket10.Properties.Appearance.Options.UseFont = True
        optLPocket10.Properties.Caption = "Front Hip"
        optLPocket10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket10.Properties.RadioGroupIndex = 1
        optLPocket10.Size = New System.Drawing.Size(105, 27)
        optLPocket10.TabIndex = 38
        optLPocket10.TabStop = False
        optLPocket10.Tag = "10"
        optLPocket10.Visible = False
        optLPocket3.Location = New System.Drawing.Point(13, 115)
        optLPocket3.Name = "optLPocket3"
        optLPocket3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket3.Properties.Appearance.Options.UseFont = True
        optLPocket3.Properties.Caption = "Inseam"
        optLPocket3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket3.Properties.RadioGroupIndex = 1
        optLPocket3.Size = New System.Drawing.Size(105, 27)
        optLPocket3.TabIndex = 41
        optLPocket3.TabStop = False
        optLPocket3.Tag = "3"
        optLPocket7.Location = New System.Drawing.Point(13, 215)
        optLPocket7.Name = "optLPocket7"
        optLPocket7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket7.Properties.Appearance.Options.UseFont = True
        optLPocket7.Properties.Caption = "Scoop"
        optLPocket7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket7.Properties.RadioGroupIndex = 1
        optLPocket7.Size = New System.Drawing.Size(105, 27)
        optLPocket7.TabIndex = 40
        optLPocket7.TabStop = False
        optLPocket7.Tag = "7"
        optLPocket7.Visible = False
        optLPocket6.Location = New System.Drawing.Point(13, 265)
        optLPocket6.Name = "optLPocket6"
        optLPocket6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket6.Properties.Appearance.Options.UseFont = True
        optLPocket6.Properties.Caption = "Western"
        optLPocket6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket6.Properties.RadioGroupIndex = 1
        optLPocket6.Size = New System.Drawing.Size(105, 27)
        optLPocket6.TabIndex = 39
        optLPocket6.TabStop = False
        optLPocket6.Tag = "6"
        optLPocket6.Visible = False
        optLPocket2.Location = New System.Drawing.Point(13, 65)
        optLPocket2.Name = "optLPocket2"
        optLPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket2.Properties.Appearance.Options.UseFont = True
        optLPocket2.Properties.Caption = "Welt"
        optLPocket2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket2.Properties.RadioGroupIndex = 1
        optLPocket2.Size = New System.Drawing.Size(105, 27)
        optLPocket2.TabIndex = 37
        optLPocket2.TabStop = False
        optLPocket2.Tag = "2"
        optLPocket1.Location = New System.Drawing.Point(13, 40)
        optLPocket1.Name = "optLPocket1"
        optLPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket1.Properties.Appearance.Options.UseFont = True
        optLPocket1.Properties.Caption = "Zip Pouch"
        optLPocket1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket1.Properties.RadioGroupIndex = 1
        optLPocket1.Size = New System.Drawing.Size(105, 27)
        optLPocket1.TabIndex = 36
        optLPocket1.TabStop = False
        optLPocket1.Tag = "1"
        optLPocket0.EditValue = True
        optLPocket0.Location = New System.Drawing.Point(13, 15)
        optLPocket0.Name = "optLPocket0"
        optLPocket0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLPocket0.Properties.Appearance.Options.UseFont = True
        optLPocket0.Properties.Caption = "No Pocket"
        optLPocket0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optLPocket0.Properties.RadioGroupIndex = 1
        optLPocket0.Size = New System.Drawing.Size(105, 27)
        optLPocket0.TabIndex = 35
        optLPocket0.Tag = "0"
        cmbLPocketHeight.Enabled = False
        cmbLPocketHeight.Location = New System.Drawing.Point(87, 319)
        cmbLPocketHeight.Name = "cmbLPocketHeight"
        cmbLPocketHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbLPocketHeight.Properties.Appearance.Options.UseFont = True
        cmbLPocketHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbLPocketHeight.Properties.AppearanceDropDown.Options.UseFont = True
        cmbLPocketHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLPocketHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbLPocketHeight.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLPocketHeight.Size = New System.Drawing.Size(63, 32)
        cmbLPocketHeight.TabIndex = 23
        LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl28.Appearance.Options.UseBackColor = True
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl28.Location = New System.Drawing.Point(15, 301)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(140, 2)
        LabelControl28.TabIndex = 22
        LabelControl32.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl32.Appearance.Options.UseFont = True
        LabelControl32.Location = New System.Drawing.Point(12, 435)
        LabelControl32.Name = "LabelControl32"
        LabelControl32.Size = New System.Drawing.Size(99, 20)
        LabelControl32.TabIndex = 33
        LabelControl32.Text = "Bag Depth:"
        cmbPktBag.Enabled = False
        cmbPktBag.Location = New System.Drawing.Point(87, 432)
        cmbPktBag.Name = "cmbPktBag"
        cmbPktBag.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktBag.Properties.Appearance.Options.UseFont = True
        cmbPktBag.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktBag.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktBag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktBag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktBag.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktBag.Size = New System.Drawing.Size(63, 32)
        cmbPktBag.TabIndex = 32
        LabelControl25.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.Location = New System.Drawing.Point(12, 322)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New System.Drawing.Size(65, 20)
        LabelControl25.TabIndex = 26
        LabelControl25.Text = "Height:"
        LabelControl29.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl29.Appearance.Options.UseFont = True
        LabelControl29.Location = New System.Drawing.Point(12, 375)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New System.Drawing.Size(80, 20)
        LabelControl29.TabIndex = 31
        LabelControl29.Text = "Opening:"
        LabelControl30.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl30.Appearance.Options.UseFont = True
        LabelControl30.Location = New System.Drawing.Point(12, 405)
        LabelControl30.Name = "LabelControl30"
        LabelControl30.Size = New System.Drawing.Size(60, 20)
        LabelControl30.TabIndex = 30
        LabelControl30.Text = "Depth:"
        cmbPktDepth.Enabled = False
        cmbPktDepth.Location = New System.Drawing.Point(87, 402)
        cmbPktDepth.Name = "cmbPktDepth"
        cmbPktDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktDepth.Properties.Appearance.Options.UseFont = True
        cmbPktDepth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktDepth.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktDepth.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktDepth.Size = New System.Drawing.Size(63, 32)
        cmbPktDepth.TabIndex = 29
        cmbPktOpen.Enabled = False
        cmbPktOpen.Location = New System.Drawing.Point(87, 372)
        cmbPktOpen.Name = "cmbPktOpen"
        cmbPktOpen.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktOpen.Properties.Appearance.Options.UseFont = True
        cmbPktOpen.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        cmbPktOpen.Properties.AppearanceDropDown.Options.UseFont = True
        cmbPktOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPktOpen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(cmbPktOpen.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPktOpen.Size = New System.Drawing.Size(63, 32)
        cmbPktOpen.TabIndex = 28
        LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl31.Appearance.Options.UseBackColor = True
        LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl31.Location = New System.Drawing.Point(15, 355)
        LabelControl31.Name = "LabelControl31"
        LabelControl31.Size = New System.Drawing.Size(140, 2)
        LabelControl31.TabIndex = 27
        tabDetails.Controls.Add(optPeplum10)
        tabDetails.Controls.Add(GroupControl2)
        tabDetails.Controls.Add(chkFKickPleat)
        tabDetails.Controls.Add(grpPleats)
        tabDetails.Controls.Add(GroupControl38)
        tabDetails.Controls.Add(chkCfBoxPleat)
        tabDetails.Controls.Add(GroupControl23)
        tabDetails.Controls.Add(GroupControl41)
        tabDetails.Controls.Add(GroupControl40)
        tabDetails.Controls.Add(GroupControl39)
        tabDetails.Controls.Add(optHemShape8)
        tabDetails.ImageOptions.Image = CType(resources.GetObject("tabDetails.ImageOptions.Image"), System.Drawing.Image)
        tabDetails.Name = "tabDetails"
        tabDetails.Size = New System.Drawing.Size(825, 762)
        tabDetails.Text = "Details"
        optPeplum10.Enabled = False
        optPeplum10.Location = New System.Drawing.Point(629, 547)
        optPeplum10.Name = "optPeplum10"
        optPeplum10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optPeplum10.Properties.Appearance.Options.UseFont = True
        optPeplum10.Properties.Caption = "Scarf Hem"
        optPeplum10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        optPeplum10.Properties.RadioGroupIndex = 1
        optPeplum10.Size = New System.Drawing.Size(110, 27)
        optPeplum10.TabIndex = 52
        optPeplum10.TabStop = False
        optPeplum10.Tag = "10"
        optPeplum10.Visible = False
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl4)
        GroupControl2.Location = New System.Drawing.Point(167, 15)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(139, 325)
        GroupControl2.TabIndex = 53
        GroupControl2.Text = "Peplum Style"
        XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl4.Appearance.Options.UseBackColor = True
        XtraScrollableControl4.Controls.Add(LabelControl98)
        XtraScrollableControl4.Controls.Add(chkBeltBack)
        XtraScrollableControl4.Controls.Add(chkBeltFront)
        XtraScrollableControl4.Controls.Add(optPeplum9)
        XtraScrollableControl4.Controls.Add(optPeplum8)
        XtraScrollableControl4.Controls.Add(optPeplum7)
        XtraScrollableControl4.Controls.Add(optPeplum6)
        XtraScrollableControl4.Controls.Add(optPeplum5)
        XtraScrollableControl4.Controls.Add(optPeplum4)
        XtraScrollableControl4.Controls.Add(optPeplum3)
        XtraScrollableControl4.Controls.Add(optPeplum2)
        XtraScrollableControl4.Controls.Add(optPeplum1)
        XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl4.Location = New System.Drawing.Point(2, 34)
        XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl4.Name = "XtraScrollableControl4"
        XtraScrollableControl4.Size = New System.Drawing.Size(135, 289)
        XtraScrollableControl4.TabIndex = 0
        LabelControl98.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl98.Appearance.Options.UseBackColor = True
        LabelControl98.Appearance.Options.UseFont = True
        LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl98.Location = New System.Drawing.Point(18, 235)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(87, 2)
        LabelControl98.TabIndex = 24
        chkBeltBack.Enabled = False
        chkBeltBack.Location = New System.Drawing.Point(10, 272)
        chkBeltBack.Name = "chkBeltBack"
        chkBeltBack.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBeltBack.Properties.Appearance.Options.UseFont = True
        chkBeltBack.Properties.Caption = "Belted Back"
        chkBeltBack.Size = New System.Drawing.Size(110, 27)
        chkBeltBack.TabIndex = 3
        chkBeltFront.Enabled = False
    End Sub

End Class
