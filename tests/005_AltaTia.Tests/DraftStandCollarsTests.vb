Imports CADEngine.NET
Imports AltaTia

''' <summary>
''' The fitted hood drawn through DrawCollar keeps the front neckline's length on its neck edge
''' and marks its casing.
''' </summary>
Public Class DraftStandCollarsTests

    <Fact>
    Public Sub FittedHoodNeckEdgeFollowsTheNecklineAndMarksTheCasing()
        StartTests.StartUp()
        Dim cad As New CADControl()
        modGlobals.gActiveCAD = cad
        modGlobals.gdBNeckLength = 3 : modGlobals.gdFNeckLength = 4.5
        modStructures.udtStyle.CollarStyle = E_ECOLLAR.COLLARFITTEDHOOD
        modPatterns.DrawCollar()
        Dim kinds As New List(Of Integer), lengths As New List(Of Double)
        Dim h As Long = -1, d As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            kinds.Add(cad.GetKind(h))
            If cad.GetKind(h) = 8 AndAlso cad.EntityLength(h, d) Then lengths.Add(Math.Round(d, 2))
            bMore = cad.Next(h)
        Loop
        Assert.Equal(4.5, lengths(0))
        Assert.Contains(3, kinds)
    End Sub

End Class
