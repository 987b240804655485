Option Explicit On

Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
''' <summary>
''' Regrades every pattern piece by redrawing each entity with its points shifted by per-rule
''' offsets from MTFClients. It then tags each new entity with its piece number so ShowGradeRules
''' can find it.
''' </summary>
Module modGradeCALRAFENStyles

    ''' <summary>
    ''' Shared by all three GetRule methods. SqlCeDataAdapter.Fill opens a closed connection and
    ''' closes it again, so nothing here opens it explicitly.
    ''' </summary>
    Dim Conn As SqlCeConnection = New SqlCeConnection(gsStylesData)
    Dim cmd As SqlCeCommand = New SqlCeCommand()
    Dim sSql As String = Nothing
    ''' <summary>
    ''' Offsets for the first, second and third defining point of an entity, already divided by
    ''' udtGlobal.dUnits. They are module-level and cleared before each lookup, so a lookup that
    ''' returns no rows gives zero offsets.
    ''' </summary>
    Dim XCoor1(20) As Double
    Dim YCoor1(20) As Double
    Dim XCoor2(20) As Double
    Dim YCoor2(20) As Double
    Dim XCoor3(20) As Double
    Dim YCoor3(20) As Double

    ''' <summary>
    ''' giPieceCounter is not reset here, so tags continue from whatever value it held on entry.
    ''' ShowGradeRules later walks pieces 0 to giPieceCounter - 1.
    ''' </summary>
    Friend Sub StartCALRAFENGrade()

        For i As Integer = 0 To udtPatterns.NumPieces - 1

            SelectPieces()
            GradeCALRAFENPattern()
            ' Must come after GradeCALRAFENPattern, which tags every new entity with
            ' giPieceCounter + 10.
            giPieceCounter = giPieceCounter + 1
            giNumPoints = 0

        Next

        'Unselect All After Grading Piece
        frmAlter.CAD1.DeSelectAll()

    End Sub

    ''' <summary>
    ''' Loads the offsets for an entity's first point, using the rule number stored in slot 1 of its
    ''' XData.
    ''' </summary>
    Private Sub GetRule1(ByVal EHandle As Long)

        Dim X As Integer
        Dim j As Integer = 0
        Dim RuleNum As Integer
        Dim Sql As String = ""
        Dim MD As New DataTable()

        ' RuleNum is an Integer, so only digits are joined into the query text below; the chart
        ' name goes in as a parameter.
        RuleNum = gActiveCAD.GetXData(EHandle, 1)
        Array.Clear(XCoor1, 0, XCoor1.Length)
        Array.Clear(YCoor1, 0, YCoor1.Length)

        Try

            Sql = "SELECT * FROM MTFClients WHERE Rules = " & RuleNum & " and Name = @Name"

            Dim Da As New SqlCeDataAdapter(Sql, Conn)
            Da.SelectCommand.Parameters.AddWithValue("@Name", udtMeas.ChartName)
            Dim row As DataRow
            Dim IsRowOpen As Boolean = False
            Da.Fill(MD) 'Fill the datatable -- MD

            For Each row In MD.Rows

                ' j advances with the loop, so this reassigns the same row For Each already
                ' supplied.
                row = MD.Rows(j)

                ' Example: a Coordinate of 5 with dUnits 2 gives an offset of 2.5. This is Double
                ' division, so a dUnits of 0 yields Infinity or NaN rather than an error. A DBNull
                ' Coordinate makes CDbl throw, which skips the remaining rows and goes to
                ' GeneralError.
                If CStr(row("XY")) = "X" Then XCoor1(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                If CStr(row("XY")) = "Y" Then YCoor1(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                j = j + 1

            Next

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        Finally

            MD.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Same as GetRule1 but for the second point, reading the rule number from XData slot 2.
    ''' </summary>
    Private Sub GetRule2(ByVal EHandle As Long)

        Dim X As Integer
        Dim j As Integer = 0
        Dim RuleNum As Integer
        Dim Sql As String = ""
        Dim MD As New DataTable()

        RuleNum = gActiveCAD.GetXData(EHandle, 2)
        Array.Clear(XCoor2, 0, XCoor2.Length)
        Array.Clear(YCoor2, 0, YCoor2.Length)

        Try

            Sql = "SELECT * FROM MTFClients WHERE Rules = " & RuleNum & " and Name = @Name"

            Dim Da As New SqlCeDataAdapter(Sql, Conn)
            Da.SelectCommand.Parameters.AddWithValue("@Name", udtMeas.ChartName)
            Dim row As DataRow
            Dim IsRowOpen As Boolean = False
            Da.Fill(MD) 'Fill the datatable -- MD

            For Each row In MD.Rows

                row = MD.Rows(j)

                If CStr(row("XY")) = "X" Then XCoor2(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                If CStr(row("XY")) = "Y" Then YCoor2(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                j = j + 1

            Next

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        Finally

            MD.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Same as GetRule1 but for the third point of an arc, reading the rule number from XData slot
    ''' 3.
    ''' </summary>
    Private Sub GetRule3(ByVal EHandle As Long)

        Dim X As Integer
        Dim j As Integer = 0
        Dim RuleNum As Integer
        Dim Sql As String = ""
        Dim MD As New DataTable()

        RuleNum = gActiveCAD.GetXData(EHandle, 3)
        Array.Clear(XCoor3, 0, XCoor3.Length)
        Array.Clear(YCoor3, 0, YCoor3.Length)

        Try

            Sql = "SELECT * FROM MTFClients WHERE Rules = " & RuleNum & " and Name = @Name"

            Dim Da As New SqlCeDataAdapter(Sql, Conn)
            Da.SelectCommand.Parameters.AddWithValue("@Name", udtMeas.ChartName)
            Dim row As DataRow
            Dim IsRowOpen As Boolean = False
            Da.Fill(MD) 'Fill the datatable -- MD

            For Each row In MD.Rows

                row = MD.Rows(j)

                If CStr(row("XY")) = "X" Then XCoor3(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                If CStr(row("XY")) = "Y" Then YCoor3(X) = CDbl(row("Coordinate")) / udtGlobal.dUnits

                j = j + 1

            Next

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        Finally

            MD.Dispose()

        End Try

    End Sub


    ''' <summary>
    ''' Draws a graded copy of each entity of the current piece; the originals are not removed here.
    ''' Each copy keeps the original's layer, and every branch ends by tagging the new entity.
    ''' </summary>
    Friend Sub GradeCALRAFENPattern()

        Dim NextHandle As Long
        Dim ETColor As Color
        Dim ETLineType As Long, ETKind As Long
        Dim RetVal As Boolean
        Dim pt1 As Point2d, pt2 As Point2d, pt3 As Point2d
        Dim ptRead1 As Point2d, ptRead2 As Point2d, ptRead3 As Point2d
        Dim i As Integer
        Dim iRule As Integer
        Dim iPieceID As Integer
        Dim lTID As Long
        Dim I2CGroupName As Long
        Dim A As Long
        Dim i2temp As Long
        Dim i2Layer As Long
        Dim sSymName As String
        Dim lSymAngle As Double
        Dim dHeight As Double
        Dim dAngle As Double
        Dim sTextString As String
        Dim sFont As String
        Dim iJust As Short

        Try

            'List of Flags (Before looking at Entities) -------------------------------
            'Must Store the Total Number of Entities Before Going in for a Cycle. This
            'so that when we loop through the "EHandles", the value does not change.

            giEntityCount = GetCALRAFENCounter()

            'Set Entity Linewidth To Normal
            gActiveCAD.SetLineWidth(-1, glEWidth)

            'What Type of Entity is This????? Needed for the Kind
            'Entities are: 1 = Line    2 = Point    3 = Circle     7 = Text      8 = curve/arc     14 = Symbol
            For i = 0 To giEntityCount - 1

                ' Handles are read by index only up to the count captured above, so entities added
                ' by this loop are never revisited.
                i2temp = glTempHandle(i)

                'Set Current Entity
                gActiveCAD.SetCurrentEntity(i2temp)

                'Get the Attributes
                I2CGroupName = gActiveCAD.GetXData(i2temp, 0)
                ' Any kind other than 1, 2, 3, 7, 8 or 14 falls through every branch and is not
                ' copied.
                ETKind = gActiveCAD.GetKind(i2temp)
                i2Layer = gActiveCAD.GetLayer(i2temp)
                A = gActiveCAD.GetXData(i2temp, 5)

                ' Reset for each entity so a branch that sets only pt1 does not carry pt2 or pt3
                ' over from the previous entity.
                pt1.X = 0
                pt1.Y = 0
                pt2.X = 0
                pt2.Y = 0
                pt3.X = 0
                pt3.Y = 0

                'STEP 1: Get the Color (not really used)
                'STEP 2: Get LineType (not really used)
                '------------------------------------------------------------------------------------------------
                'Check what KIND of Curve is this.
                '------------------------------------------------------------------------------------------------
                If ETKind = 1 Then

                    'STEP 3: Get the PT1
                    GetRule1(i2temp)
                    ' Each GetRule call must come before its point is shifted, because it
                    ' overwrites the shared offset arrays.
                    GetPointBP(i2temp, 0, ptRead1)

                    'STEP 4: Get the PT2
                    GetRule2(i2temp)
                    GetPointBP(i2temp, 1, ptRead2)

                    'STEP 5: Add the XCoor and YCoor to the Orginal Pt1 and Pt2
                    pt1.X = ptRead1.X + XCoor1(iRule)
                    pt1.Y = ptRead1.Y + YCoor1(iRule)

                    'Move end point to next notch by the next Pt
                    pt2.X = ptRead2.X + XCoor2(iRule)
                    pt2.Y = ptRead2.Y + YCoor2(iRule)

                    'STEP 6: Set the Looks of this entity
                    gActiveCAD.SetLayer(-1, i2Layer)
                    gActiveCAD.SetColor(-1, ETColor)
                    gActiveCAD.SetLineType(-1, ETLineType)

                    'STEP 7: Finally Draw the Line on the Screen
                    AddLineBP(pt1, pt2)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER (So that I can find the seams easily (e.g. Showing notches from Piece Table
                    gActiveCAD.Last(NextHandle)
                    ' Last returns the entity just added by AddLineBP, so this must run before
                    ' anything else is drawn.
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    iPieceID = giPieceCounter + 10
                    ' Example: with giPieceCounter 0, iPieceID is 10 and the tag is "10" & "43" =
                    ' "1043", stored as 1043. ShowGradeRules reads back only the first two digits,
                    ' so tags round-trip only while iPieceID has two digits, that is,
                    ' giPieceCounter 0 to 89.
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                ElseIf ETKind = 8 Then

                    GetRule1(i2temp)
                    GetPointBP(i2temp, 0, ptRead1)

                    GetRule2(i2temp)
                    GetPointBP(i2temp, 1, ptRead2)

                    GetRule3(i2temp)
                    ' Arcs need three points, so this is the only branch that uses GetRule3.
                    GetPointBP(i2temp, 2, ptRead3)

                    'STEP 5: Add the XCoor and YCoor to the Orginal Pt1 and Pt2
                    pt1.X = ptRead1.X + XCoor1(iRule)
                    pt1.Y = ptRead1.Y + YCoor1(iRule)

                    'Move end point to next notch by the next Pt
                    pt2.X = ptRead2.X + XCoor2(iRule)
                    pt2.Y = ptRead2.Y + YCoor2(iRule)

                    pt3.X = ptRead3.X + XCoor3(iRule)
                    pt3.Y = ptRead3.Y + YCoor3(iRule)

                    'STEP 6: Set the Looks of this entity
                    gActiveCAD.SetLayer(-1, i2Layer)
                    gActiveCAD.SetColor(-1, ETColor)
                    gActiveCAD.SetLineType(-1, ETLineType)

                    'STEP 7: Finally Draw the ARC on the Screen
                    AddArcBP(pt1, pt2, pt3)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER
                    gActiveCAD.Last(NextHandle)
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    iPieceID = giPieceCounter + 10
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                ElseIf ETKind = 3 Then

                    'STEP 3: Get the PT1
                    GetRule1(i2temp)
                    GetPointBP(i2temp, 0, ptRead1)

                    'STEP 4: Get the PT2
                    GetRule2(i2temp)
                    GetPointBP(i2temp, 1, ptRead2)

                    'STEP 5: Add the XCoor and YCoor to the Orginal Pt1 and Pt2
                    pt1.X = ptRead1.X + XCoor1(iRule)
                    pt1.Y = ptRead1.Y + YCoor1(iRule)

                    'Move end point to next notch by the next Pt
                    pt2.X = ptRead2.X + XCoor2(iRule)
                    pt2.Y = ptRead2.Y + YCoor2(iRule)

                    'STEP 6: Set the Looks of this entity
                    gActiveCAD.SetLayer(-1, i2Layer)
                    gActiveCAD.SetColor(-1, ETColor)
                    gActiveCAD.SetLineType(-1, ETLineType)

                    'STEP 7: Finally Draw the Circle on the Screen
                    AddCircleBP(pt1, pt2)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER
                    gActiveCAD.Last(NextHandle)
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    iPieceID = giPieceCounter + 10
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                ElseIf ETKind = 2 Then
                    'STEP 3: Get the PT1
                    GetRule1(i2temp)
                    GetPointBP(i2temp, 0, ptRead1)

                    'STEP 5: Add the XCoor and YCoor to the Orginal Pt1 and Pt2
                    pt1.X = ptRead1.X + XCoor1(iRule)
                    pt1.Y = ptRead1.Y + YCoor1(iRule)

                    'STEP 6: Set the Looks of this entity
                    gActiveCAD.SetLayer(-1, i2Layer)
                    ' Points get layer and color only; the line type stays whatever was set last.
                    gActiveCAD.SetColor(-1, ETColor)

                    'STEP 7: Finally Draw the Point on the Screen
                    AddPointBP(pt1)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER
                    gActiveCAD.Last(NextHandle)
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    iPieceID = giPieceCounter + 10
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                ElseIf ETKind = 7 Then

                    'STEP 3: Get the PT1
                    GetPointBP(i2temp, 0, ptRead1)

                    'STEP 6: Set the Looks Of this entity
                    dAngle = gActiveCAD.GetTextAngle(i2temp) 'Get the angle for the next move pt1
                    sFont = gActiveCAD.GetTextFont(i2temp)
                    dHeight = gActiveCAD.GetTextHeight(i2temp)
                    iJust = gActiveCAD.GetTextJustification(i2temp)
                    sTextString = gActiveCAD.GetTextString(i2temp)

                    ' Set before AddTextBP so the copy matches the original's angle, font, height
                    ' and justification.
                    gActiveCAD.SetTextAngle(-1, dAngle)
                    gActiveCAD.SetTextFont(-1, sFont)
                    gActiveCAD.SetTextHeight(-1, dHeight)
                    gActiveCAD.SetTextJustification(-1, iJust)

                    ' Text is copied at its original position with no rule offset, and is always
                    ' drawn black.
                    pt1.X = ptRead1.X
                    pt1.Y = ptRead1.Y

                    ETColor = Color.Black
                    gActiveCAD.SetLayer(-1, i2Layer)
                    gActiveCAD.SetColor(-1, ETColor)

                    AddTextBP(pt1, sTextString)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER
                    gActiveCAD.Last(NextHandle)
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    iPieceID = giPieceCounter + 10
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                ElseIf ETKind = 14 Then

                    'STEP 3: Get the PT1
                    GetRule1(i2temp)
                    GetPointBP(i2temp, 0, ptRead1)

                    'STEP 5: Add the XCoor and YCoor to the Orginal Pt1 and Pt2
                    pt1.X = ptRead1.X + XCoor1(iRule)
                    pt1.Y = ptRead1.Y + YCoor1(iRule)

                    'STEP 2: Get the data of this entity
                    sSymName = gActiveCAD.GetSymbolName(i2temp)
                    lSymAngle = gActiveCAD.GetSymAngle(i2temp)

                    'STEP 3: Set the Looks of this entity
                    gActiveCAD.SetLayer(-1, i2Layer)

                    'STEP 7: Finally Draw the Symbol on the Screen
                    AddSymbolBP(sSymName, pt1)

                    'STEP 9: Set XDATA to PART_SEAMVAL_IDENTIFIER
                    gActiveCAD.Last(NextHandle)
                    gActiveCAD.SetCurrentEntity(NextHandle)
                    ' The angle is applied after insertion, on the new handle, because AddSymbolBP
                    ' takes only a name and a point.
                    RetVal = gActiveCAD.SetSymAngle(NextHandle, lSymAngle)

                    iPieceID = giPieceCounter + 10
                    lTID = CStr(iPieceID) & CStr(43)
                    RetVal = gActiveCAD.SetXData(NextHandle, 0, lTID)

                End If

            Next

            'Set back to the Default Layer.
            gActiveCAD.SetLayer(-1, 1)

            'ReZoom to the right one again after grading the pattern
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Writes the rule numbers from XData slots 1 to 3 as text at each graded entity's defining
    ''' points, on layer 47. The whole drawing is walked once per piece.
    ''' </summary>
    Friend Sub ShowGradeRules()

        Dim lEHandle As Long
        Dim RetVal As Boolean
        Dim ptStart As Point2d, ptEnd As Point2d, pt3 As Point2d
        Dim dAlong As Long, dAcross As Long, dZ As Long
        Dim iPieceNumber As Integer, i2KindValue As Long, X As Integer
        Dim iEntityPieceCounter As Long

        gActiveCAD.SetLayer(-1, 47)

        For X = 0 To giPieceCounter - 1

            RetVal = gActiveCAD.First(lEHandle)
            Do While RetVal

                'Get Attributes
                iEntityPieceCounter = gActiveCAD.GetXData(lEHandle, 0) 'get the xdata on the entity

                ' Mid turns the tag into text and keeps its first two digits. For example, 1043
                ' gives 10, which matches piece X = 0. An entity whose slot 0 reads 0 gives 0 and
                ' never matches, since X + 10 is at least 10.
                iPieceNumber = Mid(iEntityPieceCounter, 1, 2)

                If iPieceNumber = X + 10 Then

                    i2KindValue = gActiveCAD.GetKind(lEHandle)

                    Select Case i2KindValue

                        ' Lines and circles carry two rule slots, arcs (8) three, and points and
                        ' symbols one.
                        Case 1, 3

                            GetPointBP(lEHandle, 0, ptStart) 'get the start point
                            GetPointBP(lEHandle, 1, ptEnd) 'get the end point
                            dAlong = gActiveCAD.GetXData(lEHandle, 1)
                            dAcross = gActiveCAD.GetXData(lEHandle, 2)

                            AddTextBP(ptStart, CStr(dAlong))
                            AddTextBP(ptEnd, CStr(dAcross))

                        Case 8

                            GetPointBP(lEHandle, 0, ptStart) 'get the start point
                            GetPointBP(lEHandle, 1, ptEnd) 'get the end point
                            GetPointBP(lEHandle, 2, pt3)
                            dAlong = gActiveCAD.GetXData(lEHandle, 1)
                            dAcross = gActiveCAD.GetXData(lEHandle, 2)
                            dZ = gActiveCAD.GetXData(lEHandle, 3)

                            AddTextBP(ptStart, CStr(dAlong))
                            AddTextBP(ptEnd, CStr(dAcross))
                            AddTextBP(pt3, CStr(dZ))

                        Case 2, 14

                            GetPointBP(lEHandle, 0, ptStart) 'get the start point
                            dAlong = gActiveCAD.GetXData(lEHandle, 1)

                            AddTextBP(ptStart, CStr(dAlong))

                    End Select

                End If

                RetVal = gActiveCAD.Next(lEHandle)

            Loop

        Next

    End Sub

End Module
