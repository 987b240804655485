Partial Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStyles))
        Me.dtTarget3.TabIndex = 366
        Me.dtTarget3.Tag = "3"
        Me.dtDone2.EditValue = Nothing
        Me.dtDone2.Enabled = False
        Me.dtDone2.Location = New System.Drawing.Point(388, 121)
        Me.dtDone2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDone2.Name = "dtDone2"
        Me.dtDone2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDone2.Properties.Appearance.Options.UseFont = True
        Me.dtDone2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDone2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDone2.Size = New System.Drawing.Size(127, 28)
        Me.dtDone2.TabIndex = 367
        Me.dtDone2.Tag = "2"
        Me.dtTarget2.EditValue = Nothing
        Me.dtTarget2.Enabled = False
        Me.dtTarget2.Location = New System.Drawing.Point(254, 121)
        Me.dtTarget2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTarget2.Name = "dtTarget2"
        Me.dtTarget2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTarget2.Properties.Appearance.Options.UseFont = True
        Me.dtTarget2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTarget2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTarget2.Size = New System.Drawing.Size(127, 28)
        Me.dtTarget2.TabIndex = 366
        Me.dtTarget2.Tag = "2"
        Me.dtDone1.EditValue = Nothing
        Me.dtDone1.Enabled = False
        Me.dtDone1.Location = New System.Drawing.Point(388, 87)
        Me.dtDone1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDone1.Name = "dtDone1"
        Me.dtDone1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDone1.Properties.Appearance.Options.UseFont = True
        Me.dtDone1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDone1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDone1.Size = New System.Drawing.Size(127, 28)
        Me.dtDone1.TabIndex = 367
        Me.dtDone1.Tag = "1"
        Me.dtTarget1.EditValue = Nothing
        Me.dtTarget1.Enabled = False
        Me.dtTarget1.Location = New System.Drawing.Point(254, 87)
        Me.dtTarget1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTarget1.Name = "dtTarget1"
        Me.dtTarget1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTarget1.Properties.Appearance.Options.UseFont = True
        Me.dtTarget1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTarget1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTarget1.Size = New System.Drawing.Size(127, 28)
        Me.dtTarget1.TabIndex = 366
        Me.dtTarget1.Tag = "1"
        Me.dtDone0.EditValue = Nothing
        Me.dtDone0.Enabled = False
        Me.dtDone0.Location = New System.Drawing.Point(388, 55)
        Me.dtDone0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDone0.Name = "dtDone0"
        Me.dtDone0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDone0.Properties.Appearance.Options.UseFont = True
        Me.dtDone0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDone0.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDone0.Size = New System.Drawing.Size(127, 28)
        Me.dtDone0.TabIndex = 367
        Me.dtDone0.Tag = "0"
        Me.dtTarget0.EditValue = Nothing
        Me.dtTarget0.Enabled = False
        Me.dtTarget0.Location = New System.Drawing.Point(254, 55)
        Me.dtTarget0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTarget0.Name = "dtTarget0"
        Me.dtTarget0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTarget0.Properties.Appearance.Options.UseFont = True
        Me.dtTarget0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTarget0.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTarget0.Size = New System.Drawing.Size(127, 28)
        Me.dtTarget0.TabIndex = 366
        Me.dtTarget0.Tag = "0"
        Me.txtBy8.CharacterOnly = False
        Me.txtBy8.Enabled = False
        Me.txtBy8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy8.EnterKey = False
        Me.txtBy8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy8.Location = New System.Drawing.Point(524, 319)
        Me.txtBy8.Mandatory = False
        Me.txtBy8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy8.Name = "txtBy8"
        Me.txtBy8.NumericOnly = False
        Me.txtBy8.ReplaceApostrophe = False
        Me.txtBy8.ReplaceChar = True
        Me.txtBy8.Size = New System.Drawing.Size(173, 29)
        Me.txtBy8.TabIndex = 21
        Me.txtBy8.Tag = "8"
        Me.txtBy11.CharacterOnly = False
        Me.txtBy11.Enabled = False
        Me.txtBy11.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy11.EnterKey = False
        Me.txtBy11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy11.Location = New System.Drawing.Point(524, 415)
        Me.txtBy11.Mandatory = False
        Me.txtBy11.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy11.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy11.Name = "txtBy11"
        Me.txtBy11.NumericOnly = False
        Me.txtBy11.ReplaceApostrophe = False
        Me.txtBy11.ReplaceChar = True
        Me.txtBy11.Size = New System.Drawing.Size(173, 29)
        Me.txtBy11.TabIndex = 20
        Me.txtBy11.Tag = "11"
        Me.txtBy7.CharacterOnly = False
        Me.txtBy7.Enabled = False
        Me.txtBy7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy7.EnterKey = False
        Me.txtBy7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy7.Location = New System.Drawing.Point(524, 288)
        Me.txtBy7.Mandatory = False
        Me.txtBy7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy7.Name = "txtBy7"
        Me.txtBy7.NumericOnly = False
        Me.txtBy7.ReplaceApostrophe = False
        Me.txtBy7.ReplaceChar = True
        Me.txtBy7.Size = New System.Drawing.Size(173, 29)
        Me.txtBy7.TabIndex = 19
        Me.txtBy7.Tag = "7"
        Me.txtBy6.CharacterOnly = False
        Me.txtBy6.Enabled = False
        Me.txtBy6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy6.EnterKey = False
        Me.txtBy6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy6.Location = New System.Drawing.Point(524, 254)
        Me.txtBy6.Mandatory = False
        Me.txtBy6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy6.Name = "txtBy6"
        Me.txtBy6.NumericOnly = False
        Me.txtBy6.ReplaceApostrophe = False
        Me.txtBy6.ReplaceChar = True
        Me.txtBy6.Size = New System.Drawing.Size(173, 29)
        Me.txtBy6.TabIndex = 18
        Me.txtBy6.Tag = "6"
        Me.txtBy9.CharacterOnly = False
        Me.txtBy9.Enabled = False
        Me.txtBy9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy9.EnterKey = False
        Me.txtBy9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy9.Location = New System.Drawing.Point(524, 351)
        Me.txtBy9.Mandatory = False
        Me.txtBy9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy9.Name = "txtBy9"
        Me.txtBy9.NumericOnly = False
        Me.txtBy9.ReplaceApostrophe = False
        Me.txtBy9.ReplaceChar = True
        Me.txtBy9.Size = New System.Drawing.Size(173, 29)
        Me.txtBy9.TabIndex = 17
        Me.txtBy9.Tag = "9"
        Me.txtBy10.CharacterOnly = False
        Me.txtBy10.Enabled = False
        Me.txtBy10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy10.EnterKey = False
        Me.txtBy10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy10.Location = New System.Drawing.Point(524, 384)
        Me.txtBy10.Mandatory = False
        Me.txtBy10.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy10.Name = "txtBy10"
        Me.txtBy10.NumericOnly = False
        Me.txtBy10.ReplaceApostrophe = False
        Me.txtBy10.ReplaceChar = True
        Me.txtBy10.Size = New System.Drawing.Size(173, 29)
        Me.txtBy10.TabIndex = 16
        Me.txtBy10.Tag = "0"
        Me.txtBy5.CharacterOnly = False
        Me.txtBy5.Enabled = False
        Me.txtBy5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy5.EnterKey = False
        Me.txtBy5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy5.Location = New System.Drawing.Point(524, 220)
        Me.txtBy5.Mandatory = False
        Me.txtBy5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy5.Name = "txtBy5"
        Me.txtBy5.NumericOnly = False
        Me.txtBy5.ReplaceApostrophe = False
        Me.txtBy5.ReplaceChar = True
        Me.txtBy5.Size = New System.Drawing.Size(173, 29)
        Me.txtBy5.TabIndex = 11
        Me.txtBy5.Tag = "5"
        Me.txtBy4.CharacterOnly = False
        Me.txtBy4.Enabled = False
        Me.txtBy4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy4.EnterKey = False
        Me.txtBy4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy4.Location = New System.Drawing.Point(524, 187)
        Me.txtBy4.Mandatory = False
        Me.txtBy4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy4.Name = "txtBy4"
        Me.txtBy4.NumericOnly = False
        Me.txtBy4.ReplaceApostrophe = False
        Me.txtBy4.ReplaceChar = True
        Me.txtBy4.Size = New System.Drawing.Size(173, 29)
        Me.txtBy4.TabIndex = 10
        Me.txtBy4.Tag = "4"
        Me.txtBy3.CharacterOnly = False
        Me.txtBy3.Enabled = False
        Me.txtBy3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy3.EnterKey = False
        Me.txtBy3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy3.Location = New System.Drawing.Point(524, 154)
        Me.txtBy3.Mandatory = False
        Me.txtBy3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy3.Name = "txtBy3"
        Me.txtBy3.NumericOnly = False
        Me.txtBy3.ReplaceApostrophe = False
        Me.txtBy3.ReplaceChar = True
        Me.txtBy3.Size = New System.Drawing.Size(173, 29)
        Me.txtBy3.TabIndex = 9
        Me.txtBy3.Tag = "3"
        Me.txtBy1.CharacterOnly = False
        Me.txtBy1.Enabled = False
        Me.txtBy1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy1.EnterKey = False
        Me.txtBy1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy1.Location = New System.Drawing.Point(524, 89)
        Me.txtBy1.Mandatory = False
        Me.txtBy1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy1.Name = "txtBy1"
        Me.txtBy1.NumericOnly = False
        Me.txtBy1.ReplaceApostrophe = False
        Me.txtBy1.ReplaceChar = True
        Me.txtBy1.Size = New System.Drawing.Size(173, 29)
        Me.txtBy1.TabIndex = 8
        Me.txtBy1.Tag = "1"
        Me.txtBy2.CharacterOnly = False
        Me.txtBy2.Enabled = False
        Me.txtBy2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy2.EnterKey = False
        Me.txtBy2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy2.Location = New System.Drawing.Point(524, 122)
        Me.txtBy2.Mandatory = False
        Me.txtBy2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy2.Name = "txtBy2"
        Me.txtBy2.NumericOnly = False
        Me.txtBy2.ReplaceApostrophe = False
        Me.txtBy2.ReplaceChar = True
        Me.txtBy2.Size = New System.Drawing.Size(173, 29)
        Me.txtBy2.TabIndex = 6
        Me.txtBy2.Tag = "2"
        Me.txtBy0.CharacterOnly = False
        Me.txtBy0.Enabled = False
        Me.txtBy0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBy0.EnterKey = False
        Me.txtBy0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBy0.Location = New System.Drawing.Point(524, 55)
        Me.txtBy0.Mandatory = False
        Me.txtBy0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBy0.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtBy0.Name = "txtBy0"
        Me.txtBy0.NumericOnly = False
        Me.txtBy0.ReplaceApostrophe = False
        Me.txtBy0.ReplaceChar = True
        Me.txtBy0.Size = New System.Drawing.Size(173, 29)
        Me.txtBy0.TabIndex = 2
        Me.txtBy0.Tag = "0"
        Me.XtraTabPage3.Controls.Add(Me.XtraScrollableControl10)
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(930, 908)
        Me.XtraTabPage3.Text = "Patterns"
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.TableLayoutPanel2)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(930, 908)
        Me.XtraScrollableControl10.TabIndex = 332
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 392.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.XtraScrollableControl11, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupControl9, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(930, 908)
        Me.TableLayoutPanel2.TabIndex = 324
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.CAD1)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(3, 4)
        Me.XtraScrollableControl11.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(532, 900)
        Me.XtraScrollableControl11.TabIndex = 324
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(0, 0)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(5)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(532, 900)
        Me.CAD1.TabIndex = 96
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.Appearance.Options.UseFont = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.tvPatterns)
        Me.GroupControl9.Controls.Add(Me.chkShowDetails)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Location = New System.Drawing.Point(541, 4)
        Me.GroupControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(386, 900)
        Me.GroupControl9.TabIndex = 323
        Me.GroupControl9.Text = "Pattern Details"
        Me.tvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPatterns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvPatterns.ImageIndex = 0
        Me.tvPatterns.ImageList = Me.imgPatterns
        Me.tvPatterns.Location = New System.Drawing.Point(2, 35)
        Me.tvPatterns.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvPatterns.Name = "tvPatterns"
        Me.tvPatterns.SelectedImageIndex = 0
        Me.tvPatterns.Size = New System.Drawing.Size(382, 863)
        Me.tvPatterns.TabIndex = 328
        Me.imgPatterns.ImageStream = CType(resources.GetObject("imgPatterns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPatterns.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPatterns.Images.SetKeyName(0, "Color1.png")
        Me.imgPatterns.Images.SetKeyName(1, "Color2.png")
        Me.imgPatterns.Images.SetKeyName(2, "Color3.png")
        Me.imgPatterns.Images.SetKeyName(3, "Color4.png")
        Me.imgPatterns.Images.SetKeyName(4, "Color5.png")
        Me.imgPatterns.Images.SetKeyName(5, "Color6.png")
        Me.imgPatterns.Images.SetKeyName(6, "Color7.png")
        Me.imgPatterns.Images.SetKeyName(7, "Color8.png")
        Me.imgPatterns.Images.SetKeyName(8, "Color9.png")
        Me.imgPatterns.Images.SetKeyName(9, "Color10.png")
        Me.imgPatterns.Images.SetKeyName(10, "Color11.png")
        Me.imgPatterns.Images.SetKeyName(11, "Color12.png")
        Me.chkShowDetails.EditValue = True
        Me.chkShowDetails.Location = New System.Drawing.Point(217, 2)
        Me.chkShowDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkShowDetails.Name = "chkShowDetails"
        Me.chkShowDetails.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowDetails.Properties.Appearance.Options.UseFont = True
        Me.chkShowDetails.Properties.Caption = "Show Details"
        Me.chkShowDetails.Size = New System.Drawing.Size(119, 26)
        Me.chkShowDetails.TabIndex = 292
        Me.chkShowDetails.TabStop = False
        Me.chkShowDetails.Tag = "6"
        Me.SimpleButton4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseBackColor = True
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(188, 3)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(56, 48)
        Me.SimpleButton4.TabIndex = 368
        Me.SimpleButton4.Text = "New"
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        Me.XtraScrollableControl13.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(0, 65)
        Me.XtraScrollableControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(1469, 1076)
        Me.XtraScrollableControl13.TabIndex = 60
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1469, 1141)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl13)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "frmStyles"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create/Edit Style"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVertical.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.picColor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cboGarmentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabSketch.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTechDrawing.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        Me.XtraScrollableControl9.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.chkUse11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone11.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget11.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone10.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget10.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone9.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget9.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone7.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget7.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone6.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget6.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone0.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDone0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget0.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTarget0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.XtraScrollableControl11.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl13.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
