' Writes company details, lookup values and settings into the SQL Server Compact database named by
' the gsStylesData connection string. Each method builds its own connection and command, runs one
' statement, reports any exception through GeneralError or GeneralErrorNoDialog, and closes the
' connection in Finally, so no connection is shared between calls. The Check functions report
' whether a matching row exists. The Save routines insert without looking first, so a caller pairs
' them with the matching Check. The Update routines overwrite the row with ID 0 in their table
' from global structures such as udtCompany, udtText and objCameo, so that row must already exist
' for an update to change anything.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modSaveSettiings

    Friend Function CheckForCompanyRecord() As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dtReader As New DataTable

        ' Preset to False so that a query that throws also returns False, the same result as
        ' finding no row.
        CheckForCompanyRecord = False
        Try

            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            ' The adapter opens and closes the connection itself during Fill, which is why cn is
            ' never opened explicitly in this function.
            Dim adp As New SqlCeDataAdapter(sSQL, cn)
            With dtReader
                adp.Fill(dtReader)
                ' Any number of matching rows counts as found, and only an empty result returns
                ' False.
                If dtReader.Rows.Count = 0 Then
                    CheckForCompanyRecord = False
                    Exit Function
                Else
                    CheckForCompanyRecord = True
                    Exit Function
                End If
            End With

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            ' Finally runs even after Exit Function, so the table is disposed on every path out of
            ' the Try block.
            dtReader.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Creates the company row and then fills it. The insert has to come first because the update
    ''' that follows only touches an existing row with ID 0.
    ''' </summary>
    Friend Sub SaveCompanyInfo()

        Dim cnZeroRecord As New SqlCeConnection(gsStylesData)
        Dim cmdZeroRecord As New SqlCeCommand
        Dim strZeroRecordSQL As String = Nothing

        Try
            ' THIS SAVES THE DEFAULT 0 RECORD TO CREATE THE COMPANY DATABASE FILE
            cmdZeroRecord.Connection = cnZeroRecord
            cnZeroRecord.Open()

            ' Only ID is supplied here; every other column is written by the UpdateCompanyInfo
            ' call below.
            strZeroRecordSQL = "INSERT INTO CompanyInfo(ID) VALUES (0)"
            cmdZeroRecord.CommandText = strZeroRecordSQL
            cmdZeroRecord.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cnZeroRecord.Close()
        End Try

        ' Sits after the Try block, so the update is still attempted when the insert raised an
        ' error and was reported.
        UpdateCompanyInfo()

    End Sub

    Friend Sub UpdateCompanyInfo()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        With udtCompany
            Try
                cmd.Connection = cn
                cn.Open()

                ' Every value goes through a parameter, so text such as an apostrophe in an
                ' address needs no escaping in the SQL.
                strSQL = "UPDATE CompanyInfo " &
                         "SET Company = @Company, " &
                         "Address1 = @Address1, " &
                         "Address2 = @Address2, " &
                         "City = @City, " &
                         "State = @State, " &
                         "ZipCode = @ZipCode, " &
                         "Country = @Country, " &
                         "Website = @Website, " &
                         "Phone = @Phone, " &
                         "Fax = @Fax, " &
                         "Contact = @Contact, " &
                         "Email = @Email, " &
                         "Logo = @Logo " &
                         "WHERE ID = 0"
                cmd.CommandText = strSQL
                ' If(x, "") stores an empty string when a field is Nothing. The Company column is
                ' filled from udtCompany.Name.
                cmd.Parameters.AddWithValue("@Company", If(.Name, ""))
                cmd.Parameters.AddWithValue("@Address1", If(.Address1, ""))
                cmd.Parameters.AddWithValue("@Address2", If(.Address2, ""))
                cmd.Parameters.AddWithValue("@City", If(.City, ""))
                cmd.Parameters.AddWithValue("@State", If(.State, ""))
                cmd.Parameters.AddWithValue("@ZipCode", If(.ZipCode, ""))
                cmd.Parameters.AddWithValue("@Country", If(.Country, ""))
                cmd.Parameters.AddWithValue("@Website", If(.Website, ""))
                cmd.Parameters.AddWithValue("@Phone", If(.Phone, ""))
                cmd.Parameters.AddWithValue("@Fax", If(.Fax, ""))
                cmd.Parameters.AddWithValue("@Contact", If(.Contact, ""))
                cmd.Parameters.AddWithValue("@Email", If(.Email, ""))
                cmd.Parameters.AddWithValue("@Logo", If(.Logo, ""))
                ' When no row with ID 0 exists, this updates zero rows without raising an error.
                ' CheckForCompanyRecord is the way to detect that state.
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                Dim msg As String = MethodBase.GetCurrentMethod().Name
                GeneralError(msg, ex)
            Finally
                cn.Close()
            End Try
        End With

    End Sub

    ''' <summary>
    ''' A garment type counts as present only when both the name and the body type match. The same
    ''' name under another body type returns False.
    ''' </summary>
    Friend Function CheckForGarmentTypeRecord(ByVal sGarmentType As String, ByVal iBodyType As Integer) As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dtReader As New DataTable

        CheckForGarmentTypeRecord = False
        Try

            ' The body type is concatenated as a number while the name is bound. For example,
            ' ("Shirt", 2) runs WHERE GarmentType = @GarmentType AND BodyType = 2 with
            ' @GarmentType set to Shirt.
            sSQL = "SELECT * FROM GarmentType WHERE GarmentType = @GarmentType AND BodyType = " & CStr(iBodyType)
            Dim adp As New SqlCeDataAdapter(sSQL, cn)
            ' A Nothing name is looked up as an empty string, the same value
            ' SaveGarmentTypesRecords would store for it.
            adp.SelectCommand.Parameters.AddWithValue("@GarmentType", If(sGarmentType, ""))
            With dtReader
                adp.Fill(dtReader)
                If dtReader.Rows.Count = 0 Then
                    CheckForGarmentTypeRecord = False
                    Exit Function
                Else
                    CheckForGarmentTypeRecord = True
                    Exit Function
                End If
            End With

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            dtReader.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Does not check for an existing row first; CheckForGarmentTypeRecord performs that lookup on
    ''' the same pair of values.
    ''' </summary>
    Friend Sub SaveGarmentTypesRecords(ByVal sGarmentType As String, ByVal iBodyType As Integer)

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' Every row added here is flagged Custom with the text literal 'True'. With iBodyType
            ' 3 the values clause becomes (@GarmentType, 3, 'True').
            strSQL = "INSERT INTO GarmentType(GarmentType, BodyType, Custom) VALUES (@GarmentType, " & iBodyType & ", 'True')"
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("@GarmentType", If(sGarmentType, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Function CheckForSeasonRecord(ByVal sSeason As String) As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dtReader As New DataTable

        CheckForSeasonRecord = False
        Try

            ' Exact match on the season text, bound as a parameter. A Nothing argument is searched
            ' as an empty string.
            sSQL = "SELECT * FROM Seasons WHERE Season = @Season"
            Dim adp As New SqlCeDataAdapter(sSQL, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Season", If(sSeason, ""))
            With dtReader
                adp.Fill(dtReader)
                If dtReader.Rows.Count = 0 Then
                    CheckForSeasonRecord = False
                    Exit Function
                Else
                    CheckForSeasonRecord = True
                    Exit Function
                End If
            End With

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            dtReader.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts unconditionally; CheckForSeasonRecord is the lookup that reports whether the season
    ''' is already stored.
    ''' </summary>
    Friend Sub SaveSeasonsRecords(ByVal sSeason As String)

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            strSQL = "INSERT INTO Seasons(Season) VALUES (@Season)"
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("@Season", If(sSeason, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Sub UpdateConfigSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' The two label flags are converted with CStr and written as quoted text, not
            ' parameters. CStr(0) makes the filter WHERE ID = 0.
            strSQL = "UPDATE Config SET LabelDefaults = '" & CStr(udtGlobal.LabelDefaults) & "', MeasLabelDefaults = '" & CStr(udtGlobal.MeasLabelDefaults) & "', " &
                     "DMeasText1 = @DMeasText1, DMeasText2 = @DMeasText2, " &
                     "DMeasText3 = @DMeasText3, DMeasText4 = @DMeasText4, " &
                     "DMeasText5 = @DMeasText5, DMeasText6 = @DMeasText6, " &
                     "DMeasText7 = @DMeasText7, DMeasText8 = @DMeasText8, " &
                     "DMeasText9 = @DMeasText9, DMeasText10 = @DMeasText10 " &
                     "WHERE ID = " & CStr(0)
            cmd.CommandText = strSQL
            ' The ten measurement captions come from udtOptionalChart, not udtGlobal, and Nothing
            ' becomes an empty string.
            cmd.Parameters.AddWithValue("@DMeasText1", If(udtOptionalChart.DMeasText1, ""))
            cmd.Parameters.AddWithValue("@DMeasText2", If(udtOptionalChart.DMeasText2, ""))
            cmd.Parameters.AddWithValue("@DMeasText3", If(udtOptionalChart.DMeasText3, ""))
            cmd.Parameters.AddWithValue("@DMeasText4", If(udtOptionalChart.DMeasText4, ""))
            cmd.Parameters.AddWithValue("@DMeasText5", If(udtOptionalChart.DMeasText5, ""))
            cmd.Parameters.AddWithValue("@DMeasText6", If(udtOptionalChart.DMeasText6, ""))
            cmd.Parameters.AddWithValue("@DMeasText7", If(udtOptionalChart.DMeasText7, ""))
            cmd.Parameters.AddWithValue("@DMeasText8", If(udtOptionalChart.DMeasText8, ""))
            cmd.Parameters.AddWithValue("@DMeasText9", If(udtOptionalChart.DMeasText9, ""))
            cmd.Parameters.AddWithValue("@DMeasText10", If(udtOptionalChart.DMeasText10, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Sub UpdateMTFSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' TextHeight and TextAngle use InvariantCulture so the decimal separator is always a
            ' period. A height of 2.5 is written as 2.5 rather than 2,5, whose comma would be read
            ' as a column separator in the SET list.
            strSQL = "UPDATE MTFSettings SET FontName = @FontName, TextHeight = " & udtText.TextHeight.ToString(Globalization.CultureInfo.InvariantCulture) &
                     ", TextAngle = " & udtText.TextAngle.ToString(Globalization.CultureInfo.InvariantCulture) &
                     ", TextJustify = " & CStr(udtText.Justify) & ", TextColor = " & CStr(udtText.TextColor.ToArgb) &
                     ", PrintData = '" & CStr(udtPrintInfo.PrintData) & "', PrintStyleNum = '" & CStr(udtPrintInfo.StyleNum) &
                     "', PrintStyleName = '" & CStr(udtPrintInfo.StyleName) & "', PrintStyleDate = '" & CStr(udtPrintInfo.StyleDate) &
                     "', PrintBaseSize = '" & CStr(udtPrintInfo.BaseSize) & "', PrintClientName = '" & CStr(udtPrintInfo.ClientName) &
                     "', PrintSeason = '" & CStr(udtPrintInfo.Season) & "', PrintNotes = '" & CStr(udtPrintInfo.Notes) & "', PrintCompanyInfo = '" & CStr(udtPrintInfo.CompanyInfo) &
                     "', PrintMarks = '" & CStr(udtPrint.PrintMarks) & "'" &
                     "WHERE ID = 0"
            cmd.CommandText = strSQL
            ' FontName is the only value bound as a parameter in this statement.
            cmd.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the single ID 0 row of PDSSettings from objCameo's per-element width, style and
    ''' colour values, udtText's text settings, udtGlobal.SeamAll and Obj's line settings.
    ''' </summary>
    Friend Sub UpdatePDSSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            With udtGlobal
                ' Each element contributes a width and a style through CStr and a colour through
                ' ToArgb. The NE, DH and SY elements contribute only width and colour.
                strSQL = "UPDATE PDSSettings SET FontName = @FontName, CEWidth = " & CStr(objCameo.CEWidth) & ", " &
                         "CEStyle = " & CStr(objCameo.CEStyle) & ", CEColor = " & CStr(objCameo.CEColor.ToArgb) & ", SEWidth = " & CStr(objCameo.SEWidth) & ", " &
                         "SEStyle = " & CStr(objCameo.SEStyle) & ", SEColor = " & CStr(objCameo.SEColor.ToArgb) & ", COWidth = " & CStr(objCameo.COWidth) & ", " &
                         "COStyle = " & CStr(objCameo.COStyle) & ", COColor = " & CStr(objCameo.COColor.ToArgb) & ", IEWidth = " & CStr(objCameo.IEWidth) & ", " &
                         "IEStyle = " & CStr(objCameo.IEStyle) & ", IEColor = " & CStr(objCameo.IEColor.ToArgb) & ", DEStyle = " & CStr(objCameo.DEStyle) & ", " &
                         "DEWidth = " & CStr(objCameo.DEWidth) & ", DEColor = " & CStr(objCameo.DEColor.ToArgb) & ", GEStyle = " & CStr(objCameo.GEStyle) & ", " &
                         "GEWidth = " & CStr(objCameo.GEWidth) & ", GEColor = " & CStr(objCameo.GEColor.ToArgb) & ", GRStyle = " & CStr(objCameo.GRStyle) & ", " &
                         "GRWidth = " & CStr(objCameo.GRWidth) & ", GRColor = " & CStr(objCameo.GRColor.ToArgb) & ", STStyle = " & CStr(objCameo.STStyle) & ", " &
                         "STWidth = " & CStr(objCameo.STWidth) & ", STColor = " & CStr(objCameo.STColor.ToArgb) & ", PLStyle = " & CStr(objCameo.PLStyle) & ", " &
                         "PLWidth = " & CStr(objCameo.PLWidth) & ", PLColor = " & CStr(objCameo.PLColor.ToArgb) & ", FEStyle = " & CStr(objCameo.FEStyle) & ", " &
                         "FEWidth = " & CStr(objCameo.FEWidth) & ", FEColor = " & CStr(objCameo.FEColor.ToArgb) & ", NEWidth = " & CStr(objCameo.NEWidth) & ", " &
                         "NEColor = " & CStr(objCameo.NEColor.ToArgb) & ", DHWidth = " & CStr(objCameo.DHWidth) & ", DHColor = " & CStr(objCameo.DHColor.ToArgb) & ", " &
                         "SYWidth = " & CStr(objCameo.SYWidth) & ", SYColor = " & CStr(objCameo.SYColor.ToArgb) & ", TextHeight = " & udtText.TextHeight.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                         "TextColor = " & CStr(udtText.TextColor.ToArgb) & ", TextAngle = " & udtText.TextAngle.ToString(Globalization.CultureInfo.InvariantCulture) & ", Justify = " & CStr(udtText.Justify) & ", SeamAll = " & udtGlobal.SeamAll.ToString(Globalization.CultureInfo.InvariantCulture) & ", " &
                         "LineStyle = " & CStr(Obj.Style) & ", LineColor = " & CStr(Obj.Color.ToArgb) & ", LineWidth = " & CStr(Obj.Width) & ", LineType = " & CStr(Obj.Type) &
                         " WHERE ID = " & CStr(0)
            End With
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            ' Unlike the other routines here, failures are passed to GeneralErrorNoDialog instead
            ' of GeneralError.
            GeneralErrorNoDialog(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies udtReportData into the ID 0 row of ReportData. Every column is bound as a text
    ''' parameter.
    ''' </summary>
    Friend Sub UpdateReportDataSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            With udtReportData
                strSQL = "UPDATE ReportData SET StyleNum = @StyleNum, StyleName = @StyleName, " &
                         "DateCreated = @DateCreated, BodyType = @BodyType, GarmentType = @GarmentType, Season = @Season, " &
                         "StyleDescription = @StyleDescription, PatternsList = @PatternsList, BaseSize = @BaseSize, " &
                         "SizeRange = @SizeRange, StyleVersion = @StyleVersion, Company = @Company " &
                         "WHERE ID = " & CStr(0)
                ' CStr turns each field into text before the empty-string fallback, so numeric or
                ' date fields are stored in their string form.
                cmd.Parameters.AddWithValue("@StyleNum", If(CStr(.StyleNum), ""))
                cmd.Parameters.AddWithValue("@StyleName", If(CStr(.StyleName), ""))
                cmd.Parameters.AddWithValue("@DateCreated", If(CStr(.DateCreated), ""))
                cmd.Parameters.AddWithValue("@BodyType", If(CStr(.BodyType), ""))
                cmd.Parameters.AddWithValue("@GarmentType", If(CStr(.GarmentType), ""))
                cmd.Parameters.AddWithValue("@Season", If(CStr(.Season), ""))
                cmd.Parameters.AddWithValue("@StyleDescription", If(CStr(.StyleDescription), ""))
                cmd.Parameters.AddWithValue("@PatternsList", If(CStr(.PatternsList), ""))
                cmd.Parameters.AddWithValue("@BaseSize", If(CStr(.BaseSize), ""))
                cmd.Parameters.AddWithValue("@SizeRange", If(CStr(.SizeRange), ""))
                cmd.Parameters.AddWithValue("@StyleVersion", If(CStr(.StyleVersion), ""))
                ' The Company column is filled from udtReportData.CompanyInfo.
                cmd.Parameters.AddWithValue("@Company", If(CStr(.CompanyInfo), ""))
            End With
            ' The parameters can be added before CommandText is set because they are only bound to
            ' their placeholders when ExecuteNonQuery runs.
            cmd.CommandText = strSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            cn.Close()
        End Try

    End Sub

End Module
