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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmbContents = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvContents = New System.Windows.Forms.TreeView()
        Me.webContents = New System.Windows.Forms.WebBrowser()
        Me.tvIndex = New System.Windows.Forms.TreeView()
        Me.cmbLearning = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvLearning = New System.Windows.Forms.TreeView()
        Me.webLearning = New System.Windows.Forms.WebBrowser()
        Me.cmbVideos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvVideos = New System.Windows.Forms.TreeView()
        Me.WPM1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tvArticles = New System.Windows.Forms.TreeView()
        Me.webArticles = New System.Windows.Forms.WebBrowser()
        Me.tvClasses = New System.Windows.Forms.TreeView()
        Me.webClasses = New System.Windows.Forms.WebBrowser()
        Me.tvSettings = New System.Windows.Forms.TreeView()
        Me.webSettings = New System.Windows.Forms.WebBrowser()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.SuspendLayout()
        '
        'cmbContents
        '
        Me.cmbContents.Location = New System.Drawing.Point(12, 12)
        Me.cmbContents.Name = "cmbContents"
        Me.cmbContents.Size = New System.Drawing.Size(300, 22)
        '
        'tvContents
        '
        Me.tvContents.Location = New System.Drawing.Point(12, 40)
        Me.tvContents.Name = "tvContents"
        Me.tvContents.Size = New System.Drawing.Size(300, 120)
        '
        'webContents
        '
        Me.webContents.Location = New System.Drawing.Point(12, 166)
        Me.webContents.Name = "webContents"
        Me.webContents.Size = New System.Drawing.Size(300, 120)
        '
        'tvIndex
        '
        Me.tvIndex.Location = New System.Drawing.Point(12, 292)
        Me.tvIndex.Name = "tvIndex"
        Me.tvIndex.Size = New System.Drawing.Size(300, 120)
        '
        'cmbLearning
        '
        Me.cmbLearning.Location = New System.Drawing.Point(12, 418)
        Me.cmbLearning.Name = "cmbLearning"
        Me.cmbLearning.Size = New System.Drawing.Size(300, 22)
        '
        'tvLearning
        '
        Me.tvLearning.Location = New System.Drawing.Point(12, 446)
        Me.tvLearning.Name = "tvLearning"
        Me.tvLearning.Size = New System.Drawing.Size(300, 120)
        '
        'webLearning
        '
        Me.webLearning.Location = New System.Drawing.Point(12, 572)
        Me.webLearning.Name = "webLearning"
        Me.webLearning.Size = New System.Drawing.Size(300, 120)
        '
        'cmbVideos
        '
        Me.cmbVideos.Location = New System.Drawing.Point(12, 698)
        Me.cmbVideos.Name = "cmbVideos"
        Me.cmbVideos.Size = New System.Drawing.Size(300, 22)
        '
        'tvVideos
        '
        Me.tvVideos.Location = New System.Drawing.Point(12, 726)
        Me.tvVideos.Name = "tvVideos"
        Me.tvVideos.Size = New System.Drawing.Size(300, 120)
        '
        'WPM1
        '
        Me.WPM1.Location = New System.Drawing.Point(12, 852)
        Me.WPM1.Name = "WPM1"
        Me.WPM1.Size = New System.Drawing.Size(300, 120)
        '
        'tvArticles
        '
        Me.tvArticles.Location = New System.Drawing.Point(12, 978)
        Me.tvArticles.Name = "tvArticles"
        Me.tvArticles.Size = New System.Drawing.Size(300, 120)
        '
        'webArticles
        '
        Me.webArticles.Location = New System.Drawing.Point(12, 1104)
        Me.webArticles.Name = "webArticles"
        Me.webArticles.Size = New System.Drawing.Size(300, 120)
        '
        'tvClasses
        '
        Me.tvClasses.Location = New System.Drawing.Point(12, 1230)
        Me.tvClasses.Name = "tvClasses"
        Me.tvClasses.Size = New System.Drawing.Size(300, 120)
        '
        'webClasses
        '
        Me.webClasses.Location = New System.Drawing.Point(12, 1356)
        Me.webClasses.Name = "webClasses"
        Me.webClasses.Size = New System.Drawing.Size(300, 120)
        '
        'tvSettings
        '
        Me.tvSettings.Location = New System.Drawing.Point(12, 1482)
        Me.tvSettings.Name = "tvSettings"
        Me.tvSettings.Size = New System.Drawing.Size(300, 120)
        '
        'webSettings
        '
        Me.webSettings.Location = New System.Drawing.Point(12, 1608)
        Me.webSettings.Name = "webSettings"
        Me.webSettings.Size = New System.Drawing.Size(300, 120)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 1734)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 120)
        '
        'PrintingSystem1
        '
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 1872)
        Me.Controls.Add(Me.cmbContents)
        Me.Controls.Add(Me.tvContents)
        Me.Controls.Add(Me.webContents)
        Me.Controls.Add(Me.tvIndex)
        Me.Controls.Add(Me.cmbLearning)
        Me.Controls.Add(Me.tvLearning)
        Me.Controls.Add(Me.webLearning)
        Me.Controls.Add(Me.cmbVideos)
        Me.Controls.Add(Me.tvVideos)
        Me.Controls.Add(Me.WPM1)
        Me.Controls.Add(Me.tvArticles)
        Me.Controls.Add(Me.webArticles)
        Me.Controls.Add(Me.tvClasses)
        Me.Controls.Add(Me.webClasses)
        Me.Controls.Add(Me.tvSettings)
        Me.Controls.Add(Me.webSettings)
        Me.Controls.Add(Me.rtfEdit)
        Me.AutoScroll = True
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbContents As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvContents As System.Windows.Forms.TreeView
    Friend WithEvents webContents As System.Windows.Forms.WebBrowser
    Friend WithEvents tvIndex As System.Windows.Forms.TreeView
    Friend WithEvents cmbLearning As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvLearning As System.Windows.Forms.TreeView
    Friend WithEvents webLearning As System.Windows.Forms.WebBrowser
    Friend WithEvents cmbVideos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvVideos As System.Windows.Forms.TreeView
    Friend WithEvents WPM1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents tvArticles As System.Windows.Forms.TreeView
    Friend WithEvents webArticles As System.Windows.Forms.WebBrowser
    Friend WithEvents tvClasses As System.Windows.Forms.TreeView
    Friend WithEvents webClasses As System.Windows.Forms.WebBrowser
    Friend WithEvents tvSettings As System.Windows.Forms.TreeView
    Friend WithEvents webSettings As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
End Class
