Imports DevExpress.XtraEditors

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
        Me.btnFitGarments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMeasurements = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSkirts = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAccessories = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSwimwear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPants = New DevExpress.XtraEditors.SimpleButton()
        Me.btnActivewear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFoundation = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStyleCatalog = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnCollections = New DevExpress.XtraEditors.SimpleButton()
        Me.panelMain = New System.Windows.Forms.Panel()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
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
        Me.PanelControl1.Size = New System.Drawing.Size(981, 123)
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
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(977, 119)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'picIcon
        '
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(13, 23)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(648, 79)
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
        Me.btnExit.Location = New System.Drawing.Point(842, 24)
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
        Me.btnHelp.Location = New System.Drawing.Point(758, 25)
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
        Me.btnOpen.Location = New System.Drawing.Point(674, 25)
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
        Me.PanelControl2.Size = New System.Drawing.Size(180, 334)
        Me.PanelControl2.TabIndex = 1
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnFitGarments)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMeasurements)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(176, 330)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFitGarments.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.Appearance.Options.UseBackColor = True
        Me.btnFitGarments.Appearance.Options.UseFont = True
        Me.btnFitGarments.Appearance.Options.UseTextOptions = True
        Me.btnFitGarments.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFitGarments.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.AppearanceHovered.Options.UseFont = True
        Me.btnFitGarments.AppearanceHovered.Options.UseForeColor = True
        Me.btnFitGarments.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFitGarments.AppearancePressed.Options.UseFont = True
        Me.btnFitGarments.AppearancePressed.Options.UseForeColor = True
        Me.btnFitGarments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFitGarments.Location = New System.Drawing.Point(22, 178)
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Size = New System.Drawing.Size(136, 130)
        Me.btnFitGarments.TabIndex = 176
        Me.btnFitGarments.Tag = "1"
        Me.btnFitGarments.Text = "Fit Garments"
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
        Me.btnMeasurements.Location = New System.Drawing.Point(22, 22)
        Me.btnMeasurements.Name = "btnMeasurements"
        Me.btnMeasurements.Size = New System.Drawing.Size(136, 130)
        Me.btnMeasurements.TabIndex = 166
        Me.btnMeasurements.Text = "Measurements"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl3.Location = New System.Drawing.Point(188, 132)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(611, 334)
        Me.PanelControl3.TabIndex = 2
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.btnSkirts)
        Me.XtraScrollableControl3.Controls.Add(Me.btnAccessories)
        Me.XtraScrollableControl3.Controls.Add(Me.btnSwimwear)
        Me.XtraScrollableControl3.Controls.Add(Me.btnPants)
        Me.XtraScrollableControl3.Controls.Add(Me.btnActivewear)
        Me.XtraScrollableControl3.Controls.Add(Me.btnFoundation)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(607, 330)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'btnSkirts
        '
        Me.btnSkirts.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSkirts.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.Appearance.Options.UseBackColor = True
        Me.btnSkirts.Appearance.Options.UseFont = True
        Me.btnSkirts.Appearance.Options.UseTextOptions = True
        Me.btnSkirts.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSkirts.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.AppearanceHovered.Options.UseFont = True
        Me.btnSkirts.AppearanceHovered.Options.UseForeColor = True
        Me.btnSkirts.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSkirts.AppearancePressed.Options.UseFont = True
        Me.btnSkirts.AppearancePressed.Options.UseForeColor = True
        Me.btnSkirts.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSkirts.Location = New System.Drawing.Point(42, 178)
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Size = New System.Drawing.Size(136, 130)
        Me.btnSkirts.TabIndex = 181
        Me.btnSkirts.Tag = "8"
        Me.btnSkirts.Text = "Skirts"
        '
        'btnAccessories
        '
        Me.btnAccessories.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAccessories.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.Appearance.Options.UseBackColor = True
        Me.btnAccessories.Appearance.Options.UseFont = True
        Me.btnAccessories.Appearance.Options.UseTextOptions = True
        Me.btnAccessories.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAccessories.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.AppearanceHovered.Options.UseFont = True
        Me.btnAccessories.AppearanceHovered.Options.UseForeColor = True
        Me.btnAccessories.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAccessories.AppearancePressed.Options.UseFont = True
        Me.btnAccessories.AppearancePressed.Options.UseForeColor = True
        Me.btnAccessories.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAccessories.Location = New System.Drawing.Point(405, 178)
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Size = New System.Drawing.Size(136, 130)
        Me.btnAccessories.TabIndex = 180
        Me.btnAccessories.Tag = "9"
        Me.btnAccessories.Text = "Accessories"
        '
        'btnSwimwear
        '
        Me.btnSwimwear.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSwimwear.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSwimwear.Appearance.Options.UseBackColor = True
        Me.btnSwimwear.Appearance.Options.UseFont = True
        Me.btnSwimwear.Appearance.Options.UseTextOptions = True
        Me.btnSwimwear.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSwimwear.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSwimwear.AppearanceHovered.Options.UseFont = True
        Me.btnSwimwear.AppearanceHovered.Options.UseForeColor = True
        Me.btnSwimwear.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSwimwear.AppearancePressed.Options.UseFont = True
        Me.btnSwimwear.AppearancePressed.Options.UseForeColor = True
        Me.btnSwimwear.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSwimwear.Location = New System.Drawing.Point(223, 178)
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Size = New System.Drawing.Size(136, 130)
        Me.btnSwimwear.TabIndex = 179
        Me.btnSwimwear.Tag = "12"
        Me.btnSwimwear.Text = "Swimwear"
        '
        'btnPants
        '
        Me.btnPants.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPants.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.Appearance.Options.UseBackColor = True
        Me.btnPants.Appearance.Options.UseFont = True
        Me.btnPants.Appearance.Options.UseTextOptions = True
        Me.btnPants.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPants.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.AppearanceHovered.Options.UseFont = True
        Me.btnPants.AppearanceHovered.Options.UseForeColor = True
        Me.btnPants.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPants.AppearancePressed.Options.UseFont = True
        Me.btnPants.AppearancePressed.Options.UseForeColor = True
        Me.btnPants.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPants.Location = New System.Drawing.Point(405, 22)
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Size = New System.Drawing.Size(136, 130)
        Me.btnPants.TabIndex = 178
        Me.btnPants.Tag = "6"
        Me.btnPants.Text = "Pants"
        '
        'btnActivewear
        '
        Me.btnActivewear.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnActivewear.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnActivewear.Appearance.Options.UseBackColor = True
        Me.btnActivewear.Appearance.Options.UseFont = True
        Me.btnActivewear.Appearance.Options.UseTextOptions = True
        Me.btnActivewear.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnActivewear.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnActivewear.AppearanceHovered.Options.UseFont = True
        Me.btnActivewear.AppearanceHovered.Options.UseForeColor = True
        Me.btnActivewear.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnActivewear.AppearancePressed.Options.UseFont = True
        Me.btnActivewear.AppearancePressed.Options.UseForeColor = True
        Me.btnActivewear.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnActivewear.ImageOptions.Image = CType(resources.GetObject("btnActivewear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnActivewear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnActivewear.Location = New System.Drawing.Point(223, 22)
        Me.btnActivewear.Name = "btnActivewear"
        Me.btnActivewear.Size = New System.Drawing.Size(136, 130)
        Me.btnActivewear.TabIndex = 177
        Me.btnActivewear.Tag = "11"
        Me.btnActivewear.Text = "Activewear"
        '
        'btnFoundation
        '
        Me.btnFoundation.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFoundation.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFoundation.Appearance.Options.UseBackColor = True
        Me.btnFoundation.Appearance.Options.UseFont = True
        Me.btnFoundation.Appearance.Options.UseTextOptions = True
        Me.btnFoundation.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnFoundation.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFoundation.AppearanceHovered.Options.UseFont = True
        Me.btnFoundation.AppearanceHovered.Options.UseForeColor = True
        Me.btnFoundation.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnFoundation.AppearancePressed.Options.UseFont = True
        Me.btnFoundation.AppearancePressed.Options.UseForeColor = True
        Me.btnFoundation.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFoundation.ImageOptions.Image = CType(resources.GetObject("btnFoundation.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFoundation.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFoundation.Location = New System.Drawing.Point(42, 22)
        Me.btnFoundation.Name = "btnFoundation"
        Me.btnFoundation.Size = New System.Drawing.Size(136, 130)
        Me.btnFoundation.TabIndex = 176
        Me.btnFoundation.Tag = "10"
        Me.btnFoundation.Text = "Foundation"
        '
        'btnStyleCatalog
        '
        Me.btnStyleCatalog.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnStyleCatalog.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.Appearance.Options.UseBackColor = True
        Me.btnStyleCatalog.Appearance.Options.UseFont = True
        Me.btnStyleCatalog.Appearance.Options.UseTextOptions = True
        Me.btnStyleCatalog.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnStyleCatalog.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.AppearanceHovered.Options.UseFont = True
        Me.btnStyleCatalog.AppearanceHovered.Options.UseForeColor = True
        Me.btnStyleCatalog.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnStyleCatalog.AppearancePressed.Options.UseFont = True
        Me.btnStyleCatalog.AppearancePressed.Options.UseForeColor = True
        Me.btnStyleCatalog.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnStyleCatalog.ImageOptions.Image = CType(resources.GetObject("btnStyleCatalog.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStyleCatalog.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnStyleCatalog.Location = New System.Drawing.Point(20, 22)
        Me.btnStyleCatalog.Name = "btnStyleCatalog"
        Me.btnStyleCatalog.Size = New System.Drawing.Size(136, 130)
        Me.btnStyleCatalog.TabIndex = 173
        Me.btnStyleCatalog.Text = "Style Catalog"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.XtraScrollableControl5)
        Me.PanelControl5.Location = New System.Drawing.Point(805, 132)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(179, 334)
        Me.PanelControl5.TabIndex = 4
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.btnCollections)
        Me.XtraScrollableControl5.Controls.Add(Me.btnStyleCatalog)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(175, 330)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'btnCollections
        '
        Me.btnCollections.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCollections.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.Appearance.Options.UseBackColor = True
        Me.btnCollections.Appearance.Options.UseFont = True
        Me.btnCollections.Appearance.Options.UseTextOptions = True
        Me.btnCollections.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCollections.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.AppearanceHovered.Options.UseFont = True
        Me.btnCollections.AppearanceHovered.Options.UseForeColor = True
        Me.btnCollections.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnCollections.AppearancePressed.Options.UseFont = True
        Me.btnCollections.AppearancePressed.Options.UseForeColor = True
        Me.btnCollections.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCollections.ImageOptions.Image = CType(resources.GetObject("btnCollections.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCollections.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCollections.Location = New System.Drawing.Point(20, 191)
        Me.btnCollections.Name = "btnCollections"
        Me.btnCollections.Size = New System.Drawing.Size(136, 130)
        Me.btnCollections.TabIndex = 181
        Me.btnCollections.Tag = "1"
        Me.btnCollections.Text = "Collections"
        Me.btnCollections.Visible = False
        '
        'panelMain
        '
        Me.panelMain.AutoScroll = True
        Me.panelMain.Controls.Add(Me.PanelControl1)
        Me.panelMain.Controls.Add(Me.PanelControl5)
        Me.panelMain.Controls.Add(Me.PanelControl2)
        Me.panelMain.Controls.Add(Me.PanelControl3)
        Me.panelMain.Location = New System.Drawing.Point(12, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(992, 479)
        Me.panelMain.TabIndex = 5
        '
        'frmWelcome
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 507)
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
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents XtraScrollableControl1 As XtraScrollableControl
    Friend WithEvents picIcon As PictureBox
    Friend WithEvents btnExit As SimpleButton
    Friend WithEvents btnHelp As SimpleButton
    Friend WithEvents btnOpen As SimpleButton
    Friend WithEvents PanelControl2 As PanelControl
    Friend WithEvents XtraScrollableControl2 As XtraScrollableControl
    Friend WithEvents PanelControl3 As PanelControl
    Friend WithEvents XtraScrollableControl3 As XtraScrollableControl
    Friend WithEvents btnMeasurements As SimpleButton
    Friend WithEvents btnStyleCatalog As SimpleButton
    Friend WithEvents PanelControl5 As PanelControl
    Friend WithEvents XtraScrollableControl5 As XtraScrollableControl
    Friend WithEvents panelMain As Panel
    Friend WithEvents btnFitGarments As SimpleButton
    Friend WithEvents btnSkirts As SimpleButton
    Friend WithEvents btnAccessories As SimpleButton
    Friend WithEvents btnSwimwear As SimpleButton
    Friend WithEvents btnPants As SimpleButton
    Friend WithEvents btnActivewear As SimpleButton
    Friend WithEvents btnFoundation As SimpleButton
    Friend WithEvents btnCollections As SimpleButton
End Class
