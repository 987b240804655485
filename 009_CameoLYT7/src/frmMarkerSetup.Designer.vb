<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMarkerSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMarkerSetup))
        Me.chkRotate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLayAll = New DevExpress.XtraEditors.CheckEdit()
        Me.txtObjectInfo = New System.Windows.Forms.RichTextBox()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.chkRotate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLayAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkRotate
        '
        Me.chkRotate.EditValue = True
        Me.chkRotate.Location = New System.Drawing.Point(209, 86)
        Me.chkRotate.Name = "chkRotate"
        Me.chkRotate.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRotate.Properties.Appearance.Options.UseFont = True
        Me.chkRotate.Properties.Caption = "Align grainline on placement"
        Me.chkRotate.Size = New System.Drawing.Size(221, 20)
        Me.chkRotate.TabIndex = 335
        Me.chkRotate.TabStop = False
        Me.chkRotate.Tag = "6"
        '
        'chkLayAll
        '
        Me.chkLayAll.EditValue = True
        Me.chkLayAll.Location = New System.Drawing.Point(31, 86)
        Me.chkLayAll.Name = "chkLayAll"
        Me.chkLayAll.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLayAll.Properties.Appearance.Options.UseFont = True
        Me.chkLayAll.Properties.Caption = "Lay all patterns"
        Me.chkLayAll.Size = New System.Drawing.Size(139, 20)
        Me.chkLayAll.TabIndex = 334
        Me.chkLayAll.TabStop = False
        Me.chkLayAll.Tag = "6"
        '
        'txtObjectInfo
        '
        Me.txtObjectInfo.BackColor = System.Drawing.Color.White
        Me.txtObjectInfo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObjectInfo.Location = New System.Drawing.Point(19, 144)
        Me.txtObjectInfo.Name = "txtObjectInfo"
        Me.txtObjectInfo.ReadOnly = True
        Me.txtObjectInfo.Size = New System.Drawing.Size(428, 418)
        Me.txtObjectInfo.TabIndex = 337
        Me.txtObjectInfo.Text = ""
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNext, Me.btnBack, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Review Setup"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnBack
        '
        Me.btnBack.Caption = "Back"
        Me.btnBack.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnBack.Id = 6
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'btnNext
        '
        Me.btnNext.Caption = "Next"
        Me.btnNext.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNext.Id = 2
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnNext.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Size = New System.Drawing.Size(508, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 586)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(508, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 537)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(508, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 537)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmMarkerSetup
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 586)
        Me.Controls.Add(Me.chkRotate)
        Me.Controls.Add(Me.chkLayAll)
        Me.Controls.Add(Me.txtObjectInfo)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMarkerSetup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Review Marker Setup"
        CType(Me.chkRotate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLayAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkRotate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLayAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtObjectInfo As RichTextBox
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
