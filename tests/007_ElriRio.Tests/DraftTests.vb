Imports ElriRio

''' <summary>
''' J2: Draft on frmMain drafts the bodice centre front and back from the measurements.
''' </summary>
Public Class DraftTests

    <Fact>
    Public Sub DraftDrawsNecklineAndCentreLines()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        With modStructures.udtMeas
            .ChestCir = 36 : .WaistCir = 28 : .HipCir = 38 : .NeckCir = 14
            .Cf = 14 : .Cb = 16 : .FWidth = 14 : .BWidth = 14.5 : .Height = 64
        End With
        With modStructures.udtSetting
            .NeckWidth = 0.25 : .FinLength = 24 : .SeamAll = 0.5 : .HemWidth = 1
        End With
        modStructures.udtStyle.FNeckline = 1
        modStructures.udtStyle.BNeckline = 1

        f.btnDraft.PerformClick()

        ' shoulder length from the front width and neck: (14 - 14 / pi) / 2 - 5/8
        Assert.Equal(4.15, modStructures.udtMeas.ShLth)
        ' the front neck point lies on the shoulder line, the width of the neck away from it
        Assert.NotEqual(0.0, modGlobals.gdpFNeckPt.X)
        Dim h As Long = 0, n As Integer = 0
        Dim bMore As Boolean = f.CADPattern.First(h)
        Do While bMore
            n += 1
            bMore = f.CADPattern.Next(h)
        Loop
        Assert.True(n > 0)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
