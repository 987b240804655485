<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpgrade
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpgrade))
        Me.lblMeasure = New System.Windows.Forms.Label()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpgrade = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtFolder = New FocusedTextBox.FocusedTextBox()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.treeImage = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMeasure
        '
        Me.lblMeasure.AutoSize = True
        Me.lblMeasure.Location = New System.Drawing.Point(1040, 724)
        Me.lblMeasure.Name = "lblMeasure"
        Me.lblMeasure.Size = New System.Drawing.Size(52, 14)
        Me.lblMeasure.TabIndex = 5
        Me.lblMeasure.Text = "Measure"
        '
        'btnHelp
        '
        Me.btnHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Appearance.Options.UseBackColor = True
        Me.btnHelp.Appearance.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnHelp.AppearanceHovered.Options.UseFont = True
        Me.btnHelp.AppearanceHovered.Options.UseForeColor = True
        Me.btnHelp.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnHelp.AppearancePressed.Options.UseFont = True
        Me.btnHelp.AppearancePressed.Options.UseForeColor = True
        Me.btnHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnHelp.Location = New System.Drawing.Point(179, 207)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(84, 61)
        Me.btnHelp.TabIndex = 355
        Me.btnHelp.Text = "Help"
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUpgrade.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpgrade.Appearance.Options.UseBackColor = True
        Me.btnUpgrade.Appearance.Options.UseFont = True
        Me.btnUpgrade.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpgrade.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUpgrade.AppearanceHovered.Options.UseFont = True
        Me.btnUpgrade.AppearanceHovered.Options.UseForeColor = True
        Me.btnUpgrade.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUpgrade.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUpgrade.AppearancePressed.Options.UseFont = True
        Me.btnUpgrade.AppearancePressed.Options.UseForeColor = True
        Me.btnUpgrade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUpgrade.ImageOptions.Image = CType(resources.GetObject("btnUpgrade.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpgrade.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpgrade.Location = New System.Drawing.Point(66, 207)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(84, 61)
        Me.btnUpgrade.TabIndex = 353
        Me.btnUpgrade.Tag = "0"
        Me.btnUpgrade.Text = "Upgrade"
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDone.AppearanceHovered.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Options.UseForeColor = True
        Me.btnDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDone.AppearancePressed.Options.UseFont = True
        Me.btnDone.AppearancePressed.Options.UseForeColor = True
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDone.Location = New System.Drawing.Point(284, 207)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(84, 61)
        Me.btnDone.TabIndex = 352
        Me.btnDone.Text = "Done"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 32)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 81)
        Me.PanelControl1.TabIndex = 334
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.txtFolder)
        Me.XtraScrollableControl3.Controls.Add(Me.btnBrowse)
        Me.XtraScrollableControl3.Controls.Add(Me.Label1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(492, 77)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.Ivory
        Me.txtFolder.CharacterOnly = False
        Me.txtFolder.Enabled = False
        Me.txtFolder.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFolder.EnterKey = False
        Me.txtFolder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolder.Location = New System.Drawing.Point(177, 28)
        Me.txtFolder.Mandatory = False
        Me.txtFolder.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFolder.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.NumericOnly = False
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.ReplaceApostrophe = False
        Me.txtFolder.ReplaceChar = True
        Me.txtFolder.Size = New System.Drawing.Size(177, 25)
        Me.txtFolder.TabIndex = 325
        Me.txtFolder.Text = "C:\Cameo 6.0"
        '
        'btnBrowse
        '
        Me.btnBrowse.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Appearance.Options.UseBackColor = True
        Me.btnBrowse.Appearance.Options.UseFont = True
        Me.btnBrowse.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBrowse.AppearanceHovered.Options.UseFont = True
        Me.btnBrowse.AppearanceHovered.Options.UseForeColor = True
        Me.btnBrowse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBrowse.ImageOptions.Image = CType(resources.GetObject("btnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(392, 9)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(64, 61)
        Me.btnBrowse.TabIndex = 354
        Me.btnBrowse.Text = "Browse"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 18)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Cameo v6 Folder:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 132)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Properties.ShowTitle = True
        Me.ProgressBar1.Size = New System.Drawing.Size(496, 23)
        Me.ProgressBar1.TabIndex = 105
        Me.ProgressBar1.Visible = False
        '
        'treeImage
        '
        Me.treeImage.ImageStream = CType(resources.GetObject("treeImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeImage.TransparentColor = System.Drawing.Color.Transparent
        Me.treeImage.Images.SetKeyName(0, "")
        Me.treeImage.Images.SetKeyName(1, "")
        Me.treeImage.Images.SetKeyName(2, "")
        Me.treeImage.Images.SetKeyName(3, "")
        Me.treeImage.Images.SetKeyName(4, "")
        Me.treeImage.Images.SetKeyName(5, "")
        Me.treeImage.Images.SetKeyName(6, "")
        Me.treeImage.Images.SetKeyName(7, "")
        Me.treeImage.Images.SetKeyName(8, "")
        Me.treeImage.Images.SetKeyName(9, "")
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = ""
        Me.btnCancel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.Options.UseBackColor = True
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.AppearanceHovered.Options.UseFont = True
        Me.btnCancel.AppearanceHovered.Options.UseForeColor = True
        Me.btnCancel.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.AppearancePressed.Options.UseFont = True
        Me.btnCancel.AppearancePressed.Options.UseForeColor = True
        Me.btnCancel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(386, 207)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 61)
        Me.btnCancel.TabIndex = 352
        Me.btnCancel.Text = "Cancel"
        '
        'frmUpgrade
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 278)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.lblMeasure)
        Me.Controls.Add(Me.btnUpgrade)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUpgrade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cameo v7 Upgrade Wizard"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblMeasure As Label
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label1 As Label
    Friend WithEvents treeImage As ImageList
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtFolder As FocusedTextBox.FocusedTextBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpgrade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
