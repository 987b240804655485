' Keeps a named stripe or plaid pattern in the shared udtStripe structure and moves it between the
' frmStripes form, a SQL Server Compact Stripes table keyed by StripeName, and the CAD drawing.
' PreviewStripe checks the form, copies it into udtStripe and calls ShowStripePlaid to draw it.
' SaveStripe then uses CheckforStripeRecord to choose between AddStripeRecord, which inserts the
' name and hands off to UpdateStripeRecord, and UpdateStripeRecord alone. LoadStripePlaid goes the
' other way: ClearStripes resets the form and the structure, LoadStripesRecord fills udtStripe
' from the row named in the list box, and the values are pushed back into the controls and drawn.
' Every database routine looks rows up by udtStripe.StripePlaidName, so that name must be set
' before any of them is called, and their errors go to GeneralError with the routine's name
' instead of propagating.
Imports System.Data.SqlServerCe

Module modStripesDBRecords

    ''' <summary>
    ''' Message text and CustomBox result shared as scratch by the routines below; they hold only
    ''' the last prompt and answer.
    ''' </summary>
    Dim sMsg As String = vbNullString
    Dim iResponse As Integer

    ''' <summary>
    ''' Returns True when at least one Stripes row has StripeName equal to
    ''' udtStripe.StripePlaidName, with a Nothing name searched as an empty string. No rows, or any
    ''' exception reported through GeneralError, leaves the function's default value of False. The
    ''' connection is not opened here because the data adapter's Fill opens a closed connection
    ''' itself and closes it again.
    ''' </summary>
    Friend Function CheckforStripeRecord() As Boolean

        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""

        'initialize datatable object
        Dim rdoStripes As New DataTable

        Try

            'build criteria into search string based on combo box selections
            sSQL = "SELECT * FROM Stripes WHERE StripeName = @StripeName"
            Dim adpMaterials As New SqlCeDataAdapter(sSQL, conADO)
            adpMaterials.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            adpMaterials.Fill(rdoStripes)

            If rdoStripes.Rows.Count <> 0 Then
                CheckforStripeRecord = True
                ' Exit Function still runs the Finally block, so the table is disposed on this
                ' path too.
                Exit Function
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally

            'clean up
            rdoStripes.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Refills frmStripes.lstStripes with the StripeName of every Stripes row, in the order the
    ''' query returns them. The list is cleared before the query, so after a database error it stays
    ''' empty. UpdateStripeRecord and DeleteStripeRecord call this so the list matches the table
    ''' after each change.
    ''' </summary>
    Friend Sub LoadStripesListBox()

        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim rows As System.Data.DataRow
        Dim rdoStripes As New DataTable
        Dim iCnt As Integer = 0

        'clear the form of any values
        frmStripes.lstStripes.Items.Clear()

        Try

            sSQL = "SELECT * FROM Stripes"
            Dim adpMaterials As New SqlCeDataAdapter(sSQL, conADO)
            adpMaterials.Fill(rdoStripes)

            For Each rows In rdoStripes.Rows
                rows = rdoStripes.Rows(iCnt)
                ' CStr on a NULL StripeName throws and ends the fill at that row; the error is
                ' reported and the names already added stay in the list.
                frmStripes.lstStripes.Items.Add(CStr(rows.Item("StripeName")))
                iCnt += 1
            Next rows

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally

            rdoStripes.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Copies the first Stripes row matching udtStripe.StripePlaidName into udtStripe. NULL columns
    ''' are skipped, so array slots keep the defaults from the ReDim and the four scalar values keep
    ''' whatever they held before the call. When no row matches, only the arrays change.
    ''' </summary>
    Friend Sub LoadStripesRecord()
        'page created: 2017/10/26 16:09
        'summary:  Load record from Stripes table

        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim rdoStripe As New DataTable
        Dim row As DataRow

        ' ReDim (10) makes 11 elements, indices 0 through 10, and discards old contents. The table
        ' has columns only for indices 0 to 9, so index 10 stays 0 or Color.Empty, and loops that
        ' run up to a count of 10 inclusive stay within the array.
        ReDim udtStripe.StripeWidth(10)
        ReDim udtStripe.StripeLength(10)
        ReDim udtStripe.WidthColor(10)
        ReDim udtStripe.LengthColor(10)

        Try

            sSQL = "SELECT * FROM Stripes WHERE StripeName = @StripeName"

            Dim adpMaterials As New SqlCeDataAdapter(sSQL, conADO)
            adpMaterials.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))

            adpMaterials.Fill(rdoStripe)

            If rdoStripe.Rows.Count <> 0 Then

                ' Only the first match is used if several rows share the name.
                row = rdoStripe.Rows(0)

                If Not System.DBNull.Value.Equals(row.Item("RepeatWidth")) Then
                    ' CInt rounds a fractional stored value to the nearest whole number, with
                    ' halves going to the even neighbour, so 2.5 loads as 2.
                    udtStripe.StripeRepeatWidth = CInt(row.Item("RepeatWidth"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("RepeatLength")) Then
                    udtStripe.StripeRepeatLength = CInt(row.Item("RepeatLength"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("NumHorzStripes")) Then
                    udtStripe.NumHorzStripes = CInt(row.Item("NumHorzStripes"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("NumVertStripes")) Then
                    udtStripe.NumVertStripes = CInt(row.Item("NumVertStripes"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width0")) Then
                    udtStripe.StripeWidth(0) = CInt(row.Item("Width0"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width1")) Then
                    udtStripe.StripeWidth(1) = CInt(row.Item("Width1"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width2")) Then
                    udtStripe.StripeWidth(2) = CInt(row.Item("Width2"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width3")) Then
                    udtStripe.StripeWidth(3) = CInt(row.Item("Width3"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width4")) Then
                    udtStripe.StripeWidth(4) = CInt(row.Item("Width4"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width5")) Then
                    udtStripe.StripeWidth(5) = CInt(row.Item("Width5"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width6")) Then
                    udtStripe.StripeWidth(6) = CInt(row.Item("Width6"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width7")) Then
                    udtStripe.StripeWidth(7) = CInt(row.Item("Width7"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width8")) Then
                    udtStripe.StripeWidth(8) = CInt(row.Item("Width8"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Width9")) Then
                    udtStripe.StripeWidth(9) = CInt(row.Item("Width9"))
                End If

                'width colors
                If Not System.DBNull.Value.Equals(row.Item("WidthColor0")) Then
                    ' Colors are stored as the signed 32-bit ARGB integer that UpdateStripeRecord
                    ' writes with ToArgb; FromArgb rebuilds the same color, alpha included.
                    udtStripe.WidthColor(0) = Color.FromArgb(CInt(row.Item("WidthColor0")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor1")) Then
                    udtStripe.WidthColor(1) = Color.FromArgb(CInt(row.Item("WidthColor1")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor2")) Then
                    udtStripe.WidthColor(2) = Color.FromArgb(CInt(row.Item("WidthColor2")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor3")) Then
                    udtStripe.WidthColor(3) = Color.FromArgb(CInt(row.Item("WidthColor3")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor4")) Then
                    udtStripe.WidthColor(4) = Color.FromArgb(CInt(row.Item("WidthColor4")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor5")) Then
                    udtStripe.WidthColor(5) = Color.FromArgb(CInt(row.Item("WidthColor5")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor6")) Then
                    udtStripe.WidthColor(6) = Color.FromArgb(CInt(row.Item("WidthColor6")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor7")) Then
                    udtStripe.WidthColor(7) = Color.FromArgb(CInt(row.Item("WidthColor7")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor8")) Then
                    udtStripe.WidthColor(8) = Color.FromArgb(CInt(row.Item("WidthColor8")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("WidthColor9")) Then
                    udtStripe.WidthColor(9) = Color.FromArgb(CInt(row.Item("WidthColor9")))
                End If

                'length
                If Not System.DBNull.Value.Equals(row.Item("Length0")) Then
                    ' Lengths fill the horizontal stripe slots the same way widths fill the
                    ' vertical ones.
                    udtStripe.StripeLength(0) = CInt(row.Item("Length0"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length1")) Then
                    udtStripe.StripeLength(1) = CInt(row.Item("Length1"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length2")) Then
                    udtStripe.StripeLength(2) = CInt(row.Item("Length2"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length3")) Then
                    udtStripe.StripeLength(3) = CInt(row.Item("Length3"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length4")) Then
                    udtStripe.StripeLength(4) = CInt(row.Item("Length4"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length5")) Then
                    udtStripe.StripeLength(5) = CInt(row.Item("Length5"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length6")) Then
                    udtStripe.StripeLength(6) = CInt(row.Item("Length6"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length7")) Then
                    udtStripe.StripeLength(7) = CInt(row.Item("Length7"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length8")) Then
                    udtStripe.StripeLength(8) = CInt(row.Item("Length8"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Length9")) Then
                    udtStripe.StripeLength(9) = CInt(row.Item("Length9"))
                End If

                'length colors
                If Not System.DBNull.Value.Equals(row.Item("LengthColor0")) Then
                    udtStripe.LengthColor(0) = Color.FromArgb(CInt(row.Item("LengthColor0")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor1")) Then
                    udtStripe.LengthColor(1) = Color.FromArgb(CInt(row.Item("LengthColor1")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor2")) Then
                    udtStripe.LengthColor(2) = Color.FromArgb(CInt(row.Item("LengthColor2")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor3")) Then
                    udtStripe.LengthColor(3) = Color.FromArgb(CInt(row.Item("LengthColor3")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor4")) Then
                    udtStripe.LengthColor(4) = Color.FromArgb(CInt(row.Item("LengthColor4")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor5")) Then
                    udtStripe.LengthColor(5) = Color.FromArgb(CInt(row.Item("LengthColor5")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor6")) Then
                    udtStripe.LengthColor(6) = Color.FromArgb(CInt(row.Item("LengthColor6")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor7")) Then
                    udtStripe.LengthColor(7) = Color.FromArgb(CInt(row.Item("LengthColor7")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor8")) Then
                    udtStripe.LengthColor(8) = Color.FromArgb(CInt(row.Item("LengthColor8")))
                End If

                If Not System.DBNull.Value.Equals(row.Item("LengthColor9")) Then
                    udtStripe.LengthColor(9) = Color.FromArgb(CInt(row.Item("LengthColor9")))
                End If

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally

            'clean up
            rdoStripe.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Inserts a Stripes row holding only the name, then calls UpdateStripeRecord to write every
    ''' other column, so a new record gets its values through the same UPDATE used for existing
    ''' ones. If the insert throws, the error is reported and UpdateStripeRecord is not reached.
    ''' </summary>
    Friend Sub AddStripeRecord()
        'page created: 2017/10/26 16:12
        'summary:  adds first stripe record to db
        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim cmdADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmdADO.Connection = conADO

            conADO.Open()

            sSQL = "INSERT INTO Stripes(StripeName) " & "VALUES (@StripeName)"

            cmdADO.CommandText = sSQL
            cmdADO.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            ' Nothing here checks for an existing row; SaveStripe calls this only after
            ' CheckforStripeRecord has returned False.
            cmdADO.ExecuteNonQuery()

            ' The called routine opens its own connection and refreshes the list box, so the new
            ' name appears there.
            Call UpdateStripeRecord()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            conADO.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes every value of udtStripe to the row whose StripeName matches the current name, then
    ''' refreshes the list box. If no row matches, ExecuteNonQuery changes nothing and raises no
    ''' error. The four arrays must hold at least 10 elements, or building the statement throws
    ''' before anything is written.
    ''' </summary>
    Friend Sub UpdateStripeRecord()
        'page created: 2017/10/26 16:12
        'summary:  updates stripe record in db
        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim cmdADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmdADO.Connection = conADO

            conADO.Open()

            ' Numbers and colors are joined into the statement as text, and only the name goes in
            ' as a parameter. Colors go in as ToArgb integers, so opaque black is written as
            ' -16777216.
            sSQL = "UPDATE Stripes SET" &
            " RepeatWidth = " & udtStripe.StripeRepeatWidth &
            " ,RepeatLength = " & udtStripe.StripeRepeatLength &
            " ,NumHorzStripes = " & udtStripe.NumHorzStripes &
            " ,NumVertStripes = " & udtStripe.NumVertStripes &
             " ,Width0 = " & udtStripe.StripeWidth(0) &
            " ,Width1 = " & udtStripe.StripeWidth(1) &
            " ,Width2 = " & udtStripe.StripeWidth(2) &
            " ,Width3 = " & udtStripe.StripeWidth(3) &
            " ,Width4 = " & udtStripe.StripeWidth(4) &
            " ,Width5 = " & udtStripe.StripeWidth(5) &
            " ,Width6 = " & udtStripe.StripeWidth(6) &
            " ,Width7 = " & udtStripe.StripeWidth(7) &
            " ,Width8 = " & udtStripe.StripeWidth(8) &
            " ,Width9 = " & udtStripe.StripeWidth(9) &
            " ,WidthColor0 = " & udtStripe.WidthColor(0).ToArgb() &
            " ,WidthColor1 = " & udtStripe.WidthColor(1).ToArgb() &
            " ,WidthColor2 = " & udtStripe.WidthColor(2).ToArgb() &
            " ,WidthColor3 = " & udtStripe.WidthColor(3).ToArgb() &
            " ,WidthColor4 = " & udtStripe.WidthColor(4).ToArgb() &
            " ,WidthColor5 = " & udtStripe.WidthColor(5).ToArgb() &
            " ,WidthColor6 = " & udtStripe.WidthColor(6).ToArgb() &
            " ,WidthColor7 = " & udtStripe.WidthColor(7).ToArgb() &
            " ,WidthColor8 = " & udtStripe.WidthColor(8).ToArgb() &
            " ,WidthColor9 = " & udtStripe.WidthColor(9).ToArgb() &
            " ,Length0 = " & udtStripe.StripeLength(0) &
            " ,Length1 = " & udtStripe.StripeLength(1) &
            " ,Length2 = " & udtStripe.StripeLength(2) &
            " ,Length3 = " & udtStripe.StripeLength(3) &
            " ,Length4 = " & udtStripe.StripeLength(4) &
            " ,Length5 = " & udtStripe.StripeLength(5) &
            " ,Length6 = " & udtStripe.StripeLength(6) &
            " ,Length7 = " & udtStripe.StripeLength(7) &
            " ,Length8 = " & udtStripe.StripeLength(8) &
            " ,Length9 = " & udtStripe.StripeLength(9) &
            " ,LengthColor0 = " & udtStripe.LengthColor(0).ToArgb() &
            " ,LengthColor1 = " & udtStripe.LengthColor(1).ToArgb() &
            " ,LengthColor2 = " & udtStripe.LengthColor(2).ToArgb() &
            " ,LengthColor3 = " & udtStripe.LengthColor(3).ToArgb() &
            " ,LengthColor4 = " & udtStripe.LengthColor(4).ToArgb() &
            " ,LengthColor5 = " & udtStripe.LengthColor(5).ToArgb() &
            " ,LengthColor6 = " & udtStripe.LengthColor(6).ToArgb() &
            " ,LengthColor7 = " & udtStripe.LengthColor(7).ToArgb() &
            " ,LengthColor8 = " & udtStripe.LengthColor(8).ToArgb() &
            " ,LengthColor9 = " & udtStripe.LengthColor(9).ToArgb() &
            " WHERE StripeName = @StripeName"

            cmdADO.CommandText = sSQL
            cmdADO.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            cmdADO.ExecuteNonQuery()

            ' Reached only after the update succeeds; on an exception the list box is not
            ' refreshed.
            Call LoadStripesListBox()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            conADO.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every Stripes row whose StripeName matches udtStripe.StripePlaidName, searched as an
    ''' empty string if the name is Nothing, then reloads the list box. udtStripe and the other form
    ''' controls are left as they were.
    ''' </summary>
    Friend Sub DeleteStripeRecord()

        Dim conADO As New SqlCeConnection(gsMaterialsData)
        Dim cmdADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmdADO.Connection = conADO

            conADO.Open()

            sSQL = "DELETE FROM Stripes WHERE StripeName = @StripeName"

            cmdADO.CommandText = sSQL
            cmdADO.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            cmdADO.ExecuteNonQuery()

            Call LoadStripesListBox()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the CAD drawing and draws one repeat of the pattern, with every coordinate divided by
    ''' udtGlobal.dUnits. Each vertical stripe becomes a line at x = width running from y = 0 down
    ''' to minus the repeat length. Each horizontal stripe becomes a line at y = minus its length
    ''' running from x = 0 to the repeat width. With dUnits 1, a width of 3 and a repeat length of
    ''' 10, the vertical line runs from (3, 0) to (3, -10). Lines are drawn at width 2 and the view
    ''' is zoomed to fit at the end.
    ''' </summary>
    Friend Sub ShowStripePlaid()
        'page created: 2017/10/25 09:07
        'summary:  draws the resulting stripe/plaid 
        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetLineWidth(-1, 2)

        Dim iCnt As Integer
        Dim pt1 As Point2d
        Dim pt2 As Point2d

        'draw stripes first

        For iCnt = 0 To udtStripe.NumVertStripes

            ' The index runs from 0 through NumVertStripes inclusive; a zero width marks an unused
            ' slot and draws nothing.
            If udtStripe.StripeWidth(iCnt) <> 0 Then

                ' A stripe past the repeat width ends the whole routine with a message; lines
                ' already added stay in the drawing, and the final zoom and line-width reset are
                ' skipped.
                If udtStripe.StripeWidth(iCnt) <= udtStripe.StripeRepeatWidth Then

                    pt1.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits
                    pt1.Y = 0
                    pt2.X = udtStripe.StripeWidth(iCnt) / udtGlobal.dUnits
                    pt2.Y = (-udtStripe.StripeRepeatLength) / udtGlobal.dUnits

                    ' The color is set before each line so every stripe takes its own slot's
                    ' color.
                    gActiveCAD.SetColor(-1, udtStripe.WidthColor(iCnt))
                    AddLineBP(pt1, pt2)

                Else

                    sMsg = "Stripe width is greater than repeat width.  Cannot create stripe."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub

                End If

            End If

        Next iCnt

        For iCnt = 0 To udtStripe.NumHorzStripes

            If udtStripe.StripeLength(iCnt) <> 0 Then


                ' Same rule as for widths, checked against the repeat length instead.
                If udtStripe.StripeLength(iCnt) <= udtStripe.StripeRepeatLength Then

                    pt1.X = 0
                    ' Y is negated so horizontal stripes are laid out downward from the origin,
                    ' across the same area the vertical lines cover from 0 to minus the repeat
                    ' length.
                    pt1.Y = -(udtStripe.StripeLength(iCnt) / udtGlobal.dUnits)
                    pt2.X = udtStripe.StripeRepeatWidth / udtGlobal.dUnits
                    pt2.Y = -(udtStripe.StripeLength(iCnt) / udtGlobal.dUnits)

                    gActiveCAD.SetColor(-1, udtStripe.LengthColor(iCnt))
                    AddLineBP(pt1, pt2)

                Else

                    sMsg = "Stripe length is greater than repeat length.  Cannot create stripe."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub

                End If

            End If

        Next iCnt

        gActiveCAD.ZoomAllTool()
        gActiveCAD.SetLineWidth(-1, 0)

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then redraws from the form through PreviewStripe, which also sets
    ''' udtStripe.StripePlaidName from the name box. After that it inserts a new record or, after a
    ''' second confirmation, overwrites the existing one. A CustomBox answer of 2 is taken as yes,
    ''' and anything else cancels with nothing written. The closing message is shown after either
    ''' path.
    ''' </summary>
    Friend Sub SaveStripe()

        Dim frmL As frmStripes = frmStripes

        sMsg = "Save stripe/plaid record?"
        iResponse = CustomBox(sMsg, 2)

        Select Case iResponse
            Case 2
                'continue
            Case Else
                Exit Sub
        End Select

        'show or refresh current stripe/plaid
        Call PreviewStripe()

        'check to see if plaid/stripe name already exists in db
        If CheckforStripeRecord() = False Then

            ' The new record is keyed by the trimmed name, so spaces typed around it are dropped
            ' before the insert; the existence check just before used the name as PreviewStripe
            ' set it, untrimmed.
            udtStripe.StripePlaidName = Trim$(frmL.txtStripeName.Text)

            'stripe record does not exit, go ahead and add to db
            Call AddStripeRecord()

        Else

            sMsg = "Stripe/Plaid record already exists.  Save changes to record?"
            iResponse = CustomBox(sMsg, 2)

            Select Case iResponse
                Case 2
                    'continue
                Case Else
                    Exit Sub
            End Select

            Call UpdateStripeRecord()

        End If

        sMsg = "Stripe/plaid record has been saved."
        iResponse = CustomBox(sMsg, 1)

        frmL = Nothing

    End Sub
    ''' <summary>
    ''' Checks the form field by field and copies each accepted value into udtStripe. It stops at
    ''' the first problem with a message and, for the header fields, puts focus on the box at fault.
    ''' Only when every check passes does it call ShowStripePlaid, and values accepted before a
    ''' failure stay in udtStripe.
    ''' </summary>
    Friend Sub PreviewStripe()
        'page created:  2017/09/20 09:19
        'summary:  take user inputs and draw the stripe/plaid shape

        Dim iCount As Integer = 0
        Dim frmL = frmStripes

        If frmL.txtStripeName.Text = "" Then

            sMsg = "Please enter a stripe/plaid name."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub

        Else

            udtStripe.StripePlaidName = frmL.txtStripeName.Text

        End If

        'check repeat length first
        If frmL.txtRepeatLength.Text = "" Or frmL.txtRepeatLength.Text = "0" Then

            sMsg = "Please enter a repeat length."
            iResponse = CustomBox(sMsg, 1)
            frmL.txtRepeatLength.Focus()
            Exit Sub

        Else

            ' The entered repeat length is stored divided by udtGlobal.dUnits; with dUnits 2, an
            ' entry of 20 is stored as 10.
            udtStripe.StripeRepeatLength = CDbl(frmL.txtRepeatLength.Text) / udtGlobal.dUnits

        End If

        'check repeat width
        If frmL.txtRepeatWidth.Text = "" Or frmL.txtRepeatWidth.Text = "0" Then

            sMsg = "Please enter a repeat width."
            iResponse = CustomBox(sMsg, 1)
            frmL.txtRepeatWidth.Focus()
            Exit Sub

        Else

            udtStripe.StripeRepeatWidth = CDbl(frmL.txtRepeatWidth.Text) / udtGlobal.dUnits

        End If

        'check horz stripes 
        If (CInt(frmL.txtNumHStripes.Text) > 0 And frmL.txtNumHStripes.Text = "0") Or frmL.txtNumHStripes.Text = "" Then

            sMsg = "Please enter the number of horizontal stripes."
            iResponse = CustomBox(sMsg, 1)
            frmL.txtNumHStripes.Focus()
            Exit Sub

        Else

            ' The counts set how many stripe slots the loops below read, from index 0 to count
            ' minus 1.
            udtStripe.NumHorzStripes = CInt(frmL.txtNumHStripes.Text)

        End If

        'check vert stripes 
        If (CInt(frmL.txtNumVStripes.Text) > 0 And frmL.txtNumVStripes.Text = "0") Or frmL.txtNumVStripes.Text = "" Then

            sMsg = "Please enter the number of vertical stripes."
            iResponse = CustomBox(sMsg, 1)
            frmL.txtNumVStripes.Focus()
            Exit Sub

        Else

            udtStripe.NumVertStripes = CInt(frmL.txtNumVStripes.Text)

        End If

        'check vert stripe array for width > 0
        For iCount = 0 To udtStripe.NumVertStripes - 1

            ' An empty width box stops the checks. Any other text goes through CDbl and is stored
            ' as entered, not divided by dUnits.
            If txtStripeWidth(iCount).Text <> "" Then
                udtStripe.StripeWidth(iCount) = CDbl(txtStripeWidth(iCount).Text)
            Else
                sMsg = "Please complete dimensions for vertical stripes."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'check colors in vert stripe array
            If cboWidthColor(iCount).Color = Color.White Or cboWidthColor(iCount).Color.R = 255 And cboWidthColor(iCount).Color.G = 255 And cboWidthColor(iCount).Color.B = 255 Then

                ' And binds tighter than Or, so the test above is Color = White, or red, green and
                ' blue all 255. Either way pure white is refused, whatever its alpha, because
                ' white is the color ClearStripes and EnableStripeTextBoxes give to unused slots.
                sMsg = "Please complete color selections for vertical stripes.  " &
                    "White cannot be selected as a color."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else

                udtStripe.WidthColor(iCount) = cboWidthColor(iCount).Color

            End If

        Next iCount

        iCount = 0

        'check horz stripe array for length > 0
        For iCount = 0 To udtStripe.NumHorzStripes - 1

            If txtStripeLength(iCount).Text <> "" Then
                ' Horizontal stripes follow the same rules as the vertical ones above: a blank
                ' length stops, and so does a white color.
                udtStripe.StripeLength(iCount) = CDbl(txtStripeLength(iCount).Text)
            Else
                sMsg = "Please complete dimensions for horizontal stripes."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'check colors
            If cboLengthColor(iCount).Color = Color.White Or cboLengthColor(iCount).Color.R = 255 And cboLengthColor(iCount).Color.G = 255 And cboLengthColor(iCount).Color.B = 255 Then

                sMsg = "Please complete color selections for horizontal stripes.  " &
                    "White cannot be selected as a color."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else

                udtStripe.LengthColor(iCount) = cboLengthColor(iCount).Color

            End If

        Next iCount

        frmL = Nothing

        'call sub to set drawing
        Call ShowStripePlaid()


    End Sub
    ''' <summary>
    ''' Shows the record selected in lstStripes. It resets the form and udtStripe through
    ''' ClearStripes, sets the name from the list box text, loads the row through LoadStripesRecord,
    ''' copies the values into the controls and draws the result. ClearStripes writes into the
    ''' udtStripe arrays, so they must already exist, and LoadStripesRecord then reallocates them
    ''' before filling.
    ''' </summary>
    Friend Sub LoadStripePlaid()
        'page created: 2017/09/20 09:02
        'summary:  refresh controls to parameters held in database

        Call ClearStripes()

        'clear any drawing
        frmStripes.CAD1.ClearDrawing()
        frmStripes.CAD1.RedrawTool()

        Dim iCount As Integer = 0

        'set filter name from listbox value
        udtStripe.StripePlaidName = Trim$(frmStripes.lstStripes.Text)

        ' The name box is filled before the load, so it shows the selection even if no row
        ' matches.
        frmStripes.txtStripeName.Text = udtStripe.StripePlaidName

        'load stripe record
        Call LoadStripesRecord()

        ' send data to form
        frmStripes.txtRepeatWidth.Text = udtStripe.StripeRepeatWidth.ToString
        frmStripes.txtRepeatLength.Text = udtStripe.StripeRepeatLength.ToString
        frmStripes.txtNumVStripes.Text = udtStripe.NumVertStripes.ToString
        frmStripes.txtNumHStripes.Text = udtStripe.NumHorzStripes.ToString

        'send width data to form
        For iCount = 0 To udtStripe.NumVertStripes

            ' Only nonzero slots are written back and enabled; the others keep the "0" and white
            ' that ClearStripes set.
            If udtStripe.StripeWidth(iCount) <> 0 Then

                txtStripeWidth(iCount).Text = udtStripe.StripeWidth(iCount).ToString
                cboWidthColor(iCount).Color = udtStripe.WidthColor(iCount)
                txtStripeWidth(iCount).Enabled = True

            End If

        Next iCount

        'send length to form
        For iCount = 0 To udtStripe.NumHorzStripes

            If udtStripe.StripeLength(iCount) <> 0 Then

                txtStripeLength(iCount).Text = udtStripe.StripeLength(iCount).ToString

                cboLengthColor(iCount).Color = udtStripe.LengthColor(iCount)

                txtStripeLength(iCount).Enabled = True

            End If

        Next iCount

        ' The drawing comes from udtStripe as loaded, without going through PreviewStripe's
        ' checks.
        Call ShowStripePlaid()

    End Sub
    ''' <summary>
    ''' Sets all ten slot controls to "0", white and disabled, zeroes the matching udtStripe
    ''' entries, blanks the header fields and clears the drawing. It writes the udtStripe arrays at
    ''' indices 0 to 9, so they must already have at least 10 elements.
    ''' </summary>
    Friend Sub ClearStripes()

        Dim frmL = frmStripes
        Dim iCount As Integer = 0

        'init array
        For iCount = 0 To 9

            txtStripeWidth(iCount).Text = "0"
            txtStripeLength(iCount).Text = "0"
            cboLengthColor(iCount).Color = Color.White
            cboWidthColor(iCount).Color = Color.White
            txtStripeLength(iCount).Enabled = False
            txtStripeWidth(iCount).Enabled = False
            cboLengthColor(iCount).Enabled = False
            cboWidthColor(iCount).Enabled = False

            udtStripe.LengthColor(iCount) = Color.White
            udtStripe.WidthColor(iCount) = Color.White
            udtStripe.StripeLength(iCount) = 0
            udtStripe.StripeWidth(iCount) = 0

        Next iCount

        frmL.txtRepeatWidth.Text = "0"
        frmL.txtRepeatLength.Text = "0"
        frmL.txtNumVStripes.Text = "0"
        frmL.txtNumHStripes.Text = "0"
        frmL.txtStripeName.Text = ""
        frmL.CAD1.ClearDrawing()
        frmL.CAD1.RedrawTool()
        udtStripe.NumHorzStripes = 0
        udtStripe.NumVertStripes = 0
        udtStripe.StripeRepeatWidth = 0
        udtStripe.StripeRepeatLength = 0
        udtStripe.StripeFLength = 0
        udtStripe.StripeFWidth = 0
        ' With the name blank, a database call made right after this searches for an empty
        ' StripeName.
        udtStripe.StripePlaidName = ""

        frmL = Nothing

    End Sub
    ''' <summary>
    ''' Enables the first N stripe slots in each direction with black preselected and disables the
    ''' rest, set to white, where N is the count stored in udtStripe. With NumHorzStripes 3, slots 0
    ''' to 2 are enabled and black and slots 3 to 9 are disabled and white. A count of 0 leaves that
    ''' direction's controls untouched. Black is a starting color that passes PreviewStripe's check
    ''' against white.
    ''' </summary>
    Friend Sub EnableStripeTextBoxes()
        'page created: 2017/04/03 20:13
        'summary:  enable stripe/plaid textboxes based on whether number of stripes selected

        Dim iCount As Integer = 0

        If udtStripe.NumHorzStripes > 0 Then

            For iCount = 0 To udtStripe.NumHorzStripes - 1
                txtStripeLength(iCount).Enabled = True
                cboLengthColor(iCount).Enabled = True
                cboLengthColor(iCount).Color = Color.Black
            Next iCount

            ' Starting at the count covers exactly the slots the loop above skipped, up to the
            ' last slot, 9.
            For iCount = udtStripe.NumHorzStripes To 9
                txtStripeLength(iCount).Enabled = False
                cboLengthColor(iCount).Enabled = False
                cboLengthColor(iCount).Color = Color.White
            Next iCount

        End If

        If udtStripe.NumVertStripes > 0 Then

            For iCount = 0 To udtStripe.NumVertStripes - 1
                txtStripeWidth(iCount).Enabled = True
                cboWidthColor(iCount).Enabled = True
                cboWidthColor(iCount).Color = Color.Black
            Next iCount

            For iCount = udtStripe.NumVertStripes To 9
                txtStripeWidth(iCount).Enabled = False
                cboWidthColor(iCount).Enabled = False
                cboWidthColor(iCount).Color = Color.White
            Next iCount
        End If

    End Sub
End Module
