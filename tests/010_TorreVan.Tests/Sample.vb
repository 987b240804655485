Imports System.Data.SqlServerCe
Imports System.Windows.Forms
Imports TorreVan

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A made-to-fit sample in the test's program folder: style SK100 (a women's two-piece skirt, tags
''' attached), the base-size chart "Size 10" and the client charts "Jane" and "Mary".
''' </summary>
Friend Module Sample

    Friend ReadOnly Property Forms As Global.TorreVan.My.MyProject.MyForms
        Get
            Return Global.TorreVan.My.MyProject.Forms
        End Get
    End Property

    Friend Const BaseOutseam As Double = 56        ' Height 64 - (Cb 16 - 8)
    Friend Const BaseHipY As Double = 47.16        ' Outseam - Round(Outseam / 3.8 * 0.6, 2)
    Friend Const BaseFHip As Double = 9.5          ' Hip 38 / 4

    Private Sub Exec(ByVal sSQL As String, ParamArray oValues() As Object)
        Using cn As New SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Using cmd As New SqlCeCommand(sSQL, cn)
                For i As Integer = 0 To oValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, oValues(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub AddChart(ByVal sName As String, ByVal iType As Integer, ByVal dWaist As Double, ByVal dHip As Double, ByVal dHeight As Double)
        Exec("INSERT INTO Charts (ChartName, BodyType, ChartType, Chest, Cb, BWidth, BSlope, Neck, Waist, Hip, CrotchLength, ShWrist, Bicep, Height, BustDepth, BustPt, Units, ChartActive) " &
             "VALUES (@p0, 0, @p1, 36, 16, 15, 17.25, 14, @p2, @p3, 27, 23, 11, @p4, 9.5, 7.5, 0, 1)", sName, iType, dWaist, dHip, dHeight)
    End Sub

    ''' <summary>The base pattern's skirt pieces: front on the right of X 0, back on the left.</summary>
    Friend Function SkirtLas(ByVal bTags As Boolean) As String
        Dim sb As New System.Text.StringBuilder("CADLAS 1" & vbLf)
        Dim iPts() As Integer = {0, 2, 11, 13, 15, 0}
        For iPiece As Integer = 0 To 1
            Dim dX As Double = If(iPiece = 0, BaseFHip, -BaseFHip)
            Dim dPt(,) As Double = {{0, 0}, {0, BaseOutseam}, {dX, BaseOutseam}, {dX, BaseHipY}, {dX, 0}, {0, 0}}
            For i As Integer = 0 To 4
                sb.AppendFormat(Globalization.CultureInfo.InvariantCulture, "E 1 1 -16777216 0 0 0 0 0 0 0 1 1 2 {0} {1} {2} {3}" & vbLf, dPt(i, 0), dPt(i, 1), dPt(i + 1, 0), dPt(i + 1, 1))
                sb.Append("X 0 1" & iPiece & "01" & vbLf)
                If bTags Then sb.Append("X 1 " & iPts(i) & vbLf & "X 2 " & iPts(i + 1) & vbLf)
            Next
        Next
        Return sb.ToString()
    End Function

    Friend Sub AddSample()
        Exec("INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, DateCreated, StyleActive, GarmentType, TagsDone, NumPieces, NumDarts, PieceNames, PieceTypes, BodySide, MTFDone, Upgraded) " &
             "VALUES ('SK100', 0, 2, 'Straight Skirt', 'Spring', '12/14/2026', 1, 'Skirt', 2, 2, '0,0,', 'Front,Back,', 'Front,Back,', '2,2,', 0, 1)")
        AddChart("Size 10", 2, 28, 38, 64)
        AddChart("Jane", 1, 30, 41, 66)
        AddChart("Mary", 1, 26, 36, 62)
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Base/Women/SK100.gst"), SkirtLas(False))
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"), SkirtLas(True))
    End Sub

    ''' <summary>
    ''' Coverall CV100: the back (piece 0) has one line from knee slot 32 to 33 at Y 28 and one from
    ''' armhole slot 16 to 17 at Y 9; the front (piece 1, a side dart) one from inseam slot 28 to 29.
    ''' </summary>
    Friend Sub AddCoverall()
        Exec("INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, DateCreated, StyleActive, GarmentType, TagsDone, NumPieces, NumDarts, PieceNames, PieceTypes, BodySide, MTFDone, Upgraded, " &
             "CenterDart, NeckDart, ShoulderDart, ArmscyeDart, SideDart, AboveWaistDart, BelowWaistDart) " &
             "VALUES ('CV100', 0, 2, 'Coverall', 'Spring', '12/14/2026', 1, 'Coverall', 2, 2, '0,1,', 'Back,Front,', 'Back,Front,', '2,2,', 0, 1, '0,0,', '0,0,', '0,0,', '0,0,', '0,1,', '0,0,', '0,0,')")
        Dim sLas As String = "CADLAS 1" & vbLf
        For Each sLine As String In {"-3.47 28 3.47 28 1001 32 33", "-9 9 9 9 1001 16 17", "-1.63 13 1.63 13 1101 28 29"}
            Dim s() As String = sLine.Split(" "c)
            sLas &= "E 1 1 -16777216 0 0 0 0 0 0 0 1 1 2 " & String.Join(" ", s, 0, 4) & vbLf & "X 0 " & s(4) & vbLf & "X 1 " & s(5) & vbLf & "X 2 " & s(6) & vbLf
        Next
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Base/Women/CV100.gst"), sLas)
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/CV100.tag"), sLas)
    End Sub

    ''' <summary>
    ''' A women's sheath style of one piece with a center dart, its pattern one line from
    ''' (x1, y1) tagged iTag1 to (x2, y2) tagged iTag2, given as "x1 y1 x2 y2".
    ''' </summary>
    Friend Sub AddSheathPiece(ByVal sStyle As String, ByVal sPieceType As String, ByVal sLine As String, ByVal iTag1 As Integer, ByVal iTag2 As Integer)
        Exec("INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, DateCreated, StyleActive, GarmentType, TagsDone, NumPieces, NumDarts, CenterDart, PieceNames, PieceTypes, BodySide, MTFDone, Upgraded) " &
             "VALUES (@p0, 0, 2, 'Sheath', 'Spring', '12/14/2026', 1, 'Sheath', 1, 1, '1,', '1,', @p1, @p1, '2,', 0, 1)", sStyle, sPieceType & ",")
        Dim sLas As String = "CADLAS 1" & vbLf & "E 1 1 -16777216 0 0 0 0 0 0 0 1 1 2 " & sLine & vbLf & "X 0 1001" & vbLf
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Base/Women/" & sStyle & ".gst"), sLas)
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/" & sStyle & ".tag"), sLas & "X 1 " & iTag1 & vbLf & "X 2 " & iTag2 & vbLf)
    End Sub

    ''' <summary>Marks SK100 altered and its pattern sheet made, as the edit/print list asks.</summary>
    Friend Sub MarkAltered()
        Exec("UPDATE Styles SET MTFDone = 1, PatternSheet = 1 WHERE StyleNum = 'SK100'")
    End Sub

    ''' <summary>Sets SK100 back to no tags done, with its pattern sheet made, as the tag setup lists it.</summary>
    Friend Sub MarkUntagged()
        Exec("UPDATE Styles SET TagsDone = 0, PatternSheet = 1 WHERE StyleNum = 'SK100'")
    End Sub

    ''' <summary>
    ''' While the returned timer runs, every CustomBox dialog is answered with the button of that Tag
    ''' (0 OK, 1 NO, 2 YES; OK where that one is not shown), as a user would click it.
    ''' </summary>
    Friend Function AnswerDialogs(ByVal iButton As Integer) As Timer
        Dim t As New Timer With {.Interval = 200}
        Dim iAnswer As Integer
        AddHandler t.Tick, Sub()
                               If Forms.frmDialog.Visible Then
                                   Dim b() As Button = {Forms.frmDialog.btn0, Forms.frmDialog.btn1, Forms.frmDialog.btn2}
                                   If Not b(iButton).Visible Then iAnswer = 0 Else iAnswer = iButton
                                   b(iAnswer).PerformClick()
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Runs a private event handler of a form, as the control's event would.</summary>
    Friend Sub Raise(ByVal oForm As Object, ByVal sHandler As String, ByVal oSender As Object, ByVal oArgs As EventArgs)
        oForm.GetType().GetMethod(sHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oForm, New Object() {oSender, oArgs})
    End Sub

    ''' <summary>The end points of the lines on one layer, as "x1,y1 x2,y2" text.</summary>
    Friend Function LinesOnLayer(ByVal iLayer As Integer) As List(Of String)
        Dim lHandle As Long
        Dim dpP0, dpP1 As Point2d
        Dim oLines As New List(Of String)
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(lHandle)
        Do While bMore
            If modGlobals.gActiveCAD.GetKind(lHandle) = 1 AndAlso modGlobals.gActiveCAD.GetLayer(lHandle) = iLayer Then
                modFunctionCalls.GetPointBP(lHandle, 0, dpP0)
                modFunctionCalls.GetPointBP(lHandle, 1, dpP1)
                oLines.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0},{1} {2},{3}", dpP0.X, dpP0.Y, dpP1.X, dpP1.Y))
            End If
            bMore = modGlobals.gActiveCAD.Next(lHandle)
        Loop
        Return oLines
    End Function

    ''' <summary>The strings of the text entities of the drawing.</summary>
    Friend Function Texts() As List(Of String)
        Dim lHandle As Long
        Dim oTexts As New List(Of String)
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(lHandle)
        Do While bMore
            If modGlobals.gActiveCAD.GetKind(lHandle) = 7 Then oTexts.Add(modGlobals.gActiveCAD.GetTextString(lHandle))
            bMore = modGlobals.gActiveCAD.Next(lHandle)
        Loop
        Return oTexts
    End Function

End Module
