' Copies measurement charts from a source database into the v7 data, one row at a time. Each row
' is loaded into the shared udtMeas and udtGlobal.BodyType state. CheckforChartRecord and
' SaveMeasurementChart take no arguments and work from that same state, so every field must be set
' before they run for the row. Optional measurements are copied separately by CopyMissingRows,
' keyed on ChartName.
Imports System.Data.SqlServerCe
Imports System.Reflection
Module modLoadCharts
    ''' <summary>
    ''' Reads every row of Charts in sSourceDB into udtMeas and udtGlobal.BodyType and saves each
    ''' chart that has no record of the same name, body type and chart type yet. Column names are
    ''' those UpdateMeasurementChart writes.
    ''' </summary>
    Friend Sub LoadMeasurementCharts(ByVal sSourceDB As String)
        ' The connection is only handed to the adapter. Fill opens and closes it itself, so the
        ' whole source table is read into myTable before the first chart is saved.
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow 'temp datarow 
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            SQLstring = "SELECT * FROM Charts"
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                ' A null column resets the field to Nothing, so no value carries over from the
                ' previous row. Assigning Nothing to a value-type field gives that type's default,
                ' for example 0 for a number. Each value arrives as Object and is converted to the
                ' field's type at run time. A value that cannot be converted throws and ends the
                ' loop.
                If Not System.DBNull.Value.Equals(myRow("ChartName")) Then udtMeas.ChartName = myRow("ChartName") Else udtMeas.ChartName = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then udtGlobal.BodyType = myRow("BodyType") Else udtGlobal.BodyType = Nothing
                If Not System.DBNull.Value.Equals(myRow("ChartType")) Then udtMeas.ChartType = myRow("ChartType") Else udtMeas.ChartType = Nothing
                If Not System.DBNull.Value.Equals(myRow("Chest")) Then udtMeas.ChestCir = myRow("Chest") Else udtMeas.ChestCir = Nothing
                If Not System.DBNull.Value.Equals(myRow("Cb")) Then udtMeas.Cb = myRow("Cb") Else udtMeas.Cb = Nothing
                If Not System.DBNull.Value.Equals(myRow("BWidth")) Then udtMeas.BWidth = myRow("BWidth") Else udtMeas.BWidth = Nothing
                If Not System.DBNull.Value.Equals(myRow("BSlope")) Then udtMeas.BSlope = myRow("BSlope") Else udtMeas.BSlope = Nothing
                If Not System.DBNull.Value.Equals(myRow("Neck")) Then udtMeas.NeckCir = myRow("Neck") Else udtMeas.NeckCir = Nothing
                If Not System.DBNull.Value.Equals(myRow("Waist")) Then udtMeas.WaistCir = myRow("Waist") Else udtMeas.WaistCir = Nothing
                If Not System.DBNull.Value.Equals(myRow("Hip")) Then udtMeas.HipCir = myRow("Hip") Else udtMeas.HipCir = Nothing
                If Not System.DBNull.Value.Equals(myRow("CrotchLength")) Then udtMeas.CrotchLength = myRow("CrotchLength") Else udtMeas.CrotchLength = Nothing
                If Not System.DBNull.Value.Equals(myRow("ShWrist")) Then udtMeas.ShWrist = myRow("ShWrist") Else udtMeas.ShWrist = Nothing
                If Not System.DBNull.Value.Equals(myRow("Bicep")) Then udtMeas.Bicep = myRow("Bicep") Else udtMeas.Bicep = Nothing
                If Not System.DBNull.Value.Equals(myRow("Height")) Then udtMeas.Height = myRow("Height") Else udtMeas.Height = Nothing
                If Not System.DBNull.Value.Equals(myRow("BustDepth")) Then udtMeas.BustDepth = myRow("BustDepth") Else udtMeas.BustDepth = Nothing
                If Not System.DBNull.Value.Equals(myRow("BustPt")) Then udtMeas.BustApex = myRow("BustPt") Else udtMeas.BustApex = Nothing
                If Not System.DBNull.Value.Equals(myRow("BraSize")) Then udtMeas.BraCupSize = myRow("BraSize") Else udtMeas.BraCupSize = Nothing
                If Not System.DBNull.Value.Equals(myRow("BraBustCir")) Then udtMeas.BraBustCir = myRow("BraBustCir") Else udtMeas.BraBustCir = Nothing
                If Not System.DBNull.Value.Equals(myRow("BraBustPt")) Then udtMeas.BraBustPt = myRow("BraBustPt") Else udtMeas.BraBustPt = Nothing
                If Not System.DBNull.Value.Equals(myRow("BustMound")) Then udtMeas.BustMound = myRow("BustMound") Else udtMeas.BustMound = Nothing
                If Not System.DBNull.Value.Equals(myRow("BustCurve")) Then udtMeas.BustCurve = myRow("BustCurve") Else udtMeas.BustCurve = Nothing
                If Not System.DBNull.Value.Equals(myRow("BustRadius")) Then udtMeas.BustRadius = myRow("BustRadius") Else udtMeas.BustRadius = Nothing
                If Not System.DBNull.Value.Equals(myRow("Age")) Then udtMeas.Age = myRow("Age") Else udtMeas.Age = Nothing
                If Not System.DBNull.Value.Equals(myRow("Units")) Then udtMeas.Units = myRow("Units") Else udtMeas.Units = Nothing
                If Not System.DBNull.Value.Equals(myRow("DateEntered")) Then udtMeas.DateEntered = myRow("DateEntered") Else udtMeas.DateEntered = Nothing
                If Not System.DBNull.Value.Equals(myRow("ChartActive")) Then udtMeas.ChartActive = myRow("ChartActive") Else udtMeas.ChartActive = Nothing
                If Not System.DBNull.Value.Equals(myRow("Photo1")) Then udtMeas.Photo1 = myRow("Photo1") Else udtMeas.Photo1 = Nothing
                If Not System.DBNull.Value.Equals(myRow("Photo2")) Then udtMeas.Photo2 = myRow("Photo2") Else udtMeas.Photo2 = Nothing
                If Not System.DBNull.Value.Equals(myRow("Photo3")) Then udtMeas.Photo3 = myRow("Photo3") Else udtMeas.Photo3 = Nothing
                If Not System.DBNull.Value.Equals(myRow("Notes")) Then udtMeas.Notes = myRow("Notes") Else udtMeas.Notes = Nothing

                ' This check-then-save must stay after every assignment above, because both calls
                ' read the state just set. A chart whose name, body type and chart type already
                ' exist is skipped, not overwritten.
                If modSaveCharts.CheckforChartRecord = False Then modSaveCharts.SaveMeasurementChart()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the optional measurements of each chart (OptionalData, one row per ChartName) that
    ''' the v7 styles database does not hold yet.
    ''' </summary>
    Friend Sub LoadOptionalMeasurementChart(ByVal sSourceDB As String)
        ' gsStylesData is read at the moment of this call, so it must already be built, as
        ' MyApplication_Startup does. The array gives the column that decides whether a row is
        ' already present.
        CopyMissingRows(sSourceDB, gsStylesData, "OptionalData", {"ChartName"})
    End Sub
End Module
