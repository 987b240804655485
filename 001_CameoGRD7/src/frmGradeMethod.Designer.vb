<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGradeMethod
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.optGradeMethod1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGradeMethod2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGradeMethod3 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 18)
        Me.Label1.Text = "Select grade method:"
        '
        'optGradeMethod1
        '
        Me.optGradeMethod1.Location = New System.Drawing.Point(12, 36)
        Me.optGradeMethod1.Name = "optGradeMethod1"
        Me.optGradeMethod1.Size = New System.Drawing.Size(300, 22)
        Me.optGradeMethod1.Properties.Caption = "Measurement Grading"
        Me.optGradeMethod1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod1.Properties.RadioGroupIndex = 1
        Me.optGradeMethod1.Tag = "1"
        '
        'optGradeMethod2
        '
        Me.optGradeMethod2.Location = New System.Drawing.Point(12, 64)
        Me.optGradeMethod2.Name = "optGradeMethod2"
        Me.optGradeMethod2.Size = New System.Drawing.Size(300, 22)
        Me.optGradeMethod2.Properties.Caption = "Coordinate Grading"
        Me.optGradeMethod2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod2.Properties.RadioGroupIndex = 1
        Me.optGradeMethod2.Tag = "2"
        '
        'optGradeMethod3
        '
        Me.optGradeMethod3.Location = New System.Drawing.Point(12, 92)
        Me.optGradeMethod3.Name = "optGradeMethod3"
        Me.optGradeMethod3.Size = New System.Drawing.Size(300, 22)
        Me.optGradeMethod3.Properties.Caption = "Point Grading"
        Me.optGradeMethod3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGradeMethod3.Properties.RadioGroupIndex = 1
        Me.optGradeMethod3.Tag = "3"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(12, 120)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(105, 30)
        Me.btnNext.Text = "Next"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(12, 156)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(105, 30)
        Me.btnBack.Text = "Back"
        '
        'frmGradeMethod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 204)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.optGradeMethod1)
        Me.Controls.Add(Me.optGradeMethod2)
        Me.Controls.Add(Me.optGradeMethod3)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmGradeMethod"
        Me.Text = "Grade Style"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optGradeMethod1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optGradeMethod2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optGradeMethod3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
End Class
