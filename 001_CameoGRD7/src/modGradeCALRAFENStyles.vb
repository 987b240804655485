' Grades a pattern by making one offset copy of each entity per size, using per-size X/Y offsets
' read from a SQL Server Compact rule table. StartCALRAFENGrade names and shows size layers 50 and
' up, then for each piece selects its entities and calls GradeCALRAFENPattern.
' GradeCALRAFENPattern reads the rule numbers stored in an entity's XData slots 1 to 3 through
' GetRule1, GetRule2 and GetRule3, which fill the shared coordinate arrays. It then draws the
' shifted copies and tags each one in XData slot 0 with giPieceCounter+10 followed by 50+size
' index. SelectPieces and ShowGradeRules find entities by the first two digits of that slot 0
' value, so the tag format ties the routines together.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Data.SqlServerCe
Imports VB = Microsoft.VisualBasic

Module modGradeCALRAFENStyles
    ''' <summary>
    ''' Shared by every GetRule call; SqlCeDataAdapter.Fill opens a closed connection itself and
    ''' closes it again, so nothing here opens it.
    ''' </summary>
    Dim Conn As New SqlCeConnection(gsGradingData)
    Dim cmd As New SqlCeCommand
    Dim sql As String = Nothing

    ''' <summary>
    ''' Index 0 to 20 leaves room for 21 sizes; a larger SizeCount throws an index error that goes
    ''' to GeneralError. These arrays are shared by all entities and are cleared before each rule
    ''' is read, so an axis with no matching row gives zero offsets.
    ''' </summary>
    Dim XCoor1(20) As Double
    Dim YCoor1(20) As Double
    Dim XCoor2(20) As Double
    Dim YCoor2(20) As Double
    Dim XCoor3(20) As Double
    Dim YCoor3(20) As Double

    ''' <summary>
    ''' Entry point for grading every piece. giPieceCounter is read here but never reset, so the
    ''' caller sets its starting value.
    ''' </summary>
    Friend Sub StartCALRAFENGrade()

        Dim i As Integer

        'get points off rules layer and call Sub GradeCALRAFENRule
        Call SetSizeLayers()

        'now go through and grade rule
        For i = 0 To udtPatterns.NumPieces - 1
            ' SelectPieces and GradeCALRAFENPattern both key on giPieceCounter, so the increment must
            ' come after both. The copies made for this piece carry its prefix too.
            SelectPieces()
            GradeCALRAFENPattern()
            giPieceCounter = giPieceCounter + 1
            giNumPoints = 0
        Next i

        ' Clears the selection left by the last SelectPieces call, through frmGradeStyle.CAD1
        ' rather than gActiveCAD.
        frmGradeStyle.CAD1.DeSelectAll()
    End Sub


    ''' <summary>
    ''' Gives each size index a layer numbered 50+index and turns its display on. These are the same
    ''' numbers that graded copies record in XData slot 4.
    ''' </summary>
    Friend Sub SetSizeLayers()

        Dim Index As Integer = 0
        Dim layername As String = ""
        Dim ok As Boolean = False
        Dim LayerNumber As Long = -1

        Try
            For Index = 0 To udtRuleTable.SizeCount - 1
                layername = "Size" + UCase(udtRuleTable.Sizes(Index).ToString)
                ' For example, if Sizes(2) is "m", layer 52 is named "SizeM". A SizeCount above 50
                ' would run past layer 99; any error from the CAD calls goes to GeneralError and
                ' stops the loop.
                LayerNumber = 50 + Index
                ok = gActiveCAD.SetLayerName(LayerNumber, layername)
                gActiveCAD.SetLayerDisplay(50 + Index, True)
            Next Index
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills XCoor1/YCoor1 with the grade offsets of the rule whose number is in the entity's XData
    ''' slot 1. These are the offsets for the entity's first point.
    ''' </summary>
    Private Sub GetRule1(HandleIndex As Long)
        Dim m As Integer = 0
        Dim i As Integer = 0

        Dim rule As Integer
        Dim sql As String = ""
        Dim dtRule As New DataTable
        Dim dr As Data.DataRow
        Dim ok As Boolean = False

        ' The arrays are cleared before the query, so a failed or empty lookup cannot leave the
        ' previous entity's offsets behind.
        rule = gActiveCAD.GetXData(HandleIndex, 1)
        Array.Clear(XCoor1, 0, XCoor1.Length)
        Array.Clear(YCoor1, 0, YCoor1.Length)
        Dim da As SqlCeDataAdapter
        Try
            ' Each rule is expected to have one row with XY = "X" and one with XY = "Y", holding
            ' one "Size_<name>" column per size.
            sql = "SELECT * FROM " + udtRuleTable.TableName + " WHERE Rules = @Rule"
            da = New SqlCeDataAdapter(sql, Conn)
            da.SelectCommand.Parameters.AddWithValue("@Rule", rule)
            da.Fill(dtRule)

            'first X coordinates
            For Each dr In dtRule.Rows
                dr = dtRule.Rows(i)
                ' If the rule has several X rows, each overwrites the previous one, so the last X
                ' row returned wins. Rows whose XY is neither "X" nor "Y" are ignored.
                If CStr(dr("XY")) = "X" Then
                    'this is X coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        ' Table values are divided by udtGlobal.dUnits here and by
                        ' udtRuleTable.GradeUnits when applied. For example, a value of 2 with
                        ' dUnits 1 and GradeUnits 2 moves the point by 1.
                        XCoor1(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                If CStr(dr("XY")) = "Y" Then
                    'this is Y coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        YCoor1(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                i = i + 1
            Next
        Catch ex As Exception
            ' A missing Size_ column or a null cell throws here. The error is reported, but the
            ' arrays keep whatever was filled before the throw, and the caller still draws the
            ' copies with those values.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dtRule.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup as GetRule1, but it takes the rule number from XData slot 2 and fills
    ''' XCoor2/YCoor2, the offsets for the entity's second point.
    ''' </summary>
    Private Sub GetRule2(HandleIndex As Long)
        Dim m As Integer = 0
        Dim i As Integer = 0

        Dim rule As Integer
        Dim sql As String = ""
        Dim dtRule As New DataTable
        rule = gActiveCAD.GetXData(HandleIndex, 2)
        Array.Clear(XCoor2, 0, XCoor2.Length)
        Array.Clear(YCoor2, 0, YCoor2.Length)
        Dim dr As Data.DataRow
        Dim da As SqlCeDataAdapter
        Dim numrows As Integer

        Try
            sql = "SELECT * FROM " + udtRuleTable.TableName + " WHERE Rules = @Rule"
            da = New SqlCeDataAdapter(sql, Conn)
            da.SelectCommand.Parameters.AddWithValue("@Rule", rule)
            da.Fill(dtRule)
            numrows = dtRule.Rows.Count
            'first X coordinates
            For Each dr In dtRule.Rows
                dr = dtRule.Rows(i)
                If CStr(dr("XY")) = "X" Then
                    'this is X coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        XCoor2(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                If CStr(dr("XY")) = "Y" Then
                    'this is Y coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        YCoor2(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                i = i + 1
            Next
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dtRule.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup for XData slot 3 into XCoor3/YCoor3. Only arcs use it, for their third point.
    ''' </summary>
    Private Sub GetRule3(HandleIndex As Long)

        Dim m As Integer = 0
        Dim i As Integer = 0

        Dim rule As Integer
        Dim sql As String = ""
        Dim dtRule As New DataTable
        rule = gActiveCAD.GetXData(HandleIndex, 3)
        Array.Clear(XCoor3, 0, XCoor3.Length)
        Array.Clear(YCoor3, 0, YCoor3.Length)
        Dim dr As Data.DataRow
        Dim da As SqlCeDataAdapter
        Dim numrows As Integer

        Try
            sql = "SELECT * FROM " + udtRuleTable.TableName + " WHERE Rules = @Rule"
            da = New SqlCeDataAdapter(sql, Conn)
            da.SelectCommand.Parameters.AddWithValue("@Rule", rule)
            da.Fill(dtRule)
            numrows = dtRule.Rows.Count
            'first X coordinates
            For Each dr In dtRule.Rows
                dr = dtRule.Rows(i)
                If CStr(dr("XY")) = "X" Then
                    'this is X coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        XCoor3(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                If CStr(dr("XY")) = "Y" Then
                    'this is Y coordinate
                    For m = 0 To udtRuleTable.SizeCount - 1
                        YCoor3(m) = CDbl(dr("Size_" & udtRuleTable.Sizes(m))) / udtGlobal.dUnits
                    Next m
                End If
                i = i + 1
            Next
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dtRule.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' For each entity handle, draws SizeCount copies with every defining point shifted by that
    ''' size's offsets. Each copy takes the size's colour and line type, stays on the source
    ''' entity's layer, and is tagged so later passes can find it.
    ''' </summary>
    Friend Sub GradeCALRAFENPattern()
        'goal here is to draw the graded line at each vertex, but move it in certain distances to get the increase around entire piece
        ' and to get the directions correct.  the pieces must be drawn lower possible left point to get directionality.
        Dim Index1 As Long = -1
        Dim LoopIndex As Integer = 0
        Dim color As Color
        Dim LineType As Integer = 0
        Dim EntityCount As Long = -1
        Dim newpiece As Boolean = False
        Dim Index As Integer = 0
        Dim FoundIndex As Long = -1
        Dim newpiece2 As Integer = 0
        Dim newentity As Integer = 0
        Dim TempHandle As Long = -1
        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim P3 As New Point2d
        Dim GradeP1 As New Point2d
        Dim GradeP2 As New Point2d
        Dim GradeP3 As New Point2d
        Dim Grader As String = ""
        Dim Level As Long = -1
        Dim Angle As Double = 0
        Dim LayerID As Long = -1
        Dim TheString As String = ""
        Dim TextSize As Double = 0
        Dim Style As String = ""
        Dim TextAngle As Double = 0
        Dim Just As Integer = 0
        Dim LineLength1 As Double = 0
        Dim LineLength2 As Double = 0

        Try
            ' The entities graded are the first giEntityCount handles in glTempHandle, and
            ' GetCALRAFENCounter supplies the count.
            giEntityCount = GetCALRAFENCounter()
            ' Set once for the whole pass; every copy drawn below inherits this width.
            gActiveCAD.SetLineWidth(-1, glEWidth)

            For Index = 0 To giEntityCount - 1
                TempHandle = glTempHandle(Index)
                gActiveCAD.SetCurrentEntity(TempHandle)
                FoundIndex = gActiveCAD.GetXData(TempHandle, 0) 'this is a structure with AATTTTC where AA is the data piece #, TTTT is the row #, and C is the column number
                Index1 = gActiveCAD.GetKind(TempHandle)
                LayerID = gActiveCAD.GetLayer(TempHandle)
                Level = gActiveCAD.GetXData(TempHandle, 5) 'may or may not be on it
                'always get both gradeingpoints, set them later
                GradeP1.X = 0.0#
                GradeP1.Y = 0.0#
                GradeP2.X = 0.0#
                GradeP2.Y = 0.0#
                GradeP3.X = 0.0#
                GradeP3.Y = 0.0#
                ' Kinds handled: 1 line/polyline, 8 arc, 3 circle, 2 point, 7 text, 14 symbol. Any
                ' other kind is skipped and makes no copies.
                If Index1 = 1 Then ' is a line or polyline.....

                    ' Each GetRule call must come before the loop that uses its arrays, because
                    ' the arrays are shared and are refilled for every entity.
                    Call GetRule1(TempHandle)
                    Call GetPointBP(TempHandle, 0, P1)
                    Call GetRule2(TempHandle)
                    Call GetPointBP(TempHandle, 1, P2)

                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        ' Offsets are added to the original points for every size, not chained
                        ' from the previous size. So size index 3 uses P1 + XCoor1(3)/GradeUnits,
                        ' whatever the other sizes do.
                        GradeP1.X = P1.X + XCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP1.Y = P1.Y + YCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP2.X = P2.X + XCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP2.Y = P2.Y + YCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        color = udtSizeRange.Colors(LoopIndex)
                        LineType = SetLineType(LoopIndex)
                        ' Copies go on the source entity's layer; the size is recorded only in
                        ' XData slot 4.
                        gActiveCAD.SetLayer(-1, LayerID)
                        gActiveCAD.SetColor(-1, color)
                        gActiveCAD.SetLineType(-1, LineType)
                        LineLength1 = LINELENGTH(GradeP1, GradeP2)
                        ' Zero-length copies are not drawn and get no XData.
                        If LineLength1 > 0.0 Then
                            Call AddLineBP(GradeP1, GradeP2)
                            gActiveCAD.Last(EntityCount)
                            gActiveCAD.SetCurrentEntity(EntityCount)
                            newpiece2 = giPieceCounter + 10
                            ' '+' binds before '&', so this joins the text of newpiece2 and
                            ' 50+LoopIndex, and the result is converted back to Integer. For
                            ' example, piece counter 0 and size index 3 give "10" & "53", which is
                            ' 1053.
                            newentity = newpiece2 & 50 + LoopIndex
                            newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                            newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                            ' Only line copies carry the Level from slot 5; arc, circle, point,
                            ' text and symbol copies do not.
                            If Level > 0 Then
                                newpiece = gActiveCAD.SetXData(EntityCount, 5, Level)
                            End If
                        End If
                    Next LoopIndex

                ElseIf Index1 = 8 Then 'this is an arc

                    ' An arc is graded through three points, each with its own rule, so all three
                    ' GetRule calls run.
                    Call GetRule1(TempHandle)
                    Call GetPointBP(TempHandle, 0, P1)
                    Call GetRule2(TempHandle)
                    Call GetPointBP(TempHandle, 1, P2)
                    Call GetRule3(TempHandle)
                    Call GetPointBP(TempHandle, 2, P3)
                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        GradeP1.X = P1.X + XCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP1.Y = P1.Y + YCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP2.X = P2.X + XCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP2.Y = P2.Y + YCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP3.X = P3.X + XCoor3(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP3.Y = P3.Y + YCoor3(LoopIndex) / udtRuleTable.GradeUnits

                        color = udtSizeRange.Colors(LoopIndex)
                        LineType = SetLineType(LoopIndex)
                        gActiveCAD.SetLayer(-1, LayerID)
                        gActiveCAD.SetColor(-1, color)
                        gActiveCAD.SetLineType(-1, LineType)

                        LineLength2 = LENGTHOFARC(GradeP1, GradeP2, GradeP3)
                        ' Like lines, arc copies with zero length are neither drawn nor tagged.
                        If LineLength2 > 0.0 Then
                            Call AddArcBP(GradeP1, GradeP2, GradeP3)

                            gActiveCAD.Last(EntityCount)
                            gActiveCAD.SetCurrentEntity(EntityCount)
                            newpiece2 = giPieceCounter + 10
                            newentity = newpiece2 & 50 + LoopIndex
                            newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                            newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                        End If
                    Next LoopIndex

                ElseIf Index1 = 3 Then ' is a circle

                    ' Circles have no length check, so a copy is drawn and tagged even when the
                    ' graded points coincide.
                    Call GetRule1(TempHandle)
                    Call GetPointBP(TempHandle, 0, P1)
                    Call GetRule2(TempHandle)
                    Call GetPointBP(TempHandle, 1, P2)
                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        'circles have a center and a radius, so it is like they have from center to diameter to find radius
                        'first center
                        GradeP1.X = P1.X + XCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP1.Y = P1.Y + YCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        'now diameter
                        GradeP2.X = P2.X + XCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP2.Y = P2.Y + YCoor2(LoopIndex) / udtRuleTable.GradeUnits
                        color = udtSizeRange.Colors(LoopIndex)
                        LineType = SetLineType(LoopIndex)
                        gActiveCAD.SetLayer(-1, LayerID)
                        gActiveCAD.SetColor(-1, color)
                        gActiveCAD.SetLineType(-1, LineType)
                        ' AddCircleBP gets the shifted center and the shifted second point; the
                        ' radius follows from the gap between them, so unequal offsets on the two
                        ' points change the radius per size.
                        Call AddCircleBP(GradeP1, GradeP2)
                        gActiveCAD.Last(EntityCount)
                        gActiveCAD.SetCurrentEntity(EntityCount)
                        newpiece2 = giPieceCounter + 10
                        newentity = newpiece2 & 50 + LoopIndex
                        newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                        newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                    Next LoopIndex

                ElseIf Index1 = 2 Then ' is a point

                    ' A point uses only the slot 1 rule and gets no line type.
                    Call GetRule1(TempHandle)
                    Call GetPointBP(TempHandle, 0, P1)
                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        GradeP1.X = P1.X + XCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP1.Y = P1.Y + YCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        color = udtSizeRange.Colors(LoopIndex)
                        gActiveCAD.SetLayer(-1, LayerID)
                        gActiveCAD.SetColor(-1, color)
                        Call AddPointBP(GradeP1)
                        gActiveCAD.Last(EntityCount)
                        gActiveCAD.SetCurrentEntity(EntityCount)
                        newpiece2 = giPieceCounter + 10
                        newentity = newpiece2 & 50 + LoopIndex
                        newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                        newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                    Next LoopIndex

                ElseIf Index1 = 7 Then 'it is text

                    ' Text reads no rule, so every size copy sits at the original insertion point
                    ' and differs only in colour.
                    Call GetPointBP(TempHandle, 0, P1)
                    'now have the insertion point, get the text and its attributes
                    TextAngle = gActiveCAD.GetTextAngle(TempHandle)
                    Style = gActiveCAD.GetTextFont(TempHandle)
                    TextSize = gActiveCAD.GetTextHeight(TempHandle)
                    Just = gActiveCAD.GetTextJustification(TempHandle)
                    TheString = gActiveCAD.GetTextString(TempHandle)
                    'set the textbasics
                    gActiveCAD.SetTextAngle(-1, TextAngle)
                    gActiveCAD.SetTextFont(-1, Style)
                    gActiveCAD.SetTextHeight(-1, TextSize)
                    gActiveCAD.SetTextJustification(-1, Just)
                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        GradeP1.X = P1.X
                        GradeP1.Y = P1.Y
                        color = udtSizeRange.Colors(LoopIndex)
                        gActiveCAD.SetLayer(-1, LayerID)
                        gActiveCAD.SetColor(-1, color)
                        Call AddTextBP(GradeP1, TheString)
                        gActiveCAD.Last(EntityCount)
                        gActiveCAD.SetCurrentEntity(EntityCount)
                        newpiece2 = giPieceCounter + 10
                        newentity = newpiece2 & 50 + LoopIndex
                        newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                        newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                    Next LoopIndex

                ElseIf Index1 = 14 Then 'it is a symbol

                    Call GetRule1(TempHandle)
                    Call GetPointBP(TempHandle, 0, P1)

                    For LoopIndex = 0 To udtRuleTable.SizeCount - 1
                        GradeP1.X = P1.X + XCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        GradeP1.Y = P1.Y + YCoor1(LoopIndex) / udtRuleTable.GradeUnits
                        ' The symbol name and angle are read again on every pass, though they do
                        ' not change. No colour or line type is set here, so symbol copies use
                        ' whatever was last set.
                        Grader = gActiveCAD.GetSymbolName(TempHandle)
                        Angle = gActiveCAD.GetSymAngle(TempHandle)
                        gActiveCAD.SetLayer(-1, LayerID)
                        Call AddSymbolBP(Grader, GradeP1)
                        gActiveCAD.Last(EntityCount)
                        gActiveCAD.SetCurrentEntity(EntityCount)
                        ' The angle is applied after insertion, so each copy keeps the source
                        ' symbol's rotation.
                        newpiece = gActiveCAD.SetSymAngle(EntityCount, Angle)
                        newpiece2 = giPieceCounter + 10
                        newentity = newpiece2 & 50 + LoopIndex
                        newpiece = gActiveCAD.SetXData(EntityCount, 0, newentity)
                        newpiece = gActiveCAD.SetXData(EntityCount, 4, 50 + LoopIndex) 'NOTE: 50 is arbitrary, but it matches layer numbers for sizes
                    Next LoopIndex
                End If

            Next Index

            gActiveCAD.SetLayer(-1, 1) 'leave in base layer
            ' Runs once after all entities, so the view shows every copy drawn in this pass.
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Selects every entity whose XData slot 0 starts with the two digits of giPieceCounter+10. The
    ''' walk visits all entities, so graded copies from earlier pieces are checked too.
    ''' </summary>
    Friend Sub SelectPieces()

        Dim i As Long = -1
        Dim newpiece As Integer = 0
        Dim TheP As Boolean

        TheP = gActiveCAD.DeSelectAll

        TheP = gActiveCAD.First(i)

        Do While TheP
            newpiece = gActiveCAD.GetXData(i, 0)
            ' For example, slot 0 values of 1053 and 10 both give t = 10. The prefix is only two
            ' digits while giPieceCounter+10 stays between 10 and 99, which means piece counters 0
            ' to 89.
            Dim t As Integer = CInt(Mid(newpiece, 1, 2))
            If t = giPieceCounter + 10 Then
                gActiveCAD.SetSelected(i, True)
            End If
            TheP = gActiveCAD.Next(i)
        Loop

    End Sub

    ''' <summary>
    ''' Labels the control points of tagged entities with the rule numbers held in their XData slots
    ''' 1 to 3. It walks all entities once for each piece counter from 0 up to the current
    ''' giPieceCounter.
    ''' </summary>
    Friend Sub ShowGradeRules()

        Dim i As Long = -1
        Dim point_1 As New Point2d
        Dim point_2 As New Point2d
        Dim point_3 As New Point2d
        Dim Entity As Long = -1
        Dim NumSizes As Integer = 0
        Dim Sizes As Integer = 0
        Dim newpiece As Integer = 0
        Dim TheP As Boolean
        Dim LoopIndex As Integer = 0

        Try
            ' Every label is added after the current layer is set to 47, so all labels go on that
            ' layer.
            gActiveCAD.SetLayer(-1, 47)
            ' giPieceCounter holds the number of pieces already graded, so this loop counts
            ' pieces, not sizes.
            NumSizes = giPieceCounter
            For Sizes = 0 To NumSizes - 1
                TheP = gActiveCAD.First(i)
                Do While TheP
                    newpiece = gActiveCAD.GetXData(i, 0)
                    ' Same two-digit prefix test as SelectPieces, done against each counter value
                    ' in turn.
                    LoopIndex = CInt(Mid(newpiece, 1, 2))
                    If LoopIndex = Sizes + 10 Then

                        Entity = gActiveCAD.GetKind(i)

                        Select Case Entity
                            ' Lines and circles both have two control points, so they share this
                            ' branch. For a circle, the second label goes at the point that sets
                            ' the radius.
                            Case 1, 3 'polyline, circle
                                Call GetPointBP(i, 0, point_1)
                                Call GetPointBP(i, 1, point_2)
                                'need to find Rule1 and Rule2 number from rules layer
                                Dim Rule1 As Integer = gActiveCAD.GetXData(i, 1)
                                Dim Rule2 As Integer = gActiveCAD.GetXData(i, 2)

                                Call AddTextBP(point_1, Rule1)
                                Call AddTextBP(point_2, Rule2)
                            Case 8
                                Call GetPointBP(i, 0, point_1)
                                Call GetPointBP(i, 1, point_2)
                                Call GetPointBP(i, 2, point_3)
                                'need to find Rule1, Rule2 and Rule3 number from rules layer
                                Dim Rule1 As Integer = gActiveCAD.GetXData(i, 1)
                                Dim Rule2 As Integer = gActiveCAD.GetXData(i, 2)
                                Dim Rule3 As Integer = gActiveCAD.GetXData(i, 3)

                                Call AddTextBP(point_1, Rule1)
                                Call AddTextBP(point_2, Rule2)
                                Call AddTextBP(point_3, Rule3)
                            Case 2, 14 'point, symbol
                                Call GetPointBP(i, 0, point_1)
                                Dim Rule1 As Integer = gActiveCAD.GetXData(i, 1)
                                Call AddTextBP(point_1, Rule1)
                            ' Text entities and any other kinds get no labels.
                            Case Else
                        End Select

                    End If

                    TheP = gActiveCAD.Next(i)
                Loop
            Next Sizes

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
