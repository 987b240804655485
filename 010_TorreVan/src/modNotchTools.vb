' Draws notch marks on a pattern piece in the active CAD drawing and turns each notch into a named
' symbol. Every Draw...Notch routine runs the same sequence. It sets layer 4 and colNotches, then
' locates points with LocatePt from glEHandle0, gdpP0 and NtDist. It adds lines (and, for the U
' shape, an arc), making each new entity current and selected, and tags the first line with
' XIndex1. Finally it creates a symbol named after the notch kind plus a count and tags that
' symbol with XIndex0. Text compare mode also makes the InStr name searches below ignore case.
Option Compare Text

Imports System.Drawing
Imports CadEngineCOM

Module modNotchTools

    ''' <summary>
    ''' Colour given to every line and arc the notch routines draw; each routine reads it at its
    ''' start, so a change applies to the next notch drawn.
    ''' </summary>
    Friend colNotches As Color = Color.Black
    Friend colSymbols As Color = Color.Black
    Friend colDrillHole As Color = Color.Black

    ''' <summary>
    ''' Draws one straight cut of length NDepth and wraps it in a "Slit" symbol. The ByRef arguments
    ''' are only read, so the caller's variables are not changed.
    ''' </summary>
    Friend Sub DrawSlitNotch(ByRef NDepth As Double, ByRef NtDist As Double)

        Try

            Dim pt1 As Point2d
            Dim pt2 As Point2d
            Dim Name As String
            Dim Okay As Boolean
            Dim hEntity As Long
            Dim a As Integer
            Dim count As Long
            Dim li As Integer
            Dim MaxLen As Integer

            ' Set before any geometry is added, so they apply to all of this notch's entities.
            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colNotches)

            LocatePt(glEHandle0, gdpP0, NtDist, pt1)
            LocatePt(glEHandle0, gdpP0, NtDist + NDepth, pt2)
            ' pt2 is both an input and the output here, so the point found at NtDist + NDepth only
            ' feeds LinePt together with gdRAngle and is then replaced by its result.
            LinePt(pt1, pt2, NDepth, gdRAngle, pt2)
            AddLineBP(pt1, pt2)

            ' Last must follow the Add call directly so that hEntity is the line just drawn; every
            ' entity of a notch is made current and selected this way before SymbolCreate runs.
            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            ' a is reused: first as the XData value 1 stored under XIndex1 on this line, then as
            ' the loop counter below.
            a = 1
            Okay = gActiveCAD.SetXData(hEntity, XIndex1, a)

            'get count of symbol definitions
            count = gActiveCAD.GetSymbolDefinitionCount()
            Name = gActiveCAD.GetFirstSymbolDefName()

            MaxLen = 0

            ' Counts definitions whose name contains "Slit" anywhere, in any case; with a count of
            ' 0 the body never runs and MaxLen stays 0.
            For a = 0 To count - 1

                li = InStr(1, Name, "Slit")
                If li > 0 Then MaxLen = MaxLen + 1

                Name = gActiveCAD.GetNextSymbolDefName()

            Next a


            ' With definitions Slit0 and Slit1 present, MaxLen is 2 and the name becomes "Slit2";
            ' with none it is "Slit0".
            Name = "Slit" & MaxLen

            ' The base point is pt1, the point located at NtDist, so the symbol sits where the
            ' notch was placed on the edge.
            Okay = gActiveCAD.SymbolCreate(Name, pt1.X, pt1.Y)
            gActiveCAD.SetDoNotExplodeDef(Name, True)
            gActiveCAD.RedrawTool()

            ' Last now returns the symbol just created, which receives the piece tag.
            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            ' + binds tighter than &, so this is (giEditPieceNum + 10) joined to "43" and
            ' converted back to Long: piece 3 gives "13" & "43", i.e. 1343.
            Dim appName As Long = giEditPieceNum + 10 & 43
            Okay = gActiveCAD.SetXData(hEntity, XIndex0, appName)
            Okay = gActiveCAD.SetSelected(hEntity, True)

        Catch ex As Exception

            ' Errors go to GeneralError with this method's name and are not rethrown, so entities
            ' added before a failure stay in the drawing.
            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a stem line from pt3 and a second line derived from the stem's far end and NWidth,
    ''' then makes a "TNotch" symbol based at pt3.
    ''' </summary>
    Friend Sub DrawTNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        Try

            Dim pt1 As Point2d
            Dim pt2 As Point2d
            Dim pt3 As Point2d
            Dim pt4 As Point2d
            Dim Name As String
            Dim Okay As Boolean
            Dim hEntity As Long
            Dim a As Integer
            Dim count As Long
            Dim li As Integer
            Dim MaxLen As Integer

            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colNotches)

            LocatePt(glEHandle0, gdpP0, NtDist, pt3)
            LocatePt(glEHandle0, gdpP0, NtDist + NDepth, pt4)
            LinePt(pt3, pt4, NDepth, gdRAngle, pt4)
            AddLineBP(pt3, pt4)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            a = 1
            Okay = gActiveCAD.SetXData(hEntity, XIndex1, a)

            ' pt1 first receives a LinePt result that only guides where pt2 goes, and the second
            ' Locate then overwrites it, so these three calls must stay in this order.
            LinePt(pt4, pt3, NDepth, gdRAngle, pt1)
            Locate(pt4, pt1, NWidth / 2, pt2)
            Locate(pt2, pt4, NWidth, pt1)
            ' Only the stem carries the XIndex1 tag; this second line is selected but not tagged.
            AddLineBP(pt1, pt2)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)


            'get count of symbol definitions
            count = gActiveCAD.GetSymbolDefinitionCount()
            Name = gActiveCAD.GetFirstSymbolDefName()

            MaxLen = 0

            For a = 0 To count - 1

                li = InStr(1, Name, "TNotch")
                If li > 0 Then MaxLen = MaxLen + 1

                Name = gActiveCAD.GetNextSymbolDefName()

            Next a


            Name = "TNotch" & MaxLen

            Okay = gActiveCAD.SymbolCreate(Name, pt3.X, pt3.Y)
            gActiveCAD.SetDoNotExplodeDef(Name, True)
            gActiveCAD.RedrawTool()

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Dim appName As Long = giEditPieceNum + 10 & 43
            Okay = gActiveCAD.SetXData(hEntity, XIndex0, appName)
            Okay = gActiveCAD.SetSelected(hEntity, True)

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws two lines from points derived either side of pt2 to a shared end point pt3, then makes
    ''' a "VNotch" symbol based at pt2.
    ''' </summary>
    Friend Sub DrawVNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        Try

            Dim pt0 As Point2d
            Dim pt1 As Point2d
            Dim pt2 As Point2d
            Dim pt3 As Point2d
            Dim Name As String
            Dim Okay As Boolean
            Dim hEntity As Long
            Dim a As Integer
            Dim count As Long
            Dim li As Integer
            Dim MaxLen As Integer

            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colNotches)

            LocatePt(glEHandle0, gdpP0, NtDist, pt2)
            LocatePt(glEHandle0, gdpP0, NtDist + NDepth, pt3)

            Locate(pt2, pt3, NWidth / 2, pt1)
            Locate(pt1, pt2, NWidth, pt0)

            ' pt3 is overwritten only after pt1 and pt0 were located from its earlier value, so
            ' this call must stay after the two Locate calls.
            LinePt(pt2, pt3, NDepth, gdRAngle, pt3)
            AddLineBP(pt1, pt3)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            a = 1
            Okay = gActiveCAD.SetXData(hEntity, XIndex1, a)

            ' The second sloped line gets no XIndex1 tag; only the first line of the notch carries
            ' it.
            AddLineBP(pt0, pt3)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)


            'get count of symbol definitions
            count = gActiveCAD.GetSymbolDefinitionCount()
            Name = gActiveCAD.GetFirstSymbolDefName()

            MaxLen = 0

            For a = 0 To count - 1

                li = InStr(1, Name, "VNotch")
                If li > 0 Then MaxLen = MaxLen + 1

                Name = gActiveCAD.GetNextSymbolDefName()

            Next a


            Name = "VNotch" & MaxLen

            Okay = gActiveCAD.SymbolCreate(Name, pt2.X, pt2.Y)
            gActiveCAD.SetDoNotExplodeDef(Name, True)
            gActiveCAD.RedrawTool()

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)

            Dim appName As Long = giEditPieceNum + 10 & 43
            Okay = gActiveCAD.SetXData(hEntity, XIndex0, appName)
            Okay = gActiveCAD.SetSelected(hEntity, True)

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws two lines and an arc joining them, then makes a "UNotch" symbol based at pt4.
    ''' </summary>
    Friend Sub DrawUNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double)

        Try

            Dim pt0 As Point2d
            Dim pt1 As Point2d
            Dim pt2 As Point2d
            Dim pt3 As Point2d
            Dim pt4 As Point2d
            Dim pt5 As Point2d
            Dim pt6 As Point2d

            Dim Name As String
            Dim Okay As Boolean
            Dim hEntity As Long
            Dim a As Integer
            Dim count As Long
            Dim li As Integer
            Dim MaxLen As Integer

            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colNotches)

            LocatePt(glEHandle0, gdpP0, NtDist, pt4)
            LocatePt(glEHandle0, gdpP0, NtDist + NDepth, pt5)

            Locate(pt4, pt5, NWidth / 2, pt2)
            Locate(pt2, pt4, NWidth, pt3)

            LinePt(pt4, pt5, NDepth, gdRAngle, pt5)
            ' pt0 lies NDepth + 0.1 from pt4 toward pt5 and is passed as the middle point of the
            ' arc joining pt1 and pt6.
            Locate(pt4, pt5, NDepth + 0.1, pt0)
            ' pt1 first serves only as a direction for placing pt6, then the next Locate
            ' overwrites it.
            LinePt(pt5, pt4, NDepth, gdRAngle, pt1)
            Locate(pt5, pt1, NWidth / 2, pt6)
            Locate(pt6, pt5, NWidth, pt1)
            AddLineBP(pt1, pt3)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            a = 1
            Okay = gActiveCAD.SetXData(hEntity, XIndex1, a)

            AddLineBP(pt6, pt2)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            ' The arc is selected with the two lines so all three are in place before
            ' SymbolCreate.
            AddArcBP(pt1, pt0, pt6)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            'get count of symbol definitions
            count = gActiveCAD.GetSymbolDefinitionCount()
            Name = gActiveCAD.GetFirstSymbolDefName()

            MaxLen = 0

            For a = 0 To count - 1

                li = InStr(1, Name, "UNotch")
                If li > 0 Then MaxLen = MaxLen + 1

                Name = gActiveCAD.GetNextSymbolDefName()

            Next a


            Name = "UNotch" & MaxLen

            Okay = gActiveCAD.SymbolCreate(Name, pt4.X, pt4.Y)
            gActiveCAD.SetDoNotExplodeDef(Name, True)
            gActiveCAD.RedrawTool()

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)

            Dim appName As Long = giEditPieceNum + 10 & 43
            Okay = gActiveCAD.SetXData(hEntity, XIndex0, appName)
            Okay = gActiveCAD.SetSelected(hEntity, True)

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws three lines (pt1–pt4, pt2–pt3 and pt1–pt2) and makes a "Castle" symbol based at pt5;
    ''' its arguments are passed ByVal, unlike the other notch routines.
    ''' </summary>
    Friend Sub DrawCastleNotch(ByVal NDepth As Double, ByVal NWidth As Double, ByVal NtDist As Double)

        Try

            Dim pt1 As Point2d
            Dim pt2 As Point2d
            Dim pt3 As Point2d
            Dim pt4 As Point2d
            Dim pt5 As Point2d
            Dim pt6 As Point2d

            Dim Name As String
            Dim Okay As Boolean
            Dim hEntity As Long
            Dim a As Integer
            Dim count As Long
            Dim li As Integer
            Dim MaxLen As Integer

            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colNotches)

            LocatePt(glEHandle0, gdpP0, NtDist, pt5)
            LocatePt(glEHandle0, gdpP0, NtDist + NDepth, pt6)

            Locate(pt5, pt6, NWidth / 2, pt3)
            Locate(pt3, pt5, NWidth, pt4)

            LinePt(pt5, pt6, NDepth, gdRAngle, pt6)
            LinePt(pt6, pt5, NDepth, gdRAngle, pt1)
            Locate(pt6, pt1, NWidth / 2, pt2)
            Locate(pt2, pt6, NWidth, pt1)
            ' Only this first line gets the XIndex1 tag.
            AddLineBP(pt1, pt4)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            a = 1
            Okay = gActiveCAD.SetXData(hEntity, XIndex1, a)

            AddLineBP(pt2, pt3)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            AddLineBP(pt1, pt2)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Okay = gActiveCAD.SetSelected(hEntity, True)


            'get count of symbol definitions
            count = gActiveCAD.GetSymbolDefinitionCount()
            Name = gActiveCAD.GetFirstSymbolDefName()

            MaxLen = 0

            For a = 0 To count - 1

                li = InStr(1, Name, "Castle")
                If li > 0 Then MaxLen = MaxLen + 1

                Name = gActiveCAD.GetNextSymbolDefName()

            Next a


            Name = "Castle" & MaxLen

            Okay = gActiveCAD.SymbolCreate(Name, pt5.X, pt5.Y)
            gActiveCAD.SetDoNotExplodeDef(Name, True)

            gActiveCAD.Last(hEntity)
            gActiveCAD.SetCurrentEntity(hEntity)
            Dim appName As Long = giEditPieceNum + 10 & 43
            Okay = gActiveCAD.SetXData(hEntity, XIndex0, appName)
            Okay = gActiveCAD.SetSelected(hEntity, True)

            ' Unlike the other routines, here the redraw comes after the symbol has been tagged
            ' and selected.
            gActiveCAD.RedrawTool()

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

End Module
