<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblInfo = New System.Windows.Forms.TextBox()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(450, 200)
        Me.lblInfo.Multiline = True
        Me.lblInfo.ReadOnly = True
        Me.lblInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblInfo.BackColor = System.Drawing.Color.White
        Me.lblInfo.TabIndex = 4
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(12, 218)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(80, 30)
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        Me.btn0.Visible = False
        Me.btn0.TabIndex = 0
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(12, 254)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(80, 30)
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        Me.btn1.Visible = False
        Me.btn1.TabIndex = 1
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(12, 290)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(80, 30)
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        Me.btn2.Visible = False
        Me.btn2.TabIndex = 2
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(12, 326)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(80, 30)
        Me.btn3.Tag = "3"
        Me.btn3.Text = "CANCEL"
        Me.btn3.Visible = False
        Me.btn3.TabIndex = 3
        '
        'frmDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 374)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmDialog"
        Me.Text = "Cameo v7"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.TextBox
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
End Class
