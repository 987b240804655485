Imports System.Data.SqlServerCe
Imports System.Reflection
Module modLoadCharts
    ''' <summary>
    ''' Reads every row of Charts in sSourceDB into udtMeas and udtGlobal.BodyType and saves each
    ''' chart that has no record of the same name, body type and chart type yet. Column names are
    ''' those UpdateMeasurementChart writes.
    ''' </summary>
    Friend Sub LoadMeasurementCharts(ByVal sSourceDB As String)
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
                If Not System.DBNull.Value.Equals(myRow("ChartName")) Then udtMeas.ChartName = myRow("ChartName")
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then udtGlobal.BodyType = myRow("BodyType")
                If Not System.DBNull.Value.Equals(myRow("ChartType")) Then udtMeas.ChartType = myRow("ChartType")
                If Not System.DBNull.Value.Equals(myRow("Chest")) Then udtMeas.ChestCir = myRow("Chest")
                If Not System.DBNull.Value.Equals(myRow("Cb")) Then udtMeas.Cb = myRow("Cb")
                If Not System.DBNull.Value.Equals(myRow("BWidth")) Then udtMeas.BWidth = myRow("BWidth")
                If Not System.DBNull.Value.Equals(myRow("BSlope")) Then udtMeas.BSlope = myRow("BSlope")
                If Not System.DBNull.Value.Equals(myRow("Neck")) Then udtMeas.NeckCir = myRow("Neck")
                If Not System.DBNull.Value.Equals(myRow("Waist")) Then udtMeas.WaistCir = myRow("Waist")
                If Not System.DBNull.Value.Equals(myRow("Hip")) Then udtMeas.HipCir = myRow("Hip")
                If Not System.DBNull.Value.Equals(myRow("CrotchLength")) Then udtMeas.CrotchLength = myRow("CrotchLength")
                If Not System.DBNull.Value.Equals(myRow("ShWrist")) Then udtMeas.ShWrist = myRow("ShWrist")
                If Not System.DBNull.Value.Equals(myRow("Bicep")) Then udtMeas.Bicep = myRow("Bicep")
                If Not System.DBNull.Value.Equals(myRow("Height")) Then udtMeas.Height = myRow("Height")
                If Not System.DBNull.Value.Equals(myRow("BustDepth")) Then udtMeas.BustDepth = myRow("BustDepth")
                If Not System.DBNull.Value.Equals(myRow("BustPt")) Then udtMeas.BustApex = myRow("BustPt")
                If Not System.DBNull.Value.Equals(myRow("BraSize")) Then udtMeas.BraCupSize = myRow("BraSize")
                If Not System.DBNull.Value.Equals(myRow("BraBustCir")) Then udtMeas.BraBustCir = myRow("BraBustCir")
                If Not System.DBNull.Value.Equals(myRow("BraBustPt")) Then udtMeas.BraBustPt = myRow("BraBustPt")
                If Not System.DBNull.Value.Equals(myRow("BustMound")) Then udtMeas.BustMound = myRow("BustMound")
                If Not System.DBNull.Value.Equals(myRow("BustCurve")) Then udtMeas.BustCurve = myRow("BustCurve")
                If Not System.DBNull.Value.Equals(myRow("BustRadius")) Then udtMeas.BustRadius = myRow("BustRadius")
                If Not System.DBNull.Value.Equals(myRow("Age")) Then udtMeas.Age = myRow("Age")
                If Not System.DBNull.Value.Equals(myRow("Units")) Then udtMeas.Units = myRow("Units")
                If Not System.DBNull.Value.Equals(myRow("DateEntered")) Then udtMeas.DateEntered = myRow("DateEntered")
                If Not System.DBNull.Value.Equals(myRow("ChartActive")) Then udtMeas.ChartActive = myRow("ChartActive")
                If Not System.DBNull.Value.Equals(myRow("Photo1")) Then udtMeas.Photo1 = myRow("Photo1")
                If Not System.DBNull.Value.Equals(myRow("Photo2")) Then udtMeas.Photo2 = myRow("Photo2")
                If Not System.DBNull.Value.Equals(myRow("Photo3")) Then udtMeas.Photo3 = myRow("Photo3")
                If Not System.DBNull.Value.Equals(myRow("Notes")) Then udtMeas.Notes = myRow("Notes")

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
        CopyMissingRows(sSourceDB, gsStylesData, "OptionalData", {"ChartName"})
    End Sub
End Module
