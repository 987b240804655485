' Draws a shirt collar with its band and checks what lands in the CAD view, then draws the gather
' band on its own and checks which layers it uses. Start resets the shared globals that both tests
' rely on: a fresh CAD control and fixed back and front neck lengths.
Imports CADEngine.NET
Imports CalvaNia

''' <summary>
''' A shirt collar with its stand drawn through DrawCollar, and the yoked garments' gather band.
''' </summary>
Public Class DraftStandCollarsTests

    ''' <summary>
    ''' Each test calls this first, so gActiveCAD holds only that test's entities, and a front neck
    ''' length of 4.5 marks the entities drawn along the front neckline.
    ''' </summary>
    Private Shared Function Start() As CADControl
        StartTests.StartUp()
        modGlobals.gActiveCAD = New CADControl()
        modGlobals.gdBNeckLength = 3 : modGlobals.gdFNeckLength = 4.5
        Return modGlobals.gActiveCAD
    End Function

    <Fact>
    Public Sub ShirtCollarAndStandEachTakeTheFrontNeckline()
        Dim cad = Start()
        modStructures.udtStyle.CollarStyle = 2
        modStructures.udtStyle.CollarBand = True
        modPatterns.DrawCollar()
        Dim iFront As Integer = 0
        Dim dMinY As Double = 0
        Dim h As Long = -1, d, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            ' An entity of kind 8 whose length is within 0.01 of the 4.5 front neck length counts
            ' once; the collar and the stand each add one, so the count must be exactly 2.
            If cad.GetKind(h) = 8 AndAlso cad.EntityLength(h, d) AndAlso Math.Abs(d - 4.5) < 0.01 Then iFront += 1
            cad.GetEntityExtents(h, x0, y0, x1, y1)
            ' dMinY starts at 0, so it only drops below 0 when some entity reaches below y = 0.
            dMinY = Math.Min(dMinY, y0)
            bMore = cad.Next(h)
        Loop
        Assert.Equal(2, iFront)
        Assert.True(dMinY < -1)
    End Sub

    <Fact>
    Public Sub NecklineGatherBandIsTheHistoricBand()
        Dim cad = Start()
        modDraftStandCollars.NecklineGatherBand()
        ' LayerCounts maps each layer number to its entity count; the band must use layer 138 and
        ' leave 116 empty.
        Dim counts = SloperTests.LayerCounts(cad)
        Assert.True(counts.ContainsKey(138))
        Assert.False(counts.ContainsKey(116))
    End Sub

End Class
