<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTags
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnAttach = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkip = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.sbPatternName = New DevExpress.XtraBars.BarStaticItem()
        Me.sbPatternType = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.optBodySide0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodySide1 = New DevExpress.XtraEditors.CheckEdit()
        Me.tvTags = New System.Windows.Forms.TreeView()
        Me.lblCmdLine = New System.Windows.Forms.Label()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAttach, Me.btnNext, Me.btnSkip, Me.btnSave, Me.sbPatternName, Me.sbPatternType})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAttach, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSkip, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbPatternName, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbPatternType, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnAttach
        '
        Me.btnAttach.Caption = "Attach"
        Me.btnAttach.Id = 0
        Me.btnAttach.Name = "btnAttach"
        '
        'btnNext
        '
        Me.btnNext.Caption = "Next"
        Me.btnNext.Id = 1
        Me.btnNext.Name = "btnNext"
        '
        'btnSkip
        '
        Me.btnSkip.Caption = "Skip"
        Me.btnSkip.Id = 2
        Me.btnSkip.Name = "btnSkip"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.Id = 3
        Me.btnSave.Name = "btnSave"
        '
        'sbPatternName
        '
        Me.sbPatternName.Caption = ""
        Me.sbPatternName.Id = 4
        Me.sbPatternName.Name = "sbPatternName"
        '
        'sbPatternType
        '
        Me.sbPatternType.Caption = ""
        Me.sbPatternType.Id = 5
        Me.sbPatternType.Name = "sbPatternType"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'optBodySide0
        '
        Me.optBodySide0.Location = New System.Drawing.Point(12, 40)
        Me.optBodySide0.Name = "optBodySide0"
        Me.optBodySide0.Size = New System.Drawing.Size(300, 22)
        Me.optBodySide0.Properties.Caption = "Left"
        Me.optBodySide0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide0.Properties.RadioGroupIndex = 1
        Me.optBodySide0.Tag = "0"
        '
        'optBodySide1
        '
        Me.optBodySide1.Location = New System.Drawing.Point(12, 68)
        Me.optBodySide1.Name = "optBodySide1"
        Me.optBodySide1.Size = New System.Drawing.Size(300, 22)
        Me.optBodySide1.Properties.Caption = "Right"
        Me.optBodySide1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide1.Properties.RadioGroupIndex = 1
        Me.optBodySide1.Tag = "1"
        '
        'tvTags
        '
        Me.tvTags.Location = New System.Drawing.Point(12, 96)
        Me.tvTags.Name = "tvTags"
        Me.tvTags.Size = New System.Drawing.Size(300, 300)
        '
        'lblCmdLine
        '
        Me.lblCmdLine.Location = New System.Drawing.Point(12, 402)
        Me.lblCmdLine.Name = "lblCmdLine"
        Me.lblCmdLine.Size = New System.Drawing.Size(600, 22)
        '
        'frmTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 442)
        Me.Controls.Add(Me.optBodySide0)
        Me.Controls.Add(Me.optBodySide1)
        Me.Controls.Add(Me.tvTags)
        Me.Controls.Add(Me.lblCmdLine)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmTags"
        Me.Text = "Attach Tags"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnAttach As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkip As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents sbPatternName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbPatternType As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents optBodySide0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodySide1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tvTags As System.Windows.Forms.TreeView
    Friend WithEvents lblCmdLine As System.Windows.Forms.Label
End Class
