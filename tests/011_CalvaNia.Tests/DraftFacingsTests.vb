Imports CalvaNia

''' <summary>
''' Facings drafted on the sheath's own armhole and neckline: the sleeveless sheath's armhole
''' facings, the combination facing's armhole part and the neckline binding.
''' </summary>
Public Class DraftFacingsTests

    ''' <summary>Counts the arcs and the level lines longer than 0.5 on a layer.</summary>
    Private Shared Sub Count(iLayer As Integer, ByRef iArcs As Integer, ByRef iLevel As Integer)
        Dim cad = modGlobals.gActiveCAD
        iArcs = 0 : iLevel = 0
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 8 Then iArcs += 1
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 1 AndAlso Math.Abs(y1 - y0) < 0.001 AndAlso Math.Abs(x1 - x0) > 0.5 Then iLevel += 1
            bMore = cad.Next(h)
        Loop
    End Sub

    <Fact>
    Public Sub SleevelessSheathDraftsArmholeFacingsOnItsArmholeShape()
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSheaths
        modStartUp.ChangeGarmentType()
        modGlobals.gbComboFacing = False
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtStyle.SleeveStyle = 1
        modStructures.udtStyle.FDarts = 1
        Dim iArcs, iLevel As Integer
        ' Sleeve style 1 draws the front and back armhole facings in place of a sleeve: curved
        ' along the sheath armhole, and for the square armhole turning level to the side seam.
        For Each iArmhole In {1, 10}
            modStructures.udtStyle.ArmholeType = iArmhole
            modPatterns.DrawSleeve()
            Count(119, iArcs, iLevel)
            Assert.True(iArcs >= If(iArmhole = 1, 3, 1))
            Assert.Equal(iArmhole = 10, iLevel > 0)
            Count(120, iArcs, iLevel)
            Assert.True(iArcs >= 1)
        Next

        ' The combination facing: the neckline facing's outside edge runs round the armhole, down
        ' the side seam and across to the centre front corner.
        modGlobals.gbComboFacing = True
        modStructures.udtStyle.ArmholeType = 1
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modNecklineFacings.SheathNecklineFacings()
        modGlobals.gbComboFacing = False
        Count(129, iArcs, iLevel)
        Assert.True(iArcs >= 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub NecklineBindingIsAsLongAsTheNecklineAndItsTies()
        StartTests.StartUp()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modGlobals.gdFNeckLength = 4 : modGlobals.gdBNeckLength = 3
        modStructures.udtSetting.SeamAll = 0
        modDraftFacings.BindingFacingWithTies()
        Dim h As Long = -1, dTop As Double = 0
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            modGlobals.gActiveCAD.GetEntityExtents(h, x0, y0, x1, y1)
            dTop = Math.Max(dTop, y1)
            bMore = modGlobals.gActiveCAD.Next(h)
        Loop
        ' The whole neckline, (4 + 3) * 2, and a tie of 20 at each end.
        Assert.Equal(54, dTop, 3)
    End Sub

End Class
