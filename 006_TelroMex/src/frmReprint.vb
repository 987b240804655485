''' <summary>
''' Lists the print layouts saved in gsReprintPath, previews the selected one in CADReprint, and
''' reprints or deletes it. A selection sets the full path used by Print and Delete and the bare
''' name shown in the delete prompt; Done returns to the screen in gsPrevFormLoadedFlag.
''' </summary>
Public Class frmReprint
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Dim sReprintFileName As String = ""
    Dim sDeleteFileName As String = ""

    Private Sub frmReprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        gsHelpFlag = Me.Name
        GetReprintFiles(gsReprintPath)
    End Sub
    ''' <summary>
    ''' Lists bare file names; the full path is rebuilt later as gsReprintPath &amp; name, so
    ''' gsReprintPath has to end with a path separator. A missing folder throws before the list is
    ''' cleared and goes to GeneralError.
    ''' </summary>
    Private Sub GetReprintFiles(Path As String)
        Try
            Dim FileArray() As String = IO.Directory.GetFiles(Path)
            Dim FileName As String
            Dim f As IO.FileInfo
            Dim sFileName As String

            lstPrintFiles.Items.Clear()
            For Each FileName In FileArray
                f = New System.IO.FileInfo(FileName)
                sFileName = f.Name

                lstPrintFiles.Items.Add(sFileName)
            Next

            ' Nothing stays selected after a refresh; when this changes the index, the selection
            ' handler clears the preview and disables Print and Delete.
            lstPrintFiles.SelectedIndex = -1

        Catch ex As Exception
            Dim methodName As String
            methodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(methodName, ex)
        End Try
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()

        ' With no previous screen recorded, Done goes to the welcome screen and leaves that name
        ' in gsPrevFormLoadedFlag.
        If gsPrevFormLoadedFlag = "" Then
            gsPrevFormLoadedFlag = "frmWelcome"
        End If

        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick

        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' Reminder 5 appears only when print-mark reminders are on and marks are off; a reply of 2
        ' turns marks on before printing.
        If udtReminders.PrintMarks = True Then
            If udtPrint.PrintMarks = False Then
                udtReminders.Reminder = 5
                iResponse = Reminders(2)

                If iResponse = 2 Then
                    udtPrint.PrintMarks = True
                End If
            End If
        End If

        If udtReminders.PrintPDF = True Then
            udtReminders.Reminder = 6
            iResponse = Reminders(1)
        End If

        RePrintStyle(sReprintFileName)
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        If sDeleteFileName = "" Then Exit Sub

        sMsg = "This command cannot be undone.  Delete print layout " & sDeleteFileName & " ?"
        iResponse = CustomBox(sMsg, 2)

        If iResponse = 2 Then
            Kill(sReprintFileName)
            sDeleteFileName = ""
            sReprintFileName = ""

            GetReprintFiles(gsReprintPath)
        End If
    End Sub

    Private Sub lstPrintFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPrintFiles.SelectedIndexChanged
        Dim bLoaded As Boolean = False
        CADReprint.ClearDrawing()

        If lstPrintFiles.SelectedItems.Count = 1 Then
            sReprintFileName = gsReprintPath & lstPrintFiles.SelectedItem.ToString
            sDeleteFileName = lstPrintFiles.SelectedItem.ToString
            bLoaded = CADReprint.LoadLAS(sReprintFileName)

            CADReprint.ZoomAllTool()
        End If

        ' The buttons follow whether the preview holds a drawing, so a file that loads nothing
        ' leaves Print and Delete disabled.
        If CADReprint.IsDrawingEmpty = False Then
            btnPrint.Enabled = True
            btnDelete.Enabled = True
        Else
            btnPrint.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub
End Class
