<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMarkerGuides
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMarkerGuides))
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApplyGuide = New DevExpress.XtraEditors.SimpleButton()
        Me.Width4 = New DevExpress.XtraEditors.CheckButton()
        Me.Width3 = New DevExpress.XtraEditors.CheckButton()
        Me.Width2 = New DevExpress.XtraEditors.CheckButton()
        Me.Width1 = New DevExpress.XtraEditors.CheckButton()
        Me.Width0 = New DevExpress.XtraEditors.CheckButton()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboWidth0 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtXGuide = New FocusedTextBox.FocusedTextBox()
        Me.txtYGuide = New FocusedTextBox.FocusedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.cboWidth0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDone.AppearanceHovered.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Options.UseForeColor = True
        Me.btnDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDone.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDone.AppearancePressed.Options.UseFont = True
        Me.btnDone.AppearancePressed.Options.UseForeColor = True
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDone.Location = New System.Drawing.Point(123, 294)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(85, 40)
        Me.btnDone.TabIndex = 405
        Me.btnDone.Text = "Done"
        '
        'btnApplyGuide
        '
        Me.btnApplyGuide.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnApplyGuide.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyGuide.Appearance.Options.UseBackColor = True
        Me.btnApplyGuide.Appearance.Options.UseFont = True
        Me.btnApplyGuide.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnApplyGuide.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnApplyGuide.AppearanceHovered.Options.UseFont = True
        Me.btnApplyGuide.AppearanceHovered.Options.UseForeColor = True
        Me.btnApplyGuide.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnApplyGuide.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnApplyGuide.AppearancePressed.Options.UseFont = True
        Me.btnApplyGuide.AppearancePressed.Options.UseForeColor = True
        Me.btnApplyGuide.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnApplyGuide.ImageOptions.Image = CType(resources.GetObject("btnApplyGuide.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApplyGuide.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnApplyGuide.Location = New System.Drawing.Point(27, 294)
        Me.btnApplyGuide.Name = "btnApplyGuide"
        Me.btnApplyGuide.Size = New System.Drawing.Size(85, 40)
        Me.btnApplyGuide.TabIndex = 404
        Me.btnApplyGuide.Text = "Apply"
        '
        'Width4
        '
        Me.Width4.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width4.Appearance.Options.UseFont = True
        Me.Width4.GroupIndex = 5
        Me.Width4.ImageOptions.Image = CType(resources.GetObject("Width4.ImageOptions.Image"), System.Drawing.Image)
        Me.Width4.Location = New System.Drawing.Point(183, 213)
        Me.Width4.Name = "Width4"
        Me.Width4.Size = New System.Drawing.Size(32, 32)
        Me.Width4.TabIndex = 343
        Me.Width4.TabStop = False
        Me.Width4.Tag = "4"
        '
        'Width3
        '
        Me.Width3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width3.Appearance.Options.UseFont = True
        Me.Width3.GroupIndex = 5
        Me.Width3.ImageOptions.Image = CType(resources.GetObject("Width3.ImageOptions.Image"), System.Drawing.Image)
        Me.Width3.Location = New System.Drawing.Point(145, 213)
        Me.Width3.Name = "Width3"
        Me.Width3.Size = New System.Drawing.Size(32, 32)
        Me.Width3.TabIndex = 342
        Me.Width3.TabStop = False
        Me.Width3.Tag = "3"
        '
        'Width2
        '
        Me.Width2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width2.Appearance.Options.UseFont = True
        Me.Width2.GroupIndex = 5
        Me.Width2.ImageOptions.Image = CType(resources.GetObject("Width2.ImageOptions.Image"), System.Drawing.Image)
        Me.Width2.Location = New System.Drawing.Point(107, 213)
        Me.Width2.Name = "Width2"
        Me.Width2.Size = New System.Drawing.Size(32, 32)
        Me.Width2.TabIndex = 341
        Me.Width2.TabStop = False
        Me.Width2.Tag = "2"
        '
        'Width1
        '
        Me.Width1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width1.Appearance.Options.UseFont = True
        Me.Width1.GroupIndex = 5
        Me.Width1.ImageOptions.Image = CType(resources.GetObject("Width1.ImageOptions.Image"), System.Drawing.Image)
        Me.Width1.Location = New System.Drawing.Point(69, 213)
        Me.Width1.Name = "Width1"
        Me.Width1.Size = New System.Drawing.Size(32, 32)
        Me.Width1.TabIndex = 340
        Me.Width1.TabStop = False
        Me.Width1.Tag = "1"
        '
        'Width0
        '
        Me.Width0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width0.Appearance.Options.UseFont = True
        Me.Width0.Checked = True
        Me.Width0.GroupIndex = 5
        Me.Width0.ImageOptions.Image = CType(resources.GetObject("Width0.ImageOptions.Image"), System.Drawing.Image)
        Me.Width0.Location = New System.Drawing.Point(31, 213)
        Me.Width0.Name = "Width0"
        Me.Width0.Size = New System.Drawing.Size(32, 32)
        Me.Width0.TabIndex = 339
        Me.Width0.Tag = "0"
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label3_3.Location = New System.Drawing.Point(32, 183)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(83, 16)
        Me._Label3_3.TabIndex = 338
        Me._Label3_3.Text = "Line Width:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(32, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 293
        Me.Label1.Text = "Guide Color"
        '
        'cboWidth0
        '
        Me.cboWidth0.EditValue = System.Drawing.Color.LightSteelBlue
        Me.cboWidth0.Location = New System.Drawing.Point(35, 137)
        Me.cboWidth0.Name = "cboWidth0"
        Me.cboWidth0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWidth0.Properties.Appearance.Options.UseFont = True
        Me.cboWidth0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth0.Properties.ShowCustomColors = False
        Me.cboWidth0.Properties.ShowSystemColors = False
        Me.cboWidth0.Size = New System.Drawing.Size(180, 22)
        Me.cboWidth0.TabIndex = 292
        Me.cboWidth0.Tag = "0"
        '
        'txtXGuide
        '
        Me.txtXGuide.CharacterOnly = False
        Me.txtXGuide.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtXGuide.EnterKey = False
        Me.txtXGuide.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXGuide.Location = New System.Drawing.Point(119, 21)
        Me.txtXGuide.Mandatory = False
        Me.txtXGuide.MandatoryColor = System.Drawing.Color.Empty
        Me.txtXGuide.Name = "txtXGuide"
        Me.txtXGuide.NumericOnly = True
        Me.txtXGuide.ReplaceApostrophe = False
        Me.txtXGuide.ReplaceChar = False
        Me.txtXGuide.Size = New System.Drawing.Size(57, 23)
        Me.txtXGuide.TabIndex = 114
        Me.txtXGuide.Text = "0"
        Me.txtXGuide.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYGuide
        '
        Me.txtYGuide.CharacterOnly = False
        Me.txtYGuide.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYGuide.EnterKey = False
        Me.txtYGuide.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYGuide.Location = New System.Drawing.Point(119, 51)
        Me.txtYGuide.Mandatory = False
        Me.txtYGuide.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYGuide.Name = "txtYGuide"
        Me.txtYGuide.NumericOnly = True
        Me.txtYGuide.ReplaceApostrophe = False
        Me.txtYGuide.ReplaceChar = False
        Me.txtYGuide.Size = New System.Drawing.Size(57, 23)
        Me.txtYGuide.TabIndex = 113
        Me.txtYGuide.Text = "0"
        Me.txtYGuide.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(32, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 16)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "Horizontal"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(32, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 16)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "Vertical"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(33, 88)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl2.TabIndex = 110
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(30, 273)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl1.TabIndex = 110
        '
        'frmMarkerGuides
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 370)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnApplyGuide)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Width4)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Width3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.Width2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Width1)
        Me.Controls.Add(Me.txtYGuide)
        Me.Controls.Add(Me.Width0)
        Me.Controls.Add(Me.txtXGuide)
        Me.Controls.Add(Me._Label3_3)
        Me.Controls.Add(Me.cboWidth0)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(500, 500)
        Me.Name = "frmMarkerGuides"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Set Marker Guides"
        CType(Me.cboWidth0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtXGuide As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYGuide As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Width4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width0 As DevExpress.XtraEditors.CheckButton
    Public WithEvents _Label3_3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cboWidth0 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApplyGuide As DevExpress.XtraEditors.SimpleButton
End Class
