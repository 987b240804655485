''' <summary>
''' Reads, writes and deletes rows of the Styles table in the SQL Server Compact styles database,
''' and fills the style tree, viewer list and combo box from that table. Every query runs against
''' gsStylesData and picks out one record by udtStyle.StyleNum together with udtGlobal.BodyType, so
''' both must be set before any single-record call. Saving goes AddStyleSheet, then
''' CheckForStyleRecord, then SaveStyleRecord or UpdateStyleRecord; a fresh insert always ends with
''' an update and a tree reload. The filters in udtShow decide which rows the tree loaders show, and
''' the two tree builders share the module-level RootNode and Nodx.
''' </summary>
Module modStylesDBRecords

    ''' <summary>
    ''' Message text and reply for the CustomBox prompts in AddStyleSheet; kept at module level but
    ''' only used inside that method.
    ''' </summary>
    Private sMsg As String = Nothing
    Private iResponse As Integer = Nothing
    ''' <summary>
    ''' Scratch child node reused by SetStyleTree and SetPatternSetupTree, and overwritten on every
    ''' child they add.
    ''' </summary>
    Private Nodx As TreeNode = Nothing  'Treeview node
    ''' <summary>
    ''' Top-level node for the style being added, shared by the two tree builders; it holds the last
    ''' style added to the tree.
    ''' </summary>
    Private RootNode As TreeNode = Nothing  'Treeview base node

    ''' <summary>
    ''' Rebuilds tvStyles from scratch with one root node per style that passes the udtShow filters,
    ''' in StyleNum order. Fill opens and closes the connection itself, so no Open/Close is needed
    ''' here. If an exception stops the loop, the nodes already added stay in the tree and the error
    ''' goes to GeneralError.
    ''' </summary>
    Friend Sub LoadStylesListBox()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim rsStyles As DataRow
        Dim iRows As Integer = 0
        Dim da As SqlServerCe.SqlCeDataAdapter

        Try

            ' Clearing first keeps a reload from doubling every style when this is called again
            ' after a save or delete.
            tvStyles.Nodes.Clear()

            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.Fill(dt)

            ' iRows counts in step with the For Each, so dt.Rows(iRows) is the same row the loop
            ' already holds; the counter must be raised once per row, on every path, to stay
            ' aligned.
            For Each rsStyles In dt.Rows
                rsStyles = dt.Rows(iRows)

                ' ShowView 1 shows only active styles, 2 shows styles created within
                ' ShowFrom..ShowTo whatever their active flag, and any other value adds no extra
                ' filter. All three then need an exact BodyType match, and Season and GarmentType
                ' must match unless the filter is "All".
                If udtShow.ShowView = 1 Then
                    If rsStyles!StyleActive Then
                        If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                            If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                    SetStyleTree(rsStyles!StyleNum, rsStyles!StyleActive, rsStyles!StyleName, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                End If
                            End If
                        End If
                    End If
                ElseIf udtShow.ShowView = 2 Then
                    ' Both bounds are inclusive, and And evaluates both CDate conversions even
                    ' when the first test fails.
                    If CDate(rsStyles!DateCreated) >= udtShow.ShowFrom And CDate(rsStyles!DateCreated) <= udtShow.ShowTo Then
                        If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                            If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                    SetStyleTree(rsStyles!StyleNum, rsStyles!StyleActive, rsStyles!StyleName, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                End If
                            End If
                        End If
                    End If
                Else
                    If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                        If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                            If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                SetStyleTree(rsStyles!StyleNum, rsStyles!StyleActive, rsStyles!StyleName, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                            End If
                        End If
                    End If
                End If
                iRows = iRows + 1
            Next

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Adds one ListViewItem per Styles row with no filtering: style number, body type text, and
    ''' then yes/no columns for each sheet and done flag. The list is not cleared here, so items are
    ''' appended to whatever lvwStyles already holds.
    ''' </summary>
    Friend Sub LoadStyleViewerListBox()

        Dim sStuff As String = ""
        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim rsStyles As DataRow
        Dim iRows As Integer = 0
        Dim da As SqlServerCe.SqlCeDataAdapter

        Try

            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.Fill(dt)

            For Each rsStyles In dt.Rows
                rsStyles = dt.Rows(iRows)

                ' The style number becomes the item text, which is the first column; each
                ' SubItems.Add fills the next column to the right.
                Dim oItem As ListViewItem = New ListViewItem With {
                    .Text = rsStyles!StyleNum
                }
                ' GetBodyType is called after the row's BodyType is copied into the shared
                ' udtGlobal.BodyType. A null BodyType leaves the previous row's value in place,
                ' and the global keeps the last row's value after the loop.
                If System.DBNull.Value.Equals(rsStyles!BodyType) = False Then udtGlobal.BodyType = rsStyles!BodyType
                sStuff = GetBodyType()
                oItem.SubItems.Add(sStuff)
                ' A null column adds no sub-item at all, so every later value moves one column
                ' left for that row; for example, a null GarmentType puts Season under the garment
                ' type column.
                If System.DBNull.Value.Equals(rsStyles!GarmentType) = False Then oItem.SubItems.Add(rsStyles!GarmentType)
                If System.DBNull.Value.Equals(rsStyles!Season) = False Then oItem.SubItems.Add(rsStyles!Season)
                If System.DBNull.Value.Equals(rsStyles!Schedule) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!Schedule))
                If System.DBNull.Value.Equals(rsStyles!PatternSheet) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!PatternSheet))
                ' Tags count as done only when TagsDone equals NumPieces. A newly saved style has
                ' TagsDone -1 and NumPieces 0, so it shows "No" until these columns are changed
                ' elsewhere.
                If CInt(rsStyles!TagsDone) = CInt(rsStyles!NumPieces) Then
                    oItem.SubItems.Add("Yes")
                Else
                    oItem.SubItems.Add("No")
                End If
                ' Same test for rules: RulesDone starts at -1 against NumPieces 0, so a new style
                ' reads "No".
                If CInt(rsStyles!RulesDone) = CInt(rsStyles!NumPieces) Then
                    oItem.SubItems.Add("Yes")
                Else
                    oItem.SubItems.Add("No")
                End If
                ' "Yes" means either grading is done. In VB, AndAlso binds tighter than OrElse, so each
                ' null check pairs with its own CBool.
                If Not System.DBNull.Value.Equals(rsStyles!CALRAFENGradingDone) AndAlso CBool(rsStyles!CALRAFENGradingDone) OrElse Not System.DBNull.Value.Equals(rsStyles!MGRGradingDone) AndAlso CBool(rsStyles!MGRGradingDone) Then
                    oItem.SubItems.Add("Yes")
                Else
                    oItem.SubItems.Add("No")
                End If
                If System.DBNull.Value.Equals(rsStyles!LayoutSaved) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!LayoutSaved))
                If System.DBNull.Value.Equals(rsStyles!SpecSheet) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!SpecSheet))
                If System.DBNull.Value.Equals(rsStyles!SewingSpecSheet) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!SewingSpecSheet))
                If System.DBNull.Value.Equals(rsStyles!CostSheet) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!CostSheet))
                If System.DBNull.Value.Equals(rsStyles!PatternSpecSheet) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!PatternSpecSheet))
                If System.DBNull.Value.Equals(rsStyles!StyleActive) = False Then oItem.SubItems.Add(GetYesNo(rsStyles!StyleActive))

                ' The item is stored as its own Tag, so a handler can read the item back from the
                ' selection.
                lvwStyles.Items.Add(oItem).Tag = oItem
                oItem = Nothing

                iRows = iRows + 1
            Next

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds tvStyles for pattern-sheet setup, using the same body type, season and garment type
    ''' filters as LoadStylesListBox but only for active styles. It also applies the
    ''' ShowPatternSheets / ShowNoPatternSheets pair: both true shows every style, only
    ''' ShowPatternSheets shows styles with a pattern sheet, only ShowNoPatternSheets shows styles
    ''' without one, and both false shows nothing.
    ''' </summary>
    Friend Sub LoadPatternSheetSetupListbox()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim rsStyles As DataRow
        Dim iRows As Integer = 0
        Dim da As SqlServerCe.SqlCeDataAdapter

        Try

            tvStyles.Nodes.Clear()

            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.Fill(dt)

            For Each rsStyles In dt.Rows
                rsStyles = dt.Rows(iRows)

                If rsStyles!StyleActive Then
                    ' ShowView 2 adds the inclusive DateCreated range; every other view ignores
                    ' the date. Unlike LoadStylesListBox, ShowView 1 gets no extra test here
                    ' because inactive styles are already skipped above.
                    If udtShow.ShowView = 2 Then
                        If CDate(rsStyles!DateCreated) >= udtShow.ShowFrom And CDate(rsStyles!DateCreated) <= udtShow.ShowTo Then
                            If udtShow.ShowPatternSheets And udtShow.ShowNoPatternSheets Then
                                If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                    If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowPatternSheets And udtShow.ShowNoPatternSheets = False Then
                                If rsStyles!PatternSheet Then
                                    If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                        If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                            If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                                SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowPatternSheets = False And udtShow.ShowNoPatternSheets Then
                                If Not CBool(rsStyles!PatternSheet) Then
                                    If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                        If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                            If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                                SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Same three pattern-sheet cases as the date-filtered branch, without the
                        ' date range.
                        If udtShow.ShowPatternSheets And udtShow.ShowNoPatternSheets Then
                            If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowPatternSheets And udtShow.ShowNoPatternSheets = False Then
                            If rsStyles!PatternSheet Then
                                If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                    If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                        End If
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowPatternSheets = False And udtShow.ShowNoPatternSheets Then
                            If Not CBool(rsStyles!PatternSheet) Then
                                If CInt(rsStyles!BodyType) = udtShow.ShowBodyType Then
                                    If CStr(rsStyles!Season) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(rsStyles!GarmentType) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            SetPatternSetupTree(rsStyles!StyleNum, rsStyles!PatternSheet, rsStyles!GarmentType, rsStyles!Season, rsStyles!Upgraded)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                iRows = iRows + 1
            Next

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when a Styles row exists for udtStyle.StyleNum with the current
    ''' udtGlobal.BodyType. It returns the Boolean default False when there is no match and also
    ''' after an error reported by GeneralError, so a failed query looks the same as "no record" to
    ''' AddStyleSheet.
    ''' </summary>
    Friend Function CheckForStyleRecord() As Boolean

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try

            'check to see if a record already exists
            sSQL = "SELECT * " &
                    "FROM Styles " &
                    "WHERE StyleNum = @StyleNum" &
                    " AND BodyType = " & udtGlobal.BodyType
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                CheckForStyleRecord = True
                Exit Function
            End If

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts a new Styles row for udtStyle.StyleNum and udtGlobal.BodyType with starting values,
    ''' then resets the udtStyle sheet flags and calls UpdateStyleRecord to write the columns this
    ''' INSERT leaves out. If the insert throws, the update is skipped and the connection is still
    ''' closed in Finally.
    ''' </summary>
    Friend Sub SaveStyleRecord()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim cmStyles As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmStyles.Connection = cnStyles
            cnStyles.Open()

            ' Booleans are concatenated as quoted text, so StyleActive goes in as 'True' or
            ' 'False'. DateCreated is today's short date string in the current culture. TagsDone
            ' and RulesDone start at -1 and NumPieces and NumDarts at 0. The ten piece and dart
            ' text columns start as empty strings, and the seven grading, MTF, upgrade and layout
            ' columns start as 'False'.
            sSQL = "INSERT INTO Styles(StyleNum, BodyType, StyleType, StyleName, Season, StyleActive, GarmentType, DateCreated, " &
                    "SizeRange, CALRAFENTableName, MGRTableName, " &
                    "TagsDone, RulesDone, NumPieces, NumDarts, " &
                    "PieceNames, PieceTypes, BodySide, CenterDart, NeckDart, " &
                    "ArmscyeDart, ShoulderDart, SideDart, AboveWaistDart, BelowWaistDart, " &
                    "CALRAFENGradingDone, MGRGradingDone, MTFDone, " &
                    "CALRAFENGradeMethod, MGRGradeMethod, " &
                    "Upgraded, LayoutSaved) " &
                    "VALUES (" &
                    "@StyleNum, " & udtGlobal.BodyType & ", " & udtStyle.StyleType & ", " & "@StyleName, " &
                     "@Season, " & "'" & udtStyle.StyleActive & "', " & "@GarmentType, " & "'" & Today.ToShortDateString & "', " &
                     "@SizeRange, " & "@CALRAFENTableName, " & "@MGRTableName, " &
                     "-1, -1, 0, 0, " &
                    "'', '', '', '', '', '', '', '', '', '', " &
                     "'False', " & "'False', " & "'False', " &
                    "'False', " & "'False', " &
                    "'False', " & "'False')"

            cmStyles.CommandText = sSQL
            cmStyles.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmStyles.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmStyles.Parameters.AddWithValue("@Season", If(udtStyle.Season, ""))
            cmStyles.Parameters.AddWithValue("@GarmentType", If(udtStyle.sGarmentType, ""))
            cmStyles.Parameters.AddWithValue("@SizeRange", If(udtStyle.SizeRange, ""))
            cmStyles.Parameters.AddWithValue("@CALRAFENTableName", If(udtStyle.CALRAFENTableName, ""))
            cmStyles.Parameters.AddWithValue("@MGRTableName", If(udtStyle.MGRTableName, ""))
            cmStyles.ExecuteNonQuery()

            'init
            udtStyle.CALRAFENGradingDone = False
            ' The new row has no sheets yet, so these flags are cleared before UpdateStyleRecord
            ' writes them back into the row just inserted.
            udtStyle.MGRGradingDone = False
            udtStyle.MTFDone = False
            udtStyle.PatternSheet = False
            udtStyle.SpecSheet = False
            udtStyle.SewingSpecSheet = False
            udtStyle.CostSheet = False
            udtStyle.PatternSpecSheet = False

            ' Writes Description, Sketch, TechDrawing, Schedule, Colors, ColorPalette and the
            ' sheet flags, which the INSERT does not set. That call opens its own connection while
            ' this one is still open.
            UpdateStyleRecord()

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            cnStyles.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the editable columns of the row matching udtStyle.StyleNum and udtGlobal.BodyType
    ''' with the values now in udtStyle. If no row matches, the UPDATE changes nothing and raises no
    ''' error. Afterwards it refreshes the style tree when frmStyles is showing.
    ''' </summary>
    Friend Sub UpdateStyleRecord()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim cmStyles As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmStyles.Connection = cnStyles
            cnStyles.Open()

            ' The sheet flags and Schedule are concatenated as 'True'/'False' text, while the text
            ' fields use parameters with Nothing sent as an empty string. StyleNum and BodyType
            ' are only used in the WHERE clause and are never changed here.
            sSQL = "UPDATE Styles SET " &
                    "StyleName = @StyleName, " &
                      "Season = @Season, " &
                     "StyleActive = " & "'" & udtStyle.StyleActive & "', " &
                      "GarmentType = @GarmentType, " &
                     "Description = @Description, " &
                      "Sketch = @Sketch, " &
                     "TechDrawing = @TechDrawing, " &
                    "PatternSheet = " & "'" & udtStyle.PatternSheet & "', " &
                    "SpecSheet = " & "'" & udtStyle.SpecSheet & "', " &
                    "SewingSpecSheet = " & "'" & udtStyle.SewingSpecSheet & "', " &
                    "CostSheet = " & "'" & udtStyle.CostSheet & "', " &
                    "PatternSpecSheet = " & "'" & udtStyle.PatternSpecSheet & "', " &
                    "Schedule = " & "'" & udtStyle.Schedule & "', " &
                    "SizeRange = @SizeRange, " &
                    "Colors = @Colors, " &
                    "ColorPalette = @ColorPalette " &
                    "WHERE StyleNum = @StyleNum" &
                    " AND BodyType = " & udtGlobal.BodyType

            cmStyles.CommandText = sSQL
            cmStyles.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmStyles.Parameters.AddWithValue("@Season", If(udtStyle.Season, ""))
            cmStyles.Parameters.AddWithValue("@GarmentType", If(udtStyle.sGarmentType, ""))
            cmStyles.Parameters.AddWithValue("@Description", If(udtStyle.Description, ""))
            cmStyles.Parameters.AddWithValue("@Sketch", If(udtStyle.Sketch, ""))
            cmStyles.Parameters.AddWithValue("@TechDrawing", If(udtStyle.TechDrawing, ""))
            cmStyles.Parameters.AddWithValue("@SizeRange", If(udtStyle.SizeRange, ""))
            cmStyles.Parameters.AddWithValue("@Colors", If(udtStyle.Colors, ""))
            cmStyles.Parameters.AddWithValue("@ColorPalette", If(udtStyle.ColorPaletteName, ""))
            cmStyles.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmStyles.ExecuteNonQuery()

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            cnStyles.Close()
        End Try

        ' This sits outside the Try, so the tree is reloaded even when the update failed. Through
        ' SaveStyleRecord, AddStyleSheet then reloads the tree a second time.
        If frmStyles.Visible = True Then LoadStylesListBox()

    End Sub

    ''' <summary>
    ''' Copies the Styles row for udtStyle.StyleNum and udtGlobal.BodyType into udtStyle. With no
    ''' matching row it returns and leaves udtStyle untouched. A null column also leaves its
    ''' udtStyle field at its earlier value, so fields can carry over from a previously loaded style
    ''' unless ClearStyleSheet ran first.
    ''' </summary>
    Friend Sub LoadStyleRecord()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try

            sSQL = "SELECT * " &
                    "FROM Styles " &
                    "WHERE StyleNum = @StyleNum" &
                    " AND BodyType = " & udtGlobal.BodyType
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            ' StyleNum and BodyType form the lookup key, so only the first match is read; no
            ' others are expected.
            Dim rsStyles As DataRow = dt.Rows(0)

            If System.DBNull.Value.Equals(rsStyles!StyleName) = False Then udtStyle.StyleName = rsStyles!StyleName
            If System.DBNull.Value.Equals(rsStyles!Season) = False Then udtStyle.Season = rsStyles!Season
            If System.DBNull.Value.Equals(rsStyles!GarmentType) = False Then udtStyle.sGarmentType = rsStyles!GarmentType
            ' DateCreated is stored in udtStyle as trimmed text, not as a date.
            If System.DBNull.Value.Equals(rsStyles!DateCreated) = False Then udtStyle.DateCreated = Trim(rsStyles!DateCreated)
            If System.DBNull.Value.Equals(rsStyles!StyleActive) = False Then udtStyle.StyleActive = rsStyles!StyleActive
            If System.DBNull.Value.Equals(rsStyles!SizeRange) = False Then udtStyle.SizeRange = rsStyles!SizeRange
            If System.DBNull.Value.Equals(rsStyles!CALRAFENTableName) = False Then udtStyle.CALRAFENTableName = rsStyles!CALRAFENTableName
            If System.DBNull.Value.Equals(rsStyles!MGRTableName) = False Then udtStyle.MGRTableName = rsStyles!MGRTableName
            If System.DBNull.Value.Equals(rsStyles!CALRAFENGradingDone) = False Then udtStyle.CALRAFENGradingDone = rsStyles!CALRAFENGradingDone
            If System.DBNull.Value.Equals(rsStyles!MGRGradingDone) = False Then udtStyle.MGRGradingDone = rsStyles!MGRGradingDone
            If System.DBNull.Value.Equals(rsStyles!MTFDone) = False Then udtStyle.MTFDone = rsStyles!MTFDone
            If System.DBNull.Value.Equals(rsStyles!Description) = False Then udtStyle.Description = rsStyles!Description
            If System.DBNull.Value.Equals(rsStyles!Sketch) = False Then udtStyle.Sketch = rsStyles!Sketch
            If System.DBNull.Value.Equals(rsStyles!TechDrawing) = False Then udtStyle.TechDrawing = rsStyles!TechDrawing
            If System.DBNull.Value.Equals(rsStyles!PatternSheet) = False Then udtStyle.PatternSheet = rsStyles!PatternSheet
            If System.DBNull.Value.Equals(rsStyles!SpecSheet) = False Then udtStyle.SpecSheet = rsStyles!SpecSheet
            If System.DBNull.Value.Equals(rsStyles!SewingSpecSheet) = False Then udtStyle.SewingSpecSheet = rsStyles!SewingSpecSheet
            If System.DBNull.Value.Equals(rsStyles!CostSheet) = False Then udtStyle.CostSheet = rsStyles!CostSheet
            If System.DBNull.Value.Equals(rsStyles!PatternSpecSheet) = False Then udtStyle.PatternSpecSheet = rsStyles!PatternSpecSheet
            If System.DBNull.Value.Equals(rsStyles!Schedule) = False Then udtStyle.Schedule = rsStyles!Schedule
            If System.DBNull.Value.Equals(rsStyles!Colors) = False Then udtStyle.Colors = rsStyles!Colors
            If System.DBNull.Value.Equals(rsStyles!ColorPalette) = False Then udtStyle.ColorPaletteName = rsStyles!ColorPalette
            If System.DBNull.Value.Equals(rsStyles!Upgraded) = False Then udtStyle.Upgraded = rsStyles!Upgraded
            If System.DBNull.Value.Equals(rsStyles!StyleType) = False Then udtStyle.StyleType = rsStyles!StyleType

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the Styles row for udtStyle.StyleNum and udtGlobal.BodyType and then reloads the
    ''' style tree. It does not touch the schedule, spec, cost or file data; DeleteStyleSheet
    ''' removes those.
    ''' </summary>
    Friend Sub DeleteStyleRecord()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim cmStyles As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmStyles.Connection = cnStyles
            cnStyles.Open()

            sSQL = "DELETE FROM Styles WHERE StyleNum = @StyleNum" &
                    " AND BodyType = " & udtGlobal.BodyType

            cmStyles.CommandText = sSQL
            cmStyles.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmStyles.ExecuteNonQuery()

            ' The reload runs inside the Try, so it is skipped when the delete throws.
            LoadStylesListBox()

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
            ' Finally still runs after Exit Sub, so the connection is closed on this path too.
            Exit Sub
        Finally
            cnStyles.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the form input, then creates or updates both the Styles row and the style's schedule
    ''' record. The key comes from udtStyle.StyleNum and udtGlobal.BodyType, which this method does
    ''' not set, so they must already hold the style being saved; txtStyleNum is only checked for
    ''' being empty.
    ''' </summary>
    Friend Sub AddStyleSheet()

        Try

            ' Checks run in this order and stop at the first failure with a one-button CustomBox.
            ' In VB a Nothing string equals "", so unset udtStyle fields fail these checks too.
            If txtStyleNum.Text = "" Then
                sMsg = "Please enter a style number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtStyle.sGarmentType = "" Then
                sMsg = "Please select a garment type."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtStyle.Season = "" Then
                sMsg = "Please select a season."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' Name and description are copied from the form here, but season and garment type must
            ' already be in udtStyle from the combo boxes.
            udtStyle.StyleName = txtStyleName.Text
            udtStyle.Description = txtDescription.Text

            ' Existing row means update; otherwise insert, which also runs an update. The extra
            ' LoadStylesListBox makes the new style appear even when frmStyles is hidden and
            ' UpdateStyleRecord skips its own reload.
            Dim ret As Boolean = CheckForStyleRecord()
            If ret = True Then
                UpdateStyleRecord()
            Else
                SaveStyleRecord()
                LoadStylesListBox()
            End If

            ' The schedule record follows the same check-then-update-or-insert pattern and runs
            ' even when the style save failed, because those methods report their own errors
            ' instead of throwing.
            ret = CheckForStyleScheduleRecord()
            If ret = True Then
                UpdateStyleScheduleRecord()
            Else
                SaveStyleScheduleRecord()
            End If

            txtStyleNum.Focus()

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sPrcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the style form controls and the udtStyle fields for a new entry. With On Error Resume
    ''' Next, any failing step is skipped silently and the rest still run. udtStyle.StyleNum,
    ''' Schedule, Upgraded and StyleType are not reset here.
    ''' </summary>
    Friend Sub ClearStyleSheet()

        On Error Resume Next
        Dim Btn As Integer

        ClearStyleSchedule()

        'clear style rule
        frmStyles.CAD1.ClearDrawing()
        frmStyles.CAD1.RedrawTool()

        'clear list of pattern pieces
        tvPatterns.Nodes.Clear()

        txtStyleNum.Text = ""
        txtStyleName.Text = ""
        cboSeasons.Text = ""
        cboGarmentType.Text = ""
        txtDescription.Text = ""
        txtColors.Text = ""
        txtDate.Text = Today.ToString

        ' A cleared sheet starts as active, and the checkbox is set from udtStyle so the two
        ' agree.
        udtStyle.StyleActive = True
        chkStyleActive.Checked = udtStyle.StyleActive

        picPhoto(1).Image = Nothing
        picPhoto(2).Image = Nothing

        udtStyle.StyleName = ""
        udtStyle.Season = ""
        udtStyle.Colors = ""
        udtStyle.sGarmentType = ""
        udtStyle.Description = ""
        udtStyle.DateCreated = ""
        udtStyle.SizeRange = ""

        udtStyle.CALRAFENGradingDone = False
        udtStyle.MGRGradingDone = False
        udtStyle.MTFDone = False
        udtStyle.PatternSheet = False
        udtStyle.SpecSheet = False
        udtStyle.SewingSpecSheet = False
        udtStyle.CostSheet = False
        udtStyle.PatternSpecSheet = False
        udtStyle.Sketch = ""
        udtStyle.TechDrawing = ""
        udtStyle.ColorPaletteName = ""

        ' Ten color slots, 0 through 9: each is emptied, painted white and disabled, and the count
        ' is then set to zero.
        For Btn = 0 To 9
            udtColor.Color(Btn) = Nothing
            picColors(Btn).BackColor = System.Drawing.Color.White
            picColors(Btn).Enabled = False
        Next Btn
        udtColor.NumColors = 0

    End Sub

    ''' <summary>
    ''' Removes everything stored for the current style in this order: the Styles row, its schedule,
    ''' both spec tables, the cost sheet, the pattern spec sheet, its reports and its files. It then
    ''' reloads the tree and clears the form. The first exception that reaches this Try stops the
    ''' remaining steps and is reported without a dialog.
    ''' </summary>
    Friend Sub DeleteStyleSheet()

        Try

            DeleteStyleRecord()
            DeleteStyleSchedule()

            'Delete Spec tables
            udtSpecSheet.Type = 0
            ' DeleteSpecTable reads udtSpecSheet.Type, so it is set before each call to remove the
            ' type 0 table and then the type 1 table; udtSpecSheet.Type is left at 1 afterwards.
            DeleteSpecTable()
            udtSpecSheet.Type = 1
            DeleteSpecTable()

            'Delete Cost Sheet record
            DeleteCostSheet()

            'Delete Pattern Spec Sheet record
            DeletePatternSpecSheet()

            'Delete PDF reports for this style
            KillStyleReports()
            'Delete the files for this style
            KillStyleFiles()

            ' DeleteStyleRecord already reloaded the tree; this reload runs after the other
            ' deletions.
            LoadStylesListBox()
            ClearStyleSheet()

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sPrcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one root node for a style with children for the UPGRADED marker, the style name, the
    ''' garment type and the season. The root and every child are tagged with the upper-cased style
    ''' number, so a click on any node in the style's branch gives the same key.
    ''' </summary>
    Private Sub SetStyleTree(ByVal sStyleNum As String, ByVal bActive As Boolean, ByVal sStyleName As String,
                             ByVal sGarmentType As String, ByVal sSeason As String, ByVal bUpgraded As Boolean)

        Const CHECKED As Boolean = True

        ' The style number is upper-cased for both text and tag, so lookups by Tag must compare
        ' against the upper-cased form.
        RootNode = tvStyles.Nodes.Add(sStyleNum.ToUpper)
        RootNode.Tag = sStyleNum.ToUpper

        ' Image 1 marks an active style and image 0 an inactive one; CHECKED is just True, so the
        ' two cases cover every Boolean.
        Select Case bActive
            Case False
                RootNode.ImageIndex = 0
                RootNode.SelectedImageIndex = 0
            Case CHECKED
                RootNode.ImageIndex = 1
                RootNode.SelectedImageIndex = 1
        End Select

        ' Image 7 is the upgraded marker and image 4 the name; the name node is left out when the
        ' name is empty.
        If bUpgraded Then
            Nodx = RootNode.Nodes.Add("UPGRADED")
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = sStyleNum.ToUpper
        End If

        If sStyleName <> "" Then
            Nodx = RootNode.Nodes.Add(sStyleName)
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = sStyleNum.ToUpper
        End If

        Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sStyleNum.ToUpper

        Nodx = RootNode.Nodes.Add("Season: " & sSeason)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleNum.ToUpper

        ' With StylesExpand set, each branch is expanded as it is added and scrolled into view, so
        ' after a full load the last style is the one on screen.
        If udtShow.StylesExpand = True Then
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' Builds a branch like SetStyleTree, but the root icon shows whether a pattern sheet exists
    ''' instead of whether the style is active. The garment type and season nodes have no label
    ''' prefix, and there is no style name node.
    ''' </summary>
    Private Sub SetPatternSetupTree(ByVal sStyleNum As String, ByVal bPatternSheet As Boolean, ByVal sGarmentType As String, ByVal sSeason As String, ByVal bUpgraded As Boolean)

        Const CHECKED As Boolean = True

        'create top level
        RootNode = tvStyles.Nodes.Add(sStyleNum.ToUpper)
        RootNode.Tag = sStyleNum.ToUpper

        ' Image 1 means the style has a pattern sheet and image 0 means it has none.
        Select Case bPatternSheet
            Case False
                RootNode.ImageIndex = 0
                RootNode.SelectedImageIndex = 0
            Case CHECKED
                RootNode.ImageIndex = 1
                RootNode.SelectedImageIndex = 1
        End Select

        If bUpgraded Then
            Nodx = RootNode.Nodes.Add("UPGRADED")
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = sStyleNum.ToUpper
        End If

        Nodx = RootNode.Nodes.Add(sGarmentType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sStyleNum.ToUpper

        Nodx = RootNode.Nodes.Add(sSeason)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleNum.ToUpper

        If udtShow.StylesExpand = True Then
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' Refills cboStyles with the numbers of styles that are active, have a pattern sheet and match
    ''' the global udtGlobal.BodyType, in StyleNum order. This filter ignores udtShow, unlike the
    ''' tree loaders.
    ''' </summary>
    Friend Sub LoadStylesComboBox()

        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim rsStyles As DataRow
        Dim iRows As Integer = 0
        Dim da As SqlServerCe.SqlCeDataAdapter

        Try

            ' Clearing first keeps repeated calls from duplicating entries.
            cboStyles.Properties.Items.Clear()

            sSQL = "SELECT * FROM Styles ORDER BY StyleNum"
            da = New SqlServerCe.SqlCeDataAdapter(sSQL, cnStyles)
            da.Fill(dt)

            For Each rsStyles In dt.Rows
                rsStyles = dt.Rows(iRows)

                If rsStyles!StyleActive Then
                    If CInt(rsStyles!BodyType) = udtGlobal.BodyType Then
                        If rsStyles!PatternSheet Then
                            cboStyles.Properties.Items.Add(CStr(rsStyles!StyleNum))
                        End If
                    End If
                End If
                iRows = iRows + 1
            Next

        Catch ex As Exception
            Dim sPrcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

End Module
