<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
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
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(380, 270)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(75, 30)
        Me.btn0.TabIndex = 0
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        Me.btn0.Visible = False
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(272, 270)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(75, 30)
        Me.btn1.TabIndex = 1
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        Me.btn1.Visible = False
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(181, 270)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(75, 30)
        Me.btn2.TabIndex = 2
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        Me.btn2.Visible = False
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(89, 270)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(75, 30)
        Me.btn3.TabIndex = 3
        Me.btn3.Tag = "3"
        Me.btn3.Text = "CANCEL"
        Me.btn3.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.White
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
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 316)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cameo v7"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfo As System.Windows.Forms.TextBox
End Class
