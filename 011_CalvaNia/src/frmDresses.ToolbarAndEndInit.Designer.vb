Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.btnSheaths.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSheaths.Id = 23
        Me.btnSheaths.ImageOptions.Image = CType(resources.GetObject("btnSheaths.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSheaths.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSheaths.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSheaths.Name = "btnSheaths"
        Me.btnSheaths.Tag = "7"
        '
        'btnSkirts
        '
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        '
        'btnAccessories
        '
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        '
        'tbHome
        '
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        '
        'tbDefaults
        '
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        '
        'tbSloper
        '
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        '
        'tbView
        '
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        '
        'tbDecimal
        '
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        '
        'tbEase
        '
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        '
        'tbSave
        '
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        '
        'tbCalc
        '
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1609, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 906)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1609, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 856)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1609, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 856)
        '
        'frmDresses
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1609, 906)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmDresses"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dresses"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        Me.XtraScrollableControl65.ResumeLayout(False)
        CType(Me.optMidriffStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMidriffStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMidriffStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFNeck.ResumeLayout(False)
        Me.scrollFNeck.ResumeLayout(False)
        CType(Me.optFNeck22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBClosure.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        CType(Me.optBClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpYokes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpYokes.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.optYokeStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFYoke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBNeck.ResumeLayout(False)
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scrollBNeck.ResumeLayout(False)
        CType(Me.optBNeck14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBNeck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optYokeSeam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUClosure.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optClosure8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl32.ResumeLayout(False)
        Me.XtraScrollableControl73.ResumeLayout(False)
        CType(Me.optStyleline3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyleline2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyleline1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl24.ResumeLayout(False)
        Me.XtraScrollableControl66.ResumeLayout(False)
        CType(Me.optKimonoStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKimonoStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSideseam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSideseam.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.XtraScrollableControl55.ResumeLayout(False)
        CType(Me.optBodLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl26.ResumeLayout(False)
        Me.XtraScrollableControl68.ResumeLayout(False)
        CType(Me.optBWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        Me.XtraScrollableControl67.ResumeLayout(False)
        CType(Me.optFWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDarts.ResumeLayout(False)
        Me.tabDarts.PerformLayout()
        CType(Me.grpBDartStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBDartStyle.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        CType(Me.optBDartStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDartStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDartStyle0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFDartStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFDartStyle.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.optFDartStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDartStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDartStyle0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSideDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUBDarts.ResumeLayout(False)
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.optBDarts8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.chkBWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFWaistPleats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUFDarts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUFDarts.ResumeLayout(False)
        Me.XtraScrollableControl34.ResumeLayout(False)
        CType(Me.optFDarts11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbBTorsoDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShoulderDartPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtHorz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartPtVert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.cmbBraSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl36.ResumeLayout(False)
        Me.XtraScrollableControl62.ResumeLayout(False)
        Me.XtraScrollableControl62.PerformLayout()
        CType(Me.cmbBShoulderDartLen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl17.ResumeLayout(False)
        Me.XtraScrollableControl70.ResumeLayout(False)
        CType(Me.optBTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl19.ResumeLayout(False)
        Me.XtraScrollableControl76.ResumeLayout(False)
        CType(Me.optFTorsoDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFTorsoDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optFDarts15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.grpSleeve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSleeve.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        CType(Me.optSleeve45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSleeve1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSlvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSlvSettings.ResumeLayout(False)
        Me.XtraScrollableControl24.ResumeLayout(False)
        Me.XtraScrollableControl24.PerformLayout()
        CType(Me.cmbSleevePleatWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveFlare.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowCir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveElbowDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHemWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveHem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSleeveLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.tabCollar.ResumeLayout(False)
        CType(Me.grpCollar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollar.ResumeLayout(False)
        Me.XtraScrollableControl22.ResumeLayout(False)
        CType(Me.optCollar28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.optCollar41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCollar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.optLapelShape2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapelShape1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.optLapel3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLapel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarSettings.ResumeLayout(False)
        Me.XtraScrollableControl30.ResumeLayout(False)
        Me.XtraScrollableControl30.PerformLayout()
        CType(Me.cmbCollarBandHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPeakDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarBandWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCollarBand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLapelWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCollarPoints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNotchWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarStyle.ResumeLayout(False)
        Me.XtraScrollableControl31.ResumeLayout(False)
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
        Me.XtraScrollableControl28.ResumeLayout(False)
        CType(Me.optShawlNotchType3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawlNotchType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optShawlNotchType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarNotch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCollarNotch.ResumeLayout(False)
        Me.XtraScrollableControl74.ResumeLayout(False)
        CType(Me.optNotchType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNotchType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCollarShawl, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
