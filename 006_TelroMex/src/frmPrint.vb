Public Class frmPrint

    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        LoadFormPrintArrays()
        ' The summary with the sketches tbPrint saved, before OpenStyle's KillTempFiles removes them.
        HTMLDesignSettings()
        If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
        ' As full screen does: the pieces are drafted into CADTorso and merged into CADAll.
        CreatePatternFiles()
        OpenStyle()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintStyle()
    End Sub

    ''' <summary>
    ''' The layouts kept from earlier print runs (gsReprintPath); its Done comes back to the
    ''' sloper screen that gsPrevFormLoadedFlag still names.
    ''' </summary>
    Private Sub btnReprint_Click(sender As Object, e As EventArgs) Handles btnReprint.Click
        gbPrintStyle = False
        Me.Dispose()
        gsFormFlag = "frmReprint"
        ShowForm()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbPrintStyle = False
        ' Closes this form and shows the slopers again, as CreateStyle does from the print form.
        CreateStyle()
    End Sub

End Class
