<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreatePassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreatePassword))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAdmin = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassword1 = New FocusedTextBox.FocusedTextBox()
        Me.txtPassword0 = New FocusedTextBox.FocusedTextBox()
        Me.lblPassword2 = New System.Windows.Forms.Label()
        Me.lblPassword1 = New System.Windows.Forms.Label()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(380, 403)
        Me.GroupControl2.TabIndex = 315
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnDone)
        Me.XtraScrollableControl2.Controls.Add(Me.btnDelete)
        Me.XtraScrollableControl2.Controls.Add(Me.btnSave)
        Me.XtraScrollableControl2.Controls.Add(Me.btnCancel)
        Me.XtraScrollableControl2.Controls.Add(Me.txtAdmin)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Controls.Add(Me.Label7)
        Me.XtraScrollableControl2.Controls.Add(Me.Label3)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.txtPassword1)
        Me.XtraScrollableControl2.Controls.Add(Me.txtPassword0)
        Me.XtraScrollableControl2.Controls.Add(Me.lblPassword2)
        Me.XtraScrollableControl2.Controls.Add(Me.lblPassword1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 21)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(376, 380)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'btnDone
        '
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.Location = New System.Drawing.Point(260, 329)
        Me.btnDone.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(70, 26)
        Me.btnDone.TabIndex = 121
        Me.btnDone.Text = "Done"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(107, 329)
        Me.btnDelete.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 26)
        Me.btnDelete.TabIndex = 120
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(183, 329)
        Me.btnSave.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 26)
        Me.btnSave.TabIndex = 119
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(31, 329)
        Me.btnCancel.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 26)
        Me.btnCancel.TabIndex = 118
        Me.btnCancel.Text = "Cancel"
        '
        'txtAdmin
        '
        Me.txtAdmin.CharacterOnly = True
        Me.txtAdmin.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtAdmin.EnterKey = False
        Me.txtAdmin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmin.Location = New System.Drawing.Point(54, 164)
        Me.txtAdmin.Mandatory = False
        Me.txtAdmin.MandatoryColor = System.Drawing.Color.Empty
        Me.txtAdmin.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtAdmin.MaxLength = 25
        Me.txtAdmin.Name = "txtAdmin"
        Me.txtAdmin.NumericOnly = False
        Me.txtAdmin.ReplaceApostrophe = True
        Me.txtAdmin.ReplaceChar = True
        Me.txtAdmin.Size = New System.Drawing.Size(228, 21)
        Me.txtAdmin.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(51, 139)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "Adminstrator Login:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Location = New System.Drawing.Point(13, 310)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(340, 2)
        Me.Label4.TabIndex = 116
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.Location = New System.Drawing.Point(13, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(340, 2)
        Me.Label7.TabIndex = 115
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 73)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(357, 34)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Passwords ARE case sensitive.  Please record your password and place in a secure l" & _
    "ocation."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(357, 62)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'txtPassword1
        '
        Me.txtPassword1.CharacterOnly = True
        Me.txtPassword1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPassword1.EnterKey = False
        Me.txtPassword1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword1.Location = New System.Drawing.Point(54, 272)
        Me.txtPassword1.Mandatory = False
        Me.txtPassword1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPassword1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPassword1.MaxLength = 25
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.NumericOnly = False
        Me.txtPassword1.ReplaceApostrophe = True
        Me.txtPassword1.ReplaceChar = True
        Me.txtPassword1.Size = New System.Drawing.Size(228, 21)
        Me.txtPassword1.TabIndex = 110
        '
        'txtPassword0
        '
        Me.txtPassword0.CharacterOnly = True
        Me.txtPassword0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPassword0.EnterKey = False
        Me.txtPassword0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword0.Location = New System.Drawing.Point(54, 218)
        Me.txtPassword0.Mandatory = False
        Me.txtPassword0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPassword0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPassword0.MaxLength = 25
        Me.txtPassword0.Name = "txtPassword0"
        Me.txtPassword0.NumericOnly = False
        Me.txtPassword0.ReplaceApostrophe = True
        Me.txtPassword0.ReplaceChar = True
        Me.txtPassword0.Size = New System.Drawing.Size(228, 21)
        Me.txtPassword0.TabIndex = 109
        '
        'lblPassword2
        '
        Me.lblPassword2.AutoSize = True
        Me.lblPassword2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword2.ForeColor = System.Drawing.Color.Black
        Me.lblPassword2.Location = New System.Drawing.Point(51, 250)
        Me.lblPassword2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPassword2.Name = "lblPassword2"
        Me.lblPassword2.Size = New System.Drawing.Size(116, 13)
        Me.lblPassword2.TabIndex = 112
        Me.lblPassword2.Text = "Confirm Password:"
        '
        'lblPassword1
        '
        Me.lblPassword1.AutoSize = True
        Me.lblPassword1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword1.ForeColor = System.Drawing.Color.Black
        Me.lblPassword1.Location = New System.Drawing.Point(51, 195)
        Me.lblPassword1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPassword1.Name = "lblPassword1"
        Me.lblPassword1.Size = New System.Drawing.Size(100, 13)
        Me.lblPassword1.TabIndex = 111
        Me.lblPassword1.Text = "Enter Password:"
        '
        'frmCreatePassword
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmCreatePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Password"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtAdmin As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtPassword0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblPassword2 As System.Windows.Forms.Label
    Friend WithEvents lblPassword1 As System.Windows.Forms.Label
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
