Imports System.IO

Public Class frmUpgrade
   Dim bIsLoading As Boolean = True
   Dim sMsg As String
   Dim iResponse As Integer
   Private Sub frmUpgrade_Load(sender As Object, e As EventArgs) Handles Me.Load
      bIsLoading = True
      Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
      ' Each size change raises Resize, which repositions the form.
      Me.Height = Me.Height + 40
      Me.Width = Me.Width + 25
      Me.StartPosition = FormStartPosition.CenterParent
      'check for v6 folder existence
      If Directory.Exists(gsCameo6Path) Then
         gsCameoPrevPath = gsCameo6Path
         gbCameo6 = True
      End If

      txtFolder.Text = gsCameoPrevPath
      bIsLoading = False
   End Sub
   Private Sub frmUpgrade_Resize(sender As Object, e As EventArgs) Handles Me.Resize
      'center the screen when resized
      CenterMainPanel()
   End Sub
   Private Sub CenterMainPanel()
      Dim lTop As Integer = 0
      Dim lLeft As Integer = 0

      ' The form is shown inside frmMain, so its top-left goes to half the free space of the
      ' parent's client area on each side (halves round to even).
      If Me.Parent Is Nothing Then Exit Sub
      lLeft = Me.Parent.ClientSize.Width - Me.Width
      lTop = Me.Parent.ClientSize.Height - Me.Height
      lLeft = lLeft / 2
      lTop = lTop / 2

      Me.Location = New Point(lLeft, lTop)
   End Sub
   Private Sub btnUpgrade_Click(sender As Object, e As EventArgs) Handles btnUpgrade.Click
      'check for v6 folder existence
      gsCameoPrevPath = txtFolder.Text
      ' When the fixed folder exists, it replaces whatever path txtFolder holds, including one
      ' picked through Browse.
      If Directory.Exists(gsCameo6Path) Then
         gsCameoPrevPath = gsCameo6Path
         gbCameo6 = True
      End If
      'if Cameo v6 is expected, check if file exists
      If gbCameo6 = True And _
         (System.IO.File.Exists(gsCameoPrevPath & "\Databases\CameoStyles.sdf") = False) Then
         sMsg = "The Cameo v6 files are not located in this folder.  Please browse to the location of the Cameo v6 files."
         iResponse = CustomBox(sMsg, 1)
         Exit Sub
      End If

      'check if Cameo v6 final update is installed.
      If gbCameo6 = True Then
         ' The final-update check runs only when gbCameo6 is set.
         If CheckForCameo6Update() = True Then
            sMsg = "There is a final update for Cameo v6.  Please install the update before running the Cameo v7 Upgrade Wizard."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
         End If
      End If

      sMsg = "This process may take several minutes.  Press Yes to continue."
      iResponse = CustomBox(sMsg, 2)
      ' Only a response of 2 starts the upgrade; any other answer leaves everything unchanged.
      If iResponse <> 2 Then
         Exit Sub
      Else
         ProgressBar1.Visible = True
         ' The wait cursor stays until BeginUpgrade returns.
         Me.Cursor = Cursors.WaitCursor
         BeginUpgrade()
         Me.Cursor = Cursors.Default
      End If
   End Sub
   ''' <summary>
   ''' End stops the whole process at once, for both Done and Cancel.
   ''' </summary>
   Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click, btnCancel.Click
      End
   End Sub
   Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
      frmBrowse.ShowDialog()

   End Sub
   Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
      frmHelp.Show()
   End Sub

End Class
