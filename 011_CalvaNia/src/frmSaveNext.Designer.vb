<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaveNext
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaveNext))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSE = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpenStyle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPE = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHome = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(435, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Your patterns and summary have been saved for this style. "
        '
        'btnSE
        '
        Me.btnSE.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSE.Appearance.Options.UseFont = True
        Me.btnSE.Appearance.Options.UseTextOptions = True
        Me.btnSE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSE.AutoSize = True
        Me.btnSE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSE.ImageOptions.Image = CType(resources.GetObject("btnSE.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSE.Location = New System.Drawing.Point(40, 132)
        Me.btnSE.Name = "btnSE"
        Me.btnSE.Size = New System.Drawing.Size(375, 38)
        Me.btnSE.TabIndex = 10
        Me.btnSE.Text = "Return to drafting patterns"
        '
        'btnPrint
        '
        Me.btnPrint.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.Appearance.Options.UseTextOptions = True
        Me.btnPrint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnPrint.AutoSize = True
        Me.btnPrint.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(40, 181)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(375, 38)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print patterns and summary"
        '
        'btnOpenStyle
        '
        Me.btnOpenStyle.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenStyle.Appearance.Options.UseFont = True
        Me.btnOpenStyle.Appearance.Options.UseTextOptions = True
        Me.btnOpenStyle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOpenStyle.AutoSize = True
        Me.btnOpenStyle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenStyle.ImageOptions.Image = CType(resources.GetObject("btnOpenStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenStyle.Location = New System.Drawing.Point(40, 230)
        Me.btnOpenStyle.Name = "btnOpenStyle"
        Me.btnOpenStyle.Size = New System.Drawing.Size(375, 38)
        Me.btnOpenStyle.TabIndex = 10
        Me.btnOpenStyle.Text = "Open Style Catalog to edit your style"
        '
        'btnPE
        '
        Me.btnPE.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPE.Appearance.Options.UseFont = True
        Me.btnPE.Appearance.Options.UseTextOptions = True
        Me.btnPE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnPE.AutoSize = True
        Me.btnPE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPE.ImageOptions.Image = CType(resources.GetObject("btnPE.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPE.Location = New System.Drawing.Point(40, 279)
        Me.btnPE.Name = "btnPE"
        Me.btnPE.Size = New System.Drawing.Size(375, 38)
        Me.btnPE.TabIndex = 10
        Me.btnPE.Text = "Open patterns in Pattern Design"
        '
        'btnHome
        '
        Me.btnHome.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.Appearance.Options.UseFont = True
        Me.btnHome.Appearance.Options.UseTextOptions = True
        Me.btnHome.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnHome.AutoSize = True
        Me.btnHome.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHome.ImageOptions.Image = CType(resources.GetObject("btnHome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHome.Location = New System.Drawing.Point(40, 328)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(375, 38)
        Me.btnHome.TabIndex = 10
        Me.btnHome.Text = "Go to the Home screen"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Appearance.Options.UseTextOptions = True
        Me.btnExit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnExit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(40, 377)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(375, 38)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "Exit the program"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(238, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "What would you like to do next?"
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Location = New System.Drawing.Point(15, 104)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(400, 2)
        Me.lblSepHorz.TabIndex = 182
        '
        'frmSaveNext
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(458, 444)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSepHorz)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.btnPE)
        Me.Controls.Add(Me.btnOpenStyle)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSaveNext"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cameo v7"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenStyle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHome As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
End Class
