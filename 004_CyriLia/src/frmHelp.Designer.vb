<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Me.components = New System.ComponentModel.Container()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.WPM1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.cmbContents = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLearning = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbVideos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.tvArticles = New System.Windows.Forms.TreeView()
        Me.tvClasses = New System.Windows.Forms.TreeView()
        Me.tvContents = New System.Windows.Forms.TreeView()
        Me.tvIndex = New System.Windows.Forms.TreeView()
        Me.tvLearning = New System.Windows.Forms.TreeView()
        Me.tvSettings = New System.Windows.Forms.TreeView()
        Me.tvVideos = New System.Windows.Forms.TreeView()
        Me.webArticles = New System.Windows.Forms.WebBrowser()
        Me.webClasses = New System.Windows.Forms.WebBrowser()
        Me.webContents = New System.Windows.Forms.WebBrowser()
        Me.webLearning = New System.Windows.Forms.WebBrowser()
        Me.webSettings = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'WPM1
        '
        Me.WPM1.Location = New System.Drawing.Point(12, 12)
        Me.WPM1.Name = "WPM1"
        Me.WPM1.Size = New System.Drawing.Size(300, 200)
        '
        'cmbContents
        '
        Me.cmbContents.Location = New System.Drawing.Point(324, 12)
        Me.cmbContents.Name = "cmbContents"
        Me.cmbContents.Size = New System.Drawing.Size(140, 22)
        '
        'cmbLearning
        '
        Me.cmbLearning.Location = New System.Drawing.Point(476, 12)
        Me.cmbLearning.Name = "cmbLearning"
        Me.cmbLearning.Size = New System.Drawing.Size(140, 22)
        '
        'cmbVideos
        '
        Me.cmbVideos.Location = New System.Drawing.Point(628, 12)
        Me.cmbVideos.Name = "cmbVideos"
        Me.cmbVideos.Size = New System.Drawing.Size(140, 22)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(780, 12)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'tvArticles
        '
        Me.tvArticles.Location = New System.Drawing.Point(12, 224)
        Me.tvArticles.Name = "tvArticles"
        Me.tvArticles.Size = New System.Drawing.Size(300, 200)
        '
        'tvClasses
        '
        Me.tvClasses.Location = New System.Drawing.Point(324, 224)
        Me.tvClasses.Name = "tvClasses"
        Me.tvClasses.Size = New System.Drawing.Size(300, 200)
        '
        'tvContents
        '
        Me.tvContents.Location = New System.Drawing.Point(636, 224)
        Me.tvContents.Name = "tvContents"
        Me.tvContents.Size = New System.Drawing.Size(300, 200)
        '
        'tvIndex
        '
        Me.tvIndex.Location = New System.Drawing.Point(12, 436)
        Me.tvIndex.Name = "tvIndex"
        Me.tvIndex.Size = New System.Drawing.Size(300, 200)
        '
        'tvLearning
        '
        Me.tvLearning.Location = New System.Drawing.Point(324, 436)
        Me.tvLearning.Name = "tvLearning"
        Me.tvLearning.Size = New System.Drawing.Size(300, 200)
        '
        'tvSettings
        '
        Me.tvSettings.Location = New System.Drawing.Point(636, 436)
        Me.tvSettings.Name = "tvSettings"
        Me.tvSettings.Size = New System.Drawing.Size(300, 200)
        '
        'tvVideos
        '
        Me.tvVideos.Location = New System.Drawing.Point(12, 648)
        Me.tvVideos.Name = "tvVideos"
        Me.tvVideos.Size = New System.Drawing.Size(300, 200)
        '
        'webArticles
        '
        Me.webArticles.Location = New System.Drawing.Point(324, 648)
        Me.webArticles.Name = "webArticles"
        Me.webArticles.Size = New System.Drawing.Size(300, 200)
        '
        'webClasses
        '
        Me.webClasses.Location = New System.Drawing.Point(636, 648)
        Me.webClasses.Name = "webClasses"
        Me.webClasses.Size = New System.Drawing.Size(300, 200)
        '
        'webContents
        '
        Me.webContents.Location = New System.Drawing.Point(12, 860)
        Me.webContents.Name = "webContents"
        Me.webContents.Size = New System.Drawing.Size(300, 200)
        '
        'webLearning
        '
        Me.webLearning.Location = New System.Drawing.Point(324, 860)
        Me.webLearning.Name = "webLearning"
        Me.webLearning.Size = New System.Drawing.Size(300, 200)
        '
        'webSettings
        '
        Me.webSettings.Location = New System.Drawing.Point(636, 860)
        Me.webSettings.Name = "webSettings"
        Me.webSettings.Size = New System.Drawing.Size(300, 200)
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 1312)
        Me.Controls.Add(Me.webSettings)
        Me.Controls.Add(Me.webLearning)
        Me.Controls.Add(Me.webContents)
        Me.Controls.Add(Me.webClasses)
        Me.Controls.Add(Me.webArticles)
        Me.Controls.Add(Me.tvVideos)
        Me.Controls.Add(Me.tvSettings)
        Me.Controls.Add(Me.tvLearning)
        Me.Controls.Add(Me.tvIndex)
        Me.Controls.Add(Me.tvContents)
        Me.Controls.Add(Me.tvClasses)
        Me.Controls.Add(Me.tvArticles)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.cmbVideos)
        Me.Controls.Add(Me.cmbLearning)
        Me.Controls.Add(Me.cmbContents)
        Me.Controls.Add(Me.WPM1)
        Me.Name = "frmHelp"
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents WPM1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents cmbContents As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLearning As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbVideos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents tvArticles As System.Windows.Forms.TreeView
    Friend WithEvents tvClasses As System.Windows.Forms.TreeView
    Friend WithEvents tvContents As System.Windows.Forms.TreeView
    Friend WithEvents tvIndex As System.Windows.Forms.TreeView
    Friend WithEvents tvLearning As System.Windows.Forms.TreeView
    Friend WithEvents tvSettings As System.Windows.Forms.TreeView
    Friend WithEvents tvVideos As System.Windows.Forms.TreeView
    Friend WithEvents webArticles As System.Windows.Forms.WebBrowser
    Friend WithEvents webClasses As System.Windows.Forms.WebBrowser
    Friend WithEvents webContents As System.Windows.Forms.WebBrowser
    Friend WithEvents webLearning As System.Windows.Forms.WebBrowser
    Friend WithEvents webSettings As System.Windows.Forms.WebBrowser

End Class
