Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDefaults))
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        '
        'optSetDefaults2
        '
        Me.optSetDefaults2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetDefaults2.Properties.Appearance.Options.UseFont = True
        Me.optSetDefaults2.Properties.Caption = "Save for all future charts"
        Me.optSetDefaults2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSetDefaults2.Properties.RadioGroupIndex = 1
        Me.optSetDefaults2.Size = New System.Drawing.Size(191, 20)
        Me.optSetDefaults2.TabIndex = 21
        Me.optSetDefaults2.TabStop = False
        Me.optSetDefaults2.Tag = "2"
        '
        'lblChart
        '
        Me.lblChart.Appearance.BackColor = System.Drawing.Color.White
        Me.lblChart.Appearance.Options.UseBackColor = True
        Me.lblChart.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChart.AppearanceCaption.Options.UseFont = True
        Me.lblChart.Controls.Add(Me.scrollGarments)
        Me.lblChart.Location = New System.Drawing.Point(260, 10)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(381, 92)
        Me.lblChart.TabIndex = 16
        Me.lblChart.Text = "Save defaults for:"
        '
        'scrollGarments
        '
        Me.scrollGarments.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollGarments.Appearance.Options.UseBackColor = True
        Me.scrollGarments.Controls.Add(Me.chkGarment1)
        Me.scrollGarments.Controls.Add(Me.chkGarment8)
        Me.scrollGarments.Controls.Add(Me.chkGarment7)
        Me.scrollGarments.Controls.Add(Me.chkGarment6)
        Me.scrollGarments.Controls.Add(Me.chkGarment4)
        Me.scrollGarments.Controls.Add(Me.chkGarment5)
        Me.scrollGarments.Controls.Add(Me.chkGarment2)
        Me.scrollGarments.Controls.Add(Me.chkGarment3)
        Me.scrollGarments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollGarments.Location = New System.Drawing.Point(2, 24)
        Me.scrollGarments.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollGarments.Name = "scrollGarments"
        Me.scrollGarments.Size = New System.Drawing.Size(377, 66)
        Me.scrollGarments.TabIndex = 1
        '
        'chkGarment1
        '
        Me.chkGarment1.Location = New System.Drawing.Point(23, 10)
        Me.chkGarment1.Name = "chkGarment1"
        Me.chkGarment1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment1.Properties.Appearance.Options.UseFont = True
        Me.chkGarment1.Properties.Caption = "Fitting"
        Me.chkGarment1.Size = New System.Drawing.Size(69, 20)
        Me.chkGarment1.TabIndex = 58
        Me.chkGarment1.TabStop = False
        Me.chkGarment1.Tag = "1"
        '
        'chkGarment8
        '
        Me.chkGarment8.Location = New System.Drawing.Point(271, 37)
        Me.chkGarment8.Name = "chkGarment8"
        Me.chkGarment8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment8.Properties.Appearance.Options.UseFont = True
        Me.chkGarment8.Properties.Caption = "Skirts"
        Me.chkGarment8.Size = New System.Drawing.Size(72, 20)
        Me.chkGarment8.TabIndex = 25
        Me.chkGarment8.TabStop = False
        Me.chkGarment8.Tag = "8"
        '
        'chkGarment7
        '
        Me.chkGarment7.Location = New System.Drawing.Point(271, 10)
        Me.chkGarment7.Name = "chkGarment7"
        Me.chkGarment7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment7.Properties.Appearance.Options.UseFont = True
        Me.chkGarment7.Properties.Caption = "Sheaths"
        Me.chkGarment7.Size = New System.Drawing.Size(86, 20)
        Me.chkGarment7.TabIndex = 24
        Me.chkGarment7.TabStop = False
        Me.chkGarment7.Tag = "7"
        '
        'chkGarment6
        '
        Me.chkGarment6.Location = New System.Drawing.Point(179, 37)
        Me.chkGarment6.Name = "chkGarment6"
        Me.chkGarment6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment6.Properties.Appearance.Options.UseFont = True
        Me.chkGarment6.Properties.Caption = "Pants"
        Me.chkGarment6.Size = New System.Drawing.Size(72, 20)
        Me.chkGarment6.TabIndex = 28
        Me.chkGarment6.TabStop = False
        Me.chkGarment6.Tag = "6"
        '
        'chkGarment4
        '
        Me.chkGarment4.Location = New System.Drawing.Point(97, 37)
        Me.chkGarment4.Name = "chkGarment4"
        Me.chkGarment4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment4.Properties.Appearance.Options.UseFont = True
        Me.chkGarment4.Properties.Caption = "Jackets"
        Me.chkGarment4.Size = New System.Drawing.Size(72, 20)
        Me.chkGarment4.TabIndex = 26
        Me.chkGarment4.TabStop = False
        Me.chkGarment4.Tag = "4"
        '
        'chkGarment5
        '
        Me.chkGarment5.Location = New System.Drawing.Point(179, 10)
        Me.chkGarment5.Name = "chkGarment5"
        Me.chkGarment5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment5.Properties.Appearance.Options.UseFont = True
        Me.chkGarment5.Properties.Caption = "Jumpsuits"
        Me.chkGarment5.Size = New System.Drawing.Size(94, 20)
        Me.chkGarment5.TabIndex = 27
        Me.chkGarment5.TabStop = False
        Me.chkGarment5.Tag = "5"
        '
        'chkGarment2
        '
        Me.chkGarment2.Location = New System.Drawing.Point(23, 37)
        Me.chkGarment2.Name = "chkGarment2"
        Me.chkGarment2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment2.Properties.Appearance.Options.UseFont = True
        Me.chkGarment2.Properties.Caption = "Blouses"
        Me.chkGarment2.Size = New System.Drawing.Size(94, 20)
        Me.chkGarment2.TabIndex = 22
        Me.chkGarment2.TabStop = False
        Me.chkGarment2.Tag = "2"
        '
        'chkGarment3
        '
        Me.chkGarment3.Location = New System.Drawing.Point(97, 10)
        Me.chkGarment3.Name = "chkGarment3"
        Me.chkGarment3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarment3.Properties.Appearance.Options.UseFont = True
        Me.chkGarment3.Properties.Caption = "Dresses"
        Me.chkGarment3.Size = New System.Drawing.Size(86, 20)
        Me.chkGarment3.TabIndex = 23
        Me.chkGarment3.TabStop = False
        Me.chkGarment3.Tag = "3"
        '
        'cmbGarmentType
        '
        Me.cmbGarmentType.Location = New System.Drawing.Point(899, 80)
        Me.cmbGarmentType.Name = "cmbGarmentType"
        Me.cmbGarmentType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGarmentType.Properties.Appearance.Options.UseFont = True
        Me.cmbGarmentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGarmentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGarmentType.Size = New System.Drawing.Size(219, 20)
        Me.cmbGarmentType.TabIndex = 60
        Me.cmbGarmentType.Visible = False
        '
        'lblGarmentType
        '
        Me.lblGarmentType.Appearance.BackColor = System.Drawing.Color.White
        Me.lblGarmentType.Appearance.Options.UseBackColor = True
        Me.lblGarmentType.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarmentType.AppearanceCaption.Options.UseFont = True
        Me.lblGarmentType.Controls.Add(Me.webDefaults)
        Me.lblGarmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGarmentType.Location = New System.Drawing.Point(0, 0)
        Me.lblGarmentType.Name = "lblGarmentType"
        Me.lblGarmentType.Size = New System.Drawing.Size(536, 653)
        Me.lblGarmentType.TabIndex = 8
        '
        'webDefaults
        '
        Me.webDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webDefaults.MinimumSize = New System.Drawing.Size(23, 22)
        Me.webDefaults.Name = "webDefaults"
        Me.webDefaults.Size = New System.Drawing.Size(532, 629)
        Me.webDefaults.TabIndex = 3
        '
        'GroupControl18
        '
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.Appearance.Options.UseFont = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.webDefault)
        Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl18.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(540, 653)
        Me.GroupControl18.TabIndex = 17
        '
        'webDefault
        '
        Me.webDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDefault.IsWebBrowserContextMenuEnabled = False
        Me.webDefault.Location = New System.Drawing.Point(2, 22)
        Me.webDefault.MinimumSize = New System.Drawing.Size(23, 22)
        Me.webDefault.Name = "webDefault"
        Me.webDefault.Size = New System.Drawing.Size(536, 629)
        Me.webDefault.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(858, 44)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(282, 17)
        Me.LabelControl3.TabIndex = 61
        Me.LabelControl3.Text = "Select Garment Type Summary to View:"
        Me.LabelControl3.Visible = False
        '
        'tabPref
        '
        Me.tabPref.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPref.Appearance.Options.UseFont = True
        Me.tabPref.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPref.AppearancePage.Header.Options.UseFont = True
        Me.tabPref.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPref.Location = New System.Drawing.Point(0, 0)
        Me.tabPref.Name = "tabPref"
        Me.tabPref.SelectedTabPage = Me.tabDesc
        Me.tabPref.Size = New System.Drawing.Size(547, 701)
        Me.tabPref.TabIndex = 20
        Me.tabPref.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDesc, Me.tabPreferences})
        Me.tabPref.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPref.Transition.TransitionType = SlideFadeTransition1
        '
        'tabDesc
        '
        Me.tabDesc.Controls.Add(Me.webPrint)
        Me.tabDesc.Controls.Add(Me.GroupControl18)
        Me.tabDesc.ImageOptions.Image = CType(resources.GetObject("tabDesc.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDesc.Name = "tabDesc"
        Me.tabDesc.Size = New System.Drawing.Size(540, 653)
        Me.tabDesc.Text = "Setting Description"
        '
        'webPrint
        '
        Me.webPrint.Location = New System.Drawing.Point(1032, 66)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 22)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(81, 52)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.lblGarmentType)
        Me.tabPreferences.ImageOptions.Image = CType(resources.GetObject("tabPreferences.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Size = New System.Drawing.Size(536, 653)
        Me.tabPreferences.Text = "Defaults Summary"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 834.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl11, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 51)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1387, 837)
        Me.TableLayoutPanel1.TabIndex = 26
        '
        'XtraScrollableControl5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.XtraScrollableControl5, 2)
        Me.XtraScrollableControl5.Controls.Add(Me.cmbGarmentType)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl37)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl5.Controls.Add(Me.lblChart)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl5)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1381, 124)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl37.Appearance.Options.UseBackColor = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl37.Location = New System.Drawing.Point(0, 122)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(1381, 2)
        Me.LabelControl37.TabIndex = 182
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(3, 133)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(828, 701)
        Me.XtraScrollableControl7.TabIndex = 1
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Controls.Add(Me.tabPref)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(837, 133)
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(547, 701)
        Me.XtraScrollableControl11.TabIndex = 3
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 51)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1387, 2)
        Me.lblSepHorz.TabIndex = 182
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'frmDefaults
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1387, 888)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSepHorz)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmDefaults"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Default Settings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        Me.XtraScrollableControl23.ResumeLayout(False)
        CType(Me.cmbCollar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl22.ResumeLayout(False)
        Me.XtraScrollableControl22.ResumeLayout(False)
        Me.XtraScrollableControl22.PerformLayout()
        CType(Me.cmbSleeveCapHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHemWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl20.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        Me.XtraScrollableControl20.PerformLayout()
        CType(Me.cmbPktBag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktOpen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl42.ResumeLayout(False)
        Me.XtraScrollableControl41.ResumeLayout(False)
        Me.XtraScrollableControl41.PerformLayout()
        CType(Me.cmbNeckSplit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTummyAdj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.XtraScrollableControl18.ResumeLayout(False)
        Me.XtraScrollableControl18.PerformLayout()
        CType(Me.cmbHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFacings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl44.ResumeLayout(False)
        Me.XtraScrollableControl43.ResumeLayout(False)
        Me.XtraScrollableControl43.PerformLayout()
        CType(Me.cmbCrotchEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        Me.XtraScrollableControl13.ResumeLayout(False)
        Me.XtraScrollableControl13.PerformLayout()
        CType(Me.seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl45.ResumeLayout(False)
        Me.XtraScrollableControl44.ResumeLayout(False)
        Me.XtraScrollableControl44.PerformLayout()
        CType(Me.cmbSideHipPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSideWaistPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl46.ResumeLayout(False)
        Me.XtraScrollableControl45.ResumeLayout(False)
        Me.XtraScrollableControl45.PerformLayout()
        CType(Me.cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        Me.XtraScrollableControl51.ResumeLayout(False)
        CType(Me.optBWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.XtraScrollableControl52.ResumeLayout(False)
        CType(Me.optFWaistDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUBDarts.ResumeLayout(False)
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.optBDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.optBTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.XtraScrollableControl14.ResumeLayout(False)
        CType(Me.optFTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.XtraScrollableControl6.PerformLayout()
        CType(Me.cmbBDartPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFDartPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtHorz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtVert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl35.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl36.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.cmbBShoulderDartLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPants.ResumeLayout(False)
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl24.ResumeLayout(False)
        Me.XtraScrollableControl24.ResumeLayout(False)
        Me.XtraScrollableControl24.PerformLayout()
        CType(Me.seBPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seBPantUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFPantUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        Me.XtraScrollableControl19.ResumeLayout(False)
        CType(Me.optPantCut4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantCut3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantCut2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantCut1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSquareCut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl21.ResumeLayout(False)
        Me.XtraScrollableControl21.ResumeLayout(False)
        Me.XtraScrollableControl21.PerformLayout()
        CType(Me.cmbCfExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFlareDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCbExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFlare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantFlare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWaistband.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKneeWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKneeDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBCrotch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBCrotch.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        CType(Me.chkWildCut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZeroEase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl49.ResumeLayout(False)
        Me.XtraScrollableControl49.PerformLayout()
        CType(Me.cmbPantHemMove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBCrotchExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFCrotchExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHipShape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLowWaist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCbDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfDrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSsMove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHemline.ResumeLayout(False)
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        Me.XtraScrollableControl25.ResumeLayout(False)
        CType(Me.cmbTopWaistLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTopLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTopLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTopLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTopKneeLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTopLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTopLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTopMidThighLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTopHipLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTopHighHipLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        CType(Me.optSlvLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveThreeHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveShortHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveWristHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveWrist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveShort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.XtraScrollableControl17.ResumeLayout(False)
        CType(Me.optSheathLength6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathShort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathMaxi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathMidi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathKnee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSheathBlouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.optPantLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantAnkleHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantAnkle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPantLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantKneeHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantBermudaHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantShortsHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantCapriHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantCapri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantKnee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantBermuda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPantShorts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.optSkirtLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkirtFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSkirtLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSkirtLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSkirtLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkirtMaxi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSkirtLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkirtMidi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkirtKnee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSkirtMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOverlay.ResumeLayout(False)
        Me.tabOverlay.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cmbShellLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.cmbShellKneeWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShellPantHemCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShellKneeDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShellPantLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cmbShellSleeveHemCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShellSleeveLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNotes.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.optSetDefaults1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSetDefaults2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblChart.ResumeLayout(False)
        Me.scrollGarments.ResumeLayout(False)
        CType(Me.chkGarment1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarment3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGarmentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGarmentType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblGarmentType.ResumeLayout(False)
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        CType(Me.tabPref, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPref.ResumeLayout(False)
        Me.tabDesc.ResumeLayout(False)
        Me.tabPreferences.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.XtraScrollableControl5.PerformLayout()
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.XtraScrollableControl11.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
