''' <summary>
''' The foundation, activewear and swimwear (BLB) front and back sketches.
''' Each sketch is built as the men's designer builds its own: the view is cleared and hidden,
''' the outline of the chosen style is placed, then the symbols of the chosen length and options,
''' and the view is shown zoomed to all. Every symbol is placed at the origin dpP0, so each is
''' drawn against the same origin and they line up as overlays. The symbol names are the garment
''' prefix and the option's name or number; a name missing from the loaded libraries places a
''' named placeholder.
''' </summary>
Module modBLBDrawingsBack

    Private dpP0 As modStructures.Point2d
    Private SymbolName As String = ""
    Private iLength As Integer = 0

    ''' <summary>
    ''' Front and back sketch of the chosen foundation style.
    ''' </summary>
    Friend Sub BLBGetFoundationDrawing()
        Call BLBDrawStyle("Foundation", udtStyleText.UStyle, True)
    End Sub

    ''' <summary>
    ''' Front and back sketch of the chosen activewear style.
    ''' </summary>
    Friend Sub BLBGetActivewearDrawing()
        Call BLBDrawStyle("Activewear", udtStyleText.UStyle, True)
    End Sub

    ''' <summary>
    ''' Front and back sketch of the chosen swimwear style.
    ''' </summary>
    Friend Sub BLBGetSwimwearDrawing()
        Call BLBDrawStyle("Swimwear", udtStyleText.UStyle, True)
    End Sub

    ''' <summary>
    ''' Drawing length code for the chosen length option: 1 Short, 2 Knee, 3 Long; the BLB necklines read it.
    ''' </summary>
    Friend Function BLBGetDrawingLength() As Integer
        Select Case giGarmentType
            Case 6, 5
                ' Pants length options run 1 Shorts, 2 Bermuda, 3 Knee, 4 Capri, 5 Long.
                Select Case udtStyle.PantLenOption
                    Case 1, 2
                        Return 1
                    Case 3
                        Return 2
                    Case Else
                        Return 3
                End Select
            Case 7
                Return LengthOfOption(udtStyle.SheathLenOption)
            Case 3, 8
                Return LengthOfOption(udtStyle.SkirtLenOption)
            Case Else
                Return LengthOfOption(udtStyle.TopLenOption)
        End Select
    End Function

    Private Function LengthOfOption(iOption As Integer) As Integer
        ' 1 Short, 2 Knee, 3 Long; an unset option draws the short length.
        Select Case iOption
            Case 2
                Return 2
            Case 3
                Return 3
            Case Else
                Return 1
        End Select
    End Function

    Private Function SymbolText(sText As String) As String
        ' "Side Placket" gives "SidePlacket".
        If sText Is Nothing Then Return ""
        Return System.Text.RegularExpressions.Regex.Replace(sText, "[^A-Za-z0-9]", "")
    End Function

    Private Sub PlaceFront(sName As String)
        SymbolName = sName
        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
    End Sub

    Private Sub PlaceBack(sName As String)
        SymbolName = sName
        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front view, then the back view, of the style sStyle of the garment sPrefix.
    ''' bUpper marks an upper garment, which also takes neckline, collar, closure, darts and
    ''' sleeve symbols; a lower garment takes its waist closure and pocket.
    ''' </summary>
    Private Sub BLBDrawStyle(sPrefix As String, sStyle As String, bUpper As Boolean)
        Dim sLength As String = ""

        Try
            iLength = BLBGetDrawingLength()
            Select Case iLength
                Case 2
                    sLength = "Knee"
                Case 3
                    sLength = "Long"
                Case Else
                    sLength = "Short"
            End Select

            '--- Front view
            modGlobals.gsDrawFrontCAD.Visible = False
            modGlobals.gsDrawFrontCAD.ClearDrawing()

            PlaceFront(sPrefix & SymbolText(sStyle))
            PlaceFront(sPrefix & sLength)
            If bUpper Then
                If udtStyle.FNeckline > 0 Then PlaceFront("Neckline" & udtStyle.FNeckline)
                If udtStyle.CollarStyle > 0 Then PlaceFront("Collar" & udtStyle.CollarStyle)
                If udtStyle.UClosure > 0 Then PlaceFront("Closure" & udtStyle.UClosure)
                If udtStyle.FDarts > 0 Then PlaceFront("FrontDarts" & udtStyle.FDarts)
                If udtStyle.SleeveStyle > 0 Then PlaceFront("Sleeve" & udtStyle.SleeveStyle)
            Else
                If udtStyle.LClosure > 0 Then PlaceFront("LowerClosure" & udtStyle.LClosure)
                If udtStyle.LPocket > 0 Then PlaceFront("LowerPocket" & udtStyle.LPocket)
            End If

            modGlobals.gsDrawFrontCAD.DeSelectAll()
            modGlobals.gsDrawFrontCAD.Visible = True
            modGlobals.gsDrawFrontCAD.ZoomAllTool()

            '--- Back view
            modGlobals.gsDrawBackCAD.Visible = False
            modGlobals.gsDrawBackCAD.ClearDrawing()

            PlaceBack(sPrefix & SymbolText(sStyle) & "Back")
            PlaceBack(sPrefix & sLength & "Back")
            If bUpper Then
                If udtStyle.BNeckline > 0 Then PlaceBack("BackNeckline" & udtStyle.BNeckline)
                If udtStyle.BClosure > 0 Then PlaceBack("BackClosure" & udtStyle.BClosure)
                If udtStyle.BDarts > 0 Then PlaceBack("BackDarts" & udtStyle.BDarts)
                If udtStyle.SleeveStyle > 0 Then PlaceBack("SleeveBack" & udtStyle.SleeveStyle)
            End If

            modGlobals.gsDrawBackCAD.DeSelectAll()
            modGlobals.gsDrawBackCAD.Visible = True
            modGlobals.gsDrawBackCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
