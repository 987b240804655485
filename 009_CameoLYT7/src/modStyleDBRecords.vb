''' <summary>
''' Reads style, pattern and size-range records from SQL Server Compact databases into shared global
''' records, and fills the tvStyles tree with the styles that pass the current udtShow filter. Each
''' loader opens its own connection and adapter, fills a DataTable, and copies non-null columns into
''' udtStyle, udtPatterns or udtSizeRange. It disposes all three objects in Finally and hands any
''' exception, with the method name, to GeneralError without rethrowing it. The three tree loaders
''' clear tvStyles, scan every style row in StyleNum order, and pass matching rows to SetStyleTree
''' or SetGradedStyleTree. Those two build one root node per style through the shared RootNode and
''' Nodx fields. LoadStyleRecord copies the style's SizeRange into udtSizeRange.SizeRangeName, which
''' LoadSizeRangeRecord uses as its lookup key, so LoadStyleRecord must run first.
''' </summary>
Module modStyleDBRecords
    ''' <summary>
    ''' These are module-level so SetStyleTree and SetGradedStyleTree share them, and each holds
    ''' only the most recently added node.
    ''' </summary>
    Private Nodx As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing
    Private sNodeText As String = ""

    ''' <summary>
    ''' Looks up the style named by udtStyle.StyleNum for the current udtGlobal.BodyType and copies
    ''' its columns into udtStyle. Only the first matching row is used. With no match, or with a
    ''' null column, the earlier udtStyle values stay as they were.
    ''' </summary>
    Friend Sub LoadStyleRecord()
        Dim Conn As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        Try
            sSQL = "SELECT * FROM Styles " _
                 & "WHERE StyleNum = @StyleNum " _
                 & "AND BodyType = " & udtGlobal.BodyType

            'column headers are the column name in the table
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            ' A Nothing StyleNum is passed as an empty string, so the lookup then matches only a
            ' row whose StyleNum is empty.
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                'put field values into record object
                dr = dt.Rows(0)
                If Not DBNull.Value.Equals(dr("StyleName")) Then udtStyle.StyleName = CStr(dr("StyleName"))
                If Not DBNull.Value.Equals(dr("Season")) Then udtStyle.Season = CStr(dr("Season"))
                If Not DBNull.Value.Equals(dr("GarmentType")) Then udtStyle.sGarmentType = CStr(dr("GarmentType"))
                ' DateCreated is trimmed and kept as text here, while the tree loaders convert the
                ' same column with CDate.
                If Not DBNull.Value.Equals(dr("DateCreated")) Then udtStyle.DateCreated = Trim(CStr(dr("DateCreated")))
                If Not DBNull.Value.Equals(dr("StyleActive")) Then udtStyle.StyleActive = CBool(dr("StyleActive"))
                If Not DBNull.Value.Equals(dr("SizeRange")) Then udtStyle.SizeRange = CStr(dr("SizeRange"))
                If Not DBNull.Value.Equals(dr("Upgraded")) Then udtStyle.Upgraded = CBool(dr("Upgraded"))
                If Not DBNull.Value.Equals(dr("StyleType")) Then udtStyle.StyleType = CInt(dr("StyleType"))
            End If
            ' This runs whether or not a row was found, so the size-range key follows whatever
            ' SizeRange udtStyle already holds, and LoadSizeRangeRecord reads this key.
            udtSizeRange.SizeRangeName = udtStyle.SizeRange

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are reported and swallowed here, so callers get no signal and udtStyle may be
            ' only partly filled.
            GeneralError(sTCMName, excpt)

        Finally
            dt.Dispose()
            ' The adapter is Nothing if the failure came before it was created, hence the check
            ' before disposing it.
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds tvStyles from every active style that has a pattern sheet and matches the udtShow
    ''' body type, season and garment type. A date-range check is added when ShowView is 1.
    ''' </summary>
    Friend Sub LoadLayoutSetupListbox()
        Dim Conn As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRowCount As Integer = 0

        Try
            ' Clearing first means the tree shows only this filter's result. On an error partway
            ' through, it keeps the nodes added before the failure.
            tvStyles.Nodes.Clear()
            'get the record from the styles table
            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            da.Fill(dt)

            For Each dr In dt.Rows
                ' iRowCount advances in step with the loop, so this re-reads the same row the For
                ' Each already supplied.
                dr = dt.Rows(iRowCount)
                '-----------------------------------------------
                'apply filter, updating layout list box objects
                '-----------------------------------------------
                If CBool(dr("StyleActive")) Then
                    'view from a list of styles for a dated range
                    If udtShow.ShowView = 1 Then
                        ' The range is inclusive at both ends, and And evaluates both comparisons.
                        ' A null or non-date DateCreated makes CDate throw, which ends the whole
                        ' scan through the Catch.
                        If CDate(dr("DateCreated")) >= udtShow.ShowFrom And CDate(dr("DateCreated")) <= udtShow.ShowTo Then
                            If CBool(dr("PatternSheet")) Then
                                If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                    ' "All" acts as a wildcard for season, and the same rule
                                    ' applies to garment type on the next line.
                                    If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' The style number, not the style name, is passed as
                                            ' the first argument and becomes both the node text
                                            ' and the tag.
                                            SetStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        'view from a list of all styles - no date range
                    Else
                        ' This is the same filter chain without the date check, used for any
                        ' ShowView other than 1.
                        If CBool(dr("PatternSheet")) Then
                            If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        SetStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                iRowCount = iRowCount + 1
            Next

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sTCMName, excpt)

        Finally
            dt.Dispose()
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same filter as LoadLayoutSetupListbox, plus MTFDone must be true, so only styles
    ''' with that flag set reach the tree.
    ''' </summary>
    Friend Sub LoadLayoutSetupClientListbox()
        'setup for client approved selections
        Dim Conn As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRowCount As Integer = 0

        Try
            tvStyles.Nodes.Clear()
            'get the record from the styles table
            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            da.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRowCount)
                '-----------------------------------------------
                'apply filter, updating layout list box objects
                '-----------------------------------------------
                If CBool(dr("StyleActive")) Then
                    'view from a list of styles for a dated range
                    If udtShow.ShowView = 1 Then
                        If CDate(dr("DateCreated")) >= udtShow.ShowFrom And CDate(dr("DateCreated")) <= udtShow.ShowTo Then
                            If CBool(dr("PatternSheet")) Then
                                If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' This is the extra condition beyond the general
                                            ' listbox, and a null MTFDone throws in CBool, ending
                                            ' the scan.
                                            If CBool(dr("MTFDone")) Then
                                                SetStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        'view from a list of all styles - no date range
                    Else
                        If CBool(dr("PatternSheet")) Then
                            If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        If CBool(dr("MTFDone")) Then
                                            SetStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                iRowCount = iRowCount + 1
            Next

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sTCMName, excpt)

        Finally
            dt.Dispose()
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same filter as the general listbox, but a style qualifies when either grading flag
    ''' is set. It is drawn with SetGradedStyleTree so its size range is shown as well.
    ''' </summary>
    Friend Sub LoadLayoutSetupGradedListbox()
        'setup for graded selections
        Dim Conn As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRowCount As Integer = 0

        Try
            tvStyles.Nodes.Clear()
            'get the record from the styles table
            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            da.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRowCount)
                '-----------------------------------------------
                'apply filter, updating layout list box objects
                '-----------------------------------------------
                If CBool(dr("StyleActive")) Then
                    'view from a list of styles for a dated range
                    If udtShow.ShowView = 1 Then
                        If CDate(dr("DateCreated")) >= udtShow.ShowFrom And CDate(dr("DateCreated")) <= udtShow.ShowTo Then
                            If CBool(dr("PatternSheet")) Then
                                If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' Or evaluates both flags, so both columns must be
                                            ' non-null even when the first flag is true.
                                            If CBool(dr("CALRAFENGradingDone")) Or CBool(dr("MGRGradingDone")) Then
                                                ' SizeRange must also be non-null for these rows,
                                                ' since CStr of DBNull throws.
                                                SetGradedStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")), CStr(dr("SizeRange")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        'view from a list of all styles - no date range
                    Else
                        If CBool(dr("PatternSheet")) Then
                            If CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        If CBool(dr("CALRAFENGradingDone")) Or CBool(dr("MGRGradingDone")) Then
                                            SetGradedStyleTree(CStr(dr("StyleNum")), CBool(dr("PatternSheet")), CStr(dr("GarmentType")), CStr(dr("Season")), CStr(dr("SizeRange")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                iRowCount = iRowCount + 1
            Next

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sTCMName, excpt)

        Finally
            dt.Dispose()
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Adds one root node for a style, with garment-type and season children. Every node is tagged
    ''' with the upper-cased style text, so a selected child still identifies its style.
    ''' bPatternSheet is not consulted, and the root always gets image 1.
    ''' </summary>
    Private Sub SetStyleTree(ByVal sStyleName As String, ByVal bPatternSheet As Boolean, ByVal sGarmentType As String, ByVal sSeason As String)
        ' Nodes.Add returns the new node, which is kept so its icon and children can be set.
        RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
        RootNode.Tag = sStyleName.ToUpper
        RootNode.ImageIndex = 1
        RootNode.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add(sGarmentType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sStyleName.ToUpper
        Nodx = RootNode.Nodes.Add(sSeason)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleName.ToUpper

        ' EnsureVisible scrolls to this style, so after a full load the view rests on the last
        ' style, in StyleNum order, that passed the filter.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' This is the graded variant: it works like SetStyleTree but adds a size-range child with
    ''' image 4 and picks the root image from bPatternSheet.
    ''' </summary>
    Private Sub SetGradedStyleTree(ByVal sStyleName As String, ByVal bPatternSheet As Boolean, ByVal sGarmentType As String, ByVal sSeason As String, ByVal sSizeRange As String)
        Dim bValue As Boolean = True
        RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
        RootNode.Tag = sStyleName.ToUpper

        'start to load treeview, flag bpatternsheet for changing icon to cameo symbol.
        'this is where the bPaternsheet can affect the icon.

        Select Case bPatternSheet
            Case False
                RootNode.ImageIndex = 0
                RootNode.SelectedImageIndex = 0
            ' bValue is always True, so the Select is a plain true/false split: image 0 without a
            ' pattern sheet, image 1 with one. Both shown callers pass only rows whose
            ' PatternSheet is true.
            Case bValue
                RootNode.ImageIndex = 1
                RootNode.SelectedImageIndex = 1
        End Select

        Nodx = RootNode.Nodes.Add(sGarmentType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sStyleName.ToUpper
        Nodx = RootNode.Nodes.Add(sSeason)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleName.ToUpper
        Nodx = RootNode.Nodes.Add(sSizeRange)
        Nodx.ImageIndex = 4
        Nodx.SelectedImageIndex = 4
        Nodx.Tag = sStyleName.ToUpper

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Loads piece counts and three comma-separated lists (names, types and body sides) for the
    ''' current style into udtPatterns, splitting each list into an array with one slot per piece.
    ''' </summary>
    Friend Sub LoadPatternRecord()
        Dim Conn As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iComma, iLastComma As Integer
        Dim sString As String = ""
        Dim sWork As String = ""
        Dim iRowCount As Integer

        Try
            'get the record from the styles table
            sSQL = "SELECT * FROM Styles " _
                 & "WHERE StyleNum = @StyleNum " _
                 & "AND BodyType = " & udtGlobal.BodyType

            'column headers are the column name in the table
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                'put field values into record object
                If Not DBNull.Value.Equals(dr("NumPieces")) Then udtPatterns.NumPieces = CInt(dr("NumPieces"))
                If Not DBNull.Value.Equals(dr("TagsDone")) Then udtPatterns.TagsDone = CInt(dr("TagsDone"))
                If Not DBNull.Value.Equals(dr("RulesDone")) Then udtPatterns.RulesDone = CInt(dr("RulesDone"))

                ' ReDim gives NumPieces + 1 slots (0 to NumPieces), and the loop fills 0 to
                ' NumPieces - 1, leaving the last slot Nothing. If the NumPieces column was null,
                ' the count keeps its previous udtPatterns value.
                ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                If Not DBNull.Value.Equals(dr("PieceNames")) Then sString = CStr(dr("PieceNames"))
                ' Each item must end with a comma. For "Front,Back," and two pieces, the first
                ' pass starts at 1, finds the comma at 6, and Mid gives "Front". The second pass
                ' starts at 7, finds 11, and gives "Back". If no comma is found, sWork keeps its
                ' prior value, so the slot repeats the previous item, or gets "" on the first.
                For iRowCount = 0 To udtPatterns.NumPieces - 1
                    ' iLastComma is 0 only before the first item, which is why it must be reset
                    ' between lists.
                    If iLastComma = 0 Then
                        iLastComma = 1
                    Else
                        iLastComma = iComma + 1
                    End If
                    iComma = InStr(iLastComma, sString, ",")
                    If iComma > 0 Then sWork = Mid(sString, iLastComma, iComma - iLastComma)
                    udtPatterns.PieceNames(iRowCount) = sWork
                Next
                sString = ""
                sWork = ""
                ' Assigning Nothing to an Integer sets it to 0, so the next list is parsed from
                ' position 1 again.
                iComma = Nothing
                iLastComma = Nothing

                ReDim udtPatterns.PieceTypes(udtPatterns.NumPieces)
                ' Piece types are split with the same comma rules as the piece names.
                If Not DBNull.Value.Equals(dr("PieceTypes")) Then sString = CStr(dr("PieceTypes"))
                For iRowCount = 0 To udtPatterns.NumPieces - 1
                    If iLastComma = 0 Then
                        iLastComma = 1
                    Else
                        iLastComma = iComma + 1
                    End If
                    iComma = InStr(iLastComma, sString, ",")
                    If iComma > 0 Then sWork = Mid(sString, iLastComma, iComma - iLastComma)
                    udtPatterns.PieceTypes(iRowCount) = sWork
                Next
                sString = ""
                sWork = ""
                iComma = Nothing
                iLastComma = Nothing

                ' Body sides are parsed the same way, and no reset follows because this is the
                ' last list.
                ReDim udtPatterns.BodySide(udtPatterns.NumPieces)
                If Not DBNull.Value.Equals(dr("BodySide")) Then sString = CStr(dr("BodySide"))
                For iRowCount = 0 To udtPatterns.NumPieces - 1
                    If iLastComma = 0 Then
                        iLastComma = 1
                    Else
                        iLastComma = iComma + 1
                    End If
                    iComma = InStr(iLastComma, sString, ",")
                    If iComma > 0 Then sWork = Mid(sString, iLastComma, iComma - iLastComma)
                    udtPatterns.BodySide(iRowCount) = sWork
                Next

            End If

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sTCMName, excpt)

        Finally
            'dispose of data table object
            dt.Dispose()
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Reads the size range named in udtSizeRange.SizeRangeName for the current body type from the
    ''' grading database rather than the styles database. It fills the base size name, its index and
    ''' the list of size names.
    ''' </summary>
    Friend Sub LoadSizeRangeRecord()
        Dim Conn As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            'get the record from the size ranges table
            sSQL = "SELECT * FROM SizeRanges " _
                & "WHERE SizeRangeName = @SizeRangeName " _
                & "AND BodyType = " & udtGlobal.BodyType

            'column headers are the column name in the table
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
            ' A Nothing key is sent as an empty string, matching only a size range with an empty
            ' name.
            da.SelectCommand.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                Dim dr As DataRow = dt.Rows(0)
                'put field values into record object
                If Not DBNull.Value.Equals(dr("BaseSize")) Then udtSizeRange.BaseSizeName = CStr(dr("BaseSize"))
                If Not DBNull.Value.Equals(dr("iBaseSize")) Then udtSizeRange.iBaseSize = CInt(dr("iBaseSize"))
                If Not DBNull.Value.Equals(dr("SizeCount")) Then udtSizeRange.SizeCount = CInt(dr("SizeCount"))

                ' Sizes gets SizeCount + 1 slots, of which only 0 to SizeCount - 1 are filled.
                ReDim udtSizeRange.Sizes(udtSizeRange.SizeCount)
                For iCol As Integer = 0 To udtSizeRange.SizeCount - 1
                    ' Size names are read by column position: size i comes from ordinal i + 3, the
                    ' fourth column onward of SELECT *, so sizes must stay after the first three
                    ' columns. With SizeCount 5, ordinals 3 to 7 are read. A SizeCount larger than
                    ' the remaining columns throws and is reported through GeneralError.
                    If Not DBNull.Value.Equals(dr(iCol + 3)) Then udtSizeRange.Sizes(iCol) = CStr(dr(iCol + 3))
                Next

            End If

        Catch excpt As Exception
            Dim sTCMName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sTCMName, excpt)

        Finally
            'dispose of data table object
            dt.Dispose()
            If da IsNot Nothing Then da.Dispose()
            Conn.Dispose()

        End Try
    End Sub

End Module
