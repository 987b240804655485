<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPassword))
        Me.txtAdmin = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassword = New FocusedTextBox.FocusedTextBox()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'txtAdmin
        '
        Me.txtAdmin.CharacterOnly = True
        Me.txtAdmin.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtAdmin.EnterKey = False
        Me.txtAdmin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmin.Location = New System.Drawing.Point(36, 48)
        Me.txtAdmin.Mandatory = False
        Me.txtAdmin.MandatoryColor = System.Drawing.Color.Empty
        Me.txtAdmin.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtAdmin.MaxLength = 25
        Me.txtAdmin.Name = "txtAdmin"
        Me.txtAdmin.NumericOnly = False
        Me.txtAdmin.ReplaceChar = True
        Me.txtAdmin.Size = New System.Drawing.Size(265, 21)
        Me.txtAdmin.TabIndex = 110
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(33, 23)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Adminstrator Login:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(33, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 14)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Enter system password:"
        '
        'txtPassword
        '
        Me.txtPassword.CharacterOnly = True
        Me.txtPassword.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPassword.EnterKey = False
        Me.txtPassword.Location = New System.Drawing.Point(36, 106)
        Me.txtPassword.Mandatory = False
        Me.txtPassword.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.NumericOnly = False
        Me.txtPassword.ReplaceChar = False
        Me.txtPassword.Size = New System.Drawing.Size(266, 21)
        Me.txtPassword.TabIndex = 111
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(91, 147)
        Me.btnCancel.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(77, 26)
        Me.btnCancel.TabIndex = 114
        Me.btnCancel.Text = "Cancel"
        '
        'btnDone
        '
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.Location = New System.Drawing.Point(175, 147)
        Me.btnDone.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(77, 26)
        Me.btnDone.TabIndex = 115
        Me.btnDone.Text = "Next"
        '
        'frmPassword
        '
        Me.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtAdmin)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAdmin As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPassword As FocusedTextBox.FocusedTextBox
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
