' Manages the StylePhotos table in the photos database, where rows are keyed by style name,
' garment type and program flag, and keeps up to three photo slots (front, back, side) in step
' with picture boxes and PNG files in a Photos folder. SaveStylePhotos inserts the key row and,
' when the catalog form is active, calls UpdateStylePhotos, which writes only the slots flagged in
' gbUpdateStylePhoto. LoadStylePhotos prefers image data stored in the row and falls back to the
' photo file named in udtStyle. Errors here go to GeneralErrorNoDialog.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Data.SqlServerCe


Module modStylePhotosDBRecords

    ''' <summary>
    ''' Returns True when any StylePhotos row matches the current style name, giGarmentType and
    ''' udtGlobal.ProgramFlag; a failed query leaves the result False.
    ''' </summary>
    Friend Function CheckForStylePhotos() As Boolean
        Dim oSqlConn As New SqlCeConnection(gsPhotosData)
        Dim oSqlAdapter As SqlCeDataAdapter
        Dim sSelect As String = ""
        Dim oDataTabled As New DataTable
        Dim liCnt As Integer = 0

        CheckForStylePhotos = False

        Try

            ' The garment type and program flag are built into the SQL text as numbers, and only
            ' the style name is sent as a parameter.
            sSelect = "SELECT * FROM StylePhotos " & _
                            "WHERE StyleName = @StyleName " & _
                            "AND GarmentType = " & giGarmentType & _
                            " AND ProgramFlag = " & udtGlobal.ProgramFlag

            oSqlAdapter = New SqlCeDataAdapter(sSelect, oSqlConn)
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            oSqlAdapter.Fill(oDataTabled)

            ' A match on any of the three key parts alone is not enough; all three must match for
            ' the row to count.
            If oDataTabled.Rows.Count > 0 Then
                CheckForStylePhotos = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oDataTabled.Dispose()
            oSqlConn.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts the key row for the current style, garment type and program flag; the three image
    ''' columns are left for UpdateStylePhotos to fill.
    ''' </summary>
    Friend Sub SaveStylePhotos()

        Dim oSqlConn As New SqlCeConnection(gsPhotosData)
        Dim oSqlCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            oSqlCmd.Connection = oSqlConn
            oSqlConn.Open()

            sSQL = "INSERT INTO StylePhotos(StyleName, GarmentType, ProgramFlag) " & _
                        "VALUES (@StyleName, " & giGarmentType & ", " & udtGlobal.ProgramFlag & ")"

            oSqlCmd.CommandText = sSQL
            oSqlCmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            oSqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oSqlConn.Close()
        End Try

        ' Photos are written only when gsFormFlag is "frmCatalog"; from any other form the call
        ' inserts the bare key row and stops.
        If gsFormFlag = "frmCatalog" Then
            Call UpdateStylePhotos()
        End If

    End Sub

    ''' <summary>
    ''' Handles each photo slot only when its gbUpdateStylePhoto flag is set. If the picture box
    ''' holds an image, it is saved as PNG and stored in the database; if the box is empty, the
    ''' stored image is removed.
    ''' </summary>
    Friend Sub UpdateStylePhotos()

        Dim sPhotoPath As String = ""
        Dim sImagePath As String = ""
        Dim sFilePath As String = ""


        Call GetReportsFilePath("Summary", sFilePath, sImagePath)

        ' Photos sit under the base folder, then a garment-type subfolder, then \Photos\, with the
        ' file name taken from the view fields in udtStyle.
        sPhotoPath = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        sImagePath = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Try
            ' Slots 1, 2 and 3 map to FrontView, BackView and SideView, and to the columns
            ' Image1Data, Image2Data and Image3Data.
            If (gbUpdateStylePhoto(1)) Then
                If Not (picPhoto(1).Image Is Nothing) Then
                    ' VB And evaluates both operands, so FileInUse is called even when the view
                    ' name is empty; the image is written only when the name is set and the file
                    ' is not in use.
                    If Not (udtStyle.FrontView = "") And Not (FileInUse(sPhotoPath & udtStyle.FrontView)) Then
                        picPhoto(1).Image.Save(sPhotoPath & udtStyle.FrontView, Imaging.ImageFormat.Png)
                        Call SaveStyleImageToDB("Image1Data", udtStyle.FrontView)
                    End If
                Else
                    ' An empty picture box means the user cleared the photo, so only the database
                    ' copy is removed; the file on disk is left alone.
                    Call DeleteStyleImageFromDB("Image1Data")
                End If
            End If

            If (gbUpdateStylePhoto(2)) Then
                If Not (picPhoto(2).Image Is Nothing) Then
                    If Not (udtStyle.BackView = "") And Not (FileInUse(sPhotoPath & udtStyle.BackView)) Then
                        picPhoto(2).Image.Save(sPhotoPath & udtStyle.BackView, Imaging.ImageFormat.Png)
                        Call SaveStyleImageToDB("Image2Data", udtStyle.BackView)
                    End If
                Else
                    Call DeleteStyleImageFromDB("Image2Data")
                End If
            End If

            If (gbUpdateStylePhoto(3)) Then
                If Not (picPhoto(3).Image Is Nothing) Then
                    If Not (udtStyle.SideView = "") And Not (FileInUse(sPhotoPath & udtStyle.SideView)) Then
                        picPhoto(3).Image.Save(sPhotoPath & udtStyle.SideView, Imaging.ImageFormat.Png)
                        Call SaveStyleImageToDB("Image3Data", udtStyle.SideView)
                    End If
                Else
                    Call DeleteStyleImageFromDB("Image3Data")
                End If
            End If

            ' The flags are cleared only when all three slots finish without an exception; after a
            ' failure they stay set, so a later call retries those slots.
            gbUpdateStylePhoto(1) = False
            gbUpdateStylePhoto(2) = False
            gbUpdateStylePhoto(3) = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills picture slots 1 to 3 for the current style from the first matching StylePhotos row;
    ''' without a row, no slot is loaded.
    ''' </summary>
    Friend Sub LoadStylePhotos()

        Dim oSqlConn As New SqlCeConnection(gsPhotosData)
        Dim oSqlAdapter As SqlCeDataAdapter
        Dim sSelect As String = ""
        Dim oDataTabled As New DataTable
        Dim oDataRow As DataRow
        Dim liCnt As Integer = 0
        Dim sPhotoPath As String = ""
        Dim sImagePath As String = ""
        Dim sFilePath As String = ""


        Call GetReportsFilePath("Summary", sFilePath, sImagePath)

        sPhotoPath = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        sImagePath = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Try

            sSelect = "SELECT * FROM StylePhotos " & _
                            "WHERE StyleName = @StyleName " & _
                            "AND GarmentType = " & giGarmentType & _
                            " AND ProgramFlag = " & udtGlobal.ProgramFlag
            oSqlAdapter = New SqlCeDataAdapter(sSelect, oSqlConn)
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            oSqlAdapter.Fill(oDataTabled)

            If oDataTabled.Rows.Count = 0 Then
                Exit Sub
            End If

            oDataRow = oDataTabled.Rows(0)

            ' Stored image data takes priority, and the Photos folder file is read only when the
            ' column is null.
            If Not (DBNull.Value.Equals(oDataRow.Item("Image1Data"))) Then
                Call LoadStyleImageFromDB("Image1Data", 1)
            Else
                ' The fallback needs a non-empty view name and a file that exists, so a missing
                ' file leaves the slot unloaded without raising an error.
                If Not (udtStyle.FrontView = "") And File.Exists(sPhotoPath & udtStyle.FrontView) Then
                    Call LoadStyleImageFromFile(sPhotoPath & udtStyle.FrontView, 1)
                End If
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("Image2Data"))) Then
                Call LoadStyleImageFromDB("Image2Data", 2)
            Else
                If Not (udtStyle.BackView = "") And File.Exists(sPhotoPath & udtStyle.BackView) Then
                    Call LoadStyleImageFromFile(sPhotoPath & udtStyle.BackView, 2)
                End If
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("Image3Data"))) Then
                Call LoadStyleImageFromDB("Image3Data", 3)
            Else
                If Not (udtStyle.SideView = "") And File.Exists(sPhotoPath & udtStyle.SideView) Then
                    Call LoadStyleImageFromFile(sPhotoPath & udtStyle.SideView, 3)
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            oDataTabled.Dispose()
            oSqlConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every StylePhotos row matching the style name, garment type and program flag; photo
    ''' files on disk are not touched.
    ''' </summary>
    Friend Sub DeleteStylePhotos()
        Dim oSqlConn As New SqlCeConnection(gsPhotosData)
        Dim oSqlCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            oSqlCmd.Connection = oSqlConn
            oSqlConn.Open()

            sSQL = "DELETE FROM StylePhotos " & _
                            "WHERE StyleName = @StyleName " & _
                            "AND GarmentType = " & giGarmentType & _
                            " AND ProgramFlag = " & udtGlobal.ProgramFlag

            oSqlCmd.CommandText = sSQL
            oSqlCmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            oSqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            oSqlConn.Close()
        End Try

    End Sub

End Module
