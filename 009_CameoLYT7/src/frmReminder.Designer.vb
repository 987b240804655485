<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminder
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
        Me.imgIcon = New System.Windows.Forms.PictureBox()
        Me.lblInfo = New System.Windows.Forms.TextBox()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imgIcon
        '
        Me.imgIcon.Location = New System.Drawing.Point(12, 12)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(37, 32)
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 50)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(450, 120)
        Me.lblInfo.Multiline = True
        Me.lblInfo.ReadOnly = True
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(12, 176)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(80, 30)
        Me.btn0.Tag = "0"
        Me.btn0.Text = "OK"
        Me.btn0.Visible = False
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(12, 212)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(80, 30)
        Me.btn1.Tag = "1"
        Me.btn1.Text = "NO"
        Me.btn1.Visible = False
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(12, 248)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(80, 30)
        Me.btn2.Tag = "2"
        Me.btn2.Text = "YES"
        Me.btn2.Visible = False
        '
        'imgList
        '
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgList.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'frmReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 296)
        Me.Controls.Add(Me.imgIcon)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmReminder"
        Me.Text = "Reminder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents imgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfo As System.Windows.Forms.TextBox
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
