' Drafts each accessory style onto a fresh CAD control and checks the drawn pieces. Draft sets up
' the style and returns the control, and both tests walk its entities with First and Next. The
' first test checks that every style has a shaped edge in one of four piece colours. The second
' checks that the hat brims' inner edge matches the head measurement.
Imports CalvaNia

''' <summary>
''' The accessories the accessories screen drafts in code, at the sizes the screen loads for each.
''' </summary>
Public Class DraftAccessoriesTests

    Private Shared ReadOnly Styles() As String = {"Bath Wrap", "Neck Pillow", "Thumbed Mitts", "Chapel Mitts", "Oval Veil", "Pointed Veil",
        "Brimmed Hat", "Shaped Hat", "Sun Hat", "Rain Hat", "Winter Hat", "Scalloped Clutch", "Gathered Clutch", "Clam Shell Purse",
        "Reticule", "Hand Warmer", "Garment Bag", "Bottle Carrier"}

    ''' <summary>
    ''' Sets the style before the factory settings and the drawing, so those calls see the chosen
    ''' style.
    ''' </summary>
    Private Shared Function Draft(sStyle As String) As CADEngine.NET.CADControl
        ' A new control for each call keeps entities from an earlier style out of the count.
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtStyleText.UStyle = sStyle
        modEnableGarmentTypes.AccessoriesFactorySettings()
        modPatterns.DrawAccessories()
        Return modGlobals.gActiveCAD
    End Function

    <Fact>
    Public Sub EachAccessoryIsDraftedInItsOwnShape()
        StartTests.StartUp()
        For Each sStyle As String In Styles
            ' A block has only level and upright piece lines; each accessory has a curved or sloped piece edge.
            Dim cad = Draft(sStyle)
            Dim bShaped As Boolean = False
            Dim h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim x0, y0, x1, y1 As Double
                Dim r, g, b As Integer
                cad.GetColorRGB(h, r, g, b)
                cad.GetEntityExtents(h, x0, y0, x1, y1)
                ' Colours are compared through ToArgb of the read RGB values, so the alpha channel
                ' is always taken as opaque.
                If {modLayerConstants.colUFront, modLayerConstants.colUCFront, modLayerConstants.colUSFront, modLayerConstants.colUBack}.Any(Function(c) c.ToArgb() = System.Drawing.Color.FromArgb(r, g, b).ToArgb()) Then
                    ' A kind 1 line counts only when both its width and height exceed 0.001, which
                    ' means it is neither level nor upright.
                    If cad.GetKind(h) = 3 OrElse cad.GetKind(h) = 8 OrElse (cad.GetKind(h) = 1 AndAlso x1 - x0 > 0.001 AndAlso y1 - y0 > 0.001) Then bShaped = True
                End If
                bMore = cad.Next(h)
            Loop
            Assert.True(bShaped, sStyle)
        Next
        ' No error.txt must appear after drafting all of the styles.
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub HatBrimsFitTheHeadSizeOnTheScreen()
        StartTests.StartUp()
        For Each sStyle As String In {"Shaped Hat", "Rain Hat"}
            Dim cad = Draft(sStyle)
            ' Rain Hat is checked against Length and the other hat against Circum.
            Dim dHead As Double = If(sStyle = "Rain Hat", modStructures.udtAccess.Length, modStructures.udtAccess.Circum)
            ' The brim's inner edge is its curve of the smallest radius on the brim layer.
            Dim arcs As New List(Of Double())
            Dim h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim cx, cy, dRadius, dStart, dSpan As Double
                ' The second value is radius times the absolute span, which is taken as the arc's
                ' length.
                If cad.GetLayer(h) = 100 AndAlso cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, dRadius, dStart, dSpan) Then arcs.Add({dRadius, dRadius * Math.Abs(dSpan)})
                bMore = cad.Next(h)
            Loop
            Dim dMin As Double = arcs.Min(Function(a) a(0))
            ' With radii 5, 5.0005 and 8, dMin is 5, so the first two arcs are summed as the inner
            ' edge.
            Dim dInner As Double = arcs.Where(Function(a) a(0) < dMin + 0.001).Sum(Function(a) a(1))
            Dim dOuter As Double = arcs.Where(Function(a) a(0) >= dMin + 0.001).Sum(Function(a) a(1))
            Assert.Equal(dHead, dInner, 3)
            Assert.True(dOuter > dInner, sStyle)
        Next
    End Sub

End Class
