Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJackets))
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Tag = "4"
        Me.btnJumpsuits.Caption = "Jumpsuits"
        Me.btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJumpsuits.Id = 21
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Tag = "5"
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 28
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        Me.btnToddlers.Caption = "Toddlers"
        Me.btnToddlers.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnToddlers.Id = 29
        Me.btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToddlers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnToddlers.Tag = "14"
        Me.btnInfants.Caption = "Infants"
        Me.btnInfants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnInfants.Id = 23
        Me.btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInfants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnInfants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfants.Name = "btnInfants"
        Me.btnInfants.Tag = "13"
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1511, 50)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 888)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1511, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 838)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1511, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 838)
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1511, 888)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmJackets"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jackets"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPatterns.ResumeLayout(False)
        Me.tabPatt.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl51.ResumeLayout(False)
        Me.tabDefaults.ResumeLayout(False)
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBNeck.ResumeLayout(False)
        CType(Me.optBNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scrollBNeck.ResumeLayout(False)
        CType(Me.optBNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBClosure.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUClosure.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optClosure17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFNeck.ResumeLayout(False)
        Me.scrollFNeck.ResumeLayout(False)
        CType(Me.optFNeck34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.XtraScrollableControl44.ResumeLayout(False)
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.optHemSweep3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl55.ResumeLayout(False)
        CType(Me.optHemSweep2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optHemSweep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.XtraScrollableControl59.ResumeLayout(False)
        CType(Me.optSheathLength6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSheathLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.XtraScrollableControl54.ResumeLayout(False)
        CType(Me.optKimonoStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKimonoStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl48.ResumeLayout(False)
        CType(Me.optCbBack2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCbBack1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        Me.XtraScrollableControl34.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl36.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbShoulderDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUBDarts.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        Me.XtraScrollableControl50.ResumeLayout(False)
        CType(Me.chkBWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUFDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUFDarts.ResumeLayout(False)
        CType(Me.optFDarts15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl8.ResumeLayout(False)
        CType(Me.optFDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.optBTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.optFTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSleeve.ResumeLayout(False)
        CType(Me.grpSlvCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvCap.ResumeLayout(False)
        Me.XtraScrollableControl25.ResumeLayout(False)
        Me.XtraScrollableControl25.PerformLayout()
        CType(Me.cmbSleeveGathers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCapHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvPlacket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvPlacket.ResumeLayout(False)
        Me.XtraScrollableControl23.ResumeLayout(False)
        CType(Me.optPlacket2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPlacket1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPlacket0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvGodet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvGodet.ResumeLayout(False)
        Me.XtraScrollableControl21.ResumeLayout(False)
        CType(Me.optSleeveGodet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveGodet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveGodet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvRaglan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvRaglan.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        CType(Me.optRaglan3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRaglan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRaglan1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvLength.ResumeLayout(False)
        Me.XtraScrollableControl19.ResumeLayout(False)
        CType(Me.chkDetachable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvHemShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvHemShape.ResumeLayout(False)
        Me.XtraScrollableControl18.ResumeLayout(False)
        CType(Me.optSleeveHemShape7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeveHemShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvCuff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvCuff.ResumeLayout(False)
        Me.XtraScrollableControl17.ResumeLayout(False)
        Me.XtraScrollableControl17.PerformLayout()
        CType(Me.optSlvCuff19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveCuffLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSlvCuff1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvUnderarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvUnderarm.ResumeLayout(False)
        Me.XtraScrollableControl14.ResumeLayout(False)
        CType(Me.chkSleeveGusset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optUnderarmSeam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSleeve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSleeve.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.optSleeve41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvSettings.ResumeLayout(False)
        Me.XtraScrollableControl24.ResumeLayout(False)
        Me.XtraScrollableControl24.PerformLayout()
        CType(Me.cmbSleevePleatWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveFlare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHemWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHemCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCollar.ResumeLayout(False)
        CType(Me.grpCollar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollar.ResumeLayout(False)
        Me.XtraScrollableControl13.ResumeLayout(False)
        CType(Me.optCollar41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.XtraScrollableControl56.ResumeLayout(False)
        CType(Me.optLapelShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapelShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        Me.XtraScrollableControl53.ResumeLayout(False)
        CType(Me.optLapel3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl20.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.optCollarLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollarLine3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollarLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarRoll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarRoll.ResumeLayout(False)
        Me.XtraScrollableControl29.ResumeLayout(False)
        CType(Me.optRollType4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRollType3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRollType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRollType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarShawlNotch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarShawlNotch.ResumeLayout(False)
        Me.XtraScrollableControl26.ResumeLayout(False)
        CType(Me.optShawlNotchType3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawlNotchType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawlNotchType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarNotch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarNotch.ResumeLayout(False)
        Me.XtraScrollableControl27.ResumeLayout(False)
        CType(Me.optNotchType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNotchType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarShawl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarShawl.ResumeLayout(False)
        Me.XtraScrollableControl28.ResumeLayout(False)
        CType(Me.optShawl4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.XtraScrollableControl51.ResumeLayout(False)
        CType(Me.optLining1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLining2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarStyle.ResumeLayout(False)
        Me.XtraScrollableControl31.ResumeLayout(False)
        Me.XtraScrollableControl31.PerformLayout()
        CType(Me.cmbCollarBandHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPeakDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarBandWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCollarBand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarPoints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPocket.ResumeLayout(False)
        Me.tabPocket.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl61.ResumeLayout(False)
        Me.XtraScrollableControl61.PerformLayout()
        CType(Me.cmbPktWidth1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktHeight1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPocket1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktWidth2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktHeight2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPocket8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPocket2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktWidth3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktHeight8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
