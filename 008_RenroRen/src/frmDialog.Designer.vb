<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
	Inherits DevExpress.XtraEditors.XtraForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents imgList As System.Windows.Forms.ImageList
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents imgIcon As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialog))
		Me.imgList = New System.Windows.Forms.ImageList(Me.components)
		Me.Label1 = New System.Windows.Forms.Label()
		Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New System.Windows.Forms.TextBox()
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.imgList.Images.SetKeyName(0, "OkImg.png")
        Me.imgList.Images.SetKeyName(1, "YesImg.png")
        Me.imgList.Images.SetKeyName(2, "YesNoImg.png")
        Me.imgList.Images.SetKeyName(3, "CancelImg.png")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 269)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(450, 2)
        Me.Label1.TabIndex = 13
        '
        'imgIcon
        '
        Me.imgIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgIcon.Image = CType(resources.GetObject("imgIcon.Image"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(26, 285)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(37, 32)
        Me.imgIcon.TabIndex = 14
        Me.imgIcon.TabStop = False
        Me.imgIcon.Visible = False
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn0.AppearanceHovered.Options.UseFont = True
        Me.btn0.AppearanceHovered.Options.UseForeColor = True
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn0.ImageOptions.Image = CType(resources.GetObject("btn0.ImageOptions.Image"), System.Drawing.Image)
        Me.btn0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn0.Location = New System.Drawing.Point(407, 285)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(48, 48)
        Me.btn0.TabIndex = 0
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        Me.btn0.Visible = False
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn1.AppearanceHovered.Options.UseFont = True
        Me.btn1.AppearanceHovered.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn1.ImageOptions.Image = CType(resources.GetObject("btn1.ImageOptions.Image"), System.Drawing.Image)
        Me.btn1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn1.Location = New System.Drawing.Point(272, 285)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(48, 48)
        Me.btn1.TabIndex = 1
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        Me.btn1.Visible = False
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn3.AppearanceHovered.Options.UseFont = True
        Me.btn3.AppearanceHovered.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn3.ImageOptions.Image = CType(resources.GetObject("btn3.ImageOptions.Image"), System.Drawing.Image)
        Me.btn3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn3.Location = New System.Drawing.Point(89, 285)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(61, 48)
        Me.btn3.TabIndex = 3
        Me.btn3.Tag = "3"
        Me.btn3.Text = "CANCEL"
        Me.btn3.Visible = False
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn2.AppearanceHovered.Options.UseFont = True
        Me.btn2.AppearanceHovered.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn2.ImageOptions.Image = CType(resources.GetObject("btn2.ImageOptions.Image"), System.Drawing.Image)
        Me.btn2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn2.Location = New System.Drawing.Point(181, 285)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(48, 48)
        Me.btn2.TabIndex = 2
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        Me.btn2.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.White
        Me.lblInfo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(26, 6)
        Me.lblInfo.Multiline = True
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.ReadOnly = True
        Me.lblInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblInfo.Size = New System.Drawing.Size(429, 244)
        Me.lblInfo.TabIndex = 4
        '
        'frmDialog
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(509, 374)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.imgIcon)
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDialog"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Cameo v7"
		CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfo As System.Windows.Forms.TextBox
#End Region
End Class
