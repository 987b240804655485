Imports CalvaNia

''' <summary>
''' The back shoulder line under a Curved Vee back neck (5): only the I-shaped and Oval (40) back necks
''' leave it out, so the back's outline (and its seam allowance) runs over the shoulder.
''' </summary>
Public Class BackShoulderTests

    <Fact>
    Public Sub CurvedVeeBackNeckKeepsItsShoulderLine()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modStructures.udtStyle.BNeckline = 5
        modStructures.udtStyle.BDarts = 0
        modStructures.udtStyle.ShoulderPlacket = False
        modGlobals.gdFShLth = 4
        Dim dpNeck, dpShoulder As modStructures.Point2d
        dpNeck.X = -16 : dpNeck.Y = 17
        dpShoulder.X = -12 : dpShoulder.Y = 15.5
        modDrawShoulderlines.DrawBackShoulderLine(dpNeck, dpShoulder)
        Dim h As Long = -1, x As Double, y As Double
        Assert.True(modGlobals.gActiveCAD.First(h), "shoulder line")
        Assert.True(modGlobals.gActiveCAD.GetPoint(h, 0, x, y))
        Assert.Equal(-16, x, 3)
    End Sub

End Class
