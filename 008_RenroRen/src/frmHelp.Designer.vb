<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.tabAll = New System.Windows.Forms.TabControl()
        Me.tabContents = New System.Windows.Forms.TabPage()
        Me.cmbContents = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvContents = New System.Windows.Forms.TreeView()
        Me.tvIndex = New System.Windows.Forms.TreeView()
        Me.webContents = New System.Windows.Forms.WebBrowser()
        Me.tabArticles = New System.Windows.Forms.TabPage()
        Me.tvArticles = New System.Windows.Forms.TreeView()
        Me.webArticles = New System.Windows.Forms.WebBrowser()
        Me.tabLearning = New System.Windows.Forms.TabPage()
        Me.cmbLearning = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvLearning = New System.Windows.Forms.TreeView()
        Me.webLearning = New System.Windows.Forms.WebBrowser()
        Me.tabClasses = New System.Windows.Forms.TabPage()
        Me.tvClasses = New System.Windows.Forms.TreeView()
        Me.webClasses = New System.Windows.Forms.WebBrowser()
        Me.tabVideos = New System.Windows.Forms.TabPage()
        Me.cmbVideos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tvVideos = New System.Windows.Forms.TreeView()
        Me.WPM1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.tvSettings = New System.Windows.Forms.TreeView()
        Me.webSettings = New System.Windows.Forms.WebBrowser()
        Me.tabEdit = New System.Windows.Forms.TabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        '
        'tabAll
        '
        Me.tabAll.Location = New System.Drawing.Point(12, 12)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.Size = New System.Drawing.Size(200, 22)
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Controls.Add(Me.tabContents)
        Me.tabAll.Controls.Add(Me.tabArticles)
        Me.tabAll.Controls.Add(Me.tabLearning)
        Me.tabAll.Controls.Add(Me.tabClasses)
        Me.tabAll.Controls.Add(Me.tabVideos)
        Me.tabAll.Controls.Add(Me.tabSettings)
        Me.tabAll.Controls.Add(Me.tabEdit)
        Me.tabAll.TabIndex = 2
        Me.tabContents.Text = "Contents"
        Me.tabContents.Controls.Add(Me.cmbContents)
        Me.tabContents.Controls.Add(Me.tvContents)
        Me.tabContents.Controls.Add(Me.tvIndex)
        Me.tabContents.Controls.Add(Me.webContents)
        Me.cmbContents.Name = "cmbContents"
        Me.cmbContents.Location = New System.Drawing.Point(6, 6)
        Me.cmbContents.Size = New System.Drawing.Size(220, 22)
        Me.tvContents.Name = "tvContents"
        Me.tvContents.Location = New System.Drawing.Point(6, 34)
        Me.tvContents.Size = New System.Drawing.Size(220, 500)
        Me.tvIndex.Name = "tvIndex"
        Me.tvIndex.Location = New System.Drawing.Point(232, 34)
        Me.tvIndex.Size = New System.Drawing.Size(220, 500)
        Me.webContents.Name = "webContents"
        Me.webContents.Location = New System.Drawing.Point(458, 6)
        Me.webContents.Size = New System.Drawing.Size(600, 528)
        Me.tabArticles.Text = "Articles"
        Me.tabArticles.Controls.Add(Me.tvArticles)
        Me.tabArticles.Controls.Add(Me.webArticles)
        Me.tvArticles.Name = "tvArticles"
        Me.tvArticles.Location = New System.Drawing.Point(6, 34)
        Me.tvArticles.Size = New System.Drawing.Size(220, 500)
        Me.webArticles.Name = "webArticles"
        Me.webArticles.Location = New System.Drawing.Point(232, 6)
        Me.webArticles.Size = New System.Drawing.Size(600, 528)
        Me.tabLearning.Text = "Learning"
        Me.tabLearning.Controls.Add(Me.cmbLearning)
        Me.tabLearning.Controls.Add(Me.tvLearning)
        Me.tabLearning.Controls.Add(Me.webLearning)
        Me.cmbLearning.Name = "cmbLearning"
        Me.cmbLearning.Location = New System.Drawing.Point(6, 6)
        Me.cmbLearning.Size = New System.Drawing.Size(220, 22)
        Me.tvLearning.Name = "tvLearning"
        Me.tvLearning.Location = New System.Drawing.Point(6, 34)
        Me.tvLearning.Size = New System.Drawing.Size(220, 500)
        Me.webLearning.Name = "webLearning"
        Me.webLearning.Location = New System.Drawing.Point(232, 6)
        Me.webLearning.Size = New System.Drawing.Size(600, 528)
        Me.tabClasses.Text = "Classes"
        Me.tabClasses.Controls.Add(Me.tvClasses)
        Me.tabClasses.Controls.Add(Me.webClasses)
        Me.tvClasses.Name = "tvClasses"
        Me.tvClasses.Location = New System.Drawing.Point(6, 34)
        Me.tvClasses.Size = New System.Drawing.Size(220, 500)
        Me.webClasses.Name = "webClasses"
        Me.webClasses.Location = New System.Drawing.Point(232, 6)
        Me.webClasses.Size = New System.Drawing.Size(600, 528)
        Me.tabVideos.Text = "Videos"
        Me.tabVideos.Controls.Add(Me.cmbVideos)
        Me.tabVideos.Controls.Add(Me.tvVideos)
        Me.tabVideos.Controls.Add(Me.WPM1)
        Me.cmbVideos.Name = "cmbVideos"
        Me.cmbVideos.Location = New System.Drawing.Point(6, 6)
        Me.cmbVideos.Size = New System.Drawing.Size(220, 22)
        Me.tvVideos.Name = "tvVideos"
        Me.tvVideos.Location = New System.Drawing.Point(6, 34)
        Me.tvVideos.Size = New System.Drawing.Size(220, 500)
        Me.WPM1.Name = "WPM1"
        Me.WPM1.Location = New System.Drawing.Point(232, 6)
        Me.WPM1.Size = New System.Drawing.Size(600, 528)
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.Controls.Add(Me.tvSettings)
        Me.tabSettings.Controls.Add(Me.webSettings)
        Me.tvSettings.Name = "tvSettings"
        Me.tvSettings.Location = New System.Drawing.Point(6, 34)
        Me.tvSettings.Size = New System.Drawing.Size(220, 500)
        Me.webSettings.Name = "webSettings"
        Me.webSettings.Location = New System.Drawing.Point(232, 6)
        Me.webSettings.Size = New System.Drawing.Size(600, 528)
        Me.tabEdit.Text = "Edit"
        Me.tabEdit.Controls.Add(Me.rtfEdit)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Location = New System.Drawing.Point(6, 6)
        Me.rtfEdit.Size = New System.Drawing.Size(600, 528)
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Controls.Add(Me.tabAll)
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents tabAll As System.Windows.Forms.TabControl
    Friend WithEvents tabContents As System.Windows.Forms.TabPage
    Friend WithEvents cmbContents As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvContents As System.Windows.Forms.TreeView
    Friend WithEvents tvIndex As System.Windows.Forms.TreeView
    Friend WithEvents webContents As System.Windows.Forms.WebBrowser
    Friend WithEvents tabArticles As System.Windows.Forms.TabPage
    Friend WithEvents tvArticles As System.Windows.Forms.TreeView
    Friend WithEvents webArticles As System.Windows.Forms.WebBrowser
    Friend WithEvents tabLearning As System.Windows.Forms.TabPage
    Friend WithEvents cmbLearning As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvLearning As System.Windows.Forms.TreeView
    Friend WithEvents webLearning As System.Windows.Forms.WebBrowser
    Friend WithEvents tabClasses As System.Windows.Forms.TabPage
    Friend WithEvents tvClasses As System.Windows.Forms.TreeView
    Friend WithEvents webClasses As System.Windows.Forms.WebBrowser
    Friend WithEvents tabVideos As System.Windows.Forms.TabPage
    Friend WithEvents cmbVideos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tvVideos As System.Windows.Forms.TreeView
    Friend WithEvents WPM1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents tvSettings As System.Windows.Forms.TreeView
    Friend WithEvents webSettings As System.Windows.Forms.WebBrowser
    Friend WithEvents tabEdit As System.Windows.Forms.TabPage
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
End Class
