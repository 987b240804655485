' Writes the loaded rule table (udtRuleTable) to a text file, in either an ASTM-style or a plain
' layout, then opens the file with the system's default handler. Each export builds the whole file
' in one string. It starts with a header taken from udtRuleTable and udtGlobal. It then adds one
' RULE line per rule number, which GetRuleList fills by reading that rule's X and Y rows through
' the shared module connection. The number of rules comes from GetTableRecordCount, on the basis
' that each rule has two rows. Both exports share the module-level fields sSizeList, TmpStr and
' strSQL.
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection

Module modExportRuleTables
    ''' <summary>
    ''' Every query in the module reuses this single connection. SqlCeDataAdapter.Fill opens it for
    ''' each call and closes it again when it was closed beforehand.
    ''' </summary>
    Dim Conn As SqlCeConnection = New SqlCeConnection(gsGradingData)

    Dim sFileName As String = ""
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""

    ''' <summary>
    ''' These hold one value per size and are resized to the table's size count for each rule.
    ''' </summary>
    Dim XRule(20) As Double
    Dim YRule(20) As Double
    Dim TmpStr As String = ""
    Dim sSizeList As String = ""
    Dim sDate As String = ""

    Dim strSQL As String = ""
    Dim pCellValue(100, 100) As Double

    Friend Sub ExportRuleTableToASTM()
        Dim FileData As String = ""
        Dim iCntr As Integer
        Dim iRecCnt As Integer
        Dim sngDelta As Double

        Call GetReportsFilePath("Tables", sReportPath, sImagePath)
        sFileName = sReportPath & udtRuleTable.TableName & "_ASTM.txt"

        sSizeList = ""
        ' Each size is preceded by a space, so the list starts with one: sizes S, M, L give " S M
        ' L".
        For iCntr = 0 To udtRuleTable.SizeCount - 1
            sSizeList = sSizeList & " " & udtRuleTable.Sizes(iCntr)
        Next

        ' Each rule has two rows (X and Y), so half of this count is the number of rules.
        iRecCnt = GetTableRecordCount(udtRuleTable.TableName)

        sDate = Today.ToString
        Call ConvertDateString(sDate)

        FileData = FileData & "ASTM VERSION: ASTM/D13: D 6673 - 01" & Environment.NewLine
        FileData = FileData & "AUTHOR: SAMPLE PATTERN STUDIO" & Environment.NewLine
        FileData = FileData & "CREATION DATE: " & sDate & Environment.NewLine
        FileData = FileData & "CREATION TIME: 12:00" & Environment.NewLine
        Select Case udtGlobal.iUnits
            Case 0
                FileData = FileData & "UNITS: ENGLISH" & Environment.NewLine
                FileData = FileData & "UNIT FORMAT: " & udtRuleTable.GradeUnits & Environment.NewLine
            Case 1
                FileData = FileData & "UNITS: METRIC" & Environment.NewLine
        End Select

        FileData = FileData & "GRADE RULE TABLE: " & udtRuleTable.TableName & Environment.NewLine
        FileData = FileData & "SAMPLE SIZE: " & udtRuleTable.BaseSizeName & Environment.NewLine
        FileData = FileData & "NUMBER OF SIZES: " & udtRuleTable.SizeCount & Environment.NewLine
        FileData = FileData & "SIZE LIST: " & sSizeList & Environment.NewLine
        TmpStr = ""
        ' The bound is a Double. With 7 rows it is 3.5, so the loop runs for 1, 2 and 3. If the
        ' count failed and returned 0, no RULE lines are written.
        For sngDelta = 1 To iRecCnt / 2
            ' GetRuleList appends to TmpStr, so TmpStr is cleared after each call to keep one rule
            ' per line.
            Call GetRuleList(CInt(sngDelta), TmpStr)
            FileData = FileData & "RULE: DELTA " & sngDelta & " " & TmpStr & Environment.NewLine
            TmpStr = ""
        Next

        ' The old file is removed first because the writer opens in append mode. Without this,
        ' each export would be added after the previous one.
        If File.Exists(sFileName) Then Kill(sFileName)
        Dim objWriter As New System.IO.StreamWriter(sFileName, True)
        Try
            Dim sLine As String = FileData
            objWriter.WriteLine(sLine)
        Finally
            objWriter.Close()

        End Try
        ' Opens the file with whatever program the system associates with its extension.
        Process.Start(sFileName)

    End Sub

    Friend Sub ExportRuleTableToText()

        Dim FileData As String = ""
        Dim iCntr As Integer
        Dim iRecCnt As Integer
        Dim sngDelta As Double

        ' Fills udtCompany, whose Name decides whether an AUTHOR line is written.
        Call LoadCompanyInfo()

        Call GetReportsFilePath("Tables", sReportPath, sImagePath)
        sFileName = sReportPath & udtRuleTable.TableName & ".txt"

        sSizeList = ""
        For iCntr = 0 To udtRuleTable.SizeCount - 1
            sSizeList = sSizeList & " " & udtRuleTable.Sizes(iCntr)
        Next

        iRecCnt = GetTableRecordCount(udtRuleTable.TableName)

        sDate = Today.ToString
        Call ConvertDateString(sDate)

        If udtCompany.Name <> "" Then
            FileData = FileData & "AUTHOR: " & udtCompany.Name & Environment.NewLine
        End If

        FileData = FileData & "CREATION DATE: " & sDate & Environment.NewLine
        FileData = FileData & "GRADE RULE TABLE: " & udtRuleTable.TableName & Environment.NewLine
        FileData = FileData & "SAMPLE SIZE: " & udtRuleTable.BaseSizeName & Environment.NewLine
        FileData = FileData & "NUMBER OF SIZES: " & udtRuleTable.SizeCount & Environment.NewLine
        FileData = FileData & "SIZE LIST: " & sSizeList & Environment.NewLine

        Select Case udtGlobal.iUnits
            Case 0
                FileData = FileData & "UNITS: ENGLISH" & Environment.NewLine
                FileData = FileData & "UNIT FORMAT: " & udtRuleTable.GradeUnits & Environment.NewLine
            Case 1
                FileData = FileData & "UNITS: METRIC" & Environment.NewLine
        End Select
        TmpStr = ""
        For sngDelta = 1 To iRecCnt / 2
            Call GetRuleList(CInt(sngDelta), TmpStr)
            ' This is the same rule loop as the ASTM export, but each line reads "RULE: n" without
            ' DELTA.
            FileData = FileData & "RULE: " & sngDelta & " " & TmpStr & Environment.NewLine
            TmpStr = ""
        Next

        If File.Exists(sFileName) Then Kill(sFileName)
        Dim objWriter As New System.IO.StreamWriter(sFileName, True)
        Try
            Dim sLine As String = FileData
            objWriter.WriteLine(sLine)
        Finally
            objWriter.Close()

        End Try
        Process.Start(sFileName)

    End Sub

    Private Sub GetRuleList(ByVal iRuleNumber As Integer, ByRef sRuleList As String)

        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iCntr As Integer = 0
        Dim iCount As Integer = 0

        ' ReDim without Preserve resets every entry to 0. An axis with no matching row is
        ' therefore written as 0.0000 instead of keeping the previous rule's values.
        ReDim XRule(udtRuleTable.SizeCount - 1)
        ReDim YRule(udtRuleTable.SizeCount - 1)
        Try
            ' A rule is stored as rows that share its Rules number, marked by XY = "X" or "Y",
            ' with one Size_<name> column per size.
            strSQL = "SELECT * FROM " & udtRuleTable.TableName & " WHERE Rules = " & iRuleNumber
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(strSQL, Conn)
            da.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iCount)
                If CStr(dr("XY")) = "X" Then
                    For iCntr = 0 To udtRuleTable.SizeCount - 1
                        ' Stored values are scaled by dividing by udtGlobal.dUnits before output.
                        XRule(iCntr) = CDbl(dr("Size_" & udtRuleTable.Sizes(iCntr))) / udtGlobal.dUnits
                    Next
                End If
                If CStr(dr("XY")) = "Y" Then
                    For iCntr = 0 To udtRuleTable.SizeCount - 1
                        YRule(iCntr) = CDbl(dr("Size_" & udtRuleTable.Sizes(iCntr))) / udtGlobal.dUnits
                    Next
                End If
                iCount += 1
            Next
        Catch ex As Exception
            ' On a query failure the error is reported and nothing is appended, so the caller
            ' writes a RULE line with no values.
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
            Return
        Finally
            dt.Dispose()
        End Try

        For iCntr = 0 To udtRuleTable.SizeCount - 1
            ' Each size becomes " X,Y" with four decimals, followed by a tab, so 0.125 and -0.25
            ' give " 0.1250,-0.2500". The invariant culture keeps the decimal separator a period
            ' on any locale.
            sRuleList = sRuleList & " " & XRule(iCntr).ToString("0.0000", Globalization.CultureInfo.InvariantCulture) & "," & YRule(iCntr).ToString("0.0000", Globalization.CultureInfo.InvariantCulture) & vbTab
        Next

    End Sub

    ''' <summary>
    ''' Counts rows by loading the whole table. On error the function reaches its end without Return
    ''' and yields 0.
    ''' </summary>
    Friend Function GetTableRecordCount(sTableName As String) As Integer
        Dim dt As DataTable = New DataTable

        Try
            strSQL = "SELECT * FROM " & sTableName
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(strSQL, Conn)
            da.Fill(dt)
            Return dt.Rows.Count
        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites a month/day/year string as DD-MM-YYYY. Month and day are zero-padded, and "20" is
    ''' prefixed to a year shorter than four characters. A string with no "/" is left unchanged.
    ''' </summary>
    Private Sub ConvertDateString(ByRef sDate As String)

        Dim iPos As Integer
        Dim iPos2 As Integer
        Dim iPos3 As Integer

        Dim sMonth As String
        Dim sDay As String
        Dim sYear As String

        iPos = InStr(1, sDate, "/", CompareMethod.Text)
        iPos2 = InStr((iPos + 1), sDate, "/", CompareMethod.Text)
        If iPos > 0 Then
            sMonth = Mid(sDate, 1, (iPos - 1))
            If Len(sMonth) < 2 Then sMonth = "0" & sMonth
            ' The length Len - (iPos2 + 2) usually takes more than the day, so the text is cut
            ' again at its first "/" below. Month "3" and day "7" thus end up as "03" and "07".
            sDay = Mid(sDate, iPos + 1, Len(sDate) - (iPos2 + 2))
            iPos3 = InStr(1, sDay, "/", CompareMethod.Text)
            If iPos3 > 0 Then sDay = Mid(sDay, 1, iPos3 - 1)
            If Len(sDay) < 2 Then sDay = "0" & sDay
            ' Takes everything after the second "/" and then drops any time part after the first
            ' space.
            sYear = Mid(sDate, iPos2 + 1, Len(sDate) - iPos2)
            iPos3 = InStr(1, sYear, " ", CompareMethod.Text)
            If iPos3 > 0 Then sYear = Mid(sYear, 1, iPos3 - 1)
            If Len(sYear) < 4 Then sYear = "20" & sYear

            sDate = sDay & "-" & sMonth & "-" & sYear
        End If
    End Sub


End Module
