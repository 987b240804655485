Imports CyriLia

''' <summary>
''' The accessories the accessories screen drafts in this module, at the sizes the screen loads.
''' </summary>
Public Class DraftAccessoriesTests

    <Fact>
    Public Sub WrapPillowAndRainHatAreDraftedToTheirSizes()
        StartTests.StartUp()
        For Each sStyle As String In {"Bath Wrap", "Neck Pillow", "Rain Hat"}
            Dim cad As New CADEngine.NET.CADControl()
            modGlobals.gActiveCAD = cad
            modStructures.udtStyleText.UStyle = sStyle
            modEnableGarmentTypes.AccessoriesFactorySettings()
            modPatterns.DrawAccessories()
            ' A block has no curved edge; each of these has, and the rain hat's brim takes the
            ' head size (Length) along its inner, shortest-radius curve.
            Dim arcs As New List(Of Double())
            Dim h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim cx, cy, dRadius, dStart, dSpan As Double
                If cad.GetLayer(h) = 100 AndAlso cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, dRadius, dStart, dSpan) Then arcs.Add({dRadius, dRadius * Math.Abs(dSpan)})
                bMore = cad.Next(h)
            Loop
            Assert.NotEmpty(arcs)
            If sStyle = "Rain Hat" Then
                Dim dMin As Double = arcs.Min(Function(a) a(0))
                Assert.Equal(modStructures.udtAccess.Length, arcs.Where(Function(a) a(0) < dMin + 0.001).Sum(Function(a) a(1)), 3)
            End If
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
