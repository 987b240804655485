''' <summary>
''' Reads stripe plaid definitions from the Stripes table of a SQL Server Compact database into the
''' shared udtStripe structure and draws them with the active CAD object gActiveCAD.
''' udtStripe.StripePlaidName is the key for both the existence check and the record load. Drawing
''' code reads whatever the last LoadStripesRecord left in udtStripe. ShowStripePlaid draws a single
''' repeat on a cleared drawing. ShowStripePlaidOnLayout reloads the record, tiles repeats across
''' the layout on layer 41, rotates and moves them, then locks that layer; EraseStripePlaid unlocks
''' layer 41 and removes what is on it. Every routine except EraseStripePlaid reports exceptions
''' through GeneralError instead of passing them to the caller.
''' </summary>
Module modStripesDBRecords
    ''' <summary>
    ''' Message text and CustomBox result used by ShowStripePlaid when a stripe offset lies beyond
    ''' its repeat.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Returns True when at least one row has the current StripePlaidName; with no match or after
    ''' an error the function ends without Return and so yields the Boolean default, False.
    ''' </summary>
    Friend Function CheckforStripeRecord() As Boolean
        ' Purpose: To see if the stripe record exists
        ' Inputs:  None
        ' Returns: Boolean whether record found 
        '*****************************************************************************

        Dim conMaterial As SqlServerCe.SqlCeConnection

        Dim strStmt As String
        Dim adtAdapter As SqlServerCe.SqlCeDataAdapter
        Dim dtbTable As DataTable

        ' The connection is never opened here; DataAdapter.Fill opens a closed connection for the
        ' query and closes it again.
        conMaterial = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        dtbTable = New DataTable
        strStmt = ""
        Try
            strStmt = "SELECT * FROM Stripes WHERE StripeName = @StripeName"
            adtAdapter = New SqlServerCe.SqlCeDataAdapter(strStmt, conMaterial)
            ' The name goes in as a parameter, so quotes in it are matched literally; a name of
            ' Nothing is sent as an empty string.
            adtAdapter.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            adtAdapter.Fill(dtbTable)
            ' The row count converts to Boolean, so any nonzero count means found.
            If dtbTable.Rows.Count Then
                Return True
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        Finally
            ' Runs on every path, including the early Return above, so the table is always
            ' disposed.
            dtbTable.Dispose()
        End Try

    End Function 'CheckforStripeRecord

    ''' <summary>
    ''' Refills frmSelectStripe.lstStripes with every StripeName in the Stripes table, in the order
    ''' the query returns them, since there is no ORDER BY.
    ''' </summary>
    Friend Sub LoadSelectStripesListBox()
        ' Purpose: To load the customer listbox
        ' Inputs:  None
        ' Returns: None
        '*****************************************************************************

        Dim conMaterial As SqlServerCe.SqlCeConnection

        Dim strStmt As String
        Dim adtAdapter As SqlServerCe.SqlCeDataAdapter
        Dim dtbTable As DataTable
        Dim drwRow As DataRow
        Dim i As Integer = 0

        conMaterial = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        dtbTable = New DataTable
        strStmt = ""
        ' Clearing before the query keeps repeated calls from duplicating names, and leaves the
        ' list empty if the query fails.
        frmSelectStripe.lstStripes.Items.Clear()
        Try
            strStmt = "SELECT * FROM Stripes"
            adtAdapter = New SqlServerCe.SqlCeDataAdapter(strStmt, conMaterial)
            adtAdapter.Fill(dtbTable)
            For Each drwRow In dtbTable.Rows
                ' i advances in step with the For Each, so Rows(i) is the same row the loop
                ' already holds. A NULL StripeName makes CStr throw, which lands in the Catch and
                ' stops the remaining names from being added.
                drwRow = dtbTable.Rows(i)
                frmSelectStripe.lstStripes.Items.Add(CStr(drwRow("StripeName")))
                i += 1
            Next

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        Finally
            dtbTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Fills udtStripe from the first row whose StripeName equals udtStripe.StripePlaidName.
    ''' </summary>
    Friend Sub LoadStripesRecord()
        ' Purpose: To load the record of the selected stripe
        ' Inputs:  None
        ' Returns: None
        ' Operation: This routine loads database according to selected stripe
        '            and sets variables accordingly.
        '*****************************************************************************

        Dim conMaterial As SqlServerCe.SqlCeConnection

        Dim strStmt As String
        Dim adtAdapter As SqlServerCe.SqlCeDataAdapter
        Dim drwRow As DataRow
        Dim dtbTable As DataTable

        conMaterial = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        dtbTable = New DataTable
        strStmt = ""

        'set these variables to size of the arrays in stripe spec.
        ReDim udtStripe.StripeWidth(0 To 10)
        ' ReDim without Preserve runs before every load and resets all four arrays to 11 default
        ' entries (indexes 0 to 10). A NULL column or a missing row therefore leaves 0 or
        ' Color.Empty rather than the previous stripe's value, and index 10 is never filled from
        ' the table.
        ReDim udtStripe.StripeLength(0 To 10)
        ReDim udtStripe.WidthColor(0 To 10)
        ReDim udtStripe.LengthColor(0 To 10)
        Try
            strStmt = "SELECT * FROM Stripes WHERE StripeName = @StripeName"
            adtAdapter = New SqlServerCe.SqlCeDataAdapter(strStmt, conMaterial)
            adtAdapter.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            adtAdapter.Fill(dtbTable)
            ' Only the first matching row is read. The repeat sizes and stripe counts are not
            ' reset, so with no match or a NULL column they keep the values from an earlier load.
            If dtbTable.Rows.Count Then
                drwRow = dtbTable.Rows(0)
                ' Each column is checked for DBNull because CInt on DBNull throws, and that would
                ' abort the rest of the load.
                If Not System.DBNull.Value.Equals(drwRow("RepeatWidth")) Then udtStripe.StripeRepeatWidth = CInt(drwRow("RepeatWidth"))
                If Not System.DBNull.Value.Equals(drwRow("RepeatLength")) Then udtStripe.StripeRepeatLength = CInt(drwRow("RepeatLength"))
                If Not System.DBNull.Value.Equals(drwRow("NumHorzStripes")) Then udtStripe.NumHorzStripes = CInt(drwRow("NumHorzStripes"))
                If Not System.DBNull.Value.Equals(drwRow("NumVertStripes")) Then udtStripe.NumVertStripes = CInt(drwRow("NumVertStripes"))
                If Not System.DBNull.Value.Equals(drwRow("Width0")) Then udtStripe.StripeWidth(0) = CInt(drwRow("Width0"))
                If Not System.DBNull.Value.Equals(drwRow("Width1")) Then udtStripe.StripeWidth(1) = CInt(drwRow("Width1"))
                If Not System.DBNull.Value.Equals(drwRow("Width2")) Then udtStripe.StripeWidth(2) = CInt(drwRow("Width2"))
                If Not System.DBNull.Value.Equals(drwRow("Width3")) Then udtStripe.StripeWidth(3) = CInt(drwRow("Width3"))
                If Not System.DBNull.Value.Equals(drwRow("Width4")) Then udtStripe.StripeWidth(4) = CInt(drwRow("Width4"))
                If Not System.DBNull.Value.Equals(drwRow("Width5")) Then udtStripe.StripeWidth(5) = CInt(drwRow("Width5"))
                If Not System.DBNull.Value.Equals(drwRow("Width6")) Then udtStripe.StripeWidth(6) = CInt(drwRow("Width6"))
                If Not System.DBNull.Value.Equals(drwRow("Width7")) Then udtStripe.StripeWidth(7) = CInt(drwRow("Width7"))
                If Not System.DBNull.Value.Equals(drwRow("Width8")) Then udtStripe.StripeWidth(8) = CInt(drwRow("Width8"))
                If Not System.DBNull.Value.Equals(drwRow("Width9")) Then udtStripe.StripeWidth(9) = CInt(drwRow("Width9"))
                ' Colors are stored as one integer; FromArgb(Int32) unpacks it into alpha, red,
                ' green and blue bytes.
                If Not System.DBNull.Value.Equals(drwRow("WidthColor0")) Then udtStripe.WidthColor(0) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor0")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor1")) Then udtStripe.WidthColor(1) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor1")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor2")) Then udtStripe.WidthColor(2) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor2")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor3")) Then udtStripe.WidthColor(3) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor3")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor4")) Then udtStripe.WidthColor(4) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor4")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor5")) Then udtStripe.WidthColor(5) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor5")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor6")) Then udtStripe.WidthColor(6) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor6")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor7")) Then udtStripe.WidthColor(7) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor7")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor8")) Then udtStripe.WidthColor(8) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor8")))
                If Not System.DBNull.Value.Equals(drwRow("WidthColor9")) Then udtStripe.WidthColor(9) = System.Drawing.Color.FromArgb(CInt(drwRow("WidthColor9")))
                If Not System.DBNull.Value.Equals(drwRow("Length0")) Then udtStripe.StripeLength(0) = CInt(drwRow("Length0"))
                If Not System.DBNull.Value.Equals(drwRow("Length1")) Then udtStripe.StripeLength(1) = CInt(drwRow("Length1"))
                If Not System.DBNull.Value.Equals(drwRow("Length2")) Then udtStripe.StripeLength(2) = CInt(drwRow("Length2"))
                If Not System.DBNull.Value.Equals(drwRow("Length3")) Then udtStripe.StripeLength(3) = CInt(drwRow("Length3"))
                If Not System.DBNull.Value.Equals(drwRow("Length4")) Then udtStripe.StripeLength(4) = CInt(drwRow("Length4"))
                If Not System.DBNull.Value.Equals(drwRow("Length5")) Then udtStripe.StripeLength(5) = CInt(drwRow("Length5"))
                If Not System.DBNull.Value.Equals(drwRow("Length6")) Then udtStripe.StripeLength(6) = CInt(drwRow("Length6"))
                If Not System.DBNull.Value.Equals(drwRow("Length7")) Then udtStripe.StripeLength(7) = CInt(drwRow("Length7"))
                If Not System.DBNull.Value.Equals(drwRow("Length8")) Then udtStripe.StripeLength(8) = CInt(drwRow("Length8"))
                If Not System.DBNull.Value.Equals(drwRow("Length9")) Then udtStripe.StripeLength(9) = CInt(drwRow("Length9"))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor0")) Then udtStripe.LengthColor(0) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor0")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor1")) Then udtStripe.LengthColor(1) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor1")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor2")) Then udtStripe.LengthColor(2) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor2")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor3")) Then udtStripe.LengthColor(3) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor3")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor4")) Then udtStripe.LengthColor(4) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor4")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor5")) Then udtStripe.LengthColor(5) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor5")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor6")) Then udtStripe.LengthColor(6) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor6")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor7")) Then udtStripe.LengthColor(7) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor7")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor8")) Then udtStripe.LengthColor(8) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor8")))
                If Not System.DBNull.Value.Equals(drwRow("LengthColor9")) Then udtStripe.LengthColor(9) = System.Drawing.Color.FromArgb(CInt(drwRow("LengthColor9")))
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        Finally
            dtbTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Clears the drawing and draws one repeat of the current udtStripe. Vertical lines sit at each
    ''' StripeWidth and run down the repeat length; horizontal lines sit at each StripeLength and
    ''' run across the repeat width. All values are divided by udtGlobal.dUnits, and Y is drawn
    ''' negative, so the repeat extends downward from the origin.
    ''' </summary>
    Friend Sub ShowStripePlaid()
        ' Purpose: To draw the stripe plaid on the screen
        ' Inputs:  None
        ' Returns: None
        ' Operation:
        '*****************************************************************************

        Try
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            ' The width set here is put back to 0 only at the end of the Try, so an early Exit Sub
            ' leaves it at 2.
            gActiveCAD.SetLineWidth(-1, 2)

            Dim iCnt As Integer
            Dim pP1 As Point2d
            Dim pP2 As Point2d

            ' The loop runs from 0 to NumVertStripes inclusive against 11-element arrays, so a
            ' count above 10 raises an index error, which goes to the Catch.
            For iCnt = 0 To udtStripe.NumVertStripes
                ' A zero offset marks an unused slot and draws nothing.
                If Not udtStripe.StripeWidth(iCnt) = 0 Then
                    ' The check uses the raw values before dividing by dUnits, and an offset equal
                    ' to the repeat width is allowed.
                    If udtStripe.StripeWidth(iCnt) <= (udtStripe.StripeRepeatWidth) Then
                        'Draw Stripes
                        pP1.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits
                        pP1.Y = 0

                        pP2.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits
                        pP2.Y = -(udtStripe.StripeRepeatLength) / udtGlobal.dUnits
                        gActiveCAD.SetColor(-1, udtStripe.WidthColor(iCnt))
                        AddLineBP(pP1, pP2)
                    Else
                        ' The first stripe that fails stops all drawing. Lines already drawn stay,
                        ' and the zoom and the line-width reset below are skipped.
                        sMsg = "Stripe width is greater than repeat width.  Cannot create stripe."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                End If
            Next iCnt

            For iCnt = 0 To udtStripe.NumHorzStripes
                If Not udtStripe.StripeLength(iCnt) = 0 Then
                    ' Same rule as the vertical pass, checked against the repeat length.
                    If udtStripe.StripeLength(iCnt) <= (udtStripe.StripeRepeatLength) Then
                        'Draw Stripes
                        pP1.X = 0
                        pP1.Y = -(udtStripe.StripeLength(iCnt) / udtGlobal.dUnits)

                        ' Each horizontal line spans the full repeat width, from X = 0.
                        pP2.X = udtStripe.StripeRepeatWidth / udtGlobal.dUnits
                        pP2.Y = -(udtStripe.StripeLength(iCnt) / udtGlobal.dUnits)
                        gActiveCAD.SetColor(-1, udtStripe.LengthColor(iCnt))
                        AddLineBP(pP1, pP2)
                    Else
                        sMsg = "Stripe length is greater than repeat length.  Cannot create stripe."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                End If
            Next iCnt

            gActiveCAD.ZoomAllTool()
            gActiveCAD.SetLineWidth(-1, 0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tiles whole repeats of the current stripe across the layout's FWidth and down its FLength on
    ''' layer 41. It then turns the set by 90 degrees about the origin and shifts it by FWidth in
    ''' negative Y.
    ''' </summary>
    Friend Sub ShowStripePlaidOnLayout()
        ' Purpose: To draw the stripe plaid on the screen rotated if necessary
        ' Inputs:  None
        ' Returns: None
        ' Operation:
        '*****************************************************************************
        Dim dOffsetX As Double = 0
        Dim dOffsetY As Double = 0
        Dim iNumDrops As Integer = 0
        Dim iNumDropsVert As Integer = 0
        Dim iNumDropsHorz As Integer = 0
        Dim iCnt As Integer = 0
        Dim pP1 As Point2d
        Dim pP2 As Point2d
        Dim bSuccess As Boolean = False
        Dim dAngle As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 41)
            gActiveCAD.SetLineWidth(-1, 1)

            'get stripe details
            LoadStripesRecord()
            ' LoadStripesRecord must run first because the drop counts and offsets below read the
            ' repeat sizes it sets.
            udtStripe.StripeFLength = udtLayout.FLength
            'NOW determine number to drop down and across.  
            iNumDropsVert = CInt(Math.Floor(udtStripe.StripeFLength / udtStripe.StripeRepeatLength))
            iNumDrops = CInt(Math.Floor(udtLayout.FWidth / udtStripe.StripeRepeatWidth))

            ' One pass per repeat across the width. Each pass draws every nonzero vertical stripe,
            ' then moves dOffsetX on by one repeat width.
            For iNumDropsHorz = 0 To (iNumDrops - 1)
                'VERTICAL STRIPES
                For iCnt = 0 To udtStripe.NumVertStripes
                    If Not udtStripe.StripeWidth(iCnt) = 0 Then
                        ' dOffsetX accumulates the undivided StripeRepeatWidth. Example: with
                        ' dUnits 1, repeat width 30 and StripeWidth 5, the line lands at X = 5,
                        ' 35, 65, and so on.
                        pP1.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits + dOffsetX
                        pP1.Y = 0
                        pP2.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits + dOffsetX
                        ' Vertical lines run the full fabric length, not just one repeat, so only
                        ' the horizontal set needs vertical tiling.
                        pP2.Y = -(udtStripe.StripeFLength)
                        gActiveCAD.SetLayer(-1, 41)
                        gActiveCAD.SetColor(-1, udtStripe.WidthColor(iCnt))
                        AddLineBP(pP1, pP2)
                    End If
                Next iCnt

                dOffsetX = dOffsetX + udtStripe.StripeRepeatWidth
            Next iNumDropsHorz

            ' The loop variable is reused here to count drops down the length; each pass moves
            ' dOffsetY on by one repeat length.
            For iNumDropsHorz = 0 To (iNumDropsVert - 1)
                'HORIZONTAL
                For iCnt = 0 To udtStripe.NumHorzStripes
                    If Not udtStripe.StripeLength(iCnt) = 0 Then
                        pP1.X = 0
                        pP1.Y = -((udtStripe.StripeLength(iCnt) / udtGlobal.dUnits) + dOffsetY)
                        ' Horizontal lines span the whole layout width, so they need no tiling
                        ' across.
                        pP2.X = udtLayout.FWidth
                        pP2.Y = -((udtStripe.StripeLength(iCnt) / udtGlobal.dUnits) + dOffsetY)
                        gActiveCAD.SetLayer(-1, 41)
                        gActiveCAD.SetColor(-1, udtStripe.LengthColor(iCnt))
                        AddLineBP(pP1, pP2)
                    End If
                Next iCnt

                dOffsetY = dOffsetY + udtStripe.StripeRepeatLength
            Next iNumDropsHorz

            dAngle = DEG2RAD(90)
            'Rotate the plaid in the correct direction and move into place
            bSuccess = gActiveCAD.SetSelectionFilter(-1, 41, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bSuccess = gActiveCAD.SelectAll
            ' pP1 stays at the origin; it is the rotation centre and then the move's start point.
            pP1.X = 0
            pP1.Y = 0

            RotateSelectedBP(pP1, dAngle)

            bSuccess = gActiveCAD.SetSelectionFilter(-1, 41, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bSuccess = gActiveCAD.SelectAll
            pP2.X = 0
            ' The move runs from (0,0) to (0,-FWidth), shifting the rotated set by FWidth in
            ' negative Y.
            pP2.Y = -udtLayout.FWidth

            MoveSelectedBP(pP1, pP2)

            bSuccess = gActiveCAD.DeSelectAll
            gActiveCAD.SetSelectionFilterActive(False)
            ' Drawing returns to layer 0, and layer 41 is locked; EraseStripePlaid unlocks it
            ' before removing the lines.
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetLayerLock(41, True)
            gActiveCAD.SetLayerDisplay(41, True)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes everything on layer 41. It has no Try block, so exceptions from the CAD calls reach
    ''' the caller.
    ''' </summary>
    Friend Sub EraseStripePlaid()
        ' Purpose: To erase the stripes on the layout
        ' Inputs:  None
        ' Returns: None
        ' Operation:
        '*****************************************************************************
        Dim bSuccess As Boolean = False

        'Erase the stripe plaid from the layout 
        gActiveCAD.SetLayerLock(41, False)
        bSuccess = gActiveCAD.DeSelectAll
        bSuccess = gActiveCAD.GetLayerHasData(41)

        ' The layer is selected and erased only when it reports data; PurgeErased then follows
        ' EraseSelected only when the selection is not empty.
        If bSuccess Then
            bSuccess = gActiveCAD.SetSelectionFilter(-1, 41, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            gActiveCAD.SelectAll()

            If gActiveCAD.IsAnythingSelected() Then
                bSuccess = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
            End If
        End If

        ' The layer-41 filter is replaced with -1 in every position before filtering is turned
        ' off, so a later SelectAll is not limited to the plaid layer.
        bSuccess = gActiveCAD.DeSelectAll
        bSuccess = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

    End Sub

End Module
