' Fills the garment-type and season filter combo boxes from the styles database named by
' gsStylesData. Each routine reads its whole table, puts All at index 0 and then adds one item per
' row in table order. The garment list keeps only rows whose BodyType equals udtGlobal.BodyType.
' Errors go to GeneralError.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Controls

Module modSMSettings

    Friend Sub LoadShowGarmentTypeCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

        Try
						
            SQL = "SELECT * FROM GarmentType"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.Fill(rsTemp)

            ' Cleared only after Fill succeeds, so a failed query keeps the previous items.
            cboShowGarment.Properties.Items.Clear()
            ' "All" stays at index 0; real garment types start at index 1.
            cboShowGarment.Properties.Items.Add("All")

            For Each rsRow In rsTemp.Rows
                ' lRow moves in step with For Each, so this reads back the same row the loop
                ' already holds.
                rsRow = rsTemp.Rows(lRow)
                ' With BodyType 1, for example, only rows whose BodyType is 1 are added; a NULL
                ' BodyType or GarmentType throws, leaving the list filled up to that row.
                If CInt(rsRow("BodyType")) = udtGlobal.BodyType Then cboShowGarment.Properties.Items.Add(CStr(rsRow("GarmentType")))
                lRow += 1
            Next
            
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try

    End Sub

    Friend Sub LoadShowSeasonCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

        Try

            SQL = "SELECT * FROM Seasons"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.Fill(rsTemp)

            ' Unlike the garment list, every season row is added, with no body-type filter.
            cboShowSeason.Properties.Items.Clear()
            cboShowSeason.Properties.Items.Add("All")

            For Each rsRow In rsTemp.Rows
                rsRow = rsTemp.Rows(lRow)
                cboShowSeason.Properties.Items.Add(CStr(rsRow("Season")))
                lRow += 1
            Next
            
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try
    End Sub

End Module
