<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSlopers = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBlouses = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDresses = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJackets = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJumpsuits = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPants = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSwimwear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSkirts = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAccessories = New DevExpress.XtraEditors.SimpleButton()
        Me.btnToddlers = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInfants = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMeasure = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDefaults = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStyleCatalog = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'btnSlopers
        '
        Me.btnSlopers.Location = New System.Drawing.Point(20, 20)
        Me.btnSlopers.Name = "btnSlopers"
        Me.btnSlopers.Size = New System.Drawing.Size(160, 40)
        Me.btnSlopers.TabIndex = 0
        Me.btnSlopers.Tag = "1"
        Me.btnSlopers.Text = "Fit Garments"
        '
        'btnBlouses
        '
        Me.btnBlouses.Location = New System.Drawing.Point(190, 20)
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Size = New System.Drawing.Size(160, 40)
        Me.btnBlouses.TabIndex = 1
        Me.btnBlouses.Tag = "2"
        Me.btnBlouses.Text = "Tops"
        '
        'btnDresses
        '
        Me.btnDresses.Location = New System.Drawing.Point(360, 20)
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Size = New System.Drawing.Size(160, 40)
        Me.btnDresses.TabIndex = 2
        Me.btnDresses.Tag = "3"
        Me.btnDresses.Text = "Dresses"
        '
        'btnJackets
        '
        Me.btnJackets.Location = New System.Drawing.Point(530, 20)
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Size = New System.Drawing.Size(160, 40)
        Me.btnJackets.TabIndex = 3
        Me.btnJackets.Tag = "4"
        Me.btnJackets.Text = "Jackets"
        '
        'btnJumpsuits
        '
        Me.btnJumpsuits.Location = New System.Drawing.Point(20, 70)
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Size = New System.Drawing.Size(160, 40)
        Me.btnJumpsuits.TabIndex = 4
        Me.btnJumpsuits.Tag = "5"
        Me.btnJumpsuits.Text = "Jumpsuits"
        '
        'btnPants
        '
        Me.btnPants.Location = New System.Drawing.Point(190, 70)
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Size = New System.Drawing.Size(160, 40)
        Me.btnPants.TabIndex = 5
        Me.btnPants.Tag = "6"
        Me.btnPants.Text = "Pants"
        '
        'btnSwimwear
        '
        Me.btnSwimwear.Location = New System.Drawing.Point(360, 70)
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Size = New System.Drawing.Size(160, 40)
        Me.btnSwimwear.TabIndex = 6
        Me.btnSwimwear.Tag = "12"
        Me.btnSwimwear.Text = "Swimwear"
        '
        'btnSkirts
        '
        Me.btnSkirts.Location = New System.Drawing.Point(530, 70)
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Size = New System.Drawing.Size(160, 40)
        Me.btnSkirts.TabIndex = 7
        Me.btnSkirts.Tag = "8"
        Me.btnSkirts.Text = "Skirts"
        '
        'btnAccessories
        '
        Me.btnAccessories.Location = New System.Drawing.Point(20, 120)
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Size = New System.Drawing.Size(160, 40)
        Me.btnAccessories.TabIndex = 8
        Me.btnAccessories.Tag = "9"
        Me.btnAccessories.Text = "Accessories"
        '
        'btnToddlers
        'btnInfants
        '
        Me.btnToddlers.Location = New System.Drawing.Point(190, 120)
        Me.btnInfants.Location = New System.Drawing.Point(360, 120)
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnInfants.Name = "btnInfants"
        Me.btnToddlers.Size = New System.Drawing.Size(160, 40)
        Me.btnInfants.Size = New System.Drawing.Size(160, 40)
        Me.btnToddlers.TabIndex = 9
        Me.btnInfants.TabIndex = 9
        Me.btnToddlers.Tag = "14"
        Me.btnInfants.Tag = "13"
        Me.btnToddlers.Text = "Toddlers"
        Me.btnInfants.Text = "Infants"
        '
        'btnMeasure
        '
        Me.btnMeasure.Location = New System.Drawing.Point(530, 120)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.Size = New System.Drawing.Size(160, 40)
        Me.btnMeasure.TabIndex = 10
        Me.btnMeasure.Text = "Measurement Charts"
        '
        'btnDefaults
        '
        Me.btnDefaults.Location = New System.Drawing.Point(20, 170)
        Me.btnDefaults.Name = "btnDefaults"
        Me.btnDefaults.Size = New System.Drawing.Size(160, 40)
        Me.btnDefaults.TabIndex = 11
        Me.btnDefaults.Text = "Defaults"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(190, 170)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(160, 40)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "Exit"
        '
        'btnStyleCatalog
        '
        Me.btnStyleCatalog.Location = New System.Drawing.Point(360, 170)
        Me.btnStyleCatalog.Name = "btnStyleCatalog"
        Me.btnStyleCatalog.Size = New System.Drawing.Size(160, 40)
        Me.btnStyleCatalog.TabIndex = 13
        Me.btnStyleCatalog.Text = "Style Catalog"
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 240)
        Me.Controls.Add(Me.btnSlopers)
        Me.Controls.Add(Me.btnBlouses)
        Me.Controls.Add(Me.btnDresses)
        Me.Controls.Add(Me.btnJackets)
        Me.Controls.Add(Me.btnJumpsuits)
        Me.Controls.Add(Me.btnPants)
        Me.Controls.Add(Me.btnSwimwear)
        Me.Controls.Add(Me.btnSkirts)
        Me.Controls.Add(Me.btnAccessories)
        Me.Controls.Add(Me.btnToddlers)
        Me.Controls.Add(Me.btnInfants)
        Me.Controls.Add(Me.btnMeasure)
        Me.Controls.Add(Me.btnDefaults)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnStyleCatalog)
        Me.Name = "frmWelcome"
        Me.Text = "Home"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSlopers As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBlouses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDresses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJackets As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJumpsuits As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPants As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSwimwear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSkirts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAccessories As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnToddlers As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInfants As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMeasure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDefaults As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStyleCatalog As DevExpress.XtraEditors.SimpleButton

End Class
