Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Sheath pieces drafted from the sample chart: the Belted sheath's diamond belt and the yoked
''' sheath back.
''' </summary>
Public Class SheathDraftTests

    ''' <summary>Opens the sample chart on sheaths, with no seam allowance, on a fresh CAD view.</summary>
    Private Shared Sub OpenSheaths()
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSheaths
        modStartUp.ChangeGarmentType()
        modStructures.udtSetting.SeamAll = 0
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
    End Sub

    <Fact>
    Public Sub DiamondBeltEdgesAreShortCurves()
        OpenSheaths()
        ' The Belted style drafts its front, then the belt on the chest that front took.
        modSheathsPleated.SheathBeltedFront()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modSheathsPleated.DiamondBelt()
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, iArcs As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim cx, cy, r, a0, span As Double
            If cad.GetLayer(h) = 143 AndAlso cad.GetArcData(h, cx, cy, r, a0, span) Then
                iArcs += 1
                ' Each belt edge bows gently from centre front to the side, far from a circle.
                Assert.InRange(Math.Abs(span), 0, Math.PI / 2)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(2, iArcs)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub YokedBackKeepsItsYokeBelowTheArmholeOnAFirstDraft()
        OpenSheaths()
        ' A first draft: no earlier back has left an arm depth in the module.
        GetType(modSheathYoked).GetField("BArmDepth", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New modStructures.Point2d())
        ' A yoke asked for far down the back, below the armhole depth (two thirds of Cf).
        modStructures.udtSetting.BYokeDepth = modStructures.udtMeas.Cb
        Dim dDepth As Double = modStructures.udtMeas.Cf / 3 * 2
        modSheathYoked.SheathYokedBack()
        ' The yoke seam runs level from the armhole to centre back, just above the armhole depth,
        ' on the back as it was moved aside.
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, dYoke As Double = Double.NaN
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
            If cad.GetLayer(h) = 104 AndAlso cad.GetKind(h) = 1 AndAlso Math.Abs(y1 - y0) < 0.001 AndAlso Math.Abs(x1 + modGlobals.gdBodyWidth - modGlobals.gdSloperXOffset) < 0.001 Then dYoke = y1 - modGlobals.gdSloperYOffset
            bMore = cad.Next(h)
        Loop
        Assert.Equal(dDepth + 0.25, dYoke, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' The halter sheath's armscye princess front with 0 torso darts: its princess waist takes no
    ''' intake, and every point drawn is finite.
    ''' </summary>
    <Fact>
    Public Sub HalterArmscyePrincessFrontDraftsWithNoTorsoDarts()
        OpenSheaths()
        modStructures.udtStyle.NumFTorsoDarts = 0
        modSheathHalters.HalterSheathArmscyePrincessFront()
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, n As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                n += 1
                Assert.True({x0, y0, x1, y1}.All(Function(d) Not Double.IsNaN(d) AndAlso Not Double.IsInfinity(d)))
            End If
            bMore = cad.Next(h)
        Loop
        Assert.True(n > 10)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' A hem sweep other than 1, 2 or 3 (a new style's 0) draws the cross panel side front and the
    ''' vented side back flared, and moves them where the flared sweep does, not by their label
    ''' positions.
    ''' </summary>
    <Fact>
    Public Sub ScrubsAnotherSweepSeparatesPiecesAsTheFlaredOne()
        OpenSheaths()
        Dim sFlared As String = "", sOther As String = ""
        For Each iSweep As Integer In {2, 0}
            modStructures.udtStyle.HemlineSweep = iSweep
            modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
            modSheathScrubs.SheathCrossPanelFront()
            modSheathScrubs.SheathVentBack()
            Dim cad = modGlobals.gActiveCAD
            Dim s As String = modGlobals.gdSideBackXOffset & ";" & modGlobals.gdBackXOffset
            For Each iLayer As Integer In {102, 105}
                Dim h As Long = -1, dX As Double = Double.MaxValue, dY As Double = Double.MaxValue
                Dim bMore As Boolean = cad.First(h)
                Do While bMore
                    Dim x0, y0, x1, y1 As Double
                    If cad.GetLayer(h) = iLayer AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dX = Math.Min(dX, x0) : dY = Math.Min(dY, y0)
                    bMore = cad.Next(h)
                Loop
                s &= ";" & dX.ToString("0.00") & "," & dY.ToString("0.00")
            Next
            If iSweep = 2 Then sFlared = s Else sOther = s
        Next
        Assert.Equal(sFlared, sOther)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
