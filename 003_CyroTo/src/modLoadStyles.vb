Imports System.Data.SqlServerCe
Imports System.Reflection
Module modLoadStyles
    ''' <summary>
    ''' Reads every row of Styles into the shared style structures and saves each style that has no
    ''' matching record yet.
    ''' </summary>
    Friend Sub LoadStyles(ByVal sSourceDB As String)
        ' Fill opens this connection itself and closes it again when done, so no Open call is
        ' needed. sSourceDB is used as the connection string.
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        'Local datatable for current row
        Dim myRow As DataRow 'temp datarow 
        'Temp integer for current row number
        Dim RowNum As Integer = 0
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            'SQL string for matching records
            SQLstring = "SELECT * FROM Styles"
            'connect up SQL
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            'get records
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                ' RowNum rises once per pass, so this fetches the same row that For Each already
                ' supplies.
                myRow = myTable.Rows.Item(RowNum)
                ' A DBNull column sets the field to its default value, so nothing carries over
                ' from the previous row. Column lookup by
                ' name ignores case when only one column matches, so "Stylenum" reads the StyleNum
                ' column.
                If Not System.DBNull.Value.Equals(myRow("StyleNum")) Then modStructures.udtStyle.StyleNum = myRow("Stylenum") Else modStructures.udtStyle.StyleNum = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then modStructures.udtGlobal.BodyType = myRow("BodyType") Else modStructures.udtGlobal.BodyType = Nothing
                If Not System.DBNull.Value.Equals(myRow("StyleName")) Then modStructures.udtStyle.StyleName = myRow("StyleName") Else modStructures.udtStyle.StyleName = Nothing
                If Not System.DBNull.Value.Equals(myRow("Season")) Then modStructures.udtStyle.Season = myRow("Season") Else modStructures.udtStyle.Season = Nothing
                If Not System.DBNull.Value.Equals(myRow("GarmentType")) Then modStructures.udtStyle.sGarmentType = myRow("GarmentType") Else modStructures.udtStyle.sGarmentType = Nothing
                ' Trim turns the value into a string and drops leading and trailing spaces before
                ' it is stored.
                If Not System.DBNull.Value.Equals(myRow("DateCreated")) Then modStructures.udtStyle.DateCreated = Trim(myRow("DateCreated")) Else modStructures.udtStyle.DateCreated = Nothing
                If Not System.DBNull.Value.Equals(myRow("StyleActive")) Then modStructures.udtStyle.StyleActive = myRow("StyleActive") Else modStructures.udtStyle.StyleActive = Nothing
                If Not System.DBNull.Value.Equals(myRow("SizeRange")) Then modStructures.udtStyle.SizeRange = myRow("SizeRange") Else modStructures.udtStyle.SizeRange = Nothing
                If Not System.DBNull.Value.Equals(myRow("CALRAFENTableName")) Then modStructures.udtStyle.CALRAFENTableName = myRow("CALRAFENTableName") Else modStructures.udtStyle.CALRAFENTableName = Nothing
                If Not System.DBNull.Value.Equals(myRow("MGRTableName")) Then modStructures.udtStyle.MGRTableName = myRow("MGRTableName") Else modStructures.udtStyle.MGRTableName = Nothing
                If Not System.DBNull.Value.Equals(myRow("CALRAFENGradingDone")) Then modStructures.udtStyle.CALRAFENGradingDone = myRow("CALRAFENGradingDone") Else modStructures.udtStyle.CALRAFENGradingDone = Nothing
                If Not System.DBNull.Value.Equals(myRow("MGRGradingDone")) Then modStructures.udtStyle.MGRGradingDone = myRow("MGRGradingDone") Else modStructures.udtStyle.MGRGradingDone = Nothing
                If Not System.DBNull.Value.Equals(myRow("CALRAFENGradeMethod")) Then modStructures.udtStyle.CALRAFENGradeMethod = myRow("CALRAFENGradeMethod") Else modStructures.udtStyle.CALRAFENGradeMethod = Nothing
                If Not System.DBNull.Value.Equals(myRow("MGRGradeMethod")) Then modStructures.udtStyle.MGRGradeMethod = myRow("MGRGradeMethod") Else modStructures.udtStyle.MGRGradeMethod = Nothing
                If Not System.DBNull.Value.Equals(myRow("MTFDone")) Then modStructures.udtStyle.MTFDone = myRow("MTFDone") Else modStructures.udtStyle.MTFDone = Nothing
                If Not System.DBNull.Value.Equals(myRow("Description")) Then modStructures.udtStyle.Description = myRow("Description") Else modStructures.udtStyle.Description = Nothing
                If Not System.DBNull.Value.Equals(myRow("Sketch")) Then modStructures.udtStyle.Sketch = myRow("Sketch") Else modStructures.udtStyle.Sketch = Nothing
                If Not System.DBNull.Value.Equals(myRow("TechDrawing")) Then modStructures.udtStyle.TechDrawing = myRow("TechDrawing") Else modStructures.udtStyle.TechDrawing = Nothing
                If Not System.DBNull.Value.Equals(myRow("PatternSheet")) Then modStructures.udtStyle.PatternSheet = myRow("PatternSheet") Else modStructures.udtStyle.PatternSheet = Nothing
                If Not System.DBNull.Value.Equals(myRow("SpecSheet")) Then modStructures.udtStyle.SpecSheet = myRow("SpecSheet") Else modStructures.udtStyle.SpecSheet = Nothing
                If Not System.DBNull.Value.Equals(myRow("SewingSpecSheet")) Then modStructures.udtStyle.SewingSpecSheet = myRow("SewingSpecSheet") Else modStructures.udtStyle.SewingSpecSheet = Nothing
                If Not System.DBNull.Value.Equals(myRow("CostSheet")) Then modStructures.udtStyle.CostSheet = myRow("CostSheet") Else modStructures.udtStyle.CostSheet = Nothing
                If Not System.DBNull.Value.Equals(myRow("Schedule")) Then modStructures.udtStyle.Schedule = myRow("Schedule") Else modStructures.udtStyle.Schedule = Nothing
                If Not System.DBNull.Value.Equals(myRow("Colors")) Then modStructures.udtStyle.Colors = myRow("Colors") Else modStructures.udtStyle.Colors = Nothing
                If Not System.DBNull.Value.Equals(myRow("ColorPalette")) Then modStructures.udtStyle.ColorPaletteName = myRow("ColorPalette") Else modStructures.udtStyle.ColorPaletteName = Nothing
                If Not System.DBNull.Value.Equals(myRow("Upgraded")) Then modStructures.udtStyle.Upgraded = myRow("Upgraded") Else modStructures.udtStyle.Upgraded = Nothing
                If Not System.DBNull.Value.Equals(myRow("StyleType")) Then modStructures.udtStyle.StyleType = myRow("StyleType") Else modStructures.udtStyle.StyleType = Nothing

                ' The save runs only when CheckForStyleRecord returns False, so a style already in
                ' the target is not written again. Neither call takes arguments, so this step must
                ' follow the assignments above.
                If modSaveStyles.CheckForStyleRecord = False Then modSaveStyles.SaveStyleRecord()

                RowNum = RowNum + 1
            Next
        Catch ex As Exception
            ' Any exception ends the loop, and rows saved before it are not undone here.
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads every row of StyleSchedules, twelve milestones each with Target, Actual, By and
    ''' UseDate values, and saves each schedule not yet present.
    ''' </summary>
    Friend Sub LoadDates(ByVal sSourceDB As String)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        'Local datatable for current row
        Dim myRow As DataRow 'temp datarow 
        'Temp integer for current row number
        Dim RowNum As Integer = 0
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            'SQL string for matching records
            SQLstring = "SELECT * FROM StyleSchedules"
            'connect up SQL
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            'get records
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                If Not System.DBNull.Value.Equals(myRow("StyleNum")) Then modStructures.udtStyle.StyleNum = myRow("StyleNum") Else modStructures.udtStyle.StyleNum = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then modStructures.udtGlobal.BodyType = myRow("BodyType") Else modStructures.udtGlobal.BodyType = Nothing
                RowNum = 0
                ' Do...Loop While runs the body before the test, so RowNum takes 0 to 11. That
                ' covers twelve columns, Milestone0 to Milestone11, and each schedule array needs
                ' an upper bound of at least 11.
                Do
                    ' A null column clears that slot, so nothing carries over from the previous
                    ' schedule row.
                    If Not System.DBNull.Value.Equals(myRow("Milestone" & RowNum)) Then modStructures.udtStyleSchedule.Milestone(RowNum) = myRow("Milestone" & RowNum) Else modStructures.udtStyleSchedule.Milestone(RowNum) = Nothing
                    RowNum = RowNum + 1
                Loop While RowNum <= 11

                ' The loop above leaves RowNum at 12, so it goes back to 0 before the Target
                ' columns are read.
                RowNum = 0
                Do
                    If Not System.DBNull.Value.Equals(myRow("Target" & RowNum)) Then modStructures.udtStyleSchedule.Target(RowNum) = myRow("Target" & RowNum) Else modStructures.udtStyleSchedule.Target(RowNum) = Nothing
                    RowNum = RowNum + 1
                Loop While RowNum <= 11

                RowNum = 0
                Do
                    If Not System.DBNull.Value.Equals(myRow("Actual" & RowNum)) Then modStructures.udtStyleSchedule.Actual(RowNum) = myRow("Actual" & RowNum) Else modStructures.udtStyleSchedule.Actual(RowNum) = Nothing
                    RowNum = RowNum + 1
                Loop While RowNum <= 11

                RowNum = 0
                Do
                    If Not System.DBNull.Value.Equals(myRow("By" & RowNum)) Then modStructures.udtStyleSchedule.By(RowNum) = myRow("By" & RowNum) Else modStructures.udtStyleSchedule.By(RowNum) = Nothing
                    RowNum = RowNum + 1
                Loop While RowNum <= 11

                RowNum = 0
                Do
                    If Not System.DBNull.Value.Equals(myRow("UseDate" & RowNum)) Then modStructures.udtStyleSchedule.UseDate(RowNum) = myRow("UseDate" & RowNum) Else modStructures.udtStyleSchedule.UseDate(RowNum) = Nothing
                    RowNum = RowNum + 1
                Loop While RowNum <= 11

                ' The schedule is saved only when CheckForStyleScheduleRecord returns False, so an
                ' existing schedule is not written again.
                If modSaveDates.CheckForStyleScheduleRecord = False Then modSaveDates.SaveStyleScheduleRecord()

                RowNum = RowNum + 1
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the Styles table again but takes only StyleNum, BodyType and the pattern columns, then
    ''' updates existing pattern records.
    ''' </summary>
    Friend Sub LoadStylesPatterns(ByVal sSourceDB As String)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        'Local datatable for current row
        Dim myRow As DataRow 'temp datarow 
        'Temp integer for current row number
        Dim RowNum As Integer = 0
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            'SQL string for matching records
            SQLstring = "SELECT * FROM Styles"
            'connect up SQL
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            'get records
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                myRow = myTable.Rows.Item(RowNum)
                If Not System.DBNull.Value.Equals(myRow("StyleNum")) Then modStructures.udtStyle.StyleNum = myRow("Stylenum") Else modStructures.udtStyle.StyleNum = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then modStructures.udtGlobal.BodyType = myRow("BodyType") Else modStructures.udtGlobal.BodyType = Nothing
                If Not System.DBNull.Value.Equals(myRow("NumPieces")) Then modStructures.udtPatterns.NumPieces = myRow("NumPieces") Else modStructures.udtPatterns.NumPieces = Nothing
                If Not System.DBNull.Value.Equals(myRow("TagsDone")) Then modStructures.udtPatterns.TagsDone = myRow("TagsDone") Else modStructures.udtPatterns.TagsDone = Nothing
                If Not System.DBNull.Value.Equals(myRow("RulesDone")) Then modStructures.udtPatterns.RulesDone = myRow("RulesDone") Else modStructures.udtPatterns.RulesDone = Nothing
                ' ToString stores the text form of the column, whatever its type.
                If Not System.DBNull.Value.Equals(myRow("PieceNames")) Then modStructures.udtPatterns.sPieceNames = myRow("PieceNames").ToString Else modStructures.udtPatterns.sPieceNames = Nothing
                If Not System.DBNull.Value.Equals(myRow("PieceTypes")) Then modStructures.udtPatterns.sPieceTypes = myRow("PieceTypes").ToString Else modStructures.udtPatterns.sPieceTypes = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodySide")) Then modStructures.udtPatterns.sBodySide = myRow("BodySide") Else modStructures.udtPatterns.sBodySide = Nothing

                ' Here the test is reversed. A row is written only when a pattern record already
                ' exists, and rows without one are skipped.
                If modSaveStyles.CheckForPatternRecord = True Then modSaveStyles.UpdatePatternRecords()

                RowNum = RowNum + 1
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the dart columns of each style as whole strings and updates the matching pattern
    ''' record.
    ''' </summary>
    Friend Sub LoadStylesDarts(ByVal sSourceDB As String)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        'Local datatable for current row
        Dim myRow As DataRow 'temp datarow 
        'Temp integer for current row number
        Dim RowNum As Integer = 0
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            'SQL string for matching records
            SQLstring = "SELECT * FROM Styles"
            'connect up SQL
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            'get records
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                myRow = myTable.Rows.Item(RowNum)
                If Not System.DBNull.Value.Equals(myRow("StyleNum")) Then modStructures.udtStyle.StyleNum = myRow("Stylenum") Else modStructures.udtStyle.StyleNum = Nothing
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then modStructures.udtGlobal.BodyType = myRow("BodyType") Else modStructures.udtGlobal.BodyType = Nothing

                ' Each dart column is copied whole as text; nothing here splits it per piece.
                If Not System.DBNull.Value.Equals(myRow("NumDarts")) Then modStructures.udtPatterns.sNumDarts = myRow("NumDarts").ToString Else modStructures.udtPatterns.sNumDarts = Nothing
                If Not System.DBNull.Value.Equals(myRow("CenterDart")) Then modStructures.udtPatterns.sCenterDart = myRow("CenterDart").ToString Else modStructures.udtPatterns.sCenterDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("NeckDart")) Then modStructures.udtPatterns.sNeckDart = myRow("NeckDart").ToString Else modStructures.udtPatterns.sNeckDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("ShoulderDart")) Then modStructures.udtPatterns.sShoulderDart = myRow("ShoulderDart").ToString Else modStructures.udtPatterns.sShoulderDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("ArmscyeDart")) Then modStructures.udtPatterns.sArmscyeDart = myRow("ArmscyeDart").ToString Else modStructures.udtPatterns.sArmscyeDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("SideDart")) Then modStructures.udtPatterns.sSideDart = myRow("SideDart").ToString Else modStructures.udtPatterns.sSideDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("AboveWaistDart")) Then modStructures.udtPatterns.sAboveWaistDart = myRow("AboveWaistDart").ToString Else modStructures.udtPatterns.sAboveWaistDart = Nothing
                If Not System.DBNull.Value.Equals(myRow("BelowWaistDart")) Then modStructures.udtPatterns.sBelowWaistDart = myRow("BelowWaistDart").ToString Else modStructures.udtPatterns.sBelowWaistDart = Nothing

                ' Dart values are written only when CheckForPatternRecord returns True; styles
                ' without a pattern record are skipped.
                If modSaveStyles.CheckForPatternRecord = True Then modSaveStyles.UpdateDartTypesRecord()

                RowNum = RowNum + 1
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Splits each comma-separated dart column into one string per pattern piece, then updates the
    ''' dart record.
    ''' </summary>
    Friend Sub LoadStylesDartsOLD(ByVal sSourceDB As String)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        'Local datatable for current row
        Dim myRow As DataRow 'temp datarow 
        'Temp integer for current row number
        Dim RowNum As Integer = 0
        Dim iNumRecords As Integer = 0 ' holds the current database record number used to find a rows numdart string
        Dim iCommaLocation As Integer ' holds the location of a comma found in a numdart string
        Dim sTemp As String = "" 'temp variable used to store the numdarts text from the query
        Dim sTemp2 As String = "" 'temp variable used to store the individual number of darts per piece 
        Dim iCurrentLocation As Integer 'temp variable used to store the current location in the numdarts string
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            'SQL string for matching records
            SQLstring = "SELECT * FROM Styles"
            'connect up SQL
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            'get records
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                ' iNumRecords counts the rows handled so far, so this fetches the row that For
                ' Each already supplies.
                myRow = myTable.Rows.Item(iNumRecords)
                If Not System.DBNull.Value.Equals(myRow("StyleNum")) Then modStructures.udtStyle.StyleNum = myRow("Stylenum")
                If Not System.DBNull.Value.Equals(myRow("BodyType")) Then modStructures.udtGlobal.BodyType = myRow("BodyType")


                If Not System.DBNull.Value.Equals(myRow("NumPieces")) Then modStructures.udtPatterns.NumPieces = myRow("NumPieces") Else modStructures.udtPatterns.NumPieces = Nothing
                If Not System.DBNull.Value.Equals(myRow("NumDarts")) Then sTemp = myRow("NumDarts").ToString
                ' ReDim without Preserve clears the array and gives NumPieces + 1 slots, 0 to
                ' NumPieces, while the loop below fills only 0 to NumPieces - 1. NumPieces is
                ' read from this row just above.
                ReDim modStructures.udtPatterns.NumDarts(modStructures.udtPatterns.NumPieces) ' holds the number of darts for each pattern piece
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    ' Zero marks the first piece of a column, which starts at character 1. Each
                    ' later piece starts one past the comma found for the piece before it.
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    ' Once the start passes the end of the text, every remaining piece is given
                    ' "0".
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.NumDarts(RowNum) = 0.ToString
                    Else
                        ' Worked example: sTemp = "2,0,1," with three pieces. Start 1 finds the
                        ' comma at 2 and takes "2"; start 3 finds the comma at 4 and takes "0";
                        ' start 5 finds the comma at 6 and takes "1".
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            ' Mid counts from 1, and the length iCommaLocation - iCurrentLocation
                            ' stops just before the comma. When no comma is found, sTemp2 is not
                            ' changed here.
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        ' An empty piece between two commas gives an empty sTemp2, so that slot
                        ' keeps the Nothing that ReDim left in it.
                        If sTemp2 <> "" Then modStructures.udtPatterns.NumDarts(RowNum) = sTemp2
                    End If
                Next
                ' Resetting the position and both strings lets the next column start at its first
                ' character. Without this, the next parse would begin past the old comma.
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.CenterDart(modStructures.udtPatterns.NumPieces)
                ' A null column leaves sTemp empty from the reset above, so every piece becomes
                ' "0".
                If Not System.DBNull.Value.Equals(myRow("CenterDart")) Then sTemp = myRow("CenterDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.CenterDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.CenterDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.NeckDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("NeckDart")) Then sTemp = myRow("NeckDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.NeckDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.NeckDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.ShoulderDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("ShoulderDart")) Then sTemp = myRow("ShoulderDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.ShoulderDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.ShoulderDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.ArmscyeDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("ArmscyeDart")) Then sTemp = myRow("ArmscyeDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.ArmscyeDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.ArmscyeDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.SideDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("SideDart")) Then sTemp = myRow("SideDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.SideDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.SideDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.AboveWaistDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("AboveWaistDart")) Then sTemp = myRow("AboveWaistDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.AboveWaistDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.AboveWaistDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ReDim modStructures.udtPatterns.BelowWaistDart(modStructures.udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(myRow("BelowWaistDart")) Then sTemp = myRow("BelowWaistDart").ToString
                For RowNum = 0 To modStructures.udtPatterns.NumPieces - 1
                    If iCurrentLocation = 0 Then 'finds current location in numdarts string
                        iCurrentLocation = 1
                    Else
                        iCurrentLocation = iCommaLocation + 1
                    End If
                    If iCurrentLocation > Len(sTemp) Then
                        modStructures.udtPatterns.BelowWaistDart(RowNum) = 0.ToString
                    Else
                        iCommaLocation = InStr(iCurrentLocation, sTemp, ",") 'finds the next comma location in the string
                        If iCommaLocation > 0 Then 'grabs the text of the next numdarts used later to split up current pattern piece numdarts
                            sTemp2 = Mid(sTemp, iCurrentLocation, iCommaLocation - iCurrentLocation)
                        End If
                        If sTemp2 <> "" Then modStructures.udtPatterns.BelowWaistDart(RowNum) = sTemp2
                    End If
                Next
                iCurrentLocation = 0
                sTemp = ""
                sTemp2 = ""

                ' The parsed dart arrays are written only when CheckForPatternRecord returns True.
                If modSaveStyles.CheckForPatternRecord = True Then modSaveStyles.UpdateDartTypesRecord()

                iNumRecords = iNumRecords + 1
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
End Module
