' Reads and updates spec sheet, style, size range and grading rule records in SQL Server Compact
' databases, using the connection strings gsSpecsData, gsStylesData and gsGradingData. Results go
' into shared state rather than return values: udtSpecSheet, udtSpecTemplate, udtStyle and
' gdSpecSizeArray, plus the tvStyles tree and the cboSizeRange list. Call order matters.
' GetSizeRangeName sets udtStyle.SizeRange, which GetSizeCount reads. LoadSpecSheetRecord or
' GetSizeCount fills Sizes and SizeCount, which LoadSpecGrid needs to build its column names.
' Every routine catches its own exceptions and reports them through GeneralError with its method
' name, so callers never see an exception.
Imports System.Data.SqlServerCe

Module modSpecTablesDBRecords
    ''' <summary>
    ''' RootNode holds the style node most recently added by SetSpecStyleTree, and Nodx holds its
    ''' most recently added child. Both are overwritten on each call.
    ''' </summary>
    Private RootNode, Nodx As TreeNode

    ''' <summary>
    ''' Returns True when SpecTables has a row with the current sheet name, global body type and
    ''' sheet type. A missing row or a caught error returns False. The adapter's Fill opens the
    ''' connection and closes it again, so the connection is never opened here.
    ''' </summary>
    Friend Function CheckForSpecTableName() As Boolean
        ' Assigning Nothing to a Boolean result gives False, so False is the default whenever the
        ' True branch is not reached.
        CheckForSpecTableName = Nothing
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable

        Try
            ' BodyType and Type are numbers spliced into the text, while the name goes in as a
            ' parameter.
            sCmd = "SELECT * FROM SpecTables " &
                "WHERE TableName = @TableName AND " &
                "BodyType = " & udtGlobal.BodyType & " AND " &
                "SpecType = " & udtSpecSheet.Type
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            ' An unset (Nothing) name is sent as an empty string, so the parameter always has a
            ' value.
            dAdapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
            dAdapter.Fill(dt)

            If dt.Rows.Count = 0 Then
            Else
                CheckForSpecTableName = True
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as CheckForSpecTableName, but for the sewing variant. The name is suffixed with
    ''' "_Sewing", so a sheet named ABC is looked up as ABC_Sewing.
    ''' </summary>
    Friend Function CheckForSewingSpecTableName() As Boolean
        CheckForSewingSpecTableName = Nothing
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable

        Try
            sCmd = "SELECT * FROM SpecTables " &
                "WHERE TableName = @TableName AND " &
                "BodyType = " & udtGlobal.BodyType & " AND " &
                "SpecType = " & udtSpecSheet.Type
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            ' The & operator treats a Nothing name as empty, so an unset name searches for
            ' "_Sewing" alone.
            dAdapter.SelectCommand.Parameters.AddWithValue("@TableName", udtSpecSheet.Name & "_Sewing")
            dAdapter.Fill(dt)

            If dt.Rows.Count = 0 Then
            Else
                CheckForSewingSpecTableName = True
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds tvStyles from every Styles row in StyleNum order. The rows are filtered by
    ''' udtShow.ShowView: view 1 keeps only active styles, view 2 keeps styles created between
    ''' ShowFrom and ShowTo inclusive, and any other view skips both checks. All views then filter
    ''' on body type, season and garment type. Each surviving row becomes one tree branch through
    ''' SetSpecStyleTree.
    ''' </summary>
    Friend Sub LoadSpecStylesListBox()
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsStylesData)
        Dim dt As DataTable = New DataTable, dr As DataRow, iRow As Integer = 0
        Dim sCmd As String = ""

        Try
            tvStyles.Nodes.Clear()

            sCmd = "SELECT * FROM Styles ORDER BY StyleNum"
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.Fill(dt)

            For Each dr In dt.Rows
                ' iRow advances in step with the For Each, so this fetches the same row the loop
                ' already holds.
                dr = dt.Rows(iRow)

                If udtShow.ShowView = 1 Then
                    ' In view 1 a null StyleActive excludes the row, so the later CBool on
                    ' StyleActive cannot meet a null.
                    If Not (DBNull.Value.Equals(dr("StyleActive"))) AndAlso CBool(dr("StyleActive")) = True Then
                        If Not (DBNull.Value.Equals(dr("BodyType"))) AndAlso CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                            ' AndAlso binds tighter than Or, so "All" accepts every row, including
                            ' rows whose Season is null.
                            If Not (DBNull.Value.Equals(dr("Season"))) AndAlso CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                ' Same precedence as the season test. "All" accepts every garment
                                ' type, including null.
                                If Not (DBNull.Value.Equals(dr("GarmentType"))) AndAlso CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                    ' The four sheet flags are converted with CBool without a null
                                    ' check. A null in any of them throws, and the Catch then ends
                                    ' the loop, so later rows are not added.
                                    SetSpecStyleTree(CStr(dr("StyleNum")), CBool(dr("StyleActive")),
                                                     dr("GarmentType").ToString, dr("Season").ToString,
                                                     CBool(dr("SpecSheet")), CBool(dr("SewingSpecSheet")),
                                                     CBool(dr("CostSheet")), CBool(dr("PatternSpecSheet")))
                                End If
                            End If
                        End If
                    End If
                ElseIf udtShow.ShowView = 2 Then
                    ' Both ends of the range are inclusive. And evaluates both CDate calls, and a
                    ' null DateCreated throws into the Catch.
                    If CDate(dr("DateCreated")) >= udtShow.ShowFrom And CDate(dr("DateCreated")) <= udtShow.ShowTo Then
                        If Not (DBNull.Value.Equals(dr("BodyType"))) AndAlso CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                            If Not (DBNull.Value.Equals(dr("Season"))) AndAlso CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                If Not (DBNull.Value.Equals(dr("GarmentType"))) AndAlso CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                    ' Outside view 1, inactive or null-active styles are still
                                    ' listed. A null StyleActive is passed as False.
                                    SetSpecStyleTree(CStr(dr("StyleNum")), Not (DBNull.Value.Equals(dr("StyleActive"))) AndAlso CBool(dr("StyleActive")),
                                                     dr("GarmentType").ToString, dr("Season").ToString,
                                                     CBool(dr("SpecSheet")), CBool(dr("SewingSpecSheet")),
                                                     CBool(dr("CostSheet")), CBool(dr("PatternSpecSheet")))
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Default view: only body type, season and garment type filter the rows.
                    If Not (DBNull.Value.Equals(dr("BodyType"))) AndAlso CInt(dr("BodyType")) = udtShow.ShowBodyType Then
                        If Not (DBNull.Value.Equals(dr("Season"))) AndAlso CStr(dr("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                            If Not (DBNull.Value.Equals(dr("GarmentType"))) AndAlso CStr(dr("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                SetSpecStyleTree(CStr(dr("StyleNum")), Not (DBNull.Value.Equals(dr("StyleActive"))) AndAlso CBool(dr("StyleActive")),
                                                     dr("GarmentType").ToString, dr("Season").ToString,
                                                     CBool(dr("SpecSheet")), CBool(dr("SewingSpecSheet")),
                                                     CBool(dr("CostSheet")), CBool(dr("PatternSpecSheet")))
                            End If
                        End If
                    End If
                End If

                iRow += 1
            Next
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first SpecTables row that matches name, body type and sheet type into
    ''' udtSpecSheet and udtSpecTemplate. A null column leaves the earlier value in place. No match
    ''' changes nothing.
    ''' </summary>
    Friend Sub LoadSpecSheetRecord()
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable, dr As DataRow

        Try
            sCmd = "SELECT * FROM SpecTables " &
                "WHERE TableName = @TableName AND " &
                "BodyType = " & udtGlobal.BodyType & " AND " &
                "SpecType = " & udtSpecSheet.Type
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
            dAdapter.Fill(dt)

            If dt.Rows.Count = 0 Then
            Else
                dr = dt.Rows(0)
                If Not (DBNull.Value.Equals(dr("Image1"))) Then udtSpecSheet.Image1 = CStr(dr("Image1"))
                If Not (DBNull.Value.Equals(dr("Image2"))) Then udtSpecSheet.Image2 = CStr(dr("Image2"))
                If Not (DBNull.Value.Equals(dr("Image3"))) Then udtSpecSheet.Image3 = CStr(dr("Image3"))
                If Not (DBNull.Value.Equals(dr("Comments"))) Then udtSpecSheet.Comments = CStr(dr("Comments"))
                If Not (DBNull.Value.Equals(dr("DateCreated"))) Then udtSpecSheet.DateCreated = CStr(dr("DateCreated"))
                ' Only sheet type 0 carries size data in this row.
                If udtSpecSheet.Type = 0 Then
                    If Not (DBNull.Value.Equals(dr("BaseSize"))) Then udtSpecSheet.BaseSize = CStr(dr("BaseSize"))
                    If Not (DBNull.Value.Equals(dr("iBaseSize"))) Then udtSpecSheet.iBaseSize = CInt(dr("iBaseSize"))
                    If Not (DBNull.Value.Equals(dr("SizeCount"))) Then udtSpecSheet.SizeCount = CInt(dr("SizeCount"))
                    ' ReDim takes an upper bound, so this makes SizeCount+1 slots. The loop below
                    ' fills only indexes 0 to SizeCount-1.
                    ReDim udtSpecSheet.Sizes(udtSpecSheet.SizeCount)
                    For iCol As Integer = 0 To udtSpecSheet.SizeCount - 1
                        ' Size labels are read by position, starting at column 8. With SizeCount
                        ' 3, columns 8, 9 and 10 fill Sizes(0..2). This depends on the column
                        ' order of SpecTables.
                        If Not (DBNull.Value.Equals(dr(iCol + 8))) Then udtSpecSheet.Sizes(iCol) = CStr(dr(iCol + 8))
                    Next
                End If
                Dim sTempList As String = Nothing, sTemplate As String = Nothing, iStart As Integer = 0, iSelStart As Integer = 0
                If Not (DBNull.Value.Equals(dr("TemplateCount"))) Then udtSpecTemplate.Count = CInt(dr("TemplateCount"))
                ' Upper bound again: Count+1 slots, of which Count are filled.
                ReDim udtSpecTemplate.Templates(udtSpecTemplate.Count)
                If Not (DBNull.Value.Equals(dr("Templates"))) Then sTempList = dr("Templates").ToString()
                ' Splits the comma-terminated Templates text. Example: "A,BB,C," with Count 3
                ' gives iStart 1 with a comma at 2 → "A", then iStart 3 with a comma at 5 → "BB",
                ' then iStart 6 with a comma at 7 → "C". When no comma is found, sTemplate keeps
                ' its previous value and that slot repeats it. iSelStart is then 0, so the next
                ' search restarts at position 1.
                For i As Integer = 0 To udtSpecTemplate.Count - 1
                    ' The first pass is detected by iStart still being 0.
                    If iStart = 0 Then
                        iStart = 1
                    Else
                        iStart = iSelStart + 1
                    End If
                    iSelStart = InStr(iStart, sTempList, ",")
                    If iSelStart > 0 Then sTemplate = Mid(sTempList, iStart, iSelStart - iStart)
                    udtSpecTemplate.Templates(i) = sTemplate
                Next
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the sheet's images, comments and creation date back to its SpecTables row, matched by
    ''' name, body type and sheet type. If no row matches, nothing is changed and no error is
    ''' raised.
    ''' </summary>
    Friend Sub UpdateSpecSheetInMasterTable()
        Dim dConnect As SqlCeConnection = New SqlCeConnection(gsSpecsData)
        Dim dCmd As SqlCeCommand = New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            dCmd.Connection = dConnect
            ' A command, unlike an adapter's Fill, needs an open connection. The Finally block
            ' closes it even when the update fails.
            dConnect.Open()

            sCmd = "UPDATE SpecTables SET " &
                "Image1 = @Image1, " &
                "Image2 = @Image2, " &
                "Image3 = @Image3, " &
                "Comments = @Comments, " &
                "DateCreated = @DateCreated " &
                "WHERE TableName = @TableName AND " &
                "BodyType = " & udtGlobal.BodyType & " AND " &
                "SpecType = " & udtSpecSheet.Type
            dCmd.CommandText = sCmd
            ' Fields left as Nothing are stored as empty strings, not as NULL.
            dCmd.Parameters.AddWithValue("@Image1", If(udtSpecSheet.Image1, ""))
            dCmd.Parameters.AddWithValue("@Image2", If(udtSpecSheet.Image2, ""))
            dCmd.Parameters.AddWithValue("@Image3", If(udtSpecSheet.Image3, ""))
            dCmd.Parameters.AddWithValue("@Comments", If(udtSpecSheet.Comments, ""))
            dCmd.Parameters.AddWithValue("@DateCreated", If(udtSpecSheet.DateCreated, ""))
            dCmd.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
            dCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dConnect.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the base size, size count and size labels for udtStyle.SizeRange into udtSpecSheet. It
    ''' fills the same fields as LoadSpecSheetRecord, but from the grading database.
    ''' udtStyle.SizeRange must be set first, for example by GetSizeRangeName.
    ''' </summary>
    Friend Sub GetSizeCount()
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsGradingData)
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable, dr As DataRow

        Try
            sCmd = "SELECT * FROM SizeRanges " &
                "WHERE SizeRangeName = @SizeRangeName AND " &
                "BodyType = " & udtGlobal.BodyType
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.SelectCommand.Parameters.AddWithValue("@SizeRangeName", If(udtStyle.SizeRange, ""))
            dAdapter.Fill(dt)

            If dt.Rows.Count = 0 Then
            Else
                dr = dt.Rows(0)
                If Not (DBNull.Value.Equals(dr("BaseSize"))) Then udtSpecSheet.BaseSize = CStr(dr("BaseSize"))
                If Not (DBNull.Value.Equals(dr("iBaseSize"))) Then udtSpecSheet.iBaseSize = CInt(dr("iBaseSize"))
                If Not (DBNull.Value.Equals(dr("SizeCount"))) Then udtSpecSheet.SizeCount = CInt(dr("SizeCount"))
                ' Upper bound SizeCount, so there is one spare slot past the filled ones.
                ReDim udtSpecSheet.Sizes(udtSpecSheet.SizeCount)
                For iCol As Integer = 0 To udtSpecSheet.SizeCount - 1
                    ' Here the size labels start at column 3 of SizeRanges. With SizeCount 4,
                    ' columns 3 to 6 are read.
                    If Not (DBNull.Value.Equals(dr(iCol + 3))) Then udtSpecSheet.Sizes(iCol) = CStr(dr(iCol + 3))
                Next
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboSizeRange with the size range names for the current global body type. All rows are
    ''' fetched and filtered here rather than in SQL. A null BodyType makes CInt throw, which stops
    ''' the list at that row.
    ''' </summary>
    Friend Sub LoadSizeRangesComboBox()
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsGradingData)
        Dim dt As DataTable = New DataTable, dr As DataRow, iRow As Integer = 0
        Dim sCmd As String = ""

        Try
            cboSizeRange.Properties.Items.Clear()

            sCmd = "SELECT * FROM SizeRanges"
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRow)
                If (CInt(dr("BodyType")) = udtGlobal.BodyType) Then cboSizeRange.Properties.Items.Add(CStr(dr("SizeRangeName")))
                iRow += 1
            Next
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sets udtStyle.SizeRange from the RuleTables row for the style's rule table. Method 1 looks
    ''' up MGRTableName, method 2 looks up CALRAFENTableName, and any other method does nothing. If
    ''' no row matches, the previous SizeRange is kept.
    ''' </summary>
    Friend Sub GetSizeRangeName(iGradeMethod As Integer)
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsGradingData)
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable, dr As DataRow

        Try
            Select Case iGradeMethod
                Case 1 'Manual
                    sCmd = "SELECT * FROM RuleTables " &
                            "WHERE TableName = @TableName AND " &
                            "BodyType = " & udtGlobal.BodyType & " AND " &
                            "GradeMethod = " & iGradeMethod
                    dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
                    dAdapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtStyle.MGRTableName, ""))
                    dAdapter.Fill(dt)

                    If dt.Rows.Count = 0 Then
                    Else
                        dr = dt.Rows(0)
                        If Not (DBNull.Value.Equals(dr("SizeRangeName"))) Then udtStyle.SizeRange = CStr(dr("SizeRangeName"))
                    End If
                Case 2 'Computer
                    sCmd = "SELECT * FROM RuleTables " &
                            "WHERE TableName = @TableName AND " &
                            "BodyType = " & udtGlobal.BodyType & " AND " &
                            "GradeMethod = " & iGradeMethod
                    dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
                    dAdapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtStyle.CALRAFENTableName, ""))
                    dAdapter.Fill(dt)

                    If dt.Rows.Count = 0 Then
                    Else
                        dr = dt.Rows(0)
                        If Not (DBNull.Value.Equals(dr("SizeRangeName"))) Then udtStyle.SizeRange = CStr(dr("SizeRangeName"))
                    End If
            End Select
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the row with ID iNum from the table named by udtSpecSheet.Name. Description and
    ''' Tolerance are returned through the ByRef arguments, and per-size values go into
    ''' gdSpecSizeArray. Each size column is found by name: label M maps to column Size_M. Sizes and
    ''' SizeCount must already be loaded. Null columns leave the caller's values and the array slots
    ''' unchanged.
    ''' </summary>
    Friend Sub LoadSpecGrid(iNum As Integer, ByRef sDesc As String, ByRef dTol As Double)
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim iRow As Integer = 0, iCol As Integer = 0
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable, dr As DataRow

        Try
            ' A table name cannot be a parameter, so it is bracketed, with any "]" doubled to keep
            ' it inside the brackets. iNum is an Integer, so only a number is spliced in.
            sCmd = "SELECT * FROM [" & Replace(udtSpecSheet.Name, "]", "]]") & "] WHERE ID = " & iNum
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRow)
                If Not (DBNull.Value.Equals(dr("Description"))) Then sDesc = CStr(dr("Description"))
                If Not (DBNull.Value.Equals(dr("Tolerance"))) Then dTol = CDbl(dr("Tolerance"))
                For iCol = 0 To udtSpecSheet.SizeCount - 1
                    If Not (DBNull.Value.Equals(dr("Size_" & udtSpecSheet.Sizes(iCol)))) Then gdSpecSizeArray(iCol) = CDbl(dr("Size_" & udtSpecSheet.Sizes(iCol)))
                Next
                iRow += 1
            Next
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads Description and Seam_Class for row ID iNum from the table named by udtSpecSheet.Name,
    ''' used as it stands. The ByRef outputs change only for non-null columns.
    ''' </summary>
    Friend Sub LoadSewingSpecGrid(iNum As Integer, ByRef sDesc As String, ByRef sSeamClass As String)
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim iRow As Integer = 0
        Dim sCmd As String = ""
        Dim dt As DataTable = New DataTable, dr As DataRow

        Try
            sCmd = "SELECT * FROM [" & Replace(udtSpecSheet.Name, "]", "]]") & "] WHERE ID = " & iNum
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRow)
                If Not (DBNull.Value.Equals(dr("Description"))) Then sDesc = CStr(dr("Description"))
                If Not (DBNull.Value.Equals(dr("Seam_Class"))) Then sSeamClass = CStr(dr("Seam_Class"))
                iRow += 1
            Next
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of rows in table sName by loading the whole table. After a caught error,
    ''' the function falls through and returns 0.
    ''' </summary>
    Friend Function GetSpecDescriptionCount(sName As String) As Integer
        Dim dConnect As SqlCeConnection, dAdapter As SqlCeDataAdapter
        dConnect = New SqlCeConnection(gsSpecsData)
        Dim iRow As Integer = 0, iCounter As Integer = 0, sCmd As String = ""
        Dim dt As DataTable = New DataTable

        Try
            sCmd = "SELECT * FROM [" & Replace(sName, "]", "]]") & "]"
            dAdapter = New SqlCeDataAdapter(sCmd, dConnect)
            dAdapter.Fill(dt)

            ' The count is evaluated before the Finally block disposes dt.
            Return dt.Rows.Count

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Adds one branch per style. The root shows the uppercased style number with image 2, and its
    ''' first child shows the garment type with image 3. Then come sheet nodes chosen by
    ''' udtSpecSheet.Type: -1 adds all four, and 0 to 3 each add one matching sheet. A sheet node
    ''' gets image 1 when its flag is True and image 0 otherwise. Every node is tagged with the
    ''' uppercased style number, so any selected node identifies its style.
    ''' </summary>
    Private Sub SetSpecStyleTree(sStyleName As String, bActive As Boolean, sGarmentType As String, sSeason As String,
                                 bSpecSheet As Boolean, bSewingSpecSheet As Boolean, bCostSheet As Boolean, bPatternSpecSheet As Boolean)
        Dim bUseSigns As Boolean = True
        RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper())
        RootNode.Tag = sStyleName.ToUpper()
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleName.ToUpper()

        If udtSpecSheet.Type = 0 Or udtSpecSheet.Type = -1 Then
            Nodx = RootNode.Nodes.Add("Garment Spec Sheet")
            ' bUseSigns is always True, so Case bUseSigns matches exactly when the sheet flag is
            ' True.
            Select Case bSpecSheet
                Case bUseSigns
                    Nodx.ImageIndex = 1
                    Nodx.SelectedImageIndex = 1
                Case Else
                    Nodx.ImageIndex = 0
                    Nodx.SelectedImageIndex = 0
            End Select
            Nodx.Tag = sStyleName.ToUpper()
        End If

        If udtSpecSheet.Type = 1 Or udtSpecSheet.Type = -1 Then
            Nodx = RootNode.Nodes.Add("Sewing Spec Sheet")
            Select Case bSewingSpecSheet
                Case bUseSigns
                    Nodx.ImageIndex = 1
                    Nodx.SelectedImageIndex = 1
                Case Else
                    Nodx.ImageIndex = 0
                    Nodx.SelectedImageIndex = 0
            End Select
            Nodx.Tag = sStyleName.ToUpper()
        End If

        If udtSpecSheet.Type = 2 Or udtSpecSheet.Type = -1 Then
            Nodx = RootNode.Nodes.Add("Cost Sheet")
            Select Case bCostSheet
                Case bUseSigns
                    Nodx.ImageIndex = 1
                    Nodx.SelectedImageIndex = 1
                Case Else
                    Nodx.ImageIndex = 0
                    Nodx.SelectedImageIndex = 0
            End Select
            Nodx.Tag = sStyleName.ToUpper()
        End If

        If udtSpecSheet.Type = 3 Or udtSpecSheet.Type = -1 Then
            Nodx = RootNode.Nodes.Add("Pattern Spec Sheet")
            Select Case bPatternSpecSheet
                Case bUseSigns
                    Nodx.ImageIndex = 1
                    Nodx.SelectedImageIndex = 1
                Case Else
                    Nodx.ImageIndex = 0
                    Nodx.SelectedImageIndex = 0
            End Select
            Nodx.Tag = sStyleName.ToUpper()
        End If

        ' When StylesExpand is set, the new branch is expanded and scrolled into view. The node
        ' added last ends up visible.
        If udtShow.StylesExpand Then
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If
    End Sub

End Module
