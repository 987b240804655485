<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportData
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportData))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkCompany = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGarmentType = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSizeRange = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSeason = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBodyType = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBaseSize = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStyleVersion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStyleName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStyleNum = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDateCreated = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStyleDescription = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPatternsList = New DevExpress.XtraEditors.CheckEdit()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.chkCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGarmentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSizeRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBaseSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateCreated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPatternsList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(23, 75)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(448, 210)
        Me.GroupControl1.TabIndex = 188
        Me.GroupControl1.Text = "Select items to include in style reports"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.chkCompany)
        Me.XtraScrollableControl1.Controls.Add(Me.chkGarmentType)
        Me.XtraScrollableControl1.Controls.Add(Me.chkSizeRange)
        Me.XtraScrollableControl1.Controls.Add(Me.chkSeason)
        Me.XtraScrollableControl1.Controls.Add(Me.chkBodyType)
        Me.XtraScrollableControl1.Controls.Add(Me.chkBaseSize)
        Me.XtraScrollableControl1.Controls.Add(Me.chkStyleVersion)
        Me.XtraScrollableControl1.Controls.Add(Me.chkStyleName)
        Me.XtraScrollableControl1.Controls.Add(Me.chkStyleNum)
        Me.XtraScrollableControl1.Controls.Add(Me.chkDateCreated)
        Me.XtraScrollableControl1.Controls.Add(Me.chkStyleDescription)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPatternsList)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(444, 183)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'chkCompany
        '
        Me.chkCompany.Location = New System.Drawing.Point(223, 142)
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompany.Properties.Appearance.Options.UseFont = True
        Me.chkCompany.Properties.Caption = "Company Information"
        Me.chkCompany.Size = New System.Drawing.Size(174, 20)
        Me.chkCompany.TabIndex = 297
        '
        'chkGarmentType
        '
        Me.chkGarmentType.Location = New System.Drawing.Point(14, 117)
        Me.chkGarmentType.Name = "chkGarmentType"
        Me.chkGarmentType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarmentType.Properties.Appearance.Options.UseFont = True
        Me.chkGarmentType.Properties.Caption = "Garment type"
        Me.chkGarmentType.Size = New System.Drawing.Size(140, 20)
        Me.chkGarmentType.TabIndex = 296
        '
        'chkSizeRange
        '
        Me.chkSizeRange.Location = New System.Drawing.Point(223, 92)
        Me.chkSizeRange.Name = "chkSizeRange"
        Me.chkSizeRange.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSizeRange.Properties.Appearance.Options.UseFont = True
        Me.chkSizeRange.Properties.Caption = "Size range"
        Me.chkSizeRange.Size = New System.Drawing.Size(190, 20)
        Me.chkSizeRange.TabIndex = 293
        '
        'chkSeason
        '
        Me.chkSeason.Location = New System.Drawing.Point(14, 142)
        Me.chkSeason.Name = "chkSeason"
        Me.chkSeason.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeason.Properties.Appearance.Options.UseFont = True
        Me.chkSeason.Properties.Caption = "Season"
        Me.chkSeason.Size = New System.Drawing.Size(121, 20)
        Me.chkSeason.TabIndex = 291
        '
        'chkBodyType
        '
        Me.chkBodyType.Location = New System.Drawing.Point(14, 92)
        Me.chkBodyType.Name = "chkBodyType"
        Me.chkBodyType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBodyType.Properties.Appearance.Options.UseFont = True
        Me.chkBodyType.Properties.Caption = "Body type"
        Me.chkBodyType.Size = New System.Drawing.Size(121, 20)
        Me.chkBodyType.TabIndex = 290
        '
        'chkBaseSize
        '
        Me.chkBaseSize.Location = New System.Drawing.Point(223, 67)
        Me.chkBaseSize.Name = "chkBaseSize"
        Me.chkBaseSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBaseSize.Properties.Appearance.Options.UseFont = True
        Me.chkBaseSize.Properties.Caption = "Base or sample size"
        Me.chkBaseSize.Size = New System.Drawing.Size(190, 20)
        Me.chkBaseSize.TabIndex = 288
        '
        'chkStyleVersion
        '
        Me.chkStyleVersion.Location = New System.Drawing.Point(223, 117)
        Me.chkStyleVersion.Name = "chkStyleVersion"
        Me.chkStyleVersion.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleVersion.Properties.Appearance.Options.UseFont = True
        Me.chkStyleVersion.Properties.Caption = "Style version"
        Me.chkStyleVersion.Size = New System.Drawing.Size(140, 20)
        Me.chkStyleVersion.TabIndex = 287
        '
        'chkStyleName
        '
        Me.chkStyleName.Location = New System.Drawing.Point(14, 42)
        Me.chkStyleName.Name = "chkStyleName"
        Me.chkStyleName.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleName.Properties.Appearance.Options.UseFont = True
        Me.chkStyleName.Properties.Caption = "Style name"
        Me.chkStyleName.Size = New System.Drawing.Size(121, 20)
        Me.chkStyleName.TabIndex = 286
        '
        'chkStyleNum
        '
        Me.chkStyleNum.Location = New System.Drawing.Point(14, 17)
        Me.chkStyleNum.Name = "chkStyleNum"
        Me.chkStyleNum.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleNum.Properties.Appearance.Options.UseFont = True
        Me.chkStyleNum.Properties.Caption = "Style number"
        Me.chkStyleNum.Size = New System.Drawing.Size(140, 20)
        Me.chkStyleNum.TabIndex = 285
        '
        'chkDateCreated
        '
        Me.chkDateCreated.Location = New System.Drawing.Point(14, 67)
        Me.chkDateCreated.Name = "chkDateCreated"
        Me.chkDateCreated.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDateCreated.Properties.Appearance.Options.UseFont = True
        Me.chkDateCreated.Properties.Caption = "Date style created"
        Me.chkDateCreated.Size = New System.Drawing.Size(154, 20)
        Me.chkDateCreated.TabIndex = 282
        '
        'chkStyleDescription
        '
        Me.chkStyleDescription.Location = New System.Drawing.Point(223, 17)
        Me.chkStyleDescription.Name = "chkStyleDescription"
        Me.chkStyleDescription.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleDescription.Properties.Appearance.Options.UseFont = True
        Me.chkStyleDescription.Properties.Caption = "Style description"
        Me.chkStyleDescription.Size = New System.Drawing.Size(160, 20)
        Me.chkStyleDescription.TabIndex = 282
        '
        'chkPatternsList
        '
        Me.chkPatternsList.Location = New System.Drawing.Point(223, 42)
        Me.chkPatternsList.Name = "chkPatternsList"
        Me.chkPatternsList.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPatternsList.Properties.Appearance.Options.UseFont = True
        Me.chkPatternsList.Properties.Caption = "Patterns list"
        Me.chkPatternsList.Size = New System.Drawing.Size(121, 20)
        Me.chkPatternsList.TabIndex = 282
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.BarDockControl1)
        Me.barTools.DockControls.Add(Me.BarDockControl2)
        Me.barTools.DockControls.Add(Me.BarDockControl3)
        Me.barTools.DockControls.Add(Me.BarDockControl4)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnApply, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Report Data"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnApply.Id = 10
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnApply.ItemAppearance.Normal.Options.UseFont = True
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Size = New System.Drawing.Size(504, 47)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 323)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(504, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 47)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 276)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(504, 47)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 276)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmReportData
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmReportData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Data"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.chkCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGarmentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSizeRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaseSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateCreated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStyleDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPatternsList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkStyleDescription As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDateCreated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPatternsList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBodyType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBaseSize As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStyleVersion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStyleName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStyleNum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSeason As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSizeRange As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGarmentType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCompany As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
