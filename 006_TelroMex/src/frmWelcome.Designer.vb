<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnCFitGarments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMFitGarments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWFitGarments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMeasurements = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCatalog = New DevExpress.XtraEditors.SimpleButton()
        Me.panelMain = New System.Windows.Forms.Panel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(799, 123)
        Me.PanelControl1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.picIcon)
        Me.XtraScrollableControl1.Controls.Add(Me.btnExit)
        Me.XtraScrollableControl1.Controls.Add(Me.btnHelp)
        Me.XtraScrollableControl1.Controls.Add(Me.btnOpen)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(795, 119)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'picIcon
        '
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(22, 25)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(429, 78)
        Me.picIcon.TabIndex = 156
        Me.picIcon.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.Appearance.Options.UseBackColor = True
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Appearance.Options.UseForeColor = True
        Me.btnExit.Appearance.Options.UseTextOptions = True
        Me.btnExit.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnExit.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.AppearanceHovered.Options.UseFont = True
        Me.btnExit.AppearanceHovered.Options.UseForeColor = True
        Me.btnExit.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnExit.AppearancePressed.Options.UseFont = True
        Me.btnExit.AppearancePressed.Options.UseForeColor = True
        Me.btnExit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExit.Location = New System.Drawing.Point(700, 25)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 78)
        Me.btnExit.TabIndex = 159
        Me.btnExit.Text = "Exit"
        '
        'btnHelp
        '
        Me.btnHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.Appearance.Options.UseBackColor = True
        Me.btnHelp.Appearance.Options.UseFont = True
        Me.btnHelp.Appearance.Options.UseForeColor = True
        Me.btnHelp.Appearance.Options.UseTextOptions = True
        Me.btnHelp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnHelp.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.AppearanceHovered.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Options.UseForeColor = True
        Me.btnHelp.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnHelp.AppearancePressed.Options.UseFont = True
        Me.btnHelp.AppearancePressed.Options.UseForeColor = True
        Me.btnHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnHelp.Location = New System.Drawing.Point(616, 26)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(78, 78)
        Me.btnHelp.TabIndex = 154
        Me.btnHelp.Text = "Help"
        '
        'btnOpen
        '
        Me.btnOpen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.Appearance.Options.UseBackColor = True
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.Appearance.Options.UseForeColor = True
        Me.btnOpen.Appearance.Options.UseTextOptions = True
        Me.btnOpen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnOpen.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.AppearanceHovered.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.AppearanceHovered.Options.UseFont = True
        Me.btnOpen.AppearanceHovered.Options.UseForeColor = True
        Me.btnOpen.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.AppearancePressed.ForeColor = System.Drawing.Color.DimGray
        Me.btnOpen.AppearancePressed.Options.UseFont = True
        Me.btnOpen.AppearancePressed.Options.UseForeColor = True
        Me.btnOpen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen.Location = New System.Drawing.Point(532, 26)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(78, 78)
        Me.btnOpen.TabIndex = 157
        Me.btnOpen.Text = "Folder"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 132)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(801, 332)
        Me.PanelControl2.TabIndex = 1
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnCFitGarments)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMFitGarments)
        Me.XtraScrollableControl2.Controls.Add(Me.btnWFitGarments)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMeasurements)
        Me.XtraScrollableControl2.Controls.Add(Me.btnReport)
        Me.XtraScrollableControl2.Controls.Add(Me.btnCatalog)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(797, 328)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'btnCFitGarments
        '
        Me.btnCFitGarments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCFitGarments.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCFitGarments.Appearance.Options.UseBackColor = True
        Me.btnCFitGarments.Appearance.Options.UseFont = True
        Me.btnCFitGarments.Appearance.Options.UseTextOptions = True
        Me.btnCFitGarments.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCFitGarments.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCFitGarments.AppearanceHovered.Options.UseFont = True
        Me.btnCFitGarments.AppearanceHovered.Options.UseForeColor = True
        Me.btnCFitGarments.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCFitGarments.AppearancePressed.Options.UseFont = True
        Me.btnCFitGarments.AppearancePressed.Options.UseForeColor = True
        Me.btnCFitGarments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCFitGarments.ImageOptions.Image = CType(resources.GetObject("btnCFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCFitGarments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCFitGarments.Location = New System.Drawing.Point(569, 174)
        Me.btnCFitGarments.Name = "btnCFitGarments"
        Me.btnCFitGarments.Size = New System.Drawing.Size(136, 130)
        Me.btnCFitGarments.TabIndex = 178
        Me.btnCFitGarments.Tag = "1"
        Me.btnCFitGarments.Text = "Children"
        '
        'btnMFitGarments
        '
        Me.btnMFitGarments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMFitGarments.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMFitGarments.Appearance.Options.UseBackColor = True
        Me.btnMFitGarments.Appearance.Options.UseFont = True
        Me.btnMFitGarments.Appearance.Options.UseTextOptions = True
        Me.btnMFitGarments.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMFitGarments.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMFitGarments.AppearanceHovered.Options.UseFont = True
        Me.btnMFitGarments.AppearanceHovered.Options.UseForeColor = True
        Me.btnMFitGarments.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMFitGarments.AppearancePressed.Options.UseFont = True
        Me.btnMFitGarments.AppearancePressed.Options.UseForeColor = True
        Me.btnMFitGarments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMFitGarments.ImageOptions.Image = CType(resources.GetObject("btnMFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMFitGarments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMFitGarments.Location = New System.Drawing.Point(323, 174)
        Me.btnMFitGarments.Name = "btnMFitGarments"
        Me.btnMFitGarments.Size = New System.Drawing.Size(136, 130)
        Me.btnMFitGarments.TabIndex = 176
        Me.btnMFitGarments.Tag = "1"
        Me.btnMFitGarments.Text = "Men"
        '
        'btnWFitGarments
        '
        Me.btnWFitGarments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWFitGarments.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWFitGarments.Appearance.Options.UseBackColor = True
        Me.btnWFitGarments.Appearance.Options.UseFont = True
        Me.btnWFitGarments.Appearance.Options.UseTextOptions = True
        Me.btnWFitGarments.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWFitGarments.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWFitGarments.AppearanceHovered.Options.UseFont = True
        Me.btnWFitGarments.AppearanceHovered.Options.UseForeColor = True
        Me.btnWFitGarments.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWFitGarments.AppearancePressed.Options.UseFont = True
        Me.btnWFitGarments.AppearancePressed.Options.UseForeColor = True
        Me.btnWFitGarments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWFitGarments.ImageOptions.Image = CType(resources.GetObject("btnWFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWFitGarments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnWFitGarments.Location = New System.Drawing.Point(99, 174)
        Me.btnWFitGarments.Name = "btnWFitGarments"
        Me.btnWFitGarments.Size = New System.Drawing.Size(136, 130)
        Me.btnWFitGarments.TabIndex = 167
        Me.btnWFitGarments.Tag = "1"
        Me.btnWFitGarments.Text = "Women"
        '
        'btnMeasurements
        '
        Me.btnMeasurements.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMeasurements.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.Appearance.Options.UseBackColor = True
        Me.btnMeasurements.Appearance.Options.UseFont = True
        Me.btnMeasurements.Appearance.Options.UseTextOptions = True
        Me.btnMeasurements.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMeasurements.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.AppearanceHovered.Options.UseFont = True
        Me.btnMeasurements.AppearanceHovered.Options.UseForeColor = True
        Me.btnMeasurements.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMeasurements.AppearancePressed.Options.UseFont = True
        Me.btnMeasurements.AppearancePressed.Options.UseForeColor = True
        Me.btnMeasurements.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMeasurements.ImageOptions.Image = CType(resources.GetObject("btnMeasurements.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMeasurements.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMeasurements.Location = New System.Drawing.Point(97, 19)
        Me.btnMeasurements.Name = "btnMeasurements"
        Me.btnMeasurements.Size = New System.Drawing.Size(136, 130)
        Me.btnMeasurements.TabIndex = 166
        Me.btnMeasurements.Text = "Measurements"
        '
        'btnReport
        '
        Me.btnReport.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnReport.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.Appearance.Options.UseBackColor = True
        Me.btnReport.Appearance.Options.UseFont = True
        Me.btnReport.Appearance.Options.UseTextOptions = True
        Me.btnReport.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnReport.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.AppearanceHovered.Options.UseFont = True
        Me.btnReport.AppearanceHovered.Options.UseForeColor = True
        Me.btnReport.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReport.AppearancePressed.Options.UseFont = True
        Me.btnReport.AppearancePressed.Options.UseForeColor = True
        Me.btnReport.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReport.Location = New System.Drawing.Point(569, 19)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(136, 130)
        Me.btnReport.TabIndex = 167
        Me.btnReport.Tag = "1"
        Me.btnReport.Text = "Editor"
        '
        'btnCatalog
        '
        Me.btnCatalog.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCatalog.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCatalog.Appearance.Options.UseBackColor = True
        Me.btnCatalog.Appearance.Options.UseFont = True
        Me.btnCatalog.Appearance.Options.UseTextOptions = True
        Me.btnCatalog.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCatalog.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCatalog.AppearanceHovered.Options.UseFont = True
        Me.btnCatalog.AppearanceHovered.Options.UseForeColor = True
        Me.btnCatalog.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCatalog.AppearancePressed.Options.UseFont = True
        Me.btnCatalog.AppearancePressed.Options.UseForeColor = True
        Me.btnCatalog.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCatalog.ImageOptions.Image = CType(resources.GetObject("btnCatalog.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCatalog.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCatalog.Location = New System.Drawing.Point(326, 19)
        Me.btnCatalog.Name = "btnCatalog"
        Me.btnCatalog.Size = New System.Drawing.Size(136, 130)
        Me.btnCatalog.TabIndex = 167
        Me.btnCatalog.Tag = "1"
        Me.btnCatalog.Text = "Style Catalog"
        '
        'panelMain
        '
        Me.panelMain.AutoScroll = True
        Me.panelMain.Controls.Add(Me.PanelControl1)
        Me.panelMain.Controls.Add(Me.PanelControl2)
        Me.panelMain.Location = New System.Drawing.Point(12, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(819, 475)
        Me.panelMain.TabIndex = 5
        '
        'frmWelcome
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(850, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconOptions.ShowIcon = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Home Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents picIcon As PictureBox
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnWFitGarments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMeasurements As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCatalog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents panelMain As Panel
    Friend WithEvents btnCFitGarments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMFitGarments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReport As DevExpress.XtraEditors.SimpleButton
End Class
