''' <summary>
''' Lists the print layouts the CAD print dialog kept in gsReprintPath and prints one again.
''' </summary>
Public Class frmReprint
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmReprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        GetReprintFiles()
    End Sub

    Private Sub GetReprintFiles()
        Try
            lstPrintFiles.Items.Clear()
            ' GetFiles returns full paths, but only the file name is listed, so the later
            ' gsReprintPath & lstPrintFiles.Text joins rebuild the path and rely on gsReprintPath
            ' ending with a separator.
            For Each sFile As String In IO.Directory.GetFiles(gsReprintPath)
                lstPrintFiles.Items.Add(IO.Path.GetFileName(sFile))
            Next
            ' Leaving nothing selected makes Print and Delete do nothing until the user picks a
            ' layout.
            lstPrintFiles.SelectedIndex = -1
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub lstPrintFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPrintFiles.SelectedIndexChanged
        ' The preview is cleared on every selection change, so a change to index -1 leaves it
        ' empty.
        CADReprint.ClearDrawing()
        If lstPrintFiles.SelectedIndex >= 0 Then
            CADReprint.LoadLAS(gsReprintPath & lstPrintFiles.Text)
            CADReprint.ZoomAllTool()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If lstPrintFiles.SelectedIndex < 0 Then Exit Sub

        ' This reminder appears only when print marks are off; a response of 2 turns them on
        ' before printing.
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
            ' This reminder's response is not checked, so printing goes ahead whatever is chosen.
            iResponse = Reminders(1)
        End If

        ' gActiveCAD is pointed at the preview control before RePrintStyle runs.
        gActiveCAD = CADReprint
        RePrintStyle(gsReprintPath & lstPrintFiles.Text)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If lstPrintFiles.SelectedIndex < 0 Then Exit Sub
        sMsg = "This command cannot be undone.  Delete print layout " & lstPrintFiles.Text & " ?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            Kill(gsReprintPath & lstPrintFiles.Text)
            ' The list is rebuilt so the deleted name disappears and the selection returns to -1.
            GetReprintFiles()
        End If
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Me.Dispose()
    End Sub

End Class
