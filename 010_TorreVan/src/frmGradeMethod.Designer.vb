<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGradeMethod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGradeMethod))
        Me.lblMeasure = New System.Windows.Forms.Label()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optGradeMethod3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGradeMethod2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGradeMethod1 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.optGradeMethod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGradeMethod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGradeMethod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMeasure
        '
        Me.lblMeasure.AutoSize = True
        Me.lblMeasure.Location = New System.Drawing.Point(1040, 724)
        Me.lblMeasure.Name = "lblMeasure"
        Me.lblMeasure.Size = New System.Drawing.Size(48, 13)
        Me.lblMeasure.TabIndex = 5
        Me.lblMeasure.Text = "Measure"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.optGradeMethod3)
        Me.XtraScrollableControl1.Controls.Add(Me.optGradeMethod2)
        Me.XtraScrollableControl1.Controls.Add(Me.optGradeMethod1)
        Me.XtraScrollableControl1.Controls.Add(Me.btnNext)
        Me.XtraScrollableControl1.Controls.Add(Me.btnBack)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(643, 214)
        Me.XtraScrollableControl1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(14, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 18)
        Me.Label1.TabIndex = 345
        Me.Label1.Text = "Select grade method:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(62, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(500, 2)
        Me.Label2.TabIndex = 344
        '
        'optGradeMethod3
        '
        Me.optGradeMethod3.Enabled = False
        Me.optGradeMethod3.Location = New System.Drawing.Point(458, 63)
        Me.optGradeMethod3.Name = "optGradeMethod3"
        Me.optGradeMethod3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGradeMethod3.Properties.Appearance.Options.UseFont = True
        Me.optGradeMethod3.Properties.Caption = "Point Grading"
        Me.optGradeMethod3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod3.Properties.RadioGroupIndex = 1
        Me.optGradeMethod3.Size = New System.Drawing.Size(158, 22)
        Me.optGradeMethod3.TabIndex = 343
        Me.optGradeMethod3.TabStop = False
        Me.optGradeMethod3.Tag = "3"
        '
        'optGradeMethod2
        '
        Me.optGradeMethod2.Location = New System.Drawing.Point(249, 63)
        Me.optGradeMethod2.Name = "optGradeMethod2"
        Me.optGradeMethod2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGradeMethod2.Properties.Appearance.Options.UseFont = True
        Me.optGradeMethod2.Properties.Caption = "Coordinate Grading"
        Me.optGradeMethod2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod2.Properties.RadioGroupIndex = 1
        Me.optGradeMethod2.Size = New System.Drawing.Size(194, 22)
        Me.optGradeMethod2.TabIndex = 343
        Me.optGradeMethod2.TabStop = False
        Me.optGradeMethod2.Tag = "2"
        '
        'optGradeMethod1
        '
        Me.optGradeMethod1.Location = New System.Drawing.Point(17, 63)
        Me.optGradeMethod1.Name = "optGradeMethod1"
        Me.optGradeMethod1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGradeMethod1.Properties.Appearance.Options.UseFont = True
        Me.optGradeMethod1.Properties.Caption = "Measurement Grading"
        Me.optGradeMethod1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod1.Properties.RadioGroupIndex = 1
        Me.optGradeMethod1.Size = New System.Drawing.Size(208, 22)
        Me.optGradeMethod1.TabIndex = 342
        Me.optGradeMethod1.TabStop = False
        Me.optGradeMethod1.Tag = "1"
        '
        'btnNext
        '
        Me.btnNext.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Appearance.Options.UseBackColor = True
        Me.btnNext.Appearance.Options.UseFont = True
        Me.btnNext.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnNext.AppearanceHovered.Options.UseFont = True
        Me.btnNext.AppearanceHovered.Options.UseForeColor = True
        Me.btnNext.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnNext.AppearancePressed.Options.UseFont = True
        Me.btnNext.AppearancePressed.Options.UseForeColor = True
        Me.btnNext.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.ImageOptions.Location = CType(3, DevExpress.XtraEditors.ImageLocation)
        Me.btnNext.Location = New System.Drawing.Point(340, 136)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(111, 40)
        Me.btnNext.TabIndex = 341
        Me.btnNext.Text = "Next"
        '
        'btnBack
        '
        Me.btnBack.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Appearance.Options.UseBackColor = True
        Me.btnBack.Appearance.Options.UseFont = True
        Me.btnBack.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBack.AppearanceHovered.Options.UseFont = True
        Me.btnBack.AppearanceHovered.Options.UseForeColor = True
        Me.btnBack.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBack.AppearancePressed.Options.UseFont = True
        Me.btnBack.AppearancePressed.Options.UseForeColor = True
        Me.btnBack.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(178, 136)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(105, 40)
        Me.btnBack.TabIndex = 340
        Me.btnBack.Text = "Back"
        '
        'frmGradeMethod
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.lblMeasure)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmGradeMethod"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grade Style"
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.optGradeMethod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optGradeMethod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optGradeMethod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblMeasure As Label
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optGradeMethod2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optGradeMethod1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents optGradeMethod3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
