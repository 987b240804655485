<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminder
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblInfo = New System.Windows.Forms.TextBox()
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.chkShowReminder = New DevExpress.XtraEditors.CheckEdit()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Multiline = True
        Me.lblInfo.ReadOnly = True
        Me.lblInfo.Size = New System.Drawing.Size(400, 120)
        Me.lblInfo.TabIndex = 0
        '
        'imgIcon
        '
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Location = New System.Drawing.Point(12, 140)
        Me.imgIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgIcon.TabIndex = 1
        '
        'chkShowReminder
        '
        Me.chkShowReminder.Name = "chkShowReminder"
        Me.chkShowReminder.Size = New System.Drawing.Size(200, 22)
        Me.chkShowReminder.Location = New System.Drawing.Point(60, 146)
        Me.chkShowReminder.Text = "Do not show this reminder again"
        Me.chkShowReminder.TabIndex = 2
        '
        'btn0
        '
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(200, 22)
        Me.btn0.Location = New System.Drawing.Point(340, 190)
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        Me.btn0.TabIndex = 3
        '
        'btn1
        '
        Me.btn1.Name = "btn1"
        Me.btn1.Location = New System.Drawing.Point(230, 190)
        Me.btn1.Size = New System.Drawing.Size(80, 28)
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        Me.btn1.TabIndex = 4
        '
        'btn2
        '
        Me.btn2.Name = "btn2"
        Me.btn2.Location = New System.Drawing.Point(120, 190)
        Me.btn2.Size = New System.Drawing.Size(80, 28)
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        Me.btn2.TabIndex = 5
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'frmReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 230)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.imgIcon)
        Me.Controls.Add(Me.chkShowReminder)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmReminder"
        Me.Text = "Reminder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInfo As System.Windows.Forms.TextBox
    Friend WithEvents imgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents chkShowReminder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
