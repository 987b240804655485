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
        Me.sbChartName = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TimerSave = New System.Windows.Forms.Timer(Me.components)
        Me.CADPattern = New CADEngine.NET.CADControl()
        Me.CADFront = New CADEngine.NET.CADControl()
        Me.CADBack = New CADEngine.NET.CADControl()
        Me.pnlOptions = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbCharts = New DevExpress.XtraEditors.ComboBoxEdit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.sbStyleName, Me.btnFitDefaults, Me.btnSketch, Me.btnDraft, Me.sbChartName})
        Me.BarManager1.MaxItemId = 5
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
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbChartName), New DevExpress.XtraBars.LinkPersistInfo(Me.sbStyleName)})
        Me.StatusBar.Text = "StatusBar"
        '
        'sbStyleName
        '
        Me.sbStyleName.Caption = "Style Name:"
        Me.sbStyleName.Id = 0
        Me.sbStyleName.Name = "sbStyleName"
        Me.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'sbChartName
        '
        Me.sbChartName.Caption = "Chart Name:"
        Me.sbChartName.Id = 4
        Me.sbChartName.Name = "sbChartName"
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
        'CADPattern
        '
        Me.CADPattern.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CADPattern.Location = New System.Drawing.Point(464, 40)
        Me.CADPattern.Name = "CADPattern"
        Me.CADPattern.Size = New System.Drawing.Size(600, 800)
        Me.CADPattern.TabIndex = 0
        '
        'CADFront
        '
        Me.CADFront.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CADFront.Location = New System.Drawing.Point(1072, 40)
        Me.CADFront.Name = "CADFront"
        Me.CADFront.Size = New System.Drawing.Size(300, 396)
        Me.CADFront.TabIndex = 1
        '
        'CADBack
        '
        Me.CADBack.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CADBack.Location = New System.Drawing.Point(1072, 444)
        Me.CADBack.Name = "CADBack"
        Me.CADBack.Size = New System.Drawing.Size(300, 396)
        Me.CADBack.TabIndex = 2
        '
        'pnlOptions
        '
        Me.pnlOptions.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.pnlOptions.AutoScroll = True
        Me.pnlOptions.Controls.Add(Me.cmbCharts)
        Me.pnlOptions.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlOptions.Location = New System.Drawing.Point(8, 40)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(448, 800)
        Me.pnlOptions.WrapContents = False
        '
        'cmbCharts
        '
        Me.cmbCharts.Name = "cmbCharts"
        Me.cmbCharts.Size = New System.Drawing.Size(300, 20)
        Me.pnlOptions.TabIndex = 3
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1380, 880)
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
    Friend WithEvents sbChartName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents cmbCharts As DevExpress.XtraEditors.ComboBoxEdit

End Class
