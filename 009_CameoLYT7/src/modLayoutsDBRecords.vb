' Reads, writes and deletes rows of the Layouts table in the SQL Server Compact database named by
' gsStylesData. Data moves between each row and the shared udtLayout record and the global
' per-style arrays. Every row is keyed by LayoutName together with udtGlobal.BodyType, so
' udtLayout.Name and the global body type must be set before any call. Per-style lists are stored
' as comma-terminated strings: UpdateLayoutRecord builds them, and LoadLayoutRecord and
' SetLayoutTree split them back by position, so both sides must walk the same counts in the same
' order. LoadLayoutsListBox filters rows by the udtShow settings and hands each kept row to
' SetLayoutTree, which adds a node tree to tvLayouts; each Friend method catches exceptions and
' passes them to GeneralError with its own name rather than rethrowing.
Imports System.Data.SqlServerCe
Module modLayoutsDBRecords
    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' RootNode and Nodx are shared by every SetLayoutTree call: RootNode holds the layout node
    ''' being built and Nodx the child most recently added, so their values only matter during one
    ''' call.
    ''' </summary>
    Private RootNode As TreeNode
    Private Nodx As TreeNode
    Private sNodeText As String = ""
    ''' <summary>
    ''' Rebuilds tvLayouts from scratch: every Layouts row is read in LayoutName order, filtered by
    ''' udtShow.ShowView and udtShow.ShowBodyType, and each kept row is passed to SetLayoutTree, so
    ''' the roots appear in name order.
    ''' </summary>
    Friend Sub LoadLayoutsListBox()

        ' The connection is only handed to the adapter, which opens and closes it itself around
        ' Fill, so no Open or Close appears here.
        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim sSQLx As String = ""
        Dim dtDB As New DataTable
        Dim drDB As DataRow
        Dim i As Integer = 0

        Try

            ' Clearing first keeps a repeated call from adding a second root for the same layouts.
            tvLayouts.Nodes.Clear()

            'create query
            sSQLx = "SELECT * FROM Layouts ORDER BY LayoutName"
            'adapter fills datatble
            Dim adSQL As New SqlCeDataAdapter(sSQLx, cnDB)
            adSQL.Fill(dtDB)

            'use the datatable as source for treeview nodes
            For Each drDB In dtDB.Rows

                ' i starts at 0 and rises by one per pass, so this picks the same row the For Each
                ' already holds.
                drDB = dtDB.Rows(i)

                ' ShowView 1 keeps only active rows, 2 keeps rows whose DateSaved lies between
                ' ShowFrom and ShowTo, and any other value keeps every row; all three also require
                ' BodyType to equal ShowBodyType.
                Select Case udtShow.ShowView
                    Case 1 'show all active layouts
                        If CBool(drDB.Item("Active")) = True Then
                            If CInt(drDB.Item("BodyType")) = udtShow.ShowBodyType Then
                                ' ClientCount is passed as a string because it holds the
                                ' comma-terminated per-style counts rather than one number. A
                                ' DBNull in any column converted here makes the conversion throw,
                                ' which jumps to the Catch, and no later rows are added.
                                SetLayoutTree(CStr(drDB.Item("LayoutName")), CBool(drDB.Item("Active")), CDbl(drDB.Item("DisplayWidth")), CDbl(drDB.Item("DisplayLength")), CStr(drDB.Item("SpreadType")), CStr(drDB.Item("StylesList")), CInt(drDB.Item("StyleCount")), CStr(drDB.Item("ModulesList")), CStr(drDB.Item("SizesList")), CStr(drDB.Item("ClientsList")), CStr(drDB.Item("ClientCount")), CBool(drDB.Item("Upgraded")))
                            End If
                        End If
                    Case 2 'show the layouts by saved date range
                        ' Both bounds are inclusive, so a row saved exactly at ShowFrom or ShowTo
                        ' is kept.
                        If CDate(drDB.Item("DateSaved")) >= udtShow.ShowFrom And CDate(drDB.Item("DateSaved")) <= udtShow.ShowTo Then
                            If CInt(drDB.Item("BodyType")) = udtShow.ShowBodyType Then
                                SetLayoutTree(CStr(drDB.Item("LayoutName")), CBool(drDB.Item("Active")), CDbl(drDB.Item("DisplayWidth")), CDbl(drDB.Item("DisplayLength")), CStr(drDB.Item("SpreadType")), CStr(drDB.Item("StylesList")), CInt(drDB.Item("StyleCount")), CStr(drDB.Item("ModulesList")), CStr(drDB.Item("SizesList")), CStr(drDB.Item("ClientsList")), CStr(drDB.Item("ClientCount")), CBool(drDB.Item("Upgraded")))
                            End If
                        End If
                    Case Else 'show all lauyout regardless of active setting
                        If CInt(drDB.Item("BodyType")) = udtShow.ShowBodyType Then
                            SetLayoutTree(CStr(drDB.Item("LayoutName")), CBool(drDB.Item("Active")), CDbl(drDB.Item("DisplayWidth")), CDbl(drDB.Item("DisplayLength")), CStr(drDB.Item("SpreadType")), CStr(drDB.Item("StylesList")), CInt(drDB.Item("StyleCount")), CStr(drDB.Item("ModulesList")), CStr(drDB.Item("SizesList")), CStr(drDB.Item("ClientsList")), CStr(drDB.Item("ClientCount")), CBool(drDB.Item("Upgraded")))
                        End If
                End Select
                i = i + 1
            Next

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' The tree keeps whatever nodes were added before the failing row.
            GeneralError(sProcName, ex)

        Finally

            ' dtDB is disposed on every path, including failure.
            dtDB.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when a Layouts row exists for udtLayout.Name and udtGlobal.BodyType. When
    ''' none is found, or the query throws, the function ends without a Return and yields the
    ''' Boolean default False.
    ''' </summary>
    Friend Function CheckForLayoutRecord() As Boolean

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim sSQLx As String = ""
        Dim dtDB As New DataTable

        Try

            'create query
            'determine if to add or update
            sSQLx = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            'adapter fills datatble
            Dim adSQL As New SqlCeDataAdapter(sSQLx, cnDB)
            ' A Nothing name is sent as an empty string, so the query looks for a row whose
            ' LayoutName is empty instead of passing a null parameter.
            adSQL.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            adSQL.Fill(dtDB)
            'if no rows exist for this dtDB.. then the record does not exist
            If dtDB.Rows.Count Then
                ' The If treats any non-zero row count as True, so one match and two matches both
                ' give True.
                Return True
            End If

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)


        Finally

            dtDB.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Creates a row holding only LayoutName and BodyType, then calls UpdateLayoutRecord to fill
    ''' every other column. The UPDATE finds this row by the same two keys, so the insert has to
    ''' come first or the update changes nothing.
    ''' </summary>
    Friend Sub SaveLayoutRecord()

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            'insert new layout record
            cmDB.Connection = cnDB
            ' ExecuteNonQuery needs an open connection, unlike the adapter Fill calls, so it is
            ' opened explicitly here.
            cnDB.Open()

            ' BodyType is joined into the text as a number, while the name goes through a
            ' parameter.
            sSQL = "INSERT INTO Layouts(LayoutName, BodyType) VALUES (@LayoutName, " & udtGlobal.BodyType & ")"
            cmDB.CommandText = sSQL
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'now update the added layout record
            UpdateLayoutRecord()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            ' The Close runs even when the insert throws. UpdateLayoutRecord opens its own
            ' connection, so this one serves only the insert.
            cnDB.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Writes udtLayout's scalar columns in one UPDATE, then writes each per-style list with its
    ''' own UPDATE, reusing one command and connection. Each list is built by appending every item
    ''' followed by a comma, so the stored text ends in a comma and holds one token per slot; the
    ''' readers take a token only when they find its closing comma. With no matching row every
    ''' UPDATE changes nothing and raises no error.
    ''' </summary>
    Friend Sub UpdateLayoutRecord()

        Dim sTempList As String = ""

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            cmDB.Connection = cnDB
            cnDB.Open()

            ' Booleans are joined as their text, so True is written as 'True'. The Double columns
            ' use the invariant culture so the decimal separator is always a point: 12.5 stays
            ' "12.5" even where the current culture would write "12,5".
            sSQL = "UPDATE Layouts SET " & _
                    "LayoutSaved = '" & udtLayout.LayoutSaved & "', " & _
                    "DateSaved = @DateSaved, " & _
                    "Active = '" & udtLayout.LayoutActive & "', " & _
                    "MaterialName = @MaterialName, " & _
                    "MaterialCode = @MaterialCode, " & _
                    "Length = " & udtLayout.FLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "Width = " & udtLayout.FWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "TopSelvage = " & udtLayout.TopSelvage.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "BottomSelvage = " & udtLayout.BottomSelvage.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "SpreadType = @SpreadType, " & _
                    "MaterialGroup = @MaterialGroup, " & _
                    "StripePlaid = @StripePlaid, " & _
                    "DisplayLength = " & udtLayout.DisplayLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "DisplayWidth = " & udtLayout.DisplayWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "Notes = @Notes, " & _
                    "StyleCount = " & udtLayout.StyleCount & ", " & _
                    "TotalPieceCount = " & udtLayout.TotalPieceCount & ", " & _
                    "Upgraded = '" & udtLayout.Upgraded & "'" & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@DateSaved", If(udtLayout.DateSaved, ""))
            cmDB.Parameters.AddWithValue("@MaterialName", If(udtLayout.MaterialName, ""))
            ' MaterialCode is taken from udtMaterial, not udtLayout. In every parameter here a
            ' Nothing string is sent as "".
            cmDB.Parameters.AddWithValue("@MaterialCode", If(udtMaterial.Code, ""))
            cmDB.Parameters.AddWithValue("@SpreadType", If(udtLayout.SpreadType, ""))
            cmDB.Parameters.AddWithValue("@MaterialGroup", If(udtLayout.MaterialGroup, ""))
            cmDB.Parameters.AddWithValue("@StripePlaid", If(udtLayout.StripePlaid, ""))
            cmDB.Parameters.AddWithValue("@Notes", If(udtLayout.Notes, ""))
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            ' After this statement the scalar columns are stored; the lists follow one statement
            ' each.
            cmDB.ExecuteNonQuery()

            'StylesList
            sTempList = ""
            ' With two styles "A1" and "B2" the text is "A1,B2,". With StyleCount 0 the loop does
            ' not run and the column is set to an empty string.
            For x = 0 To udtLayout.StyleCount - 1
                sTempList = sTempList & udtLayout.StylesList(x)
                sTempList = sTempList & ","
            Next x
            sSQL = "UPDATE Layouts SET StylesList = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            ' cmDB is reused for each list, so clearing the parameters leaves each statement with
            ' only its own @List and @LayoutName.
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'ModuleList
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                ' Module numbers are joined as text; LoadLayoutRecord and SetLayoutTree turn them
                ' back into numbers with CInt.
                sTempList = sTempList & udtLayout.ModuleList(x)
                sTempList = sTempList & ","
            Next x
            sSQL = "UPDATE Layouts SET ModulesList = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'SizesList
            sTempList = ""
            ' An empty size range keeps its slot, as reading back fills the slots by position.
            ' For "S-L", "", "XS-M" it is "S-L,,XS-M,".
            For x = 0 To udtLayout.StyleCount - 1
                sTempList = sTempList & udtLayout.SizesList(x)
                sTempList = sTempList & ","
            Next x
            sSQL = "UPDATE Layouts SET SizesList = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'client count
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                ' Each style's client count sits on the diagonal element (x, x). Counts 2 and 1
                ' are written as "2,1,".
                sTempList = sTempList & giClientCount(x, x)
                sTempList = sTempList & ","
            Next x
            sSQL = "UPDATE Layouts SET ClientCount = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'list of clients for each module (style)
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                ' Clients of all styles go into one flat list, style by style, with each style
                ' contributing exactly giClientCount(x, x) names. With counts 2 and 1, names A and
                ' B for style 0 and C for style 1, the text is "A,B,C,", and the ClientCount
                ' column is needed to split it back.
                For z = 0 To giClientCount(x, x) - 1
                    sTempList = sTempList & gsClientList(x, z)
                    sTempList = sTempList & ","
                Next z
            Next x
            sSQL = "UPDATE Layouts SET ClientsList = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'PatternCount list
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                ' Written as StyleCount blocks of udtPatterns.NumPieces values each, so 2 styles
                ' with 3 pieces give six values.
                For z = 0 To udtPatterns.NumPieces - 1
                    sTempList = sTempList & giPatternCount(x, z)
                    sTempList = sTempList & ","
                Next z
            Next x
            sSQL = "UPDATE Layouts SET PatternCount = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'PatternList list
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                For z = 0 To udtPatterns.NumPieces - 1
                    ' The flags are written as "True" or "False" text, in the same block layout as
                    ' PatternCount.
                    sTempList = sTempList & gbPatternList(x, z)
                    sTempList = sTempList & ","
                Next z
            Next x
            sSQL = "UPDATE Layouts SET PatternList = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'sizes Qty numbers
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                ' Written as StyleCount blocks of udtSizeRange.SizeCount quantities, with every
                ' style using the same current SizeCount.
                For z = 0 To udtSizeRange.SizeCount - 1
                    sTempList = sTempList & giSizesQty(x, z)
                    sTempList = sTempList & ","
                Next z
            Next x
            sSQL = "UPDATE Layouts SET SizesQty = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

            'sizes count numbers
            sTempList = ""
            For x = 0 To udtLayout.StyleCount - 1
                For z = 0 To udtSizeRange.SizeCount - 1
                    ' Uses the same StyleCount-by-SizeCount block layout as SizesQty.
                    sTempList = sTempList & giSizesCount(x, z)
                    sTempList = sTempList & ","
                Next z
            Next x
            sSQL = "UPDATE Layouts SET SizesCount = @List " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.Clear()
            cmDB.Parameters.AddWithValue("@List", sTempList)
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' The statements share no transaction, so any UPDATE that ran before the failure stays
            ' in the table.
            GeneralError(sProcName, ex)

        Finally

            cnDB.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Fills udtLayout and the global per-style arrays from the Layouts row matching udtLayout.Name
    ''' and udtGlobal.BodyType, and changes nothing when there is no match. A column holding DBNull
    ''' leaves its field holding whatever it held before.
    ''' </summary>
    Friend Sub LoadLayoutRecord()

        Dim sTempList As String = ""
        Dim sTempChar As String = "'"
        Dim iStart As Integer = 0
        Dim iFinish As Integer = 0
        Dim z As Integer = 0

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim sSQLx As String = ""
        Dim dtDB As New DataTable

        Try

            'create query
            sSQLx = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            'adapter fills datatble
            Dim drDB As DataRow
            Dim adSQL As New SqlCeDataAdapter(sSQLx, cnDB)
            adSQL.SelectCommand.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            ' As in CheckForLayoutRecord, the adapter opens and closes the connection itself.
            adSQL.Fill(dtDB)
            'if no rows exist for this dtDB.. then the record does not exist
            If dtDB.Rows.Count Then
                ' Only the first matching row is read.
                drDB = dtDB.Rows(0)
                If Not DBNull.Value.Equals(drDB.Item("Active")) Then
                    udtLayout.LayoutActive = CBool(drDB.Item("Active"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("DateSaved")) Then
                    udtLayout.DateSaved = CStr(drDB.Item("DateSaved"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("LayoutSaved")) Then
                    udtLayout.LayoutSaved = CBool(drDB.Item("LayoutSaved"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("Length")) Then
                    udtLayout.FLength = CDbl(drDB.Item("Length"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("Width")) Then
                    udtLayout.FWidth = CDbl(drDB.Item("Width"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("TopSelvage")) Then
                    udtLayout.TopSelvage = CDbl(drDB.Item("TopSelvage"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("BottomSelvage")) Then
                    udtLayout.BottomSelvage = CDbl(drDB.Item("BottomSelvage"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("SpreadType")) Then
                    udtLayout.SpreadType = CStr(drDB.Item("SpreadType"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("StripePlaid")) Then
                    udtLayout.StripePlaid = CStr(drDB.Item("StripePlaid"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("MaterialName")) Then
                    udtLayout.MaterialName = CStr(drDB.Item("MaterialName"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("MaterialGroup")) Then
                    udtLayout.MaterialGroup = CStr(drDB.Item("MaterialGroup"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("StyleCount")) Then
                    ' StyleCount is read before the lists because every list below is sized and
                    ' walked by it.
                    udtLayout.StyleCount = CInt(drDB.Item("StyleCount"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("TotalPieceCount")) Then
                    udtLayout.TotalPieceCount = CInt(drDB.Item("TotalPieceCount"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("DisplayLength")) Then
                    udtLayout.DisplayLength = CDbl(drDB.Item("DisplayLength"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("DisplayWidth")) Then
                    udtLayout.DisplayWidth = CDbl(drDB.Item("DisplayWidth"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("Notes")) Then
                    udtLayout.Notes = CStr(drDB.Item("Notes"))
                End If
                If Not DBNull.Value.Equals(drDB.Item("Upgraded")) Then
                    udtLayout.Upgraded = CBool(drDB.Item("Upgraded"))
                End If
                'breakout the lists
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                ' ReDim without Preserve discards the old contents and gives StyleCount + 1 slots
                ' (0 to StyleCount), of which 0 to StyleCount - 1 are filled below.
                ReDim udtLayout.StylesList(udtLayout.StyleCount)
                ReDim udtLayout.SizesList(udtLayout.StyleCount)
                ReDim udtLayout.ModuleList(udtLayout.StyleCount)
                If Not DBNull.Value.Equals(drDB.Item("StylesList")) Then
                    sTempList = CStr(drDB.Item("StylesList"))
                End If
                'StylesList
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        ' The first pass starts at position 1, and each later pass starts one past
                        ' the previous comma; the token is the text up to the next comma. For
                        ' "S-L,,XS-M," the passes find commas at 4, 5 and 10 and give "S-L", ""
                        ' and "XS-M".
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        ' sTempChar is replaced only when a closing comma is found, which is why
                        ' the writer ends every token with one.
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        udtLayout.StylesList(i) = sTempChar
                    Next i
                End If
                'ModuleList
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("ModulesList")) Then
                    sTempList = CStr(drDB.Item("ModulesList"))
                End If
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        ' CInt of an empty token throws, which ends the load at the Catch and
                        ' leaves the later lists unread.
                        udtLayout.ModuleList(i) = CInt(sTempChar)
                    Next i
                End If
                'ClientCount
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("ClientCount")) Then
                    sTempList = CStr(drDB.Item("ClientCount"))
                End If
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        ' Counts go back onto the diagonal (i, i), where UpdateLayoutRecord read
                        ' them from.
                        giClientCount(i, i) = CInt(sTempChar)
                    Next i
                End If
                'ClientsList
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("ClientsList")) Then
                    sTempList = CStr(drDB.Item("ClientsList"))
                End If
                ' ClientCount is parsed in the block above because it says how many names belong
                ' to each style.
                If sTempList <> "" Then
                    For x = 0 To udtLayout.StyleCount - 1
                        z = 0
                        ' iStart and iFinish are not reset between styles, so the two loops walk
                        ' one flat list. With counts 2 and 1, "A,B,C," gives (0,0)=A, (0,1)=B and
                        ' (1,0)=C.
                        For z = 0 To giClientCount(x, x) - 1
                            If iFinish = 0 Then iFinish = 1 Else _
                                iFinish = iStart + 1
                            iStart = InStr(iFinish, sTempList, ",")
                            If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                            gsClientList(x, z) = sTempChar
                        Next z
                    Next x
                End If
                'SizesList
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("SizesList")) Then
                    sTempList = CStr(drDB.Item("SizesList"))
                End If
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        ' Empty tokens are stored as empty strings, which keeps each size range at
                        ' its style's index.
                        udtLayout.SizesList(i) = sTempChar
                    Next i
                End If
                'PatternCount
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("PatternCount")) Then
                    sTempList = CStr(drDB.Item("PatternCount"))
                End If
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        giPatternCount(i, i) = CInt(sTempChar)
                    Next i
                End If
                'PatternList
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("PatternList")) Then
                    sTempList = CStr(drDB.Item("PatternList"))
                End If
                If sTempList <> "" Then
                    For x = 0 To udtLayout.StyleCount - 1
                        z = 0
                        For z = 0 To giPatternCount(x, x) - 1
                            If iFinish = 0 Then iFinish = 1 Else _
                                iFinish = iStart + 1
                            iStart = InStr(iFinish, sTempList, ",")
                            If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                            ' CBool accepts the "True" and "False" text written by
                            ' UpdateLayoutRecord.
                            gbPatternList(x, z) = CBool(sTempChar)
                        Next z
                    Next x
                End If
                'SizesCount
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("SizesCount")) Then
                    sTempList = CStr(drDB.Item("SizesCount"))
                End If
                If sTempList <> "" Then
                    For i = 0 To udtLayout.StyleCount - 1
                        If iFinish = 0 Then iFinish = 1 Else _
                            iFinish = iStart + 1
                        iStart = InStr(iFinish, sTempList, ",")
                        If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                        giSizesCount(i, i) = CInt(sTempChar)
                    Next i
                End If
                'SizesQty
                sTempList = ""
                sTempChar = ""
                iStart = 0
                iFinish = 0
                If Not DBNull.Value.Equals(drDB.Item("SizesQty")) Then
                    sTempList = CStr(drDB.Item("SizesQty"))
                End If
                If sTempList <> "" Then
                    For x = 0 To udtLayout.StyleCount - 1
                        z = 0
                        ' SizesCount is parsed just above; its diagonal entry sets how many
                        ' quantities are read for each style.
                        For z = 0 To giSizesCount(x, x) - 1
                            If iFinish = 0 Then iFinish = 1 Else _
                                iFinish = iStart + 1
                            iStart = InStr(iFinish, sTempList, ",")
                            If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                            giSizesQty(x, z) = CInt(sTempChar)
                        Next z
                    Next x
                End If

            End If

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            dtDB.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Deletes every Layouts row matching the current name and body type; zero matches is not an
    ''' error.
    ''' </summary>
    Friend Sub DeleteLayoutRecord()

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            cmDB.Connection = cnDB
            cnDB.Open()

            sSQL = "DELETE FROM Layouts" & _
                                " WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Writes udtStyle.LayoutSaved, joined as its Boolean text, into the Styles row for
    ''' udtStyle.StyleNum and the current body type.
    ''' </summary>
    Friend Sub UpdateStyleLayoutSaved()

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            cmDB.Connection = cnDB
            cnDB.Open()

            sSQL = "UPDATE Styles SET " &
                    "LayoutSaved = '" & udtStyle.LayoutSaved & "'" &
                    " WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmDB.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            cnDB.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Changes only Active and Notes of the current layout and leaves the columns written by
    ''' UpdateLayoutRecord as they are.
    ''' </summary>
    Friend Sub UpdateLayoutActiveRecord()

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            cmDB.Connection = cnDB
            cnDB.Open()

            sSQL = "UPDATE Layouts SET " & _
                    "Active = '" & udtLayout.LayoutActive & "', " & _
                    "Notes = @Notes " & _
                    "WHERE LayoutName = @LayoutName AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.AddWithValue("@Notes", If(udtLayout.Notes, ""))
            cmDB.Parameters.AddWithValue("@LayoutName", If(udtLayout.Name, ""))
            cmDB.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            cnDB.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Writes udtStyle.LayoutSaved into each Layouts row whose StyleNum equals udtStyle.StyleNum
    ''' and whose BodyType is the current one.
    ''' </summary>
    Friend Sub UpdateLayoutSavedRecord()

        Dim cnDB As New SqlCeConnection(gsStylesData)
        Dim cmDB As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            cmDB.Connection = cnDB
            cnDB.Open()

            sSQL = "UPDATE Layouts SET " &
                    "LayoutSaved = '" & udtStyle.LayoutSaved & "'" &
                    " WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType
            cmDB.CommandText = sSQL
            cmDB.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmDB.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            cnDB.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Adds one root node per call to tvLayouts, with child nodes for width, length, spread type,
    ''' styles, size ranges and clients. While parsing the lists it overwrites udtLayout.StyleCount,
    ''' the layout's list arrays, giClientCount and gsClientList, so after LoadLayoutsListBox these
    ''' hold the last row added. Every node's Tag is the upper-cased layout name, so any selected
    ''' node leads back to its layout. The lists are split with the same comma scheme as
    ''' LoadLayoutRecord.
    ''' </summary>
    Private Sub SetLayoutTree(sLayoutName As String, bActive As Boolean, dDisplayWidth As Double, dDisplayLength As Double, sSpreadType As String, sStylesList As String, iStyleCount As Integer, sModuleList As String, sSizesList As String, sClientList As String, sClientCount As String, bUpgraded As Boolean)

        Dim bX As Boolean = True
        Dim sTempList As String = ""
        Dim sTempChar As String = "'"
        Dim iStart As Integer = 0
        Dim iFinish As Integer = 0
        Dim z As Integer = 0

        'build the Layout tree for layout 
        'root is layout
        RootNode = tvLayouts.Nodes.Add(sLayoutName.ToUpper)
        RootNode.Tag = sLayoutName.ToUpper
        'set the roots image
        '...and its corresponding child Nodes 
        Select Case bActive
            Case False 'inactive
                ' Image 0 marks an inactive layout and image 1 an active one; bX is always True,
                ' so its Case matches every active layout.
                RootNode.ImageIndex = 0
                RootNode.SelectedImageIndex = 0
            Case bX 'active
                RootNode.ImageIndex = 1
                RootNode.SelectedImageIndex = 1
        End Select
        'layout width
        If dDisplayWidth <> 0 Then
            ' A zero width adds no node; the width is shown unrounded.
            Nodx = RootNode.Nodes.Add("Layout Width: " & CStr(dDisplayWidth))
            Nodx.ImageIndex = 2
            Nodx.SelectedImageIndex = 2
            Nodx.Tag = sLayoutName.ToUpper
        End If
        'layout length
        If dDisplayLength <> 0 Then
            ' The length is rounded to three places for display, so 12.34567 shows as "12.346".
            Nodx = RootNode.Nodes.Add("Layout Length: " & CStr(Math.Round(dDisplayLength, 3)))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = sLayoutName.ToUpper
        End If
        'spread type
        If sSpreadType <> "" Then
            Nodx = RootNode.Nodes.Add("Spread Type: " & sSpreadType)
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = sLayoutName.ToUpper
        End If
        'StylesList
        udtLayout.StyleCount = iStyleCount
        sTempList = ""
        sTempChar = ""
        iStart = 0
        iFinish = 0
        ' StyleCount was set from the row just above, so these ReDims match this layout.
        ReDim udtLayout.StylesList(udtLayout.StyleCount)
        If Not DBNull.Value.Equals(sStylesList) Then
            sTempList = sStylesList
        End If
        If sTempList <> "" Then
            For i = 0 To udtLayout.StyleCount - 1
                If iFinish = 0 Then iFinish = 1 Else _
                    iFinish = iStart + 1
                iStart = InStr(iFinish, sTempList, ",")
                If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                ' Each slot gets a "Style:" node, including a slot whose token is empty.
                udtLayout.StylesList(i) = sTempChar
                'make the style tree nodes
                Nodx = RootNode.Nodes.Add("Style: " & udtLayout.StylesList(i))
                Nodx.ImageIndex = 5
                Nodx.SelectedImageIndex = 5
                Nodx.Tag = sLayoutName.ToUpper
            Next i
        End If
        'SizesList
        sTempList = ""
        sTempChar = ""
        iStart = 0
        iFinish = 0
        ReDim udtLayout.SizesList(udtLayout.StyleCount)
        If Not DBNull.Value.Equals(sSizesList) Then
            sTempList = sSizesList
        End If
        If sSizesList <> "" Then
            For i = 0 To udtLayout.StyleCount - 1
                If iFinish = 0 Then iFinish = 1 Else _
                    iFinish = iStart + 1
                iStart = InStr(iFinish, sTempList, ",")
                If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                udtLayout.SizesList(i) = sTempChar
                ' An empty size range keeps its slot in the array but gets no tree node.
                If udtLayout.SizesList(i) <> "" Then
                    'make the Size range tree nodes
                    Nodx = RootNode.Nodes.Add("Size Range: " & udtLayout.SizesList(i))
                    Nodx.ImageIndex = 6
                    Nodx.SelectedImageIndex = 6
                    Nodx.Tag = sLayoutName.ToUpper
                End If
            Next i
        End If
        'ModuleList
        sTempList = ""
        sTempChar = ""
        iStart = 0
        iFinish = 0
        ReDim udtLayout.ModuleList(udtLayout.StyleCount)
        If Not DBNull.Value.Equals(sModuleList) Then
            sTempList = sModuleList
        End If
        If sTempList <> "" Then
            For i = 0 To udtLayout.StyleCount - 1
                If iFinish = 0 Then iFinish = 1 Else _
                    iFinish = iStart + 1
                iStart = InStr(iFinish, sTempList, ",")
                If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                ' An empty token makes CInt throw; the exception reaches the Catch in
                ' LoadLayoutsListBox.
                udtLayout.ModuleList(i) = CInt(sTempChar)
            Next i
        End If
        'ClientCount
        sTempList = ""
        sTempChar = ""
        iStart = 0
        iFinish = 0
        If Not DBNull.Value.Equals(sClientCount) Then
            sTempList = sClientCount
        End If
        If sTempList <> "" Then
            For i = 0 To udtLayout.StyleCount - 1
                If iFinish = 0 Then iFinish = 1 Else _
                    iFinish = iStart + 1
                iStart = InStr(iFinish, sTempList, ",")
                If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                ' Client counts land on the diagonal (i, i), and the client loop below reads them,
                ' so this block must run first.
                giClientCount(i, i) = CInt(sTempChar)
            Next i
        End If
        'ClientsList
        sTempList = ""
        sTempChar = ""
        iStart = 0
        iFinish = 0
        If Not DBNull.Value.Equals(sClientList) Then
            sTempList = sClientList
        End If
        If sTempList <> "" Then
            For x = 0 To udtLayout.StyleCount - 1
                z = 0
                For z = 0 To giClientCount(x, x) - 1
                    If iFinish = 0 Then iFinish = 1 Else _
                        iFinish = iStart + 1
                    iStart = InStr(iFinish, sTempList, ",")
                    If iStart > 0 Then sTempChar = Mid(sTempList, iFinish, iStart - iFinish)
                    gsClientList(x, z) = sTempChar
                    'make the Client tree nodes
                    Nodx = RootNode.Nodes.Add("Client: " & gsClientList(x, z))
                    ' Client nodes reuse image 5, the same image as style nodes.
                    Nodx.ImageIndex = 5
                    Nodx.SelectedImageIndex = 5
                    Nodx.Tag = sLayoutName.ToUpper
                Next z
            Next x
        End If

        ' When StylesExpand is set, each layout is fully expanded and scrolled into view as it is
        ' added, so the layout added last ends up visible.
        If udtShow.StylesExpand Then
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If

    End Sub

End Module
