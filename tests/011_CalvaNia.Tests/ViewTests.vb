Imports System.Windows.Forms
Imports CalvaNia

''' <summary>
''' The View menu: Full Screen lays the style's pieces out in one view, Done back to the screen; the
''' Decimal and Ease Charts show their values, Close back to the screen.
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
    Public Sub DecimalChartListsEachSixteenthWithItsDecimalAndCloses()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        AddHandler oForms.frmDecimal.Shown, Sub(s, e) oForms.frmDecimal.btnClose.PerformClick()
        oForms.frmBlouses.tbDecimal.PerformClick()
        Dim rows = oForms.frmDecimal.lvwDecimal.Items.Cast(Of ListViewItem).Select(Function(o) o.Text & "=" & o.SubItems(1).Text).ToList()
        Assert.Equal(16, rows.Count)
        Assert.Equal({"1/16=0.0625", "3/8=0.3750", "3/4=0.7500", "1=1.0000"}, {rows(0), rows(5), rows(11), rows(15)})
        Assert.True(oForms.frmBlouses.Visible)
        oForms.frmDecimal.Dispose()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EaseChartShowsTheChestEaseSavedOnTheDefaultsScreen()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        ' Save's questions are answered YES, its notes OK; the chart is closed once shown.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDialog.Visible Then
                                   If oForms.frmDialog.btn2.Visible Then oForms.frmDialog.btn2.PerformClick() Else oForms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        AddHandler oForms.frmEase.Shown, Sub(s, e) oForms.frmEase.btnClose.PerformClick()
        t.Start()
        oForms.frmBlouses.tbDefaults.PerformClick()
        oForms.frmDefaults.cmbChestEase.Text = "3"
        oForms.frmDefaults.btnSave.PerformClick()
        oForms.frmDefaults.btnDone.PerformClick()
        oForms.frmBlouses.tbEase.PerformClick()
        t.Stop()
        Dim rows = oForms.frmEase.lvwEase.Items.Cast(Of ListViewItem).ToDictionary(Function(o) o.Text, Function(o) o.SubItems(1).Text & "," & o.SubItems(2).Text & "," & o.SubItems(3).Text)
        Assert.Equal("3,2.5,2.5", rows("Blouse"))
        Assert.Equal("2.5,0.75,2.5", rows("Dress"))
        Assert.Equal(9, rows.Count)
        Assert.True(oForms.frmBlouses.Visible)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmEase.Dispose()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
