Imports CalvaNia

''' <summary>
''' Print: the style's pieces are laid out for the paper print run; in evaluation mode the run
''' itself is skipped, as the program decides; Reprint opens the list of earlier runs.
''' </summary>
Public Class PrintTests

    <Fact>
    Public Sub PrintLaysOutThePiecesAndSkipsThePaperRunInEvaluationMode()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()

        modMenuItems.GarmentToolbars("tbPrint")
        Dim frm = oForms.frmPrint
        Assert.False(frm.CADAll.IsDrawingEmpty)
        frm.btnPrint.PerformClick()
        ' No print file was written for the run.
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", modStructures.udtStyle.StyleName & ".pat")))

        ' Reprint lists the layouts kept from earlier runs; its Done comes back to the skirt.
        frm.btnReprint.PerformClick()
        Assert.True(oForms.frmReprint.Visible)
        ' No run was kept yet, so the list is empty (no placeholder file in the folder).
        Assert.Empty(oForms.frmReprint.lstPrintFiles.Items)
        oForms.frmReprint.btnDone.PerformClick()
        Assert.Equal("frmSkirts", modGlobals.gsFormFlag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
