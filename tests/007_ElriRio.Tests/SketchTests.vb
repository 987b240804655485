Imports ElriRio

''' <summary>
''' Sketch on frmMain places the chosen style's symbols in the sketch views.
''' </summary>
Public Class SketchTests

    Private Shared Function Symbols(cad As CADEngine.NET.CADControl) As List(Of String)
        Dim lst As New List(Of String)
        Dim h As Long = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 14 Then lst.Add(cad.GetSymbolName(h))
            bMore = cad.Next(h)
        Loop
        Return lst
    End Function

    ''' <summary>
    ''' A crop top with a surplice neckline and a ruffled hem, then a skirt with a cut-on train
    ''' and a straight train hem.
    ''' </summary>
    <Fact>
    Public Sub ChosenNecklineHemAndTrainPlaceTheirSymbols()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Crop Top"))
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Surplice"))
        StartTests.Click(StartTests.Opt(f, "HemlineTreatment", "Ruffle"))

        f.btnSketch.PerformClick()

        Assert.Contains("SurpliceExtension", Symbols(f.CADFront))
        Assert.Contains("RuffleCropTop", Symbols(f.CADFront))
        Assert.Contains("RuffleCropTop", Symbols(f.CADBack))

        StartTests.Click(StartTests.Opt(f, "GarmentType", "Skirts"))
        StartTests.Click(StartTests.Opt(f, "TrainStyle", "Cut On"))
        StartTests.Click(StartTests.Opt(f, "TrainHemline", "Straight"))
        f.btnSketch.PerformClick()

        Assert.Contains("TrainStraightLong", Symbols(f.CADBack))
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Godets on the straight knee-length hem of a fitting garment whose back has shoulder
    ''' princess lines: the back view takes the princess godet seams, not the plain godet and its
    ''' hem.
    ''' </summary>
    <Fact>
    Public Sub PrincessBackTakesPrincessGodetSeams()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Fitting"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        StartTests.Click(StartTests.Opt(f, "BDarts", "Shoulder Princess"))
        StartTests.Click(StartTests.Opt(f, "HemlineTreatment", "Godets"))
        StartTests.Click(StartTests.Opt(f, "HemlineSweep", "Straight"))

        f.btnSketch.PerformClick()

        Assert.Contains("PrincessGodetKnee", Symbols(f.CADBack))
        Assert.DoesNotContain("StraightKneeHem", Symbols(f.CADBack))
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
