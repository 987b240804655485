' Copies settings and lookup lists from a SQL Server Compact database, named by its connection
' string, into the program's shared globals and then on to its own stores. Each routine fills a
' DataTable with one query. Single-record tables use only their first row, while list tables are
' walked row by row. Once the globals are set, each routine hands off to an Update or Save
' routine. An empty table skips both the copy and the hand-off, and any exception is caught and
' passed to GeneralError with the routine's name. LoadMTFSettings and LoadPDSSettings both write
' the udtText fields, so whichever of the two runs last decides those values.
Imports System.Data.SqlServerCe

Module modLoadSettings

#Region " Internal Function Calls "

    ''' <summary>
    ''' Fills udtCompany from the company record, then calls SaveCompanyInfo only when
    ''' CheckForCompanyRecord reports False, so an existing record is not written again.
    ''' </summary>
    Friend Sub LoadCompanyInfo(ByVal sSourceDB As String)

        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""

        Try
            ' Only the row whose ID is 0 is wanted. If the query returns more than one row, only
            ' the first is used.
            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim dRow As DataRow
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            ' Fill opens the closed connection itself and closes it again afterwards, so no
            ' explicit Open is needed before it.
            da.Fill(dtTable)

            ' With no matching row, udtCompany keeps its current values and neither
            ' CheckForCompanyRecord nor SaveCompanyInfo is called.
            If dtTable.Rows.Count = 0 Then
            Else
                dRow = dtTable.Rows(0)
                ' Each column is tested for DBNull before CStr, because CStr on DBNull throws. A
                ' null column therefore leaves that udtCompany field as it was instead of blanking
                ' it.
                If DBNull.Value.Equals(dRow("Company")) = False Then udtCompany.Name = CStr(dRow("Company"))
                If DBNull.Value.Equals(dRow("Address1")) = False Then udtCompany.Address1 = CStr(dRow("Address1"))
                If DBNull.Value.Equals(dRow("Address2")) = False Then udtCompany.Address2 = CStr(dRow("Address2"))
                If DBNull.Value.Equals(dRow("City")) = False Then udtCompany.City = CStr(dRow("City"))
                If DBNull.Value.Equals(dRow("State")) = False Then udtCompany.State = CStr(dRow("State"))
                If DBNull.Value.Equals(dRow("ZipCode")) = False Then udtCompany.ZipCode = CStr(dRow("ZipCode"))
                If DBNull.Value.Equals(dRow("Country")) = False Then udtCompany.Country = CStr(dRow("Country"))
                If DBNull.Value.Equals(dRow("Website")) = False Then udtCompany.Website = CStr(dRow("Website"))
                If DBNull.Value.Equals(dRow("Phone")) = False Then udtCompany.Phone = CStr(dRow("Phone"))
                If DBNull.Value.Equals(dRow("Fax")) = False Then udtCompany.Fax = CStr(dRow("Fax"))
                If DBNull.Value.Equals(dRow("Contact")) = False Then udtCompany.Contact = CStr(dRow("Contact"))
                If DBNull.Value.Equals(dRow("Email")) = False Then udtCompany.Email = CStr(dRow("Email"))
                If DBNull.Value.Equals(dRow("Logo")) = False Then udtCompany.Logo = CStr(dRow("Logo"))

                'Check if there is an entry in the MasterData.sdf file
                If CheckForCompanyRecord() = False Then
                    'Update EditorsData with data from the DLL
                    SaveCompanyInfo()
                End If
            End If

        Catch ex As Exception
            ' GetCurrentMethod.Name yields this routine's own name, here "LoadCompanyInfo", which
            ' GeneralError receives together with the exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Finally runs after both success and failure, so the table is disposed even when a
            ' conversion throws partway through the row.
            dtTable.Dispose()
            srcCon.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies every GarmentType row to the program's store, keyed by the pair of garment type text
    ''' and body type number, skipping pairs that CheckForGarmentTypeRecord already finds.
    ''' </summary>
    Friend Sub LoadGarmentTypes(ByVal sSourceDB As String)

        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim dRow As DataRow
        Dim i As Integer = 0
        Dim sRecord As String = ""
        Dim sBodyType As Integer = 0

        Try
            ' All rows are read, not just the first, since this is a list table.
            sSQL = "SELECT * FROM GarmentType"
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)

            For Each dRow In dtTable.Rows
                ' i advances once per pass in step with the loop, so Rows(i) is the same row the
                ' For Each already supplied.
                dRow = dtTable.Rows(i)

                ' There is no DBNull check here. A null GarmentType or BodyType makes CStr or CInt
                ' throw, which ends the loop; rows saved earlier stay saved and later rows are not
                ' reached.
                sRecord = CStr(dRow("GarmentType"))
                ' CInt rounds a fractional value to the nearest even integer, so 2.5 becomes 2 and
                ' 3.5 becomes 4.
                sBodyType = CInt(dRow("BodyType"))

                'Update MTF to contain records from the MasterData file
                If CheckForGarmentTypeRecord(sRecord, sBodyType) = False Then SaveGarmentTypesRecords(sRecord, sBodyType)

                i = i + 1
            Next dRow

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies every Seasons row to the program's store, saving each season name that
    ''' CheckForSeasonRecord does not already find.
    ''' </summary>
    Friend Sub LoadSeasons(ByVal sSourceDB As String)


        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim dRow As DataRow
        Dim i As Integer = 0
        Dim sSeason As String = ""

        Try
            sSQL = "SELECT * FROM Seasons"
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)

            For Each dRow In dtTable.Rows
                dRow = dtTable.Rows(i)

                ' A null Season throws here and stops the loop, leaving the remaining seasons
                ' unsaved.
                sSeason = CStr(dRow("Season"))

                'Update MTF to contain records from the MasterData file
                If CheckForSeasonRecord(sSeason) = False Then SaveSeasonsRecords(sSeason)

                i = i + 1
            Next dRow

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the ten DMeasText labels from the first Config row into udtOptionalChart, then calls
    ''' UpdateConfigSettings.
    ''' </summary>
    Friend Sub LoadConfigSettings(ByVal sSourceDB As String)

        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""

        Try
            sSQL = "SELECT * FROM Config"
            Dim dRow As DataRow = Nothing
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)
            Dim i As Integer = 0

            If dtTable.Rows.Count = 0 Then
            Else
                dRow = dtTable.Rows(0)
                ' Null columns keep the label udtOptionalChart already holds, so a partly filled
                ' row only replaces the labels it supplies.
                If DBNull.Value.Equals(dRow("DMeasText1")) = False Then udtOptionalChart.DMeasText1 = CStr(dRow("DMeasText1"))
                If DBNull.Value.Equals(dRow("DMeasText2")) = False Then udtOptionalChart.DMeasText2 = CStr(dRow("DMeasText2"))
                If DBNull.Value.Equals(dRow("DMeasText3")) = False Then udtOptionalChart.DMeasText3 = CStr(dRow("DMeasText3"))
                If DBNull.Value.Equals(dRow("DMeasText4")) = False Then udtOptionalChart.DMeasText4 = CStr(dRow("DMeasText4"))
                If DBNull.Value.Equals(dRow("DMeasText5")) = False Then udtOptionalChart.DMeasText5 = CStr(dRow("DMeasText5"))
                If DBNull.Value.Equals(dRow("DMeasText6")) = False Then udtOptionalChart.DMeasText6 = CStr(dRow("DMeasText6"))
                If DBNull.Value.Equals(dRow("DMeasText7")) = False Then udtOptionalChart.DMeasText7 = CStr(dRow("DMeasText7"))
                If DBNull.Value.Equals(dRow("DMeasText8")) = False Then udtOptionalChart.DMeasText8 = CStr(dRow("DMeasText8"))
                If DBNull.Value.Equals(dRow("DMeasText9")) = False Then udtOptionalChart.DMeasText9 = CStr(dRow("DMeasText9"))
                If DBNull.Value.Equals(dRow("DMeasText10")) = False Then udtOptionalChart.DMeasText10 = CStr(dRow("DMeasText10"))

                ' This runs only when a row was found, so an empty Config table leaves the stored
                ' configuration untouched.
                UpdateConfigSettings()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
            srcCon.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Uses only the first MTFSettings row.
    ''' </summary>
    Friend Sub LoadMTFSettings(ByVal sSourceDB As String)

        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""

        ' The window state is reset before the Try, so it applies even when the table is empty or
        ' the query fails.
        udtGlobal.WindowState = FormWindowState.Normal

        Try
            sSQL = "SELECT * FROM MTFSettings"
            Dim dRow As DataRow
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)
            Dim i As Integer = 0

            If dtTable.Rows.Count = 0 Then
            Else
                dRow = dtTable.Rows(0)

                'Text Information
                If DBNull.Value.Equals(dRow("FontName")) = False Then udtText.FontName = CStr(dRow("FontName"))
                ' Read with CDbl, as LoadPDSSettings reads the same field, so the fraction is kept.
                If DBNull.Value.Equals(dRow("TextHeight")) = False Then udtText.TextHeight = CDbl(dRow("TextHeight"))
                ' Color.FromArgb reads the stored integer as packed alpha, red, green and blue
                ' bytes. For example, -16777216 is &HFF000000, which gives opaque black, while 0
                ' gives fully transparent black.
                If DBNull.Value.Equals(dRow("TextColor")) = False Then udtText.TextColor = Color.FromArgb(CInt(dRow("TextColor")))
                ' CInt drops the fraction with banker's rounding, so 45.5 becomes 46 and 44.5
                ' becomes 44. LoadPDSSettings reads its TextAngle with CDbl and keeps the
                ' fraction.
                If DBNull.Value.Equals(dRow("TextAngle")) = False Then udtText.TextAngle = CInt(dRow("TextAngle"))
                ' CShort throws OverflowException outside -32768 to 32767. Control then jumps to
                ' the Catch, and the fields after this one are left unread.
                If DBNull.Value.Equals(dRow("TextJustify")) = False Then udtText.Justify = CShort(dRow("TextJustify"))
                ' CBool maps 0 to False and any other number to True. These flags go to
                ' udtPrintInfo, while PrintMarks further down goes to udtPrint.
                If DBNull.Value.Equals(dRow("PrintData")) = False Then udtPrintInfo.PrintData = CBool(dRow("PrintData"))
                If DBNull.Value.Equals(dRow("PrintStyleNum")) = False Then udtPrintInfo.StyleNum = CBool(dRow("PrintStyleNum"))
                If DBNull.Value.Equals(dRow("PrintStyleName")) = False Then udtPrintInfo.StyleName = CBool(dRow("PrintStyleName"))
                If DBNull.Value.Equals(dRow("PrintStyleDate")) = False Then udtPrintInfo.StyleDate = CBool(dRow("PrintStyleDate"))
                If DBNull.Value.Equals(dRow("PrintClientName")) = False Then udtPrintInfo.ClientName = CBool(dRow("PrintClientName"))
                If DBNull.Value.Equals(dRow("PrintBaseSize")) = False Then udtPrintInfo.BaseSize = CBool(dRow("PrintBaseSize"))
                If DBNull.Value.Equals(dRow("PrintSeason")) = False Then udtPrintInfo.Season = CBool(dRow("PrintSeason"))
                If DBNull.Value.Equals(dRow("PrintNotes")) = False Then udtPrintInfo.Notes = CBool(dRow("PrintNotes"))
                If DBNull.Value.Equals(dRow("PrintCompanyInfo")) = False Then udtPrintInfo.CompanyInfo = CBool(dRow("PrintCompanyInfo"))
                If DBNull.Value.Equals(dRow("PrintMarks")) = False Then udtPrint.PrintMarks = CBool(dRow("PrintMarks"))

                ' This runs only after a row was read. A conversion failure above skips it, even
                ' though fields already assigned keep their new values.
                UpdateMTFSettings()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first PDSSettings row.
    ''' </summary>
    Friend Sub LoadPDSSettings(ByVal sSourceDB As String)

        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""

        ' The reset happens before any reading, exactly as in LoadMTFSettings, so it happens even
        ' if loading fails.
        udtGlobal.WindowState = FormWindowState.Normal

        Try
            sSQL = "SELECT * FROM PDSSettings"
            Dim dRow As DataRow
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)
            Dim i As Integer = 0

            If dtTable.Rows.Count = 0 Then
            Else
                ' Unlike the other loaders, this one has no DBNull checks. A null in any column
                ' throws at that assignment, so earlier fields keep their new values while later
                ' fields and UpdatePDSSettings are skipped.
                dRow = dtTable.Rows(0)

                'Symbol information
                objCameo.CEWidth = CInt(dRow("CEWidth")) 'Center Line
                objCameo.CEStyle = CInt(dRow("CEStyle"))
                objCameo.CEColor = Color.FromArgb(CInt(dRow("CEColor")))

                objCameo.SEWidth = CInt(dRow("SEWidth"))  'Side Edge
                objCameo.SEStyle = CInt(dRow("SEStyle"))
                objCameo.SEColor = Color.FromArgb(CInt(dRow("SEColor")))

                objCameo.COWidth = CInt(dRow("COWidth")) 'Cut On Fold
                objCameo.COStyle = CInt(dRow("COStyle"))
                objCameo.COColor = Color.FromArgb(CInt(dRow("COColor")))

                objCameo.IEWidth = CInt(dRow("IEWidth")) 'Inside Edge
                objCameo.IEStyle = CInt(dRow("IEStyle"))
                objCameo.IEColor = Color.FromArgb(CInt(dRow("IEColor")))

                objCameo.DEStyle = CInt(dRow("DEStyle")) 'Distance to Edge
                objCameo.DEWidth = CInt(dRow("DEWidth"))
                objCameo.DEColor = Color.FromArgb(CInt(dRow("DEColor")))

                objCameo.GEStyle = CInt(dRow("GEStyle"))  'Grain Edge
                objCameo.GEWidth = CInt(dRow("GEWidth"))
                objCameo.GEColor = Color.FromArgb(CInt(dRow("GEColor")))

                objCameo.GRStyle = CInt(dRow("GRStyle")) 'Grain
                objCameo.GRWidth = CInt(dRow("GRWidth"))
                objCameo.GRColor = Color.FromArgb(CInt(dRow("GRColor")))

                objCameo.STStyle = CInt(dRow("STStyle")) 'Single Tack
                objCameo.STWidth = CInt(dRow("STWidth"))
                objCameo.STColor = Color.FromArgb(CInt(dRow("STColor")))

                objCameo.PLStyle = CInt(dRow("PLStyle")) '(Pattern Line)
                objCameo.PLWidth = CInt(dRow("PLWidth"))
                objCameo.PLColor = Color.FromArgb(CInt(dRow("PLColor")))

                objCameo.FEStyle = CInt(dRow("FEStyle")) 'FoldLine Edge
                objCameo.FEWidth = CInt(dRow("FEWidth"))
                objCameo.FEColor = Color.FromArgb(CInt(dRow("FEColor")))

                ' The notch, drill hole and symptom groups read only a width and a color; no style
                ' column is read for them.
                objCameo.NEWidth = CInt(dRow("NEWidth")) 'Notch
                objCameo.NEColor = Color.FromArgb(CInt(dRow("NEColor")))

                objCameo.DHWidth = CInt(dRow("DHWidth")) 'Drill Holes
                objCameo.DHColor = Color.FromArgb(CInt(dRow("DHColor")))

                objCameo.SYWidth = CInt(dRow("SYWidth")) 'Symptoms
                objCameo.SYColor = Color.FromArgb(CInt(dRow("SYColor")))

                'Line Object Defaults (Used for everything other than the Pattern Markers
                Obj.Color = Color.FromArgb(CInt(dRow("LineColor")))
                ' Obj's width, style and type come straight from integer columns, with the same
                ' banker's rounding by CInt if a stored value has a fraction.
                Obj.Width = CInt(dRow("LineWidth"))
                Obj.Style = CInt(dRow("LineStyle"))
                Obj.Type = CInt(dRow("LineType"))

                'Text Information
                udtText.FontName = CStr(dRow("FontName"))
                ' These assignments overwrite the udtText values LoadMTFSettings may have set, so
                ' the call order between the two routines decides the final text settings.
                udtText.TextHeight = CDbl(dRow("TextHeight"))
                udtText.TextColor = Color.FromArgb(CInt(dRow("TextColor")))
                udtText.TextAngle = CDbl(dRow("TextAngle"))
                ' The column here is Justify, whereas LoadMTFSettings reads TextJustify for the
                ' same udtText.Justify field.
                udtText.Justify = CShort(dRow("Justify"))
                ' SeamAll is read with CDbl, so a fractional seam value is kept whole.
                udtGlobal.SeamAll = CDbl(dRow("SeamAll"))

                ' This is reached only if every column above converted without error.
                UpdatePDSSettings()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the first ReportData row. A null column leaves the current report flag unchanged.
    ''' </summary>
    Friend Sub LoadReportDataSettings(ByVal sSourceDB As String)
        Dim dtTable As New DataTable
        Dim srcCon As New SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""

        Try
            ' Only the first row is used. Each column is a flag that CBool turns into True or
            ' False, where any nonzero number means True.
            sSQL = "SELECT * FROM ReportData"
            Dim dRow As DataRow
            Dim da As New SqlCeDataAdapter(sSQL, srcCon)
            da.Fill(dtTable)

            If dtTable.Rows.Count = 0 Then
            Else
                dRow = dtTable.Rows(0)

                If DBNull.Value.Equals(dRow("StyleNum")) = False Then udtReportData.StyleNum = CBool(dRow("StyleNum"))
                If DBNull.Value.Equals(dRow("StyleName")) = False Then udtReportData.StyleName = CBool(dRow("StyleName"))
                If DBNull.Value.Equals(dRow("DateCreated")) = False Then udtReportData.DateCreated = CBool(dRow("DateCreated"))
                If DBNull.Value.Equals(dRow("BodyType")) = False Then udtReportData.BodyType = CBool(dRow("BodyType"))
                If DBNull.Value.Equals(dRow("GarmentType")) = False Then udtReportData.GarmentType = CBool(dRow("GarmentType"))
                If DBNull.Value.Equals(dRow("Season")) = False Then udtReportData.Season = CBool(dRow("Season"))
                If DBNull.Value.Equals(dRow("StyleDescription")) = False Then udtReportData.StyleDescription = CBool(dRow("StyleDescription"))
                If DBNull.Value.Equals(dRow("PatternsList")) = False Then udtReportData.PatternsList = CBool(dRow("PatternsList"))
                If DBNull.Value.Equals(dRow("BaseSize")) = False Then udtReportData.BaseSize = CBool(dRow("BaseSize"))
                If DBNull.Value.Equals(dRow("SizeRange")) = False Then udtReportData.SizeRange = CBool(dRow("SizeRange"))
                If DBNull.Value.Equals(dRow("StyleVersion")) = False Then udtReportData.StyleVersion = CBool(dRow("StyleVersion"))
                ' The Company column feeds udtReportData.CompanyInfo; the column name and field
                ' name differ here, unlike the other flags.
                If DBNull.Value.Equals(dRow("Company")) = False Then udtReportData.CompanyInfo = CBool(dRow("Company"))

                ' This is skipped when ReportData has no rows, so the report flags then stay as
                ' they were and nothing is passed on.
                UpdateReportDataSettings()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            dtTable.Dispose()
        End Try
    End Sub

#End Region

End Module
