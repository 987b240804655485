Imports CalvaNia

''' <summary>
''' The View menu's Full Screen: the style's pieces laid out in one view, Done back to the screen.
''' </summary>
Public Class ViewTests

    <Fact>
    Public Sub FullScreenLaysOutThePiecesAndDoneReturnsToTheScreen()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.ePants
        modStartUp.ChangeGarmentType()

        modMenuItems.GarmentToolbars("tbFullScreen")
        Dim frm = oForms.frmFullScreen
        Assert.True(frm.Visible)
        ' Front, back and waistband are merged into the one view.
        Dim counts = SloperTests.LayerCounts(frm.CADAll)
        Assert.Contains(lyLFront, counts.Keys)
        Assert.Contains(lyLBack, counts.Keys)

        frm.btnDone.PerformClick()
        Assert.Equal("frmPants", modGlobals.gsFormFlag)
        Assert.Same(oForms.frmPants.CAD1, modGlobals.gActiveCAD)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmPants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub DecimalAndEaseChartsCloseWithTheirCloseButton()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        ' Each chart opens modal from the View menu; its Close ends the dialog.
        AddHandler oForms.frmDecimal.Shown, Sub(s, e) oForms.frmDecimal.btnClose.PerformClick()
        modMenuItems.GarmentToolbars("tbDecimal")
        Assert.Equal(System.Windows.Forms.DialogResult.OK, oForms.frmDecimal.DialogResult)
        AddHandler oForms.frmEase.Shown, Sub(s, e) oForms.frmEase.btnClose.PerformClick()
        modMenuItems.GarmentToolbars("tbEase")
        Assert.Equal(System.Windows.Forms.DialogResult.OK, oForms.frmEase.DialogResult)
        oForms.frmDecimal.Dispose()
        oForms.frmEase.Dispose()
    End Sub

End Class
