' Reads the stored preferences from the database behind gsStylesData into the shared udt
' structures and Calc, derives unit, path and timer values from them, and writes selected values
' back. LoadSettings is the entry point: it reads the Settings table, then calls
' GetScreenResolution, LoadConfigSettings and LoadMTFSettings in that order, so where a column
' appears in more than one table, the later reader's non-null value wins. UpdateSettings,
' UpdateMTFSettings and UpdateConfigSettings write the current global values to the row with ID 0
' of their tables, and UpdateSettings chains into UpdateMTFSettings. The remaining routines fill
' combo boxes from lookup tables or fixed lists, and copy data folders into a backup folder.
Imports System.Data.SqlServerCe
Imports System.IO
Module modSettings
    Private sMsg As String
    Private iResponse As Integer

    ''' <summary>
    ''' Loads the first row of Settings into udtGlobal and udtPrint, then applies defaults and
    ''' derived values and chains to the other loaders. Each column is copied only when it is not
    ''' DBNull, so a null column keeps whatever value the field already held. The read is not
    ''' filtered by ID, whereas UpdateSettings writes only the row with ID 0.
    ''' </summary>
    Friend Sub LoadSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow
        Dim iCount As Integer = 0

        ' These are set before the read so they hold even when Settings is empty or the read
        ' fails; LoadMTFSettings later resets WindowState to Normal again before reading its own
        ' stored value.
        udtGlobal.WindowState = FormWindowState.Normal
        udtGlobal.HelpModule = "MTF"

        Try
            sSQL = "SELECT * FROM Settings"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            ' Fill opens and closes the connection itself when it is closed, which is why
            ' ConnectionADO is never opened explicitly here.
            daUser1.Fill(rs)

            ' Exit Try jumps to the Finally block and then on to the defaults below, so an empty
            ' table still yields usable paths, units and timer settings.
            If rs.Rows.Count = 0 Then
                Exit Try
            End If

            rData = rs.Rows(0)

            ' Each CInt, CBool or CStr throws if the stored value can't be converted; the Catch
            ' then skips every later column, leaving those fields at their prior values.
            If Not IsDBNull(rData("Units")) Then
                udtGlobal.iUnits = CInt(rData("Units"))
            End If

            If Not IsDBNull(rData("SkinName")) Then
                udtGlobal.SkinName = CStr(rData("SkinName"))
            End If

            If Not IsDBNull(rData("LastUpdate")) Then
                udtGlobal.LastUpdate = CStr(rData("LastUpdate"))
            End If

            If Not IsDBNull(rData("Upgraded")) Then
                udtGlobal.Upgraded = CBool(rData("Upgraded"))
            End If

            If Not IsDBNull(rData("BodyType")) Then
                udtGlobal.BodyType = CInt(rData("BodyType"))
            End If

            If Not IsDBNull(rData("StyleType")) Then
                udtGlobal.StyleType = CInt(rData("StyleType"))
            End If

            If Not IsDBNull(rData("AutoBackup")) Then
                udtGlobal.AutoBackup = CBool(rData("AutoBackup"))
            End If

            If Not IsDBNull(rData("DefaultFolder")) Then
                udtGlobal.DefaultFolder = CStr(rData("DefaultFolder"))
            End If

            If Not IsDBNull(rData("BackUpInt")) Then
                udtGlobal.BackUpInt = CInt(rData("BackUpInt"))
            End If

            If Not IsDBNull(rData("OptionalData")) Then
                udtGlobal.OptionalDataFlag = CBool(rData("OptionalData"))
            End If

            If Not IsDBNull(rData("LastSavePath")) Then
                udtGlobal.LastSavePath = CStr(rData("LastSavePath"))
            End If

            If Not IsDBNull(rData("LastOpenPath")) Then
                udtGlobal.LastOpenPath = CStr(rData("LastOpenPath"))
            End If

            ' AllToBlack onwards go to udtPrint. The PrintMarks value read here is replaced when
            ' MTFSettings has a non-null PrintMarks, because LoadMTFSettings runs afterwards.
            If Not IsDBNull(rData("AllToBlack")) Then
                udtPrint.AllToBlack = CBool(rData("AllToBlack"))
            End If

            If Not IsDBNull(rData("PrintMarkStyle")) Then
                udtPrint.PrintMarkStyle = CShort(rData("PrintMarkStyle"))
            End If
            If Not IsDBNull(rData("PrintMarks")) Then
                udtPrint.PrintMarks = CBool(rData("PrintMarks"))
            End If

            If Not IsDBNull(rData("LineWidth")) Then
                udtPrint.LineWidth = CInt(rData("LineWidth"))
            End If

        Catch ex As Exception
            ' The current method's name is passed to GeneralError so the report identifies where
            ' the failure happened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try

        ' VB's = treats Nothing and "" as equal, so this also covers a path that was never
        ' assigned; both paths then default to the Patterns folder under gsSystemPath.
        If udtGlobal.LastOpenPath = "" Then
            udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"
        End If
        If udtGlobal.LastSavePath = "" Then
            udtGlobal.LastSavePath = gsSystemPath & "\Patterns"
        End If

        ' These image folders end in a backslash, so they act as prefixes that a file name can be
        ' appended to.
        udtImagePath.Settings = gsSystemPath & "\Help\Images\StyleSettings\"
        udtImagePath.ChartPhotos = gsSystemPath & "\Charts\Photos\"
        udtImagePath.Measurements = gsSystemPath & "\Help\Images\MeasHelp\"

        ' Only iUnits = 1 selects centimeters; any other value, including 0 when the column was
        ' null, selects inches. dUnits holds 2.54, the centimeters in an inch, or 1 for inches,
        ' and RoundUnits gives 1 decimal place for centimeters against 3 for inches.
        If udtGlobal.iUnits = 1 Then
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1    'Number of Decimal Places to Round
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
        Else    'Inches
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3    'Number of Decimal Places to Round
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
        End If

        'Load the Resolution of the PC
        Call GetScreenResolution()

        ' LoadConfigSettings runs before LoadMTFSettings, so for StylesExpand, which both read,
        ' the MTFSettings value wins when non-null, and the main-window defaults in
        ' LoadMTFSettings are applied last.
        Call LoadConfigSettings()
        Call LoadMTFSettings()

        'Auto backup 
        If udtGlobal.DefaultFolder = "" Or Not Directory.Exists(udtGlobal.DefaultFolder) Then
            ' Falls back to the BackUp folder under gsSystemPath when no folder is stored or the
            ' stored one no longer exists; if the fallback is missing too, the check below leaves
            ' the timer stopped.
            udtGlobal.DefaultFolder = gsSystemPath & "\BackUp"
        End If

        If udtGlobal.AutoBackup = True And Directory.Exists(udtGlobal.DefaultFolder) Then
            ' A non-positive interval is replaced by 20 minutes, which keeps the timer interval
            ' above zero.
            If udtGlobal.BackUpInt <= 0 Then
                udtGlobal.BackUpInt = 20
            End If
            ' BackUpInt is in minutes and Interval in milliseconds, so 20 becomes 20 * 60000 =
            ' 1,200,000 ms; the multiplication is Integer arithmetic and stays in range only up to
            ' 35791 minutes.
            frmMain.TimerSave.Interval = udtGlobal.BackUpInt * 60000
            frmMain.TimerSave.Start()
        End If

    End Sub

    ''' <summary>
    ''' Saves the last save and open paths to Settings, copies two database files into the BackUp
    ''' folder under gsSystemPath, then saves the MTFSettings values through UpdateMTFSettings. A
    ''' database failure here is reported through GeneralErrorNoDialog and does not stop the file
    ''' copies or the later save.
    ''' </summary>
    Friend Sub UpdateSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim rsADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            rsADO.Connection = ConnectionADO
            ConnectionADO.Open()
            ' Only the row with ID 0 is updated; if no such row exists the statement affects
            ' nothing and raises no error.
            sSQL = "UPDATE Settings SET LastSavePath = @LastSavePath, LastOpenPath = @LastOpenPath WHERE ID = 0"
            rsADO.CommandText = sSQL
            ' If(x, "") substitutes an empty string when the path is Nothing, so each parameter
            ' always carries a string value.
            rsADO.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            rsADO.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            rsADO.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        Finally
            ' The connection is closed before the copies below, so this method holds no open
            ' connection while the files are copied.
            ConnectionADO.Close()
        End Try


        Dim sFile1 As String = ""
        Dim sFile2 As String = ""

        ' CopyFile with True overwrites any earlier copy, and the FileExists check skips a source
        ' file that is missing.
        sFile1 = gsSystemPath & "\Databases\CameoStyles.sdf"
        sFile2 = gsSystemPath & "\BackUp\CameoStyles.sdf"
        If My.Computer.FileSystem.FileExists(sFile1) Then My.Computer.FileSystem.CopyFile(sFile1, sFile2, True)

        sFile1 = gsSystemPath & "\Databases\CameoMTF.sdf"
        sFile2 = gsSystemPath & "\BackUp\CameoMTF.sdf"
        If My.Computer.FileSystem.FileExists(sFile1) Then My.Computer.FileSystem.CopyFile(sFile1, sFile2, True)

        Call UpdateMTFSettings()
    End Sub

    ''' <summary>
    ''' Reads the first MTFSettings row into udtText, udtPrintInfo, udtPrint, udtGlobal and udtShow,
    ''' then applies defaults and builds the Point and Size values for the forms. Null columns keep
    ''' prior values; an empty table skips the read but still applies the defaults.
    ''' </summary>
    Friend Sub LoadMTFSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow
        Dim iCount As Integer = 0

        ' Reset here so a null WindowState column yields a normal window.
        udtGlobal.WindowState = FormWindowState.Normal

        Try
            sSQL = "SELECT * FROM MTFSettings"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            If rs.Rows.Count <> 0 Then
                rData = rs.Rows(0)

                If Not IsDBNull(rData("FontName")) Then
                    udtText.FontName = CStr(rData("FontName"))
                End If
                If Not IsDBNull(rData("TextHeight")) Then
                    udtText.TextHeight = CInt(rData("TextHeight"))
                End If
                If Not IsDBNull(rData("TextColor")) Then
                    ' TextColor is stored as a packed ARGB integer, the same form
                    ' UpdateMTFSettings writes with ToArgb, so saving and loading restores the
                    ' same color.
                    udtText.TextColor = Color.FromArgb(CInt(rData("TextColor")))
                End If
                If Not IsDBNull(rData("TextAngle")) Then
                    udtText.TextAngle = CInt(rData("TextAngle"))
                End If
                If Not IsDBNull(rData("TextJustify")) Then
                    udtText.Justify = CShort(rData("TextJustify"))
                End If
                If Not IsDBNull(rData("PrintData")) Then
                    udtPrintInfo.PrintData = CBool(rData("PrintData"))
                End If
                If Not IsDBNull(rData("PrintStyleNum")) Then
                    udtPrintInfo.StyleNum = CBool(rData("PrintStyleNum"))
                End If
                If Not IsDBNull(rData("PrintStyleName")) Then
                    udtPrintInfo.StyleName = CBool(rData("PrintStyleName"))
                End If
                If Not IsDBNull(rData("PrintStyleDate")) Then
                    udtPrintInfo.StyleDate = CBool(rData("PrintStyleDate"))
                End If
                If Not IsDBNull(rData("PrintClientName")) Then
                    udtPrintInfo.ClientName = CBool(rData("PrintClientName"))
                End If
                If Not IsDBNull(rData("PrintBaseSize")) Then
                    udtPrintInfo.BaseSize = CBool(rData("PrintBaseSize"))
                End If
                If Not IsDBNull(rData("PrintSeason")) Then
                    udtPrintInfo.Season = CBool(rData("PrintSeason"))
                End If
                If Not IsDBNull(rData("PrintNotes")) Then
                    udtPrintInfo.Notes = CBool(rData("PrintNotes"))
                End If
                If Not IsDBNull(rData("PrintCompanyInfo")) Then
                    udtPrintInfo.CompanyInfo = CBool(rData("PrintCompanyInfo"))
                End If
                If Not IsDBNull(rData("PrintMarks")) Then
                    udtPrint.PrintMarks = CBool(rData("PrintMarks"))
                End If
                ' WindowState is stored as an integer and assigned back directly, matching the
                ' numeric value UpdateMTFSettings writes.
                If Not IsDBNull(rData("WindowState")) Then
                    udtGlobal.WindowState = CInt(rData("WindowState"))
                End If
                If Not IsDBNull(rData("formMainX")) Then
                    udtGlobal.formMainX = CInt(rData("formMainX"))
                End If
                If Not IsDBNull(rData("formMainY")) Then
                    udtGlobal.formMainY = CInt(rData("formMainY"))
                End If
                If Not IsDBNull(rData("formMainWidth")) Then
                    udtGlobal.formMainWidth = CInt(rData("formMainWidth"))
                End If
                If Not IsDBNull(rData("formMainHeight")) Then
                    udtGlobal.formMainHeight = CInt(rData("formMainHeight"))
                End If
                If Not IsDBNull(rData("formDockerX")) Then
                    udtGlobal.formDockerX = CInt(rData("formDockerX"))
                End If
                If Not IsDBNull(rData("formDockerY")) Then
                    udtGlobal.formDockerY = CInt(rData("formDockerY"))
                End If
                If Not IsDBNull(rData("formTextX")) Then
                    udtGlobal.formTextX = CInt(rData("formTextX"))
                End If
                If Not IsDBNull(rData("formTextY")) Then
                    udtGlobal.formTextY = CInt(rData("formTextY"))
                End If
                If Not IsDBNull(rData("formTapeMeasX")) Then
                    udtGlobal.formTapeMeasX = CInt(rData("formTapeMeasX"))
                End If
                If Not IsDBNull(rData("formTapeMeasY")) Then
                    udtGlobal.formTapeMeasY = CInt(rData("formTapeMeasY"))
                End If
                If Not IsDBNull(rData("StylesExpand")) Then
                    udtShow.StylesExpand = CBool(rData("StylesExpand"))
                End If
                If Not IsDBNull(rData("ShowAllStyles")) Then
                    udtShow.ShowAllStyles = CBool(rData("ShowAllStyles"))
                End If
                If Not IsDBNull(rData("ShowTagsDone")) Then
                    udtShow.ShowTagsDone = CBool(rData("ShowTagsDone"))
                End If
                If Not IsDBNull(rData("ShowNoTagsDone")) Then
                    udtShow.ShowNoTagsDone = CBool(rData("ShowNoTagsDone"))
                End If
            End If

            ' A color whose ARGB is 0, such as Color.Empty or a stored 0, is fully transparent, so
            ' it is replaced by black.
            If udtText.TextColor.ToArgb = 0 Then udtText.TextColor = Color.Black

            ' Zero counts as unset: a stored X of 0 also becomes 100, so a window saved exactly at
            ' the left edge reopens at X 100. A missing size defaults to 1300 by 900.
            If udtGlobal.formMainX = 0 Then
                udtGlobal.formMainX = 100
            End If
            If udtGlobal.formMainY = 0 Then
                udtGlobal.formMainY = 50
            End If
            If udtGlobal.formMainWidth = 0 Then
                udtGlobal.formMainWidth = 1300
            End If
            If udtGlobal.formMainHeight = 0 Then
                udtGlobal.formMainHeight = 900
            End If

            ' The Size and Point are built after the defaults so they carry the corrected values;
            ' the docker and text positions get no defaults and can be (0, 0).
            udtGlobal.formMainSize = New System.Drawing.Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            udtGlobal.formMainPt = New System.Drawing.Point(udtGlobal.formMainX, udtGlobal.formMainY)
            udtGlobal.formDockerPt = New System.Drawing.Point(udtGlobal.formDockerX, udtGlobal.formDockerY)
            udtGlobal.formTextPt = New System.Drawing.Point(udtGlobal.formTextX, udtGlobal.formTextY)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the main form's current window state, size and position into udtGlobal, then writes
    ''' all MTFSettings values to the row with ID 0.
    ''' </summary>
    Friend Sub UpdateMTFSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim rsADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        'Update Global Settings 
        udtGlobal.WindowState = frmMain.WindowState
        ' Position goes into formMainPt rather than formMainX/Y, and the UPDATE below reads
        ' formMainPt, so the saved X and Y come from the live form.
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y

        Try
            rsADO.Connection = ConnectionADO
            ConnectionADO.Open()
            ' The font name is the only parameter; the other values are concatenated into the
            ' text. Booleans concatenate as True or False inside quotes, and TextHeight and
            ' TextAngle are formatted with the invariant culture. The docker and text positions
            ' come from formDockerPt and formTextPt, as built in LoadMTFSettings.
            sSQL = "UPDATE MTFSettings SET FontName = @FontName, TextHeight = " & udtText.TextHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", TextAngle = " & udtText.TextAngle.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", TextJustify = " & udtText.Justify & ", TextColor = " & udtText.TextColor.ToArgb & ", StylesExpand = '" & udtShow.StylesExpand & "', PrintData = '" & udtPrintInfo.PrintData & "', PrintStyleNum = '" & udtPrintInfo.StyleNum & "', PrintStyleName = '" & udtPrintInfo.StyleName & "', PrintStyleDate = '" & udtPrintInfo.StyleDate & "', PrintBaseSize = '" & udtPrintInfo.BaseSize & "', PrintClientName = '" & udtPrintInfo.ClientName & "', PrintSeason = '" & udtPrintInfo.Season & "', PrintNotes = '" & udtPrintInfo.Notes & "', PrintCompanyInfo = '" & udtPrintInfo.CompanyInfo & "', PrintMarks = '" & udtPrint.PrintMarks & "', ShowTagsDone = '" & udtShow.ShowTagsDone & "', ShowNoTagsDone = '" & udtShow.ShowNoTagsDone & "', ShowAllStyles = '" & udtShow.ShowAllStyles & "', WindowState = " & udtGlobal.WindowState & ", formMainX = " & udtGlobal.formMainPt.X & ", formMainY = " & udtGlobal.formMainPt.Y & ", formMainWidth = " & udtGlobal.formMainWidth & ", formMainHeight = " & udtGlobal.formMainHeight & ", formDockerX = " & udtGlobal.formDockerPt.X & ", formDockerY = " & udtGlobal.formDockerPt.Y & ", formTextX = " & udtGlobal.formTextPt.X & ", formTextY = " & udtGlobal.formTextPt.Y & " WHERE ID = 0"
            rsADO.CommandText = sSQL
            rsADO.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            rsADO.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' On failure the method name is reported and nothing is retried, so the stored row
            ' keeps its earlier values.
            Call GeneralError(sProcName, ex)
        Finally
            ConnectionADO.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the first Config row into udtShow, udtGlobal, Calc, udtReminders and udtOptionalChart.
    ''' Null columns keep prior values, and an empty table changes nothing except the Size and Point
    ''' rebuilt below.
    ''' </summary>
    Friend Sub LoadConfigSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow = Nothing
        Dim iCount As Integer = 0

        Try
            sSQL = "SELECT * FROM Config"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            If rs.Rows.Count <> 0 Then
                rData = rs.Rows(0)

                If Not IsDBNull(rData("ShowAllCharts")) Then
                    udtShow.ShowAllCharts = CBool(rData("ShowAllCharts"))
                End If
                If Not IsDBNull(rData("MeasLabelDefaults")) Then
                    udtGlobal.MeasLabelDefaults = CBool(rData("MeasLabelDefaults"))
                End If
                If Not IsDBNull(rData("formHelpX")) Then
                    udtGlobal.formHelpX = CInt(rData("formHelpX"))
                End If
                If Not IsDBNull(rData("formHelpY")) Then
                    udtGlobal.formHelpY = CInt(rData("formHelpY"))
                End If
                If Not IsDBNull(rData("formHelpWidth")) Then
                    udtGlobal.formHelpWidth = CInt(rData("formHelpWidth"))
                End If
                If Not IsDBNull(rData("formHelpHeight")) Then
                    udtGlobal.formHelpHeight = CInt(rData("formHelpHeight"))
                End If
                If Not IsDBNull(rData("LaunchInstance")) Then
                    udtGlobal.LaunchInstance = CBool(rData("LaunchInstance"))
                End If
                If Not IsDBNull(rData("CalcBraBustCir")) Then
                    Calc.BraBustCir = CBool(rData("CalcBraBustCir"))
                End If
                If Not IsDBNull(rData("CalcBraBustPt")) Then
                    Calc.BraBustPt = CBool(rData("CalcBraBustPt"))
                End If
                If Not IsDBNull(rData("CalcBustMound")) Then
                    Calc.BustMound = CBool(rData("CalcBustMound"))
                End If
                If Not IsDBNull(rData("CalcBustCurve")) Then
                    Calc.BustCurve = CBool(rData("CalcBustCurve"))
                End If
                If Not IsDBNull(rData("CalcBustRadius")) Then
                    Calc.BustRadius = CBool(rData("CalcBustRadius"))
                End If
                If Not IsDBNull(rData("RemindUpdate")) Then
                    udtReminders.CheckUpdate = CBool(rData("RemindUpdate"))
                End If
                If Not IsDBNull(rData("RemindTakeMeas")) Then
                    udtReminders.TakeMeas = CBool(rData("RemindTakeMeas"))
                End If
                If Not IsDBNull(rData("RemindPrintNoSeams")) Then
                    udtReminders.PrintNoSeams = CBool(rData("RemindPrintNoSeams"))
                End If
                If Not IsDBNull(rData("RemindPrintMarks")) Then
                    udtReminders.PrintMarks = CBool(rData("RemindPrintMarks"))
                End If
                If Not IsDBNull(rData("RemindPrintPDF")) Then
                    udtReminders.PrintPDF = CBool(rData("RemindPrintPDF"))
                End If
                If Not IsDBNull(rData("DMeasText1")) Then
                    udtOptionalChart.DMeasText1 = CStr(rData("DMeasText1"))
                End If
                If Not IsDBNull(rData("DMeasText2")) Then
                    udtOptionalChart.DMeasText2 = CStr(rData("DMeasText2"))
                End If
                If Not IsDBNull(rData("DMeasText3")) Then
                    udtOptionalChart.DMeasText3 = CStr(rData("DMeasText3"))
                End If
                If Not IsDBNull(rData("DMeasText4")) Then
                    udtOptionalChart.DMeasText4 = CStr(rData("DMeasText4"))
                End If
                If Not IsDBNull(rData("DMeasText5")) Then
                    udtOptionalChart.DMeasText5 = CStr(rData("DMeasText5"))
                End If
                If Not IsDBNull(rData("DMeasText6")) Then
                    udtOptionalChart.DMeasText6 = CStr(rData("DMeasText6"))
                End If
                If Not IsDBNull(rData("DMeasText7")) Then
                    udtOptionalChart.DMeasText7 = CStr(rData("DMeasText7"))
                End If
                If Not IsDBNull(rData("DMeasText8")) Then
                    udtOptionalChart.DMeasText8 = CStr(rData("DMeasText8"))
                End If
                If Not IsDBNull(rData("DMeasText9")) Then
                    udtOptionalChart.DMeasText9 = CStr(rData("DMeasText9"))
                End If
                If Not IsDBNull(rData("DMeasText10")) Then
                    udtOptionalChart.DMeasText10 = CStr(rData("DMeasText10"))
                End If
                ' StylesExpand is also read by LoadMTFSettings; when LoadSettings drives both,
                ' that later read overrides this one unless its column is null.
                If Not IsDBNull(rData("StylesExpand")) Then
                    udtShow.StylesExpand = CBool(rData("StylesExpand"))
                End If
            End If

            ' Built from whatever the formMain fields hold at this moment; within LoadSettings,
            ' LoadMTFSettings rebuilds them afterwards with its defaults applied.
            udtGlobal.formMainSize = New System.Drawing.Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            udtGlobal.formMainPt = New System.Drawing.Point(udtGlobal.formMainX, udtGlobal.formMainY)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
            ConnectionADO.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Writes the chart display flag, calculation switches, reminders, label defaults and the ten
    ''' DMeasText captions to the Config row with ID 0. The help-window position, LaunchInstance,
    ''' RemindUpdate and StylesExpand are read by LoadConfigSettings but are not part of this
    ''' UPDATE.
    ''' </summary>
    Friend Sub UpdateConfigSettings()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim rsADO As New SqlCeCommand
        Dim sSQL As String = Nothing

        'Update Global Settings 
        udtGlobal.WindowState = frmMain.WindowState

        Try
            rsADO.Connection = ConnectionADO
            ConnectionADO.Open()
            ' The trailing & 0 appends the digit, so the filter reads WHERE ID = 0. Flags are
            ' concatenated as quoted True or False text, while the free-text captions go through
            ' parameters.
            sSQL = "UPDATE Config SET ShowAllCharts = '" & udtShow.ShowAllCharts & "', CalcBraBustCir = '" & Calc.BraBustCir & "', CalcBraBustPt = '" & Calc.BraBustPt & "', CalcBustMound = '" & Calc.BustMound & "', CalcBustCurve = '" & Calc.BustCurve & "', CalcBustRadius = '" & Calc.BustRadius & "', RemindPrintNoSeams = '" & udtReminders.PrintNoSeams & "', RemindPrintMarks = '" & udtReminders.PrintMarks & "', RemindPrintPDF = '" & udtReminders.PrintPDF & "', RemindTakeMeas = '" & udtReminders.TakeMeas & "', MeasLabelDefaults = '" & udtGlobal.MeasLabelDefaults & "', DMeasText1 = @DMeasText1, DMeasText2 = @DMeasText2, DMeasText3 = @DMeasText3, DMeasText4 = @DMeasText4, DMeasText5 = @DMeasText5, DMeasText6 = @DMeasText6, DMeasText7 = @DMeasText7, DMeasText8 = @DMeasText8, DMeasText9 = @DMeasText9, DMeasText10 = @DMeasText10 WHERE ID = " & 0
            rsADO.CommandText = sSQL
            ' Each caption that is Nothing is stored as an empty string.
            rsADO.Parameters.AddWithValue("@DMeasText1", If(udtOptionalChart.DMeasText1, ""))
            rsADO.Parameters.AddWithValue("@DMeasText2", If(udtOptionalChart.DMeasText2, ""))
            rsADO.Parameters.AddWithValue("@DMeasText3", If(udtOptionalChart.DMeasText3, ""))
            rsADO.Parameters.AddWithValue("@DMeasText4", If(udtOptionalChart.DMeasText4, ""))
            rsADO.Parameters.AddWithValue("@DMeasText5", If(udtOptionalChart.DMeasText5, ""))
            rsADO.Parameters.AddWithValue("@DMeasText6", If(udtOptionalChart.DMeasText6, ""))
            rsADO.Parameters.AddWithValue("@DMeasText7", If(udtOptionalChart.DMeasText7, ""))
            rsADO.Parameters.AddWithValue("@DMeasText8", If(udtOptionalChart.DMeasText8, ""))
            rsADO.Parameters.AddWithValue("@DMeasText9", If(udtOptionalChart.DMeasText9, ""))
            rsADO.Parameters.AddWithValue("@DMeasText10", If(udtOptionalChart.DMeasText10, ""))
            rsADO.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            ConnectionADO.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Fills udtCompany from the CompanyInfo row with ID 0; if that row is missing nothing changes,
    ''' and null columns keep earlier values.
    ''' </summary>
    Friend Sub LoadCompanyInfo()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow

        Try
            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            If rs.Rows.Count <> 0 Then
                rData = rs.Rows(0)

                If Not IsDBNull(rData("Company")) Then
                    udtCompany.Name = CStr(rData("Company"))
                End If
                If Not IsDBNull(rData("Address1")) Then
                    udtCompany.Address1 = CStr(rData("Address1"))
                End If
                If Not IsDBNull(rData("Address2")) Then
                    udtCompany.Address2 = CStr(rData("Address2"))
                End If
                If Not IsDBNull(rData("City")) Then
                    udtCompany.City = CStr(rData("City"))
                End If
                If Not IsDBNull(rData("State")) Then
                    udtCompany.State = CStr(rData("State"))
                End If
                If Not IsDBNull(rData("ZipCode")) Then
                    udtCompany.ZipCode = CStr(rData("ZipCode"))
                End If
                If Not IsDBNull(rData("Country")) Then
                    udtCompany.Country = CStr(rData("Country"))
                End If
                If Not IsDBNull(rData("Website")) Then
                    udtCompany.Website = CStr(rData("Website"))
                End If
                If Not IsDBNull(rData("Phone")) Then
                    udtCompany.Phone = CStr(rData("Phone"))
                End If
                If Not IsDBNull(rData("Fax")) Then
                    udtCompany.Fax = CStr(rData("Fax"))
                End If
                If Not IsDBNull(rData("Contact")) Then
                    udtCompany.Contact = CStr(rData("Contact"))
                End If
                If Not IsDBNull(rData("Email")) Then
                    udtCompany.Email = CStr(rData("Email"))
                End If
                If Not IsDBNull(rData("Logo")) Then
                    udtCompany.Logo = CStr(rData("Logo"))
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
            ConnectionADO.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Refills cboShowGarment with "All" followed by each GarmentType name for the current body
    ''' type, in the order the query returns them.
    ''' </summary>
    Friend Sub LoadShowGarmentTypeCombo()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow
        Dim iCount As Integer = 0

        Try
            ' Filters on udtGlobal.BodyType, which LoadSettings reads from Settings, so the list
            ' reflects the stored body type only after LoadSettings has run.
            sSQL = "SELECT * FROM GarmentType WHERE BodyType = " & udtGlobal.BodyType
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            ' Clearing first means repeated calls replace the list instead of appending to it, and
            ' adding "All" first keeps it at index 0.
            cboShowGarment.Properties.Items.Clear()
            cboShowGarment.Properties.Items.Add("All")
            For Each rData In rs.Rows
                ' iCount advances in step with the loop, so Rows(iCount) is the same row the For
                ' Each already supplied.
                rData = rs.Rows(iCount)
                ' CStr throws on a null GarmentType, so the Catch ends the fill and the list keeps
                ' only the names added so far.
                cboShowGarment.Properties.Items.Add(CStr(rData.Item("GarmentType")))
                iCount = iCount + 1
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Refills cboSeasons with every Season name in query order and adds no "All" entry.
    ''' </summary>
    Friend Sub LoadSeasonCombo()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow
        Dim iCount As Integer = 0

        Try
            sSQL = "SELECT * FROM Seasons"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            cboSeasons.Properties.Items.Clear()
            For Each rData In rs.Rows
                rData = rs.Rows(iCount)
                cboSeasons.Properties.Items.Add(CStr(rData.Item("Season")))
                iCount = iCount + 1
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same query as LoadSeasonCombo, but targets cboShowSeason and puts "All" at index 0
    ''' before the season names.
    ''' </summary>
    Friend Sub LoadShowSeasonCombo()
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow
        Dim iCount As Integer = 0

        Try
            sSQL = "SELECT * FROM Seasons"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            cboShowSeason.Properties.Items.Clear()
            cboShowSeason.Properties.Items.Add("All")
            For Each rData In rs.Rows
                rData = rs.Rows(iCount)
                cboShowSeason.Properties.Items.Add(CStr(rData.Item("Season")))
                iCount = iCount + 1
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Appends a fixed list to cboShowGarment without clearing it, so the caller must clear the
    ''' items or a second call duplicates them. "All" comes first, and the twelve entries match
    ''' LoadChildrenGarmentCombo one for one.
    ''' </summary>
    Friend Sub LoadWomenGarmentCombo()

        cboShowGarment.Properties.Items.Add("All")
        cboShowGarment.Properties.Items.Add("Blouse")
        cboShowGarment.Properties.Items.Add("Shirt")
        cboShowGarment.Properties.Items.Add("Dress")
        cboShowGarment.Properties.Items.Add("Sheath")
        cboShowGarment.Properties.Items.Add("Jacket")
        cboShowGarment.Properties.Items.Add("Jumpsuit")
        cboShowGarment.Properties.Items.Add("Coverall")
        cboShowGarment.Properties.Items.Add("Skirt")
        cboShowGarment.Properties.Items.Add("Pants")
        cboShowGarment.Properties.Items.Add("Bodysuit")
        cboShowGarment.Properties.Items.Add("Leotard")

    End Sub
    ''' <summary>
    ''' Follows the same pattern with eight entries, leaving out Blouse, Dress, Sheath and Skirt; it
    ''' also appends without clearing.
    ''' </summary>
    Friend Sub LoadMenGarmentCombo()

        cboShowGarment.Properties.Items.Add("All")
        cboShowGarment.Properties.Items.Add("Shirt")
        cboShowGarment.Properties.Items.Add("Jacket")
        cboShowGarment.Properties.Items.Add("Jumpsuit")
        cboShowGarment.Properties.Items.Add("Coverall")
        cboShowGarment.Properties.Items.Add("Pants")
        cboShowGarment.Properties.Items.Add("Bodysuit")
        cboShowGarment.Properties.Items.Add("Leotard")

    End Sub
    ''' <summary>
    ''' Adds the same twelve entries as LoadWomenGarmentCombo and also appends without clearing.
    ''' </summary>
    Friend Sub LoadChildrenGarmentCombo()

        cboShowGarment.Properties.Items.Add("All")
        cboShowGarment.Properties.Items.Add("Blouse")
        cboShowGarment.Properties.Items.Add("Shirt")
        cboShowGarment.Properties.Items.Add("Dress")
        cboShowGarment.Properties.Items.Add("Sheath")
        cboShowGarment.Properties.Items.Add("Jacket")
        cboShowGarment.Properties.Items.Add("Jumpsuit")
        cboShowGarment.Properties.Items.Add("Coverall")
        cboShowGarment.Properties.Items.Add("Skirt")
        cboShowGarment.Properties.Items.Add("Pants")
        cboShowGarment.Properties.Items.Add("Bodysuit")
        cboShowGarment.Properties.Items.Add("Leotard")

    End Sub

    ''' <summary>
    ''' Records the primary screen's full pixel bounds, including any area the taskbar takes; other
    ''' monitors are ignored.
    ''' </summary>
    Friend Sub GetScreenResolution()
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub
    ''' <summary>
    ''' Copies the Databases, Patterns and Styles folders under gsSystemPath into matching
    ''' subfolders of udtGlobal.DefaultFolder through CopyFilesAndFolders, showing the wait cursor
    ''' while it works. Errors are reported through GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub AutoBackupFiles()
        Dim sSource As String = ""
        Dim sDestination As String = ""

        Try
            ' Falls back to a fixed absolute folder rather than one under gsSystemPath; if that
            ' folder is missing too, the check below skips the whole backup and leaves the cursor
            ' unchanged.
            If udtGlobal.DefaultFolder = "" Or Not Directory.Exists(udtGlobal.DefaultFolder) Then
                udtGlobal.DefaultFolder = "C:\Cameo 6.0\BackUp"
            End If

            Dim sFolderPath As String = ""
            Dim sFolder As String = udtGlobal.DefaultFolder
            If Directory.Exists(sFolder) Then
                frmMain.Cursor = Cursors.WaitCursor
                'Create a New Directory for the Database in the Backup Directory
                sFolderPath = gsSystemPath & "\Databases\"
                ' DirectoryInfo.Name drops the trailing backslash, so "...\Databases\" yields
                ' "Databases" and the destination is DefaultFolder\Databases. CreateDirectory
                ' returns the existing folder if it is already there.
                Dim diDestination As DirectoryInfo = Directory.CreateDirectory(sFolder & "\" & (New DirectoryInfo(sFolderPath).Name))     'Info to Backup
                ' The destination folder was already created above, so a missing source leaves an
                ' empty folder in the backup.
                If Directory.Exists(sFolderPath) Then
                    CopyFilesAndFolders(New DirectoryInfo(sFolderPath), diDestination)                ' Call the Copy Sub Routine
                End If

                'Create a New Directory for the Pattern Folder in the Backup Directory
                sFolderPath = gsSystemPath & "\Patterns\"
                diDestination = Directory.CreateDirectory(sFolder & "\" & (New DirectoryInfo(sFolderPath).Name))     'Info to Backup
                If Directory.Exists(sFolderPath) Then
                    CopyFilesAndFolders(New DirectoryInfo(sFolderPath), diDestination)                ' Call the Copy Sub Routine
                End If

                'Create a New Directory for the Style Folder & Images Folder in the Backup Directory
                sFolderPath = gsSystemPath & "\Styles\"
                diDestination = Directory.CreateDirectory(sFolder & "\" & (New DirectoryInfo(sFolderPath).Name))     'Info to Backup
                If Directory.Exists(sFolderPath) Then
                    CopyFilesAndFolders(New DirectoryInfo(sFolderPath), diDestination)                ' Call the Copy Sub Routine
                End If

                ' The cursor is restored here on success and in the Catch on failure, so an
                ' exception partway through does not leave the wait cursor showing.
                frmMain.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

End Module
