' Copies chart photos from the previous version's Charts\Photos folder into the ChartPhotos table
' of the photos database. ChartsPhotosUpdate reads every row of the source Charts table. For each
' row it puts the chart name, body type, chart type and three photo names into the shared udtMeas
' and udtGlobal records, and the later queries read those records instead of taking arguments. For
' each photo whose file exists, a ChartPhotos row keyed by name, body type and chart type is
' created if none exists, and that photo's bytes are then written into the matching image column.
' Failures are logged rather than thrown.
Imports System.IO
Imports System.Linq
Imports System.Data
Imports System.Math
Imports System.ComponentModel
Imports System.Data.SqlServerCe

Module modChartsPhotosUpdate
    ''' <summary>
    ''' Slots 1 to 3 follow Photo1 to Photo3. Each slot is set just before its photo is written, and
    ''' all three are cleared at the end of every source row.
    ''' </summary>
    Private bUpdateChartPhotos(3) As Boolean  'For loading photos in Charts modParam and updates the meas record
    ''' <summary>
    ''' Built once, when the module's fields are initialized, so gsCameoPrevPath must already be set
    ''' before this module is first touched; a later change to it does not reach this folder.
    ''' </summary>
    Private ReadOnly sourceFolder As String = gsCameoPrevPath & "\Charts\Photos\"

    ''' <summary>
    ''' Takes the connection string of the previous charts database. This catch only sees errors
    ''' that LoadChartsPhotosRecord does not catch itself.
    ''' </summary>
    Friend Sub ChartsPhotosUpdate(ByVal sSourceDB As String)
        Try
            LoadChartsPhotosRecord(sSourceDB)
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when ChartPhotos already has a row for the current udtMeas.ChartName,
    ''' udtGlobal.BodyType and udtMeas.ChartType. The function value starts as False, so both no
    ''' match and a logged error give False.
    ''' </summary>
    Private Function CheckForChartsPhotos() As Boolean
        Dim gcnAccess As New SqlCeConnection(gsPhotosData)
        Dim sSQL As String = ""
        Dim photosdata As New DataTable()
        Dim i As Integer = 0
        CheckForChartsPhotos = False
        Try
            sSQL = "SELECT * FROM ChartPhotos WHERE ChartName = @ChartName" & _
                " AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType.ToString
            Dim sda As New SqlCeDataAdapter(sSQL, gcnAccess)
            ' A Nothing chart name is sent as an empty string, as SaveChartPhotos and
            ' SaveChartImageToDB also send it, so all three queries agree on the key.
            sda.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' Fill opens the closed connection and closes it again, so no Open call is needed
            ' here.
            sda.Fill(photosdata)
            If photosdata.Rows.Count > 0 Then
                Return True
            End If
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            photosdata.Dispose()
            gcnAccess.Dispose()
        End Try
    End Function
    Private Sub LoadChartsPhotosRecord(ByVal sSourceDB As String)
        Dim gcnAccess As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim dTable As New DataTable()
        Dim dRow As DataRow
        Dim i As Integer = 0
        Try
            sSQL = "SELECT * FROM Charts"
            Dim sda As New SqlCeDataAdapter(sSQL, gcnAccess)
            sda.Fill(dTable)
            ' An empty Charts table ends the sub at once, and the Finally block still disposes the
            ' table and the connection.
            If dTable.Rows.Count = 0 Then Exit Sub
            For Each dRow In dTable.Rows
                ' i counts rows so that dRow is re-read by position, and it must be raised at the
                ' end of each pass to stay in step with the loop.
                dRow = dTable.Rows(i)
                ' A DBNull column clears the value, so nothing from the previous row's
                ' name, type or photo carries over to this one.
                If Not DBNull.Value.Equals(dRow.Item("ChartName")) Then udtMeas.ChartName = CType(dRow.Item("ChartName"), String) Else udtMeas.ChartName = Nothing
                If Not DBNull.Value.Equals(dRow.Item("BodyType")) Then udtGlobal.BodyType = CType(dRow.Item("BodyType"), Integer) Else udtGlobal.BodyType = Nothing
                If Not DBNull.Value.Equals(dRow.Item("ChartType")) Then udtMeas.ChartType = CType(dRow.Item("ChartType"), Integer) Else udtMeas.ChartType = Nothing
                If Not DBNull.Value.Equals(dRow.Item("Photo1")) Then udtMeas.Photo1 = dRow.Item("Photo1").ToString() Else udtMeas.Photo1 = ""
                If Not DBNull.Value.Equals(dRow.Item("Photo2")) Then udtMeas.Photo2 = dRow.Item("Photo2").ToString() Else udtMeas.Photo2 = ""
                If Not DBNull.Value.Equals(dRow.Item("Photo3")) Then udtMeas.Photo3 = dRow.Item("Photo3").ToString() Else udtMeas.Photo3 = ""

                ' Example: for a row with Photo2 = "a.jpg", that file present in sourceFolder, and
                ' Photo1 and Photo3 empty, this block and the third are skipped. The second block
                ' creates the ChartPhotos row if needed and fills only Image2Data.
                If udtMeas.Photo1 <> "" And File.Exists(sourceFolder & udtMeas.Photo1) = True Then 'load only if exist
                    bUpdateChartPhotos(1) = True
                    ' The row must exist before UpdateChartPhotos runs, because its UPDATE changes
                    ' nothing when no row matches. Once the first photo of a chart inserts the
                    ' row, the checks for its later photos find it and insert nothing more.
                    If Not CheckForChartsPhotos() Then SaveChartPhotos()
                    UpdateChartPhotos(1)
                End If
                If udtMeas.Photo2 <> "" And File.Exists(sourceFolder & udtMeas.Photo2) = True Then 'load only if exist
                    bUpdateChartPhotos(2) = True
                    If Not CheckForChartsPhotos() Then SaveChartPhotos()
                    UpdateChartPhotos(2)
                End If
                If udtMeas.Photo3 <> "" And File.Exists(sourceFolder & udtMeas.Photo3) = True Then 'load only if exist
                    bUpdateChartPhotos(3) = True
                    If Not CheckForChartsPhotos() Then SaveChartPhotos()
                    UpdateChartPhotos(3)
                End If
                bUpdateChartPhotos(1) = False
                bUpdateChartPhotos(2) = False
                bUpdateChartPhotos(3) = False

                i += 1
            Next
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            dTable.Dispose()
            gcnAccess.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a ChartPhotos row holding only the three key columns from the shared records;
    ''' SaveChartImageToDB fills the image columns afterwards. Unlike the other routines here, a
    ''' failure goes to GeneralError, which shows a dialog as well as logging.
    ''' </summary>
    Private Sub SaveChartPhotos()
        Dim cnAccess As New SqlCeConnection(gsPhotosData)
        Dim cmd As New SqlCeCommand()
        Dim sSQL As String = Nothing
        Try
            cmd.Connection = cnAccess
            cnAccess.Open()
            sSQL = "INSERT INTO ChartPhotos(ChartName, BodyType, ChartType) VALUES (" & _
                      "@ChartName, " & _
                      udtGlobal.BodyType & ", " & _
                      udtMeas.ChartType & ")"
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' Close runs even when Open or the insert failed.
            cnAccess.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Maps 1, 2 or 3 to the Image1Data, Image2Data or Image3Data column and the matching photo
    ''' name; any other value writes nothing.
    ''' </summary>
    Private Sub UpdateChartPhotos(ByVal senderTag As Integer)
        Select Case senderTag
            Case 1
                Call SaveChartImageToDB(sourceFolder, "Image1Data", udtMeas.Photo1)
                Exit Select
            Case 2
                Call SaveChartImageToDB(sourceFolder, "Image2Data", udtMeas.Photo2)
                Exit Select
            Case 3
                Call SaveChartImageToDB(sourceFolder, "Image3Data", udtMeas.Photo3)
                Exit Select
        End Select
    End Sub
    Private Sub SaveChartImageToDB(ByVal sourceFolder As String, ByVal sField As String, ByVal sImage As String)
        Try
            ' The photo name is upper-cased before it is joined to the folder. When no file is
            ' found at that path, the sub returns without touching the database.
            Dim fileName As String = sourceFolder & sImage.ToUpper
            If File.Exists(fileName) = True Then
                Using con As New SqlCeConnection(gsPhotosData)
                    ' sField goes into the SQL text as the column name, while the single
                    ' @Image1Data parameter carries the bytes whichever column is named.
                    Using cmd As New SqlCeCommand("UPDATE ChartPhotos SET " & sField & " = @Image1Data" & _
                        " WHERE ChartName = @ChartName" & _
                        " AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType.ToString, con)
                        ' AddWithValue receives the DbType value as its initial value, and
                        ' assigning .Value right after replaces it with the file's bytes.
                        cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(fileName)
                        cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
                        ' The Using blocks dispose the command and the connection even if
                        ' ExecuteNonQuery throws.
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End Using
                End Using
            End If
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
End Module
