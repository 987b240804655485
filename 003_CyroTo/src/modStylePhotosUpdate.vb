Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' sourceFolder is built from gsCameoPrevPath once, when the module is first used, so that path
''' must be set before StylePhotosUpdate runs.
''' </summary>
Module modStylePhotosUpdate

    ''' <summary>
    ''' Indexes 1 to 3 follow the view tags Front, Back and Side. They are cleared again after each
    ''' StyleOptions row.
    ''' </summary>
    Dim bUpdateStylePhotos(3) As Boolean

    ' Finding the source location.
    Private ReadOnly sourceFolder As String = gsCameoPrevPath + "\Summaries\Photos\"

    ''' <summary>
    ''' Any exception is logged without a dialog and the call returns normally.
    ''' </summary>
    Friend Sub StylePhotosUpdate(ByVal sSourceDB As String)

        Try  'to update the StyleImages Record.
            LoadStylePhotosRecord(sSourceDB)
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The key is StyleName, GarmentType and ProgramFlag, taken from the shared udtLibStyle, so it
    ''' must be filled for the current style first. On an error it logs and returns False, which
    ''' leads the caller to insert a row.
    ''' </summary>
    Private Function CheckForStylePhotos() As Boolean

        '============================================================================
        ' PURPOSE:  This function checks the StylePhotos table in Cameo v7
        '           to see if the style is already recorded.
        '
        ' PARAMETERS:   none
        '============================================================================
        Using negCn As SqlCeConnection = New SqlCeConnection(gsPhotosData)
            Dim negSQLrc As String = ""
            Dim negDt As DataTable = New DataTable
            Dim lRecCount As Integer = 0

            CheckForStylePhotos = False

            Try  'To see if the Style is already recorded in StylePhotos.

                negSQLrc = "SELECT * FROM StylePhotos " &
                        "WHERE StyleName = @StyleName " &
                                    "AND GarmentType = @GarmentType " &
                                    "AND ProgramFlag = @ProgramFlag"
                Dim negAdapt As New SqlCeDataAdapter(negSQLrc, negCn)
                negAdapt.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtLibStyle.StyleName, ""))
                negAdapt.SelectCommand.Parameters.AddWithValue("@GarmentType", udtLibStyle.GarmentType)
                negAdapt.SelectCommand.Parameters.AddWithValue("@ProgramFlag", udtLibStyle.ProgramFlag)
                negAdapt.Fill(negDt)
                If negDt.Rows.Count > 0 Then
                    CheckForStylePhotos = True
                    Exit Function
                End If
            Catch ex As Exception
                Dim MethodName As String = MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(MethodName, ex)
            Finally
                negDt.Dispose()
            End Try
        End Using

    End Function

    ''' <summary>
    ''' For each StyleOptions row in the source database, copies the style into udtLibStyle. For
    ''' each view whose file is in sourceFolder, it makes sure a StylePhotos row exists and stores
    ''' the image bytes in it.
    ''' </summary>
    Private Sub LoadStylePhotosRecord(ByVal sSourceDB As String)
        Using negCn As SqlCeConnection = New SqlCeConnection(sSourceDB)
            Dim negSQLrc As String = ""
            Dim negDt As DataTable = New DataTable
            Dim negRow As DataRow
            Dim lRecCount As Integer = 0

            Try  'To load the StyleImages Record Information.
                'Get the Style Name from StyleOptions.
                'Find the Front, Back and Side photos and save.

                negSQLrc = "SELECT * FROM StyleOptions"
                Dim negAdapt As New SqlCeDataAdapter(negSQLrc, negCn)
                negAdapt.Fill(negDt)

                If negDt.Rows.Count = 0 Then Exit Sub

                For Each negRow In negDt.Rows
                    ' lRecCount must step in line with the For Each so that this picks the same
                    ' row.
                    negRow = negDt.Rows(lRecCount)

                    ' A DBNull column clears the value, so nothing from the previous row's
                    ' name, key or view file carries over to this one.
                    If Not DBNull.Value.Equals(negRow.Item("StyleName")) Then udtLibStyle.StyleName = CStr(negRow.Item("StyleName")) Else udtLibStyle.StyleName = Nothing ' This should be set before StylePhotos
                    If Not DBNull.Value.Equals(negRow.Item("GarmentType")) Then udtLibStyle.GarmentType = CInt(negRow.Item("GarmentType")) Else udtLibStyle.GarmentType = Nothing
                    If Not DBNull.Value.Equals(negRow.Item("ProgramFlag")) Then udtLibStyle.ProgramFlag = CInt(negRow.Item("ProgramFlag")) Else udtLibStyle.ProgramFlag = Nothing
                    If Not DBNull.Value.Equals(negRow.Item("FrontView")) Then udtLibStyle.FrontView = CStr(negRow.Item("FrontView")) Else udtLibStyle.FrontView = ""
                    If Not DBNull.Value.Equals(negRow.Item("BackView")) Then udtLibStyle.BackView = CStr(negRow.Item("BackView")) Else udtLibStyle.BackView = ""
                    If Not DBNull.Value.Equals(negRow.Item("SideView")) Then udtLibStyle.SideView = CStr(negRow.Item("SideView")) Else udtLibStyle.SideView = ""

                    ' these must come from StyleOptions
                    If udtLibStyle.FrontView <> "" And IO.File.Exists(sourceFolder + udtLibStyle.FrontView) Then

                        bUpdateStylePhotos(1) = True
                        ' The UPDATE in SaveStyleImageToDB changes only an existing row, so the
                        ' insert has to come first. Once the first view has inserted the row, the
                        ' checks for the later views find it and add no duplicate.
                        If CheckForStylePhotos() = False Then SaveStylePhotos()

                        ' Call the update with the tag of 1
                        UpdateStylePhotos(1)
                    End If

                    If udtLibStyle.BackView <> "" And IO.File.Exists(sourceFolder + udtLibStyle.BackView) Then

                        bUpdateStylePhotos(2) = True
                        If CheckForStylePhotos() = False Then SaveStylePhotos()

                        ' Call the update with the tag of 2
                        UpdateStylePhotos(2)
                    End If

                    If udtLibStyle.SideView <> "" And IO.File.Exists(sourceFolder + udtLibStyle.SideView) Then

                        bUpdateStylePhotos(3) = True
                        If CheckForStylePhotos() = False Then SaveStylePhotos()

                        ' Call the update with the tag of 3
                        UpdateStylePhotos(3)
                    End If

                    bUpdateStylePhotos(1) = False
                    bUpdateStylePhotos(2) = False
                    bUpdateStylePhotos(3) = False

                    lRecCount += 1

                Next

            Catch ex As Exception
                Dim MethodName As String = MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(MethodName, ex)
            Finally
                negDt.Dispose()
            End Try
        End Using
    End Sub

    Private Sub SaveStylePhotos()
        Dim negCn As SqlCeConnection = New SqlCeConnection(gsPhotosData)
        Dim negCmd As New SqlCeCommand
        Dim negSQL As String = Nothing

        Try
            negCmd.Connection = negCn
            negCn.Open()

            negSQL = "INSERT INTO StylePhotos(StyleName, " &
                            "GarmentType, " &
                            "ProgramFlag) " &
                        "VALUES (@StyleName, " &
                            "@GarmentType, " &
                            "@ProgramFlag)"
            negCmd.CommandText = negSQL
            negCmd.Parameters.AddWithValue("@StyleName", If(udtLibStyle.StyleName, ""))
            negCmd.Parameters.AddWithValue("@GarmentType", udtLibStyle.GarmentType)
            negCmd.Parameters.AddWithValue("@ProgramFlag", udtLibStyle.ProgramFlag)
            negCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)

        Finally
            negCn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any tag other than 1, 2 or 3 does nothing.
    ''' </summary>
    Private Sub UpdateStylePhotos(senderTag As Integer)

        '--------------------------------------------------------------------------
        ' This subroutine saves the photo of one view for the style record.
        '   SenderTag: 1 = Front, 2 = Back, 3 = Side.
        '--------------------------------------------------------------------------

        Select Case senderTag
            Case 1 '  Front
                SaveStyleImageToDB(sourceFolder, "Image1Data", udtLibStyle.FrontView)
            Case 2 '  Back
                SaveStyleImageToDB(sourceFolder, "Image2Data", udtLibStyle.BackView)
            Case 3 '  Side
                SaveStyleImageToDB(sourceFolder, "Image3Data", udtLibStyle.SideView)
        End Select

    End Sub

    ''' <summary>
    ''' sField is concatenated into the SQL as a column name, so it must be one of the three fixed
    ''' names passed by UpdateStylePhotos. Any error, a file read error included, is logged and
    ''' the caller goes on with the next view.
    ''' </summary>
    Private Sub SaveStyleImageToDB(ByVal sourceFolder As String, ByVal sField As String, ByVal sImage As String)

        'Save to proper database
        Try
            ' The name is upper-cased before the path is built. Windows file names ignore case, so
            ' the file is still found.
            Dim sFilename As String = sourceFolder & sImage.ToUpper
            If IO.File.Exists(sFilename) Then

                Using cn As New SqlCeConnection(gsPhotosData)
                    Using sql As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data " &
                                                "WHERE StyleName = @StyleName " &
                                                "AND GarmentType = @GarmentType " &
                                                "AND ProgramFlag = @ProgramFlag", cn)
                        ' The value set here straight away replaces the one passed to AddWithValue. The
                        ' parameter name stays @Image1Data whichever column sField names.
                        sql.Parameters.AddWithValue("@Image1Data", System.Data.DbType.Binary).Value = IO.File.ReadAllBytes(sFilename)
                        sql.Parameters.AddWithValue("@StyleName", If(udtLibStyle.StyleName, ""))
                        sql.Parameters.AddWithValue("@GarmentType", udtLibStyle.GarmentType)
                        sql.Parameters.AddWithValue("@ProgramFlag", udtLibStyle.ProgramFlag)
                        cn.Open()
                        sql.ExecuteNonQuery()
                        cn.Close()
                    End Using
                End Using

            End If

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(MethodName, ex)

        End Try

    End Sub

End Module
