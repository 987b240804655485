Imports ElriRio

''' <summary>
''' Draft on frmMain drafts the chosen neckline, collar, closure and facings from the chart.
''' </summary>
Public Class DraftTests

    ''' <summary>
    ''' The entities of a layer of the pattern view.
    ''' </summary>
    Private Shared Function Layer(f As frmMain, iLayer As Integer) As List(Of Long)
        Dim lst As New List(Of Long)
        Dim h As Long = 0
        Dim bMore As Boolean = f.CADPattern.First(h)
        Do While bMore
            If f.CADPattern.GetLayer(h) = iLayer Then lst.Add(h)
            bMore = f.CADPattern.Next(h)
        Loop
        Return lst
    End Function

    ''' <summary>
    ''' Whether a line of layer 100 runs from the front neck point as long as the back neckline:
    ''' a shawl collar's back neck edge.
    ''' </summary>
    Private Shared Function HasCollarEdge(f As frmMain) As Boolean
        Dim x0, y0, x1, y1 As Double
        For Each h As Long In Layer(f, 100)
            f.CADPattern.GetPoint(h, 0, x0, y0)
            f.CADPattern.GetPoint(h, 1, x1, y1)
            If f.CADPattern.GetKind(h) = 1 AndAlso Math.Abs(x0 - modGlobals.gdpFNeckPt.X) < 0.001 AndAlso Math.Abs(y0 - modGlobals.gdpFNeckPt.Y) < 0.001 AndAlso Math.Abs(Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2) - modGlobals.gdBNeckLength) < 0.001 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' A blouse with a shawl collar, then a jacket with a band neckline, both chosen by their
    ''' captions: each drafts its neckline and facings, and the shawl collar is cut to the chart's
    ''' back neck, longer on a larger chart. A front neck spinner's arrow, pressed on a scoop
    ''' neckline, reaches the next draft.
    ''' </summary>
    <Fact>
    Public Sub TwoGarmentsDraftTheirNecklinesCollarsAndFacingsFromTheChart()
        StartTests.StartUp()
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Dim cmd As New System.Data.SqlServerCe.SqlCeCommand("INSERT INTO Charts (ChartName, BodyType, ChartType, Units, ChartActive, Chest, Cb, BWidth, Neck, Waist, Hip, Height, BustDepth, BustPt) VALUES ('Tall Client', 0, 1, 0, 1, 40, 17.5, 16, 15, 32, 42, 70, 11, 8)", cn)
            cmd.ExecuteNonQuery()
        End Using
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Shawl"))
        StartTests.Click(StartTests.Opt(f, "ShawlType", "Standard"))

        f.btnDraft.PerformClick()

        Dim dSample As Double = modGlobals.gdBNeckLength
        Assert.True(dSample > 3)
        Assert.True(HasCollarEdge(f))
        ' the shawl facing, moved beside the bodice
        Assert.NotEmpty(Layer(f, 129))
        Assert.NotEmpty(Layer(f, 104))

        f.cmbCharts.SelectedIndex = f.cmbCharts.Properties.Items.IndexOf("Tall Client")
        f.btnDraft.PerformClick()

        ' the shawl neckline keeps its depth when the chart's defaults load
        Assert.Equal(5.0, modStructures.udtSetting.FNeckDepth)
        Assert.True(modGlobals.gdBNeckLength > dSample)
        Assert.True(HasCollarEdge(f))

        StartTests.Click(StartTests.Opt(f, "GarmentType", "Jackets"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Box"))
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Band"))
        f.btnDraft.PerformClick()

        ' the band neckline takes its own closure, and its facings front and back
        Assert.Equal(14, modStructures.udtStyle.UClosure)
        Assert.NotEmpty(Layer(f, 100))
        Assert.NotEmpty(Layer(f, 129))
        Assert.NotEmpty(Layer(f, 139))

        ' A classic blouse with a scoop neckline: one press on the front neck Up/Down's up arrow,
        ' without a click into its box, reaches the next draft.
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Scoop"))
        f.btnDraft.PerformClick()
        Dim Points = Function()
                         Dim s As String = "", h As Long = 0, x, y As Double
                         Dim bMore As Boolean = f.CADPattern.First(h)
                         Do While bMore
                             f.CADPattern.GetPoint(h, 0, x, y)
                             s &= x & "," & y & ";"
                             bMore = f.CADPattern.Next(h)
                         Loop
                         Return s
                     End Function
        Dim sBefore As String = Points()
        Dim spin = modControlArrays.seFNeckUpDown.Controls.Cast(Of System.Windows.Forms.Control)().Single(Function(c) Not TypeOf c Is System.Windows.Forms.TextBox)
        For Each sOn In {"OnMouseDown", "OnMouseUp"}
            GetType(System.Windows.Forms.Control).GetMethod(sOn, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(spin, {New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0)})
        Next
        f.btnDraft.PerformClick()
        Assert.Equal(1.0, modStructures.udtSetting.FNeckHeight)
        Assert.NotEqual(sBefore, Points())
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The skirt hem depths shared with the dress programs: a dress skirt's V-Front hem (shape 3) at
    ''' lengths 3 and 4 sets its back and side back depths to the finished length, not the Fish Tail
    ''' hem's (shape 8) depths worked out just before.
    ''' </summary>
    <Fact>
    Public Sub VFrontHemSetsItsBackHemDepthsAfterAFishTailHem()
        StartTests.StartUp()
        modGlobals.giGarmentType = 3
        modGlobals.giComponentFlag = 5
        modStructures.udtSetting.FinLength = 20
        modStructures.udtSetting.KneeDepth = 22
        For Each iLength In {3, 4}
            modStructures.udtStyle.ULength = iLength
            Dim dFront, dBack, dSideFront, dSideBack As Double
            modStructures.udtStyle.HemShape = 8
            modCalcSkirtLengths.GetSkirtFinLength(dFront, dBack, dSideFront, dSideBack)
            modStructures.udtStyle.HemShape = 3
            modCalcSkirtLengths.GetSkirtFinLength(dFront, dBack, dSideFront, dSideBack)
            Assert.Equal(-20.0, dBack)
            Assert.Equal(-20.0, dSideBack)
        Next
        modGlobals.giGarmentType = 0 : modGlobals.giComponentFlag = 0
        StartTests.AssertNoErrors()
    End Sub

End Class
