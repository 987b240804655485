' Fills the tvStyles tree from the Styles table and reads or writes single style records there.
' Each Load routine clears the tree and reads every style, ordered by StyleNum, into a DataTable.
' It then filters the rows against the global udtShow settings: a date window when ShowView is 1,
' body type, and season and garment type, where "All" matches anything. Each routine adds a
' completion test of its own and hands each surviving row to SetStyleTree or SetViewEditStyleTree,
' which share the module-level RootNode and Nodx fields while building a parent node and its
' detail children. LoadStyleRecord copies one row into udtStyle, and the Update routines write
' grading progress back, picking MGR or CALRAFEN columns from udtRuleTable.GradeMethod.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlServerCe

Module modStylesDBRecords
    ''' <summary>
    ''' Most recently added child node. Both tree helpers use it as scratch, so its value means
    ''' nothing between calls.
    ''' </summary>
    Dim Nodx As TreeNode = Nothing
    ''' <summary>
    ''' Parent node of the style currently being added. Each helper call sets it anew, and the
    ''' children that follow are attached under it.
    ''' </summary>
    Dim RootNode As TreeNode = Nothing
    Dim sNodeText As String = ""

    ''' <summary>
    ''' Lists styles for tag setup. A row must be active, have a pattern sheet, pass the udtShow
    ''' filters and have no "UPGRADED" in PieceTypes. ShowTagsDone and ShowNoTagsDone then choose
    ''' the rows: both true lists all of them, only ShowTagsDone lists rows whose TagsDone equals
    ''' NumPieces, and only ShowNoTagsDone lists the rest. When both flags are false no branch
    ''' matches and the tree stays empty.
    ''' </summary>
    Friend Sub LoadTagsSetupListBox()
        ' The adapter's Fill opens this connection when it finds it closed and closes it again
        ' afterwards, so the routine never opens it itself.
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0
        Dim bTagsDone As Boolean = False
        Dim sPieceTypes As String = ""
        Dim iFrom As Integer = 0
        Dim iLastPiece As Integer = 0

        Try
            ' The tree is cleared before the query runs, so a failing query leaves an empty tree
            ' rather than the previous listing.
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                ' The loop variable is replaced by the row at index iRecord. Because iRecord is
                ' bumped once on every pass, both refer to the same row.
                drSchema = tblSchema.Rows(iRecord)
                ' This global is reset for each row, and SetStyleTree reads it. Under GradeMethod
                ' 1 SetStyleTree therefore sees -1 during this routine and sets GradingType to 1.
                udtPatterns.TagsDone = -1
                ' Per-row state is cleared here so that a finished flag or PieceTypes text cannot
                ' carry over from the previous style.
                bTagsDone = False
                sPieceTypes = ""

                ' VB's And evaluates both sides, so a null StyleActive or PatternSheet raises a
                ' conversion error. The Catch reports it, and the rows after it are not loaded.
                If CBool(drSchema.Item("StyleActive")) = True And CBool(drSchema.Item("PatternSheet")) = True Then
                    ' ShowView 1 adds a DateCreated window from ShowFrom to ShowTo. Any other view
                    ' value skips the date test; the Else branch below repeats the same three
                    ' modes without it.
                    If udtShow.ShowView = 1 Then
                        ' Both bounds are inclusive and compare full date-time values. A
                        ' DateCreated whose time of day is later than ShowTo's on the same day is
                        ' therefore excluded.
                        If CDate(drSchema.Item("DateCreated")) >= udtShow.ShowFrom And CDate(drSchema.Item("DateCreated")) <= udtShow.ShowTo Then
                            ' In this mode both finished and unfinished styles are listed, and
                            ' bTagsDone only decides the icon.
                            If udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = True Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    ' Season and GarmentType pass when they equal the filter text
                                    ' or when the filter is the literal "All".
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' A style counts as finished only when TagsDone
                                            ' exactly equals NumPieces. For example, 12 of 12 is
                                            ' finished, while 11 of 12, or a null in either
                                            ' column, leaves bTagsDone False.
                                            If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                    bTagsDone = True
                                                End If
                                            End If

                                            If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                                sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                            End If

                                            ' InStr with vbTextCompare ignores case and returns 0
                                            ' when the text is absent. That includes the case
                                            ' where PieceTypes was null and sPieceTypes stayed
                                            ' empty, so only rows mentioning UPGRADED are left
                                            ' out.
                                            iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                            If iFrom = 0 Then
                                                ' A null TagsDone is passed as 0, so the count child
                                                ' shows 0 instead of the conversion failing.
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, If(TypeOf drSchema.Item("TagsDone") Is DBNull, 0, CInt(drSchema.Item("TagsDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = False Then
                                ' Completed-only mode. Unlike the mode above, the PieceTypes read
                                ' and the upgrade test sit inside the null check, so a row with a
                                ' null TagsDone or NumPieces goes no further.
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                    bTagsDone = True
                                                End If

                                                If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                                    sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                                End If

                                                iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                                ' Only finished, non-upgraded rows are added.
                                                ' TagsDone is converted directly because this point
                                                ' is reached only when it is not null.
                                                If bTagsDone = True And iFrom = 0 Then
                                                    SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, CInt(drSchema.Item("TagsDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowTagsDone = False And udtShow.ShowNoTagsDone = True Then
                                ' Incomplete-only mode; it lists styles whose tag count has not
                                ' reached NumPieces.
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' Starts as finished and is cleared only when TagsDone
                                            ' is null or below NumPieces. A count above NumPieces (say 13
                                            ' of 12) is therefore treated as finished and hidden
                                            ' here.
                                            bTagsDone = True
                                            ' A null NumPieces skips the row entirely, even when
                                            ' TagsDone has a value.
                                            If Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                If TypeOf drSchema.Item("TagsDone") Is DBNull OrElse CInt(drSchema.Item("TagsDone")) < CInt(drSchema.Item("NumPieces")) Then
                                                    bTagsDone = False
                                                End If

                                                If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                                    sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                                End If

                                                iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                                ' The row is listed only when it is unfinished and
                                                ' not upgraded, and a null TagsDone is shown as 0.
                                                If bTagsDone = False And iFrom = 0 Then
                                                    SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, If(TypeOf drSchema.Item("TagsDone") Is DBNull, 0, CInt(drSchema.Item("TagsDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' These are the same three modes as the date-filtered branch, applied
                        ' regardless of DateCreated.
                        If udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = True Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        ' This test only sets the icon; the row is added below
                                        ' whether or not it is finished.
                                        If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                            If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                bTagsDone = True
                                            End If
                                        End If

                                        If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                            sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                        End If

                                        iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                        If iFrom = 0 Then
                                            SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, If(TypeOf drSchema.Item("TagsDone") Is DBNull, 0, CInt(drSchema.Item("TagsDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                        End If
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = False Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        ' A row with a null TagsDone or NumPieces never reaches
                                        ' the upgrade test or the add.
                                        If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                            If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                bTagsDone = True
                                            End If

                                            If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                                sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                            End If

                                            iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                            If bTagsDone = True And iFrom = 0 Then
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, CInt(drSchema.Item("TagsDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowTagsDone = False And udtShow.ShowNoTagsDone = True Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        ' The finished test here matches the date-filtered
                                        ' incomplete mode, so a null NumPieces keeps the row out.
                                        bTagsDone = True
                                        If Not TypeOf drSchema.Item("NumPieces") Is DBNull Then
                                            If TypeOf drSchema.Item("TagsDone") Is DBNull OrElse CInt(drSchema.Item("TagsDone")) < CInt(drSchema.Item("NumPieces")) Then
                                                bTagsDone = False
                                            End If

                                            If Not TypeOf drSchema.Item("PieceTypes") Is DBNull Then
                                                sPieceTypes = CStr(drSchema.Item("PieceTypes").ToString)
                                            End If

                                            iFrom = InStr(sPieceTypes, "UPGRADED", vbTextCompare)
                                            If bTagsDone = False And iFrom = 0 Then
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bTagsDone, If(TypeOf drSchema.Item("TagsDone") Is DBNull, 0, CInt(drSchema.Item("TagsDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' iRecord must advance on every pass, including rows the filters skipped.
                ' Otherwise the indexed lookup at the top of the loop would fall out of step with
                ' the For Each row.
                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            ' The routine's own name is passed so that the error report shows which load failed.
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                    ex)
        Finally
            ' Only the table is disposed here. The adapter has already closed the connection it
            ' opened for Fill.
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rules counterpart of LoadTagsSetupListBox. It applies the same active, pattern-sheet and
    ''' udtShow filters and reuses the ShowTagsDone and ShowNoTagsDone flags to choose the mode.
    ''' Completion is judged by RulesDone against NumPieces, and there is no UPGRADED exclusion.
    ''' </summary>
    Friend Sub LoadRulesSetupListBox()
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0
        Dim bRulesDone As Boolean = False

        Try
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                drSchema = tblSchema.Rows(iRecord)

                If CBool(drSchema.Item("StyleActive")) = True And CBool(drSchema.Item("PatternSheet")) = True Then
                    If udtShow.ShowView = 1 Then
                        If CDate(drSchema.Item("DateCreated")) >= udtShow.ShowFrom And CDate(drSchema.Item("DateCreated")) <= udtShow.ShowTo Then
                            If udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = True Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' The flag is reset inside each branch because the
                                            ' variable lives across rows.
                                            bRulesDone = False
                                            If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                    bRulesDone = True
                                                End If
                                            End If
                                            ' A null RulesDone is shown as a count of 0, so the
                                            ' style still appears with the unfinished icon.
                                            SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, If(TypeOf drSchema.Item("RulesDone") Is DBNull, 0, CInt(drSchema.Item("RulesDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = False Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            bRulesDone = False
                                            If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                    bRulesDone = True
                                                End If

                                                ' In this mode only styles whose RulesDone equals
                                                ' NumPieces appear.
                                                If bRulesDone = True Then
                                                    SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf udtShow.ShowTagsDone = False And udtShow.ShowNoTagsDone = True Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' The flag starts True and drops only when RulesDone
                                            ' is below NumPieces. Both columns must be non-null to
                                            ' reach the add, so here a style with a null RulesDone
                                            ' is not listed, whereas the tags version lists a null
                                            ' TagsDone as unfinished.
                                            bRulesDone = True
                                            If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                                ' A count above NumPieces, say 13 of 12, keeps
                                                ' bRulesDone True and hides the row in this mode.
                                                If CInt(drSchema.Item("RulesDone")) < CInt(drSchema.Item("NumPieces")) Then
                                                    bRulesDone = False
                                                End If

                                                If bRulesDone = False Then
                                                    SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' These are the same three modes as above, without the date window.
                        If udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = True Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        bRulesDone = False
                                        ' A null RulesDone or NumPieces leaves bRulesDone False,
                                        ' and the style is still added just below.
                                        If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                            If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                bRulesDone = True
                                            End If
                                        End If
                                        SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, If(TypeOf drSchema.Item("RulesDone") Is DBNull, 0, CInt(drSchema.Item("RulesDone"))), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowTagsDone = True And udtShow.ShowNoTagsDone = False Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        bRulesDone = False
                                        If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                            If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                                bRulesDone = True
                                            End If

                                            If bRulesDone = True Then
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        ElseIf udtShow.ShowTagsDone = False And udtShow.ShowNoTagsDone = True Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        ' As in the date-filtered incomplete mode, a null
                                        ' RulesDone or NumPieces keeps the row out of the tree.
                                        bRulesDone = True
                                        If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                            If CInt(drSchema.Item("RulesDone")) < CInt(drSchema.Item("NumPieces")) Then
                                                bRulesDone = False
                                            End If

                                            If bRulesDone = False Then
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bRulesDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                    ex)
        Finally
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists active styles whose tags are complete, meaning TagsDone equals NumPieces with both
    ''' non-null, and that match the udtShow filters. PatternSheet is not checked, ShowTagsDone and
    ''' ShowNoTagsDone play no part, and every listed style gets the finished icon.
    ''' </summary>
    Friend Sub LoadMGRStylesToGrade()
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0
        Dim bDone As Boolean = False

        Try
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                drSchema = tblSchema.Rows(iRecord)

                ' Only StyleActive is tested. A null there raises a conversion error, which ends
                ' the load through the Catch.
                If CBool(drSchema.Item("StyleActive")) Then
                    If udtShow.ShowView = 1 Then
                        If CDate(drSchema.Item("DateCreated")) >= udtShow.ShowFrom And CDate(drSchema.Item("DateCreated")) <= udtShow.ShowTo Then
                            ' Completion is tested before body type, season and garment type.
                            ' Since every test must pass, this order does not change which rows
                            ' are listed.
                            If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                    If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                        If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                            If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                                bDone = True
                                                ' TagsDone is converted directly because the null
                                                ' check above has already passed.
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bDone, CInt(drSchema.Item("TagsDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Outside the date view, the same completion and attribute tests apply to
                        ' every creation date.
                        If Not (TypeOf drSchema.Item("TagsDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                            If CInt(drSchema.Item("TagsDone")) = CInt(drSchema.Item("NumPieces")) Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            bDone = True
                                            SetStyleTree(CStr(drSchema.Item("StyleNum")), bDone, CInt(drSchema.Item("TagsDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                ex)
        Finally
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same as LoadMGRStylesToGrade, except that completion means RulesDone equals NumPieces, so
    ''' styles with all rules done are listed.
    ''' </summary>
    Friend Sub LoadCALRAFENStylesToGrade()
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0
        Dim bDone As Boolean = False

        Try
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                drSchema = tblSchema.Rows(iRecord)

                If CBool(drSchema.Item("StyleActive")) Then
                    If udtShow.ShowView = 1 Then
                        If CDate(drSchema.Item("DateCreated")) >= udtShow.ShowFrom And CDate(drSchema.Item("DateCreated")) <= udtShow.ShowTo Then
                            ' A null RulesDone or NumPieces leaves the style out rather than
                            ' raising an error.
                            If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                                If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                    If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                        If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                            If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                                bDone = True
                                                SetStyleTree(CStr(drSchema.Item("StyleNum")), bDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        If Not (TypeOf drSchema.Item("RulesDone") Is DBNull) And Not (TypeOf drSchema.Item("NumPieces") Is DBNull) Then
                            If CInt(drSchema.Item("RulesDone")) = CInt(drSchema.Item("NumPieces")) Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            bDone = True
                                            SetStyleTree(CStr(drSchema.Item("StyleNum")), bDone, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                ex)
        Finally
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists every active style that matches the udtShow filters, with no completion test. Each one
    ''' gets the finished icon and its RulesDone value as the count.
    ''' </summary>
    Friend Sub LoadPGRStylesToGrade()
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0

        Try
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                drSchema = tblSchema.Rows(iRecord)

                If CBool(drSchema.Item("StyleActive")) Then
                    If udtShow.ShowView = 1 Then
                        If CDate(drSchema.Item("DateCreated")) >= udtShow.ShowFrom And CDate(drSchema.Item("DateCreated")) <= udtShow.ShowTo Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        ' RulesDone is converted with no null check. A matching
                                        ' row with a null RulesDone raises a conversion error, the
                                        ' Catch reports it, and the rows after it are not added.
                                        SetStyleTree(CStr(drSchema.Item("StyleNum")), True, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                    End If
                                End If
                            End If
                        End If
                    Else
                        If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                            If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                    ' The same add applies without the date window, and the same
                                    ' null behaviour holds for RulesDone.
                                    SetStyleTree(CStr(drSchema.Item("StyleNum")), True, CInt(drSchema.Item("RulesDone")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")))
                                End If
                            End If
                        End If
                    End If
                End If

                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                ex)
        Finally
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the style named by udtStyle.StyleNum for the current udtGlobal.BodyType into udtStyle.
    ''' Each column is copied only when it is not null, so a null column or a missing row leaves the
    ''' earlier udtStyle value in place. SetiGarmentType runs after the Try block, so it runs even
    ''' when the query fails or finds nothing.
    ''' </summary>
    Friend Sub LoadStyleRecord()
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow

        Try
            ' StyleNum is sent as a parameter, while BodyType is concatenated into the text as a
            ' number.
            strSQL = "SELECT * FROM Styles WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            ' If() turns a Nothing StyleNum into an empty string, so the parameter always carries
            ' a value.
            daSchema.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            daSchema.Fill(tblSchema)

            ' When more than one row matches, only the first one is used.
            If tblSchema.Rows.Count <> 0 Then
                drSchema = tblSchema.Rows(0)

                If Not (TypeOf drSchema.Item("StyleName") Is DBNull) Then
                    udtStyle.StyleName = CStr(drSchema.Item("StyleName"))
                End If

                If Not (TypeOf drSchema.Item("Season") Is DBNull) Then
                    udtStyle.Season = CStr(drSchema.Item("Season"))
                End If

                If Not (TypeOf drSchema.Item("GarmentType") Is DBNull) Then
                    udtStyle.sGarmentType = CStr(drSchema.Item("GarmentType"))
                End If

                If Not (TypeOf drSchema.Item("DateCreated") Is DBNull) Then
                    ' DateCreated is kept as trimmed text rather than as a date.
                    udtStyle.DateCreated = Trim(CStr(drSchema.Item("DateCreated")))
                End If

                If Not (TypeOf drSchema.Item("StyleActive") Is DBNull) Then
                    udtStyle.StyleActive = CBool(drSchema.Item("StyleActive"))
                End If

                If Not (TypeOf drSchema.Item("Description") Is DBNull) Then
                    udtStyle.Description = CStr(drSchema.Item("Description"))
                End If

                If Not (TypeOf drSchema.Item("PatternSheet") Is DBNull) Then
                    udtStyle.PatternSheet = CBool(drSchema.Item("PatternSheet"))
                End If

                If Not (TypeOf drSchema.Item("Upgraded") Is DBNull) Then
                    udtStyle.Upgraded = CBool(drSchema.Item("Upgraded"))
                End If

                If Not (TypeOf drSchema.Item("StyleType") Is DBNull) Then
                    udtStyle.StyleType = CInt(drSchema.Item("StyleType"))
                End If

                If Not (TypeOf drSchema.Item("BodyType") Is DBNull) Then
                    ' This writes to udtGlobal, not udtStyle. It holds the same value that the
                    ' WHERE clause already matched on.
                    udtGlobal.BodyType = CInt(drSchema.Item("BodyType"))
                End If

                If Not (TypeOf drSchema.Item("SizeRange") Is DBNull) Then
                    udtStyle.SizeRange = CStr(drSchema.Item("SizeRange"))
                End If

                If Not (TypeOf drSchema.Item("CALRAFENGradeMethod") Is DBNull) Then
                    udtStyle.CALRAFENGradeMethod = CBool(drSchema.Item("CALRAFENGradeMethod"))
                End If

                If Not (TypeOf drSchema.Item("CALRAFENGradingDone") Is DBNull) Then
                    udtStyle.CALRAFENGradingDone = CBool(drSchema.Item("CALRAFENGradingDone"))
                End If

                If Not (TypeOf drSchema.Item("MGRGradeMethod") Is DBNull) Then
                    udtStyle.MGRGradeMethod = CBool(drSchema.Item("MGRGradeMethod"))
                End If

                If Not (TypeOf drSchema.Item("MGRGradingDone") Is DBNull) Then
                    udtStyle.MGRGradingDone = CBool(drSchema.Item("MGRGradingDone"))
                End If

                If Not (TypeOf drSchema.Item("CALRAFENTableName") Is DBNull) Then
                    udtStyle.CALRAFENTableName = CStr(drSchema.Item("CALRAFENTableName"))
                End If

                If Not (TypeOf drSchema.Item("MGRTableName") Is DBNull) Then
                    udtStyle.MGRTableName = CStr(drSchema.Item("MGRTableName"))
                End If

            End If

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                ex)
        Finally
            tblSchema.Dispose()
        End Try

        'Set integer garmentype
        Call SetiGarmentType()
    End Sub

    Friend Sub SetiGarmentType()
        Select Case udtStyle.sGarmentType
            Case "Blouse" : udtStyle.iGarmentType = 1
            Case "Shirt" : udtStyle.iGarmentType = 2
            Case "Dress" : udtStyle.iGarmentType = 3
            Case "Sheath" : udtStyle.iGarmentType = 4
            Case "Jacket" : udtStyle.iGarmentType = 5
            Case "Jumpsuit" : udtStyle.iGarmentType = 6
            Case "Coverall" : udtStyle.iGarmentType = 7
            Case "Skirt" : udtStyle.iGarmentType = 8
            Case "Pants" : udtStyle.iGarmentType = 9
            Case "Bodysuit" : udtStyle.iGarmentType = 10
            Case "Leotard" : udtStyle.iGarmentType = 11
        End Select

    End Sub

    ''' <summary>
    ''' Records the grading table, size range and completion flag for the current style. GradeMethod
    ''' 1 writes the MGR columns, and every other value writes the CALRAFEN columns.
    ''' </summary>
    Friend Sub UpdateStyleGradingDone()
        Dim cmmUpdate As New SqlCeConnection(gsStylesData)
        Dim CommandUpdate As New SqlCeCommand
        Dim strUpdate As String = Nothing

        Try
            CommandUpdate.Connection = cmmUpdate
            ' The connection is opened before the statement is built. Any failure from here on
            ' goes to GeneralError, and the Finally still closes the connection.
            cmmUpdate.Open()

            ' The Boolean done flag is concatenated into the text, where it becomes 'True' or
            ' 'False' in quotes. For example, GradeMethod 1 with MGRGradingDone set gives
            ' MGRGradingDone = 'True'. The grade-method column is always set to 'True', and
            ' SizeRange is shared by both methods, so it holds whichever value was written last.
            Select Case udtRuleTable.GradeMethod
                Case 1
                    strUpdate = "UPDATE Styles" &
                        " SET MGRTableName = @TableName" &
                         ", MGRGradingDone = " & "'" & udtStyle.MGRGradingDone & "'" &
                         ", MGRGradeMethod = " & "'" & "True" & "'" &
                         ", SizeRange = @SizeRange" &
                        " WHERE StyleNum = @StyleNum" &
                        " AND BodyType = " & udtGlobal.BodyType

                Case Else
                    strUpdate = "UPDATE Styles" &
                        " SET CALRAFENTableName = @TableName" &
                         ", CALRAFENGradingDone = " & "'" & udtStyle.CALRAFENGradingDone & "'" &
                         ", CALRAFENGradeMethod = " & "'" & "True" & "'" &
                         ", SizeRange = @SizeRange" &
                        " WHERE StyleNum = @StyleNum" &
                        " AND BodyType = " & udtGlobal.BodyType

            End Select

            CommandUpdate.CommandText = strUpdate
            ' If() replaces Nothing with an empty string, so each parameter always has a value.
            CommandUpdate.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            CommandUpdate.Parameters.AddWithValue("@SizeRange", If(udtRuleTable.SizeRangeName, ""))
            CommandUpdate.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            ' The row is chosen by StyleNum plus the concatenated BodyType. If no row matches,
            ' nothing is written and no error is raised, since the affected-row count is ignored.
            CommandUpdate.ExecuteNonQuery()

        Catch ex As System.Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                    ex)
        Finally
            cmmUpdate.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the rule table name for the current style and marks its grade method as used, without
    ''' touching the done flag or size range. GradeMethod 1 writes the MGR columns and 2 writes the
    ''' CALRAFEN ones. No statement is built for any other value.
    ''' </summary>
    Friend Sub UpdateStyleTableName()
        Dim cmmUpdate As New SqlCeConnection(gsStylesData)
        Dim CommandUpdate As New SqlCeCommand
        Dim strUpdate As String = Nothing

        Try
            CommandUpdate.Connection = cmmUpdate
            cmmUpdate.Open()

            Select Case udtRuleTable.GradeMethod
                Case 1
                    ' The table name goes in as a parameter, while the 'True' flag and BodyType
                    ' are literal text.
                    strUpdate = "UPDATE Styles" &
                        " SET MGRTableName = @TableName" &
                        ", MGRGradeMethod = " & "'" & "True" & "'" &
                        " WHERE StyleNum = @StyleNum" &
                        " AND BodyType = " & udtGlobal.BodyType

                Case 2
                    strUpdate = "UPDATE Styles" &
                        " SET CALRAFENTableName = @TableName" &
                        ", CALRAFENGradeMethod = " & "'" & "True" & "'" &
                        " WHERE StyleNum = @StyleNum" &
                        " AND BodyType = " & udtGlobal.BodyType
            End Select

            CommandUpdate.CommandText = strUpdate
            CommandUpdate.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            CommandUpdate.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            CommandUpdate.ExecuteNonQuery()

        Catch ex As System.Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                    ex)
        Finally
            cmmUpdate.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the progress counter for the current style. GradeMethod 1 writes udtPatterns.TagsDone
    ''' to TagsDone, 2 writes udtPatterns.RulesDone to RulesDone, and no statement is built for
    ''' other values. The Load routines compare these counters with NumPieces to decide whether a
    ''' style is finished.
    ''' </summary>
    Friend Sub UpdateTagsDone()
        Dim cmmUpdate As New SqlCeConnection(gsStylesData)
        Dim CommandUpdate As New SqlCeCommand
        Dim strUpdate As String = Nothing

        Try
            CommandUpdate.Connection = cmmUpdate
            cmmUpdate.Open()

            Select Case udtRuleTable.GradeMethod
                Case 1
                    ' The count is placed in quotes in the SQL text; for example, 7 becomes
                    ' TagsDone = '7'.
                    strUpdate = "UPDATE Styles" &
                        " SET TagsDone = " & "'" & udtPatterns.TagsDone & "'" &
                        " WHERE StyleNum = @StyleNum" &
                        " AND BodyType = " & udtGlobal.BodyType

                Case 2
                    strUpdate = "UPDATE Styles" &
                       " SET RulesDone = " & "'" & udtPatterns.RulesDone & "'" &
                       " WHERE StyleNum = @StyleNum" &
                       " AND BodyType = " & udtGlobal.BodyType
            End Select

            CommandUpdate.CommandText = strUpdate
            CommandUpdate.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            CommandUpdate.ExecuteNonQuery()

        Catch ex As System.Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                    ex)
        Finally
            cmmUpdate.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists active styles with a pattern sheet where either MGR or CALRAFEN grading is done, filtered
    ''' by the udtShow settings.
    ''' </summary>
    Friend Sub LoadViewEditStyles(iPatternType As Integer)
        Dim cmmSchema As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblSchema As New DataTable
        Dim drSchema As DataRow
        Dim iRecord As Integer = 0

        Try
            tvStyles.Nodes.Clear()

            strSQL = "SELECT * FROM Styles ORDER BY StyleNum"

            Dim daSchema As New SqlCeDataAdapter(strSQL, cmmSchema)
            daSchema.Fill(tblSchema)

            For Each drSchema In tblSchema.Rows
                drSchema = tblSchema.Rows(iRecord)

                ' Both flags are converted before And is applied, so neither may be null.
                If CBool(drSchema.Item("StyleActive")) = True And CBool(drSchema.Item("PatternSheet")) = True Then
                    If udtShow.ShowView = 1 Then
                        ' DateCreated is converted through text before the comparison, unlike the
                        ' other Load routines, which apply CDate to the value directly.
                        If CDate(CStr(drSchema.Item("DateCreated"))) >= udtShow.ShowFrom And CDate(CStr(drSchema.Item("DateCreated"))) <= udtShow.ShowTo Then
                            ' Or evaluates both sides, so MGRGradingDone and CALRAFENGradingDone
                            ' must both be non-null for the row to be tested. The row passes when
                            ' either one is true.
                            If CBool(drSchema.Item("MGRGradingDone")) = True Or CBool(drSchema.Item("CALRAFENGradingDone")) = True Then
                                If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                    If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                        If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                            ' SizeRange and both table names are converted with
                                            ' CStr, so a listed row with any of them null raises a
                                            ' conversion error that ends the load. Stored empty
                                            ' strings are accepted and only hide the matching
                                            ' child nodes.
                                            SetViewEditStyleTree(CStr(drSchema.Item("StyleNum")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")), CStr(drSchema.Item("SizeRange")), CStr(drSchema.Item("CALRAFENTableName")), CStr(drSchema.Item("MGRTableName")), CBool(drSchema.Item("CALRAFENGradingDone")), CBool(drSchema.Item("MGRGradingDone")))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Outside the date view, the same grading-done and attribute tests apply
                        ' to every creation date.
                        If CBool(drSchema.Item("MGRGradingDone")) = True Or CBool(drSchema.Item("CALRAFENGradingDone")) = True Then
                            If CInt(drSchema.Item("BodyType")) = udtShow.ShowBodyType Then
                                If CStr(drSchema.Item("Season").ToString) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
                                    If CStr(drSchema.Item("GarmentType").ToString) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
                                        SetViewEditStyleTree(CStr(drSchema.Item("StyleNum")), CStr(drSchema.Item("GarmentType")), CStr(drSchema.Item("Season")), CStr(drSchema.Item("SizeRange")), CStr(drSchema.Item("CALRAFENTableName")), CStr(drSchema.Item("MGRTableName")), CBool(drSchema.Item("CALRAFENGradingDone")), CBool(drSchema.Item("MGRGradingDone")))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                iRecord = iRecord + 1
            Next

        Catch ex As Exception
            Dim ErrorMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(ErrorMessage,
                ex)
        Finally
            tblSchema.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a style node with count, garment type and season children, but only when the style's
    ''' pattern file exists. First it sets udtGlobal.GradingType from the global counters rather
    ''' than from its parameters. Under GradeMethod 1 a positive udtPatterns.TagsDone gives 2,
    ''' otherwise 1; under any other method a positive udtPatterns.RulesDone gives 3, otherwise 1.
    ''' sStyleName receives the StyleNum column.
    ''' </summary>
    Private Sub SetStyleTree(sStyleName As String, bTagsDone As Boolean, iNumTags As Integer, sGarmentType As String, sSeason As String)
        Const bDone As Boolean = True

        Dim sFileName As String = ""

        Select Case udtRuleTable.GradeMethod
            Case 1
                If udtPatterns.TagsDone > 0 Then
                    udtGlobal.GradingType = 2
                Else
                    udtGlobal.GradingType = 1
                End If

            Case Else
                If udtPatterns.RulesDone > 0 Then
                    udtGlobal.GradingType = 3
                Else
                    udtGlobal.GradingType = 1
                End If
        End Select

        'Check if the pattern file exists
        Call GetPatternFilePath()
        ' GetPatternFilePath is called first, and the name is then built from gsFilePath, the
        ' style number and gsFileExt. A style without such a file gets no node, so the tree can
        ' hold fewer styles than passed the filters.
        sFileName = gsFilePath & sStyleName & gsFileExt

        If System.IO.File.Exists(sFileName) Then
            ' Node text and Tag are upper-cased. Each child below carries the same Tag, so a
            ' selection at any level yields the style.
            RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
            RootNode.Tag = sStyleName.ToUpper

            ' Image 0 marks an unfinished style and image 1 a finished one. bDone is simply the
            ' constant True used as a case label.
            Select Case bTagsDone
                Case = False
                    RootNode.ImageIndex = 0
                    RootNode.SelectedImageIndex = 0

                Case = bDone
                    RootNode.ImageIndex = 1
                    RootNode.SelectedImageIndex = 1
            End Select

            ' A count of -1 is shown as 0.
            If iNumTags = -1 Then iNumTags = 0

            ' The label follows udtRuleTable.GradeMethod, not which Load routine called.
            ' GradeMethod 1 labels the number as tags, and every other value labels it as rules.
            If udtRuleTable.GradeMethod = 1 Then
                Nodx = RootNode.Nodes.Add("Tags Done: " & iNumTags)
                Nodx.ImageIndex = 2
                Nodx.SelectedImageIndex = 2
                Nodx.Tag = sStyleName.ToUpper
            Else
                Nodx = RootNode.Nodes.Add("Rules Done: " & iNumTags)
                Nodx.ImageIndex = 2
                Nodx.SelectedImageIndex = 2
                Nodx.Tag = sStyleName.ToUpper
            End If

            Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
            Nodx.ImageIndex = 2
            Nodx.SelectedImageIndex = 2
            Nodx.Tag = sStyleName.ToUpper

            Nodx = RootNode.Nodes.Add("Season: " & sSeason)
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = sStyleName.ToUpper

            ' With ShowAllStyles set, each style is expanded and scrolled into view as it is
            ' added, so the last one added ends up visible.
            If udtShow.ShowAllStyles = True Then
                RootNode.ExpandAll()
                RootNode.EnsureVisible()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a style entry showing garment type and season, plus size range and the CALRAFEN and MGR
    ''' table names when those are not empty.
    ''' </summary>
    Private Sub SetViewEditStyleTree(sStyleName As String, sGarmentType As String, sSeason As String, sSizeRange As String,
                              CALRAFENTableName As String, MGRTableName As String, CALRAFENDone As Boolean, MGRDone As Boolean)
        Dim bDone As Boolean = False
        ' Unlike SetStyleTree, this helper does not check for a pattern file, so every row passed
        ' in gets a node.
        RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
        RootNode.Tag = sStyleName.ToUpper
        ' The image 2 set here is always replaced just below.
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        ' Image 1 is used when either grading is done, otherwise 0. LoadViewEditStyles only calls
        ' this for rows where one of them is done, so from there it always shows image 1.
        If CALRAFENDone = True Or MGRDone = True Then
            RootNode.ImageIndex = 1
            RootNode.SelectedImageIndex = 1
        Else
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
        End If

        ' Child images depend on the kind of detail: garment type 2, season 3, size range 4,
        ' CALRAFEN table 5 and MGR table 6.
        Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sStyleName.ToUpper

        Nodx = RootNode.Nodes.Add("Season: " & sSeason)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sStyleName.ToUpper

        ' Empty detail values add no child, so a style can have two to five children.
        If Not sSizeRange = "" Then
            Nodx = RootNode.Nodes.Add("Size Range: " & sSizeRange)
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = sStyleName.ToUpper
        End If

        If Not CALRAFENTableName = "" Then
            Nodx = RootNode.Nodes.Add("CALRAFEN Table: " & CALRAFENTableName)
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = sStyleName.ToUpper
        End If

        If Not MGRTableName = "" Then
            Nodx = RootNode.Nodes.Add("MGR Table: " & MGRTableName)
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = sStyleName.ToUpper
        End If

        ' With ShowAllStyles set, each style is expanded and scrolled into view as it is added.
        If udtShow.ShowAllStyles = True Then
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If
    End Sub

End Module
