<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSetup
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
        Me.cboShowBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'cboShowBodyType
        '
        Me.cboShowBodyType.Location = New System.Drawing.Point(12, 12)
        Me.cboShowBodyType.Name = "cboShowBodyType"
        Me.cboShowBodyType.Size = New System.Drawing.Size(200, 22)
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(12, 40)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Size = New System.Drawing.Size(200, 22)
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(12, 68)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Size = New System.Drawing.Size(200, 22)
        '
        'tvStyles
        '
        Me.tvStyles.Location = New System.Drawing.Point(12, 96)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.Size = New System.Drawing.Size(400, 300)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(12, 402)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 30)
        Me.btnEdit.Text = "Edit"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(12, 438)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 30)
        Me.btnPrint.Text = "Print"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(12, 474)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(100, 30)
        Me.btnBack.Text = "Back"
        '
        'frmEditSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 522)
        Me.Controls.Add(Me.cboShowBodyType)
        Me.Controls.Add(Me.cboShowSeason)
        Me.Controls.Add(Me.cboShowGarment)
        Me.Controls.Add(Me.tvStyles)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnBack)
        Me.Name = "frmEditSetup"
        Me.Text = "Edit / Print Graded Nest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboShowBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvStyles As System.Windows.Forms.TreeView
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
End Class
