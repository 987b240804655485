' Draws a notch of one of five shapes (slit, T, V, U or castle) at a distance along the current
' edge, then groups its entities into a new named symbol tagged with piece and size data. Each
' routine follows the same order: it sets layer and colour, finds the mouth point P01 at NtDist
' and a second point NDepth further on from glEHandle0 and gdpP0, and builds the outline from
' those two points. Every new entity is made current and selected straight after it is added. The
' routine then names the symbol by counting existing definitions of that kind, creates it at P01
' and writes XData onto the resulting entity.
Option Strict Off
Option Explicit On
Module modNotchTools
    ' -------- SLOTS AND NOTCHES ---------
    Friend Sub DrawSlitNotch(ByRef NDepth As Double, ByRef NtDist As Double)

        ' Layer and colour are set before any geometry is added, so every entity of the notch is
        ' drawn with them; the colour is the entry for the size layer being edited.
        gActiveCAD.SetLayer(CLng(-1), 4)
        gActiveCAD.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))

        '--- Ntch, Centered vertical ---

        Dim P0 As Point2d
        Dim P01 As Point2d
        ' Both points are measured from the same reference (glEHandle0, gdpP0): P01 is the notch
        ' mouth at NtDist and P0 is NDepth further along.
        LocatePt(glEHandle0, gdpP0, NtDist, P01)
        LocatePt(glEHandle0, gdpP0, NtDist + NDepth, P0)

        ' P0 is passed as both an input and the output, so after this call it holds the point
        ' derived from P01, NDepth and gdRAngle rather than the point found along the edge.
        LinePt(P01, P0, NDepth, gdRAngle, P0)
        AddLineBP(P01, P0)
        Dim lID As Long
        ' Last is read right after each Add so lID refers to the entity just drawn before it is
        ' made current and selected.
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        Dim bOk As Boolean = gActiveCAD.SetSelected(lID, True)
        ' XData slot 5 is set to 1 only on this first line of the notch; later lines of the same
        ' notch leave it unset.
        bOk = gActiveCAD.SetXData(lID, 5, 1)

        '--- Number the pieces ---
        Dim sName As String
        Dim [iS] As Short
        Dim ls As Long
        Dim lSlits As Long
        Dim sNS() As String
        Dim j As Integer
        Dim symidx As Integer

        ' Counts the existing symbol definitions whose names contain "Slit", ignoring case, by
        ' walking the first/next name enumeration once per definition; any name holding that text
        ' counts, wherever it appears.
        ls = gActiveCAD.GetSymbolDefinitionCount()
        ReDim sNS(ls)
        sName = gActiveCAD.GetFirstSymbolDefName()
        For j = 0 To ls - 1
            [iS] = InStr(1, sName, "Slit", CompareMethod.Text)
            If [iS] > 0 Then
                lSlits += 1
            End If
            sName = gActiveCAD.GetNextSymbolDefName()
        Next j
        ' The count becomes the suffix: with "Slit0" and "Slit1" already defined, lSlits is 2 and
        ' the new symbol is "Slit2"; with none it is "Slit0".
        sName = "Slit" & lSlits
        ' The symbol's base point is the notch mouth P01, and its definition is flagged not to
        ' explode; the notch entities are left selected before this call.
        bOk = gActiveCAD.SymbolCreate(sName, P01.X, P01.Y)
        gActiveCAD.SetDoNotExplodeDef(sName, True)
        gActiveCAD.RedrawTool()
        gActiveCAD.Last(lID)

        gActiveCAD.SetCurrentEntity(lID)

        ' Digits are joined as text, not added: piece 3 on size layer 2 gives "13" & "52" = 1352;
        ' piece 0 on layer 0 gives 1050.
        symidx = CInt(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
        bOk = gActiveCAD.SetXData(lID, 0, symidx)
        ' Slot 4 holds the size layer offset by 50, e.g. 52 for layer 2, the same value as the
        ' right-hand digits of symidx.
        bOk = gActiveCAD.SetXData(lID, 4, 50 + giEditSizeLayer)
        bOk = gActiveCAD.SetSelected(lID, True)

    End Sub

    Friend Sub DrawTNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        gActiveCAD.SetLayer(CLng(-1), 4)
        gActiveCAD.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))

        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P01 As Point2d

        '--- Ntch, Centered vertical ---

        LocatePt(glEHandle0, gdpP0, NtDist, P01)

        Dim P0 As Point2d
        LocatePt(glEHandle0, gdpP0, NtDist + NDepth, P0)

        LinePt(P01, P0, NDepth, gdRAngle, P0)
        AddLineBP(P01, P0)
        Dim lID As Long
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        Dim bOk As Boolean = gActiveCAD.SetSelected(lID, True)
        bOk = gActiveCAD.SetXData(lID, 5, 1)

        ' Builds the T crossbar at the depth point: P2 is NWidth/2 from P0 and P1 is then NWidth
        ' back from P2 past P0, so with NWidth 0.5 the bar runs 0.25 each side of P0.
        LinePt(P0, P01, NDepth, gdRAngle, P1)
        Locate(P0, P1, NWidth / 2, P2)
        Locate(P2, P0, NWidth, P1)
        AddLineBP(P1, P2)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)

        '--- Number the pieces ---
        Dim sName As String
        Dim [iS] As Short
        Dim ls As Long
        Dim lTNotches As Long
        Dim sNS() As String
        Dim j As Integer
        Dim symidx As Integer

        ls = gActiveCAD.GetSymbolDefinitionCount()
        ReDim sNS(ls)
        sName = gActiveCAD.GetFirstSymbolDefName()
        For j = 0 To ls - 1
            ' Same count-and-suffix naming as the slit, using "TNotch" as the text searched for.
            [iS] = InStr(1, sName, "TNotch", CompareMethod.Text)
            If [iS] > 0 Then
                lTNotches += 1
            End If
            sName = gActiveCAD.GetNextSymbolDefName()
        Next j
        sName = "TNotch" & lTNotches
        bOk = gActiveCAD.SymbolCreate(sName, P01.X, P01.Y)
        gActiveCAD.SetDoNotExplodeDef(sName, True)
        gActiveCAD.RedrawTool()
        gActiveCAD.Last(lID)

        gActiveCAD.SetCurrentEntity(lID)

        symidx = CInt(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
        bOk = gActiveCAD.SetXData(lID, 0, symidx)
        bOk = gActiveCAD.SetXData(lID, 4, 50 + giEditSizeLayer)
        bOk = gActiveCAD.SetSelected(lID, True)

    End Sub

    Friend Sub DrawVNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        gActiveCAD.SetLayer(CLng(-1), 4)
        gActiveCAD.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))

        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P01 As Point2d

        '--- Ntch, Centered vertical ---

        LocatePt(glEHandle0, gdpP0, NtDist, P01)

        Dim P0 As Point2d
        LocatePt(glEHandle0, gdpP0, NtDist + NDepth, P0)

        ' P2 and P1 are taken along the P01-to-P0 direction before LinePt overwrites P0, so they
        ' straddle P01 by NWidth/2 each side; computing them after LinePt would place them off
        ' that line.
        Locate(P01, P0, NWidth / 2, P2)
        Locate(P2, P01, NWidth, P1)

        LinePt(P01, P0, NDepth, gdRAngle, P0)
        ' The two sides of the V run from each mouth point to the single apex P0; only the first
        ' side gets the slot 5 tag.
        AddLineBP(P2, P0)
        Dim lID As Long
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        Dim bOk As Boolean = gActiveCAD.SetSelected(lID, True)
        bOk = gActiveCAD.SetXData(lID, 5, 1)

        AddLineBP(P1, P0)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)

        '--- Number the pieces ---
        Dim sName As String
        Dim [iS] As Short
        Dim ls As Long
        Dim lVNotches As Long
        Dim sNS() As String
        Dim j As Integer
        Dim symidx As Integer

        ls = gActiveCAD.GetSymbolDefinitionCount()
        ReDim sNS(ls)
        sName = gActiveCAD.GetFirstSymbolDefName()
        For j = 0 To ls - 1
            ' Same naming scheme with "VNotch" as the search text.
            [iS] = InStr(1, sName, "VNotch", CompareMethod.Text)
            If [iS] > 0 Then
                lVNotches += 1
            End If
            sName = gActiveCAD.GetNextSymbolDefName()
        Next j
        sName = "VNotch" & lVNotches
        bOk = gActiveCAD.SymbolCreate(sName, P01.X, P01.Y)
        gActiveCAD.SetDoNotExplodeDef(sName, True)
        gActiveCAD.RedrawTool()
        gActiveCAD.Last(lID)

        gActiveCAD.SetCurrentEntity(lID)

        symidx = CInt(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
        bOk = gActiveCAD.SetXData(lID, 0, symidx)
        bOk = gActiveCAD.SetXData(lID, 4, 50 + giEditSizeLayer)
        bOk = gActiveCAD.SetSelected(lID, True)

    End Sub

    Friend Sub DrawUNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        gActiveCAD.SetLayer(CLng(-1), 4)
        gActiveCAD.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))

        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P3 As Point2d
        Dim P4 As Point2d
        Dim P01 As Point2d

        '--- Ntch, Centered vertical ---

        LocatePt(glEHandle0, gdpP0, NtDist, P01)

        Dim P0 As Point2d
        LocatePt(glEHandle0, gdpP0, NtDist + NDepth, P0)

        ' As in the V notch, P3 and P4 are fixed across the mouth before P0 is recomputed, giving
        ' a mouth NWidth wide centred on P01.
        Locate(P01, P0, NWidth / 2, P3)
        Locate(P3, P01, NWidth, P4)

        LinePt(P01, P0, NDepth, gdRAngle, P0)
        Dim lID As Long
        Dim bOk As Boolean
        Dim iNType As Integer
        Dim P00 As Point2d
        ' P00 lies NDepth + 0.1 from P01 toward the depth point, i.e. 0.1 beyond it; with NDepth
        ' 0.25 it sits at 0.35, and it becomes the middle point of the rounded bottom.
        Locate(P01, P0, NDepth + 0.1, P00)
        LinePt(P0, P01, NDepth, gdRAngle, P1)
        Locate(P0, P1, NWidth / 2, P2)
        Locate(P2, P0, NWidth, P1)
        ' The sides join each mouth point (P4, P3) to the matching bottom corner (P1, P2); the
        ' bottom corners are built the same way as the T crossbar.
        AddLineBP(P1, P4)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)
        iNType = 1
        bOk = gActiveCAD.SetXData(lID, 5, iNType)

        AddLineBP(P2, P3)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)
        ' The bottom is an arc from P1 through P00 to P2, so it bulges 0.1 past the straight line
        ' between the corners.
        AddArcBP(P1, P00, P2)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)


        '--- Number the pieces ---
        Dim sName As String
        Dim [iS] As Integer
        Dim ls As Long
        Dim lUNotches As Long
        Dim sNS() As String
        Dim j As Integer
        Dim symidx As Integer

        ls = gActiveCAD.GetSymbolDefinitionCount()
        ReDim sNS(ls)
        sName = gActiveCAD.GetFirstSymbolDefName()
        For j = 0 To ls - 1
            ' Same naming scheme with "UNotch" as the search text.
            [iS] = InStr(1, sName, "UNotch", CompareMethod.Text)
            If [iS] > 0 Then
                lUNotches += 1
            End If
            sName = gActiveCAD.GetNextSymbolDefName()
        Next j
        sName = "UNotch" & lUNotches
        bOk = gActiveCAD.SymbolCreate(sName, P01.X, P01.Y)
        gActiveCAD.SetDoNotExplodeDef(sName, True)
        gActiveCAD.RedrawTool()
        gActiveCAD.Last(lID)

        gActiveCAD.SetCurrentEntity(lID)

        symidx = CInt(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
        bOk = gActiveCAD.SetXData(lID, 0, symidx)
        bOk = gActiveCAD.SetXData(lID, 4, 50 + giEditSizeLayer)
        bOk = gActiveCAD.SetSelected(lID, True)

    End Sub
    ''' <summary>
    ''' Same geometry as the U notch but with a flat bottom; these parameters are passed by value,
    ''' unlike the other routines.
    ''' </summary>
    Friend Sub DrawCastleNotch(ByVal NDepth As Double, ByVal NWidth As Double, ByVal NtDist As Double)

        gActiveCAD.SetLayer(CLng(-1), 4)
        gActiveCAD.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))

        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P3 As Point2d
        Dim P4 As Point2d
        Dim P01 As Point2d

        '--- Ntch, Centered vertical ---

        LocatePt(glEHandle0, gdpP0, NtDist, P01)

        Dim P0 As Point2d
        LocatePt(glEHandle0, gdpP0, NtDist + NDepth, P0)

        Locate(P01, P0, NWidth / 2, P3)
        Locate(P3, P01, NWidth, P4)

        LinePt(P01, P0, NDepth, gdRAngle, P0)
        LinePt(P0, P01, NDepth, gdRAngle, P1)
        Locate(P0, P1, NWidth / 2, P2)
        Locate(P2, P0, NWidth, P1)
        AddLineBP(P1, P4)
        Dim lID As Long
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        Dim bOk As Boolean = gActiveCAD.SetSelected(lID, True)
        Dim iNType As Integer = 1
        bOk = gActiveCAD.SetXData(lID, 5, iNType)

        AddLineBP(P2, P3)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)
        ' A straight line P1-P2 closes the bottom, giving a square-cornered notch in place of the
        ' U notch's arc.
        AddLineBP(P1, P2)
        gActiveCAD.Last(lID)
        gActiveCAD.SetCurrentEntity(lID)
        bOk = gActiveCAD.SetSelected(lID, True)


        '--- Number the pieces ---
        Dim sName As String
        Dim lCastleNotches As Integer
        Dim [iS] As Integer
        Dim ls As Integer
        Dim sNS() As String
        Dim j As Integer
        Dim symidx As Integer

        ls = gActiveCAD.GetSymbolDefinitionCount()
        ReDim sNS(ls)
        sName = gActiveCAD.GetFirstSymbolDefName()
        For j = 0 To ls - 1
            ' Same naming scheme with "Castle" as the search text.
            [iS] = InStr(1, sName, "Castle", CompareMethod.Text)
            If [iS] > 0 Then
                lCastleNotches += 1
            End If
            sName = gActiveCAD.GetNextSymbolDefName()
        Next j
        sName = "Castle" & lCastleNotches
        bOk = gActiveCAD.SymbolCreate(sName, P01.X, P01.Y)
        gActiveCAD.SetDoNotExplodeDef(sName, True)
        gActiveCAD.RedrawTool()
        gActiveCAD.Last(lID)

        gActiveCAD.SetCurrentEntity(lID)

        symidx = CInt(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
        bOk = gActiveCAD.SetXData(lID, 0, symidx)
        bOk = gActiveCAD.SetXData(lID, 4, 50 + giEditSizeLayer)
        bOk = gActiveCAD.SetSelected(lID, True)

        ' A second redraw follows the XData writes on the symbol.
        gActiveCAD.RedrawTool()

    End Sub

End Module
