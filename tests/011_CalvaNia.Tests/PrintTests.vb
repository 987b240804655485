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

    ''' <summary>
    ''' The report page style set while the viewer is the active screen: its wider left and right margins
    ''' are taken into the unit chosen (inches on Letter, millimetres on A4) and leave the page room.
    ''' </summary>
    <Theory>
    <InlineData(0, 0.833, 0.583)>
    <InlineData(1, 21.167, 14.817)>
    Public Sub ViewerReportMarginsAreInTheChosenUnit(iUnits As Integer, dLeft As Double, dRight As Double)
        Dim iWas = modStructures.udtGlobal.iUnits, sWas = modGlobals.gsFormFlag
        modControlArrays.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        modStructures.udtGlobal.iUnits = iUnits
        modGlobals.gsFormFlag = "frmViewer"
        modPrintRTF.SetRTFPageStyle()
        Dim m = modControlArrays.rtfEdit.Document.Sections(0).Margins
        Assert.Equal({dLeft, dRight}, {Math.Round(m.Left, 3), Math.Round(m.Right, 3)})
        modStructures.udtGlobal.iUnits = iWas : modGlobals.gsFormFlag = sWas
        modControlArrays.rtfEdit.Dispose()
    End Sub

End Class
