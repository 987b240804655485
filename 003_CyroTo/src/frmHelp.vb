''' <summary>
''' Sets up the help window and moves on to the upgrade screen. On load it applies the global skin,
''' enlarges the form and rebuilds the help page with GenerateIndexHelpHTML. It then shows that page
''' in the browser control, or a blank page if the file is missing. Next closes this form and opens
''' frmUpgrade inside frmMain, and Cancel ends the application.
''' </summary>
Public Class frmHelp

    Dim sHelpItem As String = ""
    Private bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Built when the form is created, so gsSystemPath must already be set; it must match the path
    ''' GenerateIndexHelpHTML writes to.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Help.htm"


    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bIsLoading = True
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Me.Height = Me.Height + 40
        Me.Width = Me.Width + 25
        sModule = "SysMgr"
        sHelpItem = "Contoso Help Contents"

        ' Must run before the existence check, because it creates the file at sHTMLName that is
        ' then loaded.
        GenerateIndexHelpHTML()
        If System.IO.File.Exists(sHTMLName) Then
            webHelp.Navigate(sHTMLName)
        Else
            webHelp.Navigate("about:blank")
        End If
        bIsLoading = False

    End Sub

    Private sModule As String = ""
    Private sDictItem As String = ""

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Dispose()
        frmUpgrade.MdiParent = frmMain
        frmUpgrade.StartPosition = FormStartPosition.CenterParent
        frmUpgrade.Show()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End
    End Sub

End Class
