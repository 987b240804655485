<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.btnFitDefaults = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSketch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDraft = New DevExpress.XtraBars.BarButtonItem()
        Me.sbStyleName = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TimerSave = New System.Windows.Forms.Timer(Me.components)
        Me.CADPattern = New CADEngine.NET.CADControl()
        Me.CADFront = New CADEngine.NET.CADControl()
        Me.CADBack = New CADEngine.NET.CADControl()
        Me.pnlOptions = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.StatusBar})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.sbStyleName, Me.btnFitDefaults, Me.btnSketch, Me.btnDraft})
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "TopBar"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 0
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitDefaults), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSketch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDraft)})
        Me.TopBar.Text = "TopBar"
        '
        'btnFitDefaults
        '
        Me.btnFitDefaults.Caption = "Fit Defaults"
        Me.btnFitDefaults.Id = 1
        Me.btnFitDefaults.Name = "btnFitDefaults"
        '
        'btnSketch
        '
        Me.btnSketch.Caption = "Sketch"
        Me.btnSketch.Id = 2
        Me.btnSketch.Name = "btnSketch"
        '
        'btnDraft
        '
        Me.btnDraft.Caption = "Draft"
        Me.btnDraft.Id = 3
        Me.btnDraft.Name = "btnDraft"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbStyleName)})
        Me.StatusBar.Text = "StatusBar"
        '
        'sbStyleName
        '
        Me.sbStyleName.Caption = "Style Name:"
        Me.sbStyleName.Id = 0
        Me.sbStyleName.Name = "sbStyleName"
        Me.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'CADPattern
        '
        Me.CADPattern.Location = New System.Drawing.Point(12, 12)
        Me.CADPattern.Name = "CADPattern"
        Me.CADPattern.Size = New System.Drawing.Size(560, 520)
        Me.CADPattern.TabIndex = 0
        '
        'CADFront
        '
        Me.CADFront.Location = New System.Drawing.Point(584, 12)
        Me.CADFront.Name = "CADFront"
        Me.CADFront.Size = New System.Drawing.Size(260, 520)
        Me.CADFront.TabIndex = 1
        '
        'CADBack
        '
        Me.CADBack.Location = New System.Drawing.Point(856, 12)
        Me.CADBack.Name = "CADBack"
        Me.CADBack.Size = New System.Drawing.Size(260, 520)
        Me.CADBack.TabIndex = 2
        '
        'pnlOptions
        '
        Me.pnlOptions.AutoScroll = True
        Me.pnlOptions.Location = New System.Drawing.Point(12, 544)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(1104, 200)
        Me.pnlOptions.TabIndex = 3
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1128, 776)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.CADBack)
        Me.Controls.Add(Me.CADFront)
        Me.Controls.Add(Me.CADPattern)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents btnFitDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSketch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDraft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents sbStyleName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TimerSave As System.Windows.Forms.Timer
    Friend WithEvents CADPattern As CADEngine.NET.CADControl
    Friend WithEvents CADFront As CADEngine.NET.CADControl
    Friend WithEvents CADBack As CADEngine.NET.CADControl
    Friend WithEvents pnlOptions As System.Windows.Forms.FlowLayoutPanel

End Class
