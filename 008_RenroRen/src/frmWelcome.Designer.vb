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
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditor = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChildren = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnWomen = New DevExpress.XtraEditors.SimpleButton()
        Me.panelMain = New System.Windows.Forms.Panel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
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
        Me.PanelControl1.Size = New System.Drawing.Size(936, 123)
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
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(932, 119)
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
        Me.btnExit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(823, 24)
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
        Me.btnHelp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(739, 25)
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
        Me.btnOpen.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOpen.Location = New System.Drawing.Point(655, 25)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(78, 78)
        Me.btnOpen.TabIndex = 157
        Me.btnOpen.Text = "Folder"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl3.Location = New System.Drawing.Point(5, 132)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(934, 233)
        Me.PanelControl3.TabIndex = 2
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.btnSettings)
        Me.XtraScrollableControl3.Controls.Add(Me.btnEditor)
        Me.XtraScrollableControl3.Controls.Add(Me.btnChildren)
        Me.XtraScrollableControl3.Controls.Add(Me.btnMen)
        Me.XtraScrollableControl3.Controls.Add(Me.btnWomen)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(930, 229)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'btnSettings
        '
        Me.btnSettings.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSettings.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.Appearance.Options.UseBackColor = True
        Me.btnSettings.Appearance.Options.UseFont = True
        Me.btnSettings.Appearance.Options.UseTextOptions = True
        Me.btnSettings.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSettings.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.AppearanceHovered.Options.UseFont = True
        Me.btnSettings.AppearanceHovered.Options.UseForeColor = True
        Me.btnSettings.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSettings.AppearancePressed.Options.UseFont = True
        Me.btnSettings.AppearancePressed.Options.UseForeColor = True
        Me.btnSettings.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSettings.ImageOptions.Image = CType(resources.GetObject("btnSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettings.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSettings.Location = New System.Drawing.Point(737, 50)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(136, 130)
        Me.btnSettings.TabIndex = 191
        Me.btnSettings.Tag = "1"
        Me.btnSettings.Text = "Settings"
        '
        'btnEditor
        '
        Me.btnEditor.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnEditor.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnEditor.Appearance.Options.UseBackColor = True
        Me.btnEditor.Appearance.Options.UseFont = True
        Me.btnEditor.Appearance.Options.UseTextOptions = True
        Me.btnEditor.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnEditor.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnEditor.AppearanceHovered.Options.UseFont = True
        Me.btnEditor.AppearanceHovered.Options.UseForeColor = True
        Me.btnEditor.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnEditor.AppearancePressed.Options.UseFont = True
        Me.btnEditor.AppearancePressed.Options.UseForeColor = True
        Me.btnEditor.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnEditor.ImageOptions.Image = CType(resources.GetObject("btnEditor.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditor.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnEditor.Location = New System.Drawing.Point(583, 50)
        Me.btnEditor.Name = "btnEditor"
        Me.btnEditor.Size = New System.Drawing.Size(136, 130)
        Me.btnEditor.TabIndex = 179
        Me.btnEditor.Tag = "4"
        Me.btnEditor.Text = "Editor"
        '
        'btnChildren
        '
        Me.btnChildren.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnChildren.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnChildren.Appearance.Options.UseBackColor = True
        Me.btnChildren.Appearance.Options.UseFont = True
        Me.btnChildren.Appearance.Options.UseTextOptions = True
        Me.btnChildren.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnChildren.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnChildren.AppearanceHovered.Options.UseFont = True
        Me.btnChildren.AppearanceHovered.Options.UseForeColor = True
        Me.btnChildren.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnChildren.AppearancePressed.Options.UseFont = True
        Me.btnChildren.AppearancePressed.Options.UseForeColor = True
        Me.btnChildren.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnChildren.ImageOptions.Image = CType(resources.GetObject("btnChildren.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChildren.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnChildren.Location = New System.Drawing.Point(376, 50)
        Me.btnChildren.Name = "btnChildren"
        Me.btnChildren.Size = New System.Drawing.Size(136, 130)
        Me.btnChildren.TabIndex = 178
        Me.btnChildren.Tag = "2"
        Me.btnChildren.Text = "Children"
        '
        'btnMen
        '
        Me.btnMen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMen.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMen.Appearance.Options.UseBackColor = True
        Me.btnMen.Appearance.Options.UseFont = True
        Me.btnMen.Appearance.Options.UseTextOptions = True
        Me.btnMen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMen.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMen.AppearanceHovered.Options.UseFont = True
        Me.btnMen.AppearanceHovered.Options.UseForeColor = True
        Me.btnMen.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMen.AppearancePressed.Options.UseFont = True
        Me.btnMen.AppearancePressed.Options.UseForeColor = True
        Me.btnMen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMen.ImageOptions.Image = CType(resources.GetObject("btnMen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMen.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnMen.Location = New System.Drawing.Point(218, 50)
        Me.btnMen.Name = "btnMen"
        Me.btnMen.Size = New System.Drawing.Size(136, 130)
        Me.btnMen.TabIndex = 177
        Me.btnMen.Tag = "1"
        Me.btnMen.Text = "Men"
        '
        'btnWomen
        '
        Me.btnWomen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWomen.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWomen.Appearance.Options.UseBackColor = True
        Me.btnWomen.Appearance.Options.UseFont = True
        Me.btnWomen.Appearance.Options.UseTextOptions = True
        Me.btnWomen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnWomen.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWomen.AppearanceHovered.Options.UseFont = True
        Me.btnWomen.AppearanceHovered.Options.UseForeColor = True
        Me.btnWomen.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnWomen.AppearancePressed.Options.UseFont = True
        Me.btnWomen.AppearancePressed.Options.UseForeColor = True
        Me.btnWomen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnWomen.ImageOptions.Image = CType(resources.GetObject("btnWomen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWomen.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnWomen.Location = New System.Drawing.Point(59, 50)
        Me.btnWomen.Name = "btnWomen"
        Me.btnWomen.Size = New System.Drawing.Size(136, 130)
        Me.btnWomen.TabIndex = 176
        Me.btnWomen.Tag = "0"
        Me.btnWomen.Text = "Women"
        '
        'panelMain
        '
        Me.panelMain.AutoScroll = True
        Me.panelMain.Controls.Add(Me.PanelControl1)
        Me.panelMain.Controls.Add(Me.PanelControl3)
        Me.panelMain.Location = New System.Drawing.Point(12, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(951, 378)
        Me.panelMain.TabIndex = 5
        '
        'frmWelcome
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1010, 427)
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
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents picIcon As PictureBox
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents panelMain As Panel
    Friend WithEvents btnChildren As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWomen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEditor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSettings As DevExpress.XtraEditors.SimpleButton
End Class
