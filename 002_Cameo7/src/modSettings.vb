Imports System.IO
Imports System.Data.SqlServerCe
Module modSettings

#Region "Load Settings"

    ''' <summary>
    ''' Fills the global settings at startup, and the order of its steps matters. The Normal window
    ''' state set first is replaced by LoadConfigSettings when the Config row has a value, the unit
    ''' block reads iUnits loaded from Settings, and the backup check at the end needs AutoBackup,
    ''' DefaultFolder and BackUpInt from the Settings row. A failed read is reported, and the rest
    ''' of the method still runs with whatever values the globals already hold.
    ''' </summary>
    Friend Sub LoadSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        'SET DEFAULT FORM STATES
        udtGlobal.WindowState = FormWindowState.Normal
        ' LoadReportDataSettings assigns this same HelpModule value again later in the startup
        ' sequence, so both places must change together.
        udtGlobal.HelpModule = "SysMgr"

        Try
            'Load from Settings table
            sSQL = "SELECT * FROM Settings"
            ' Fill opens the closed connection for the read and closes it again afterwards, which
            ' is why no Open call appears here; every load and check routine in this module relies
            ' on the same behaviour.
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            ' Only the first row is read, so Settings is treated as a single-row table. With no
            ' rows, every udtGlobal and udtPrint value keeps what it held before, such as the
            ' defaults set above.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' Load Profile Settings
                If Not DBNull.Value.Equals(dr("Name")) Then
                    ' Each column is assigned through an implicit conversion from Object. A value
                    ' that does not convert to the field's type throws, and the Catch then skips
                    ' every column after it in this block.
                    udtGlobal.Name = dr("Name")
                End If
                If Not DBNull.Value.Equals(dr("Email")) Then
                    udtGlobal.Email = dr("Email")
                End If
                If Not DBNull.Value.Equals(dr("Telephone")) Then
                    udtGlobal.Telephone = dr("Telephone")
                End If

                ' load administrator login and encrypted password
                If Not DBNull.Value.Equals(dr("AdminName")) Then
                    udtGlobal.AdminName = dr("AdminName")
                End If
                If Not DBNull.Value.Equals(dr("AdminPassword")) Then
                    ' The password column is copied exactly as stored; nothing in this method
                    ' decodes it, and UpdateGlobalSettings writes the same field back through a
                    ' parameter.
                    udtGlobal.AdminPassword = dr("AdminPassword")
                End If

                ' load session code
                If Not DBNull.Value.Equals(dr("SessionCode")) Then
                    udtGlobal.SessionCode = dr("SessionCode")
                End If

                'Load Program color setting
                If Not DBNull.Value.Equals(dr("SkinName")) Then
                    ' SkinName holds the internal skin name; SetSkinNameForDisplay and
                    ' GetSkinNameFromDisplay translate between it and the label shown on the
                    ' settings form.
                    udtGlobal.SkinName = dr("SkinName")
                End If

                ' load AutoBackup setting
                If Not DBNull.Value.Equals(dr("AutoBackup")) Then
                    udtGlobal.AutoBackup = dr("AutoBackup")
                End If

                ' load Default folder for AutoBackup setting
                If Not DBNull.Value.Equals(dr("DefaultFolder")) Then
                    udtGlobal.DefaultFolder = dr("DefaultFolder")
                End If

                ' load BackUpInt setting
                If Not DBNull.Value.Equals(dr("BackUpInt")) Then
                    ' BackUpInt is a count of minutes; the timer setup at the end of this method
                    ' multiplies it by 60000 to get milliseconds.
                    udtGlobal.BackUpInt = dr("BackUpInt")
                End If

                ' load TouchMode setting
                If Not DBNull.Value.Equals(dr("TouchMode")) Then
                    udtGlobal.TouchMode = dr("TouchMode")
                End If

                ' load HomeNavExpand setting
                If Not DBNull.Value.Equals(dr("ExpandNav")) Then
                    udtGlobal.HomeNavExpand = dr("ExpandNav")
                End If

                ' load OptionalDataFlag setting
                If Not DBNull.Value.Equals(dr("OptionalData")) Then
                    udtGlobal.OptionalDataFlag = dr("OptionalData")
                End If

                ' load Units setting
                If Not DBNull.Value.Equals(dr("Units")) Then
                    ' iUnits decides the unit constants set after the Try: 1 selects centimetres,
                    ' and any other value, including one never loaded, selects inches.
                    udtGlobal.iUnits = dr("Units")
                End If

                ' is this an upgraded version of Cameo
                If Not DBNull.Value.Equals(dr("Upgraded")) Then
                    udtGlobal.Upgraded = dr("Upgraded")
                End If

                ' get last save path
                If Not DBNull.Value.Equals(dr("LastSavePath")) Then
                    udtGlobal.LastSavePath = dr("LastSavePath")
                End If

                ' get last open path
                If Not DBNull.Value.Equals(dr("LastOpenPath")) Then
                    udtGlobal.LastOpenPath = dr("LastOpenPath")
                End If

                ' get body type
                If Not DBNull.Value.Equals(dr("BodyType")) Then
                    udtGlobal.BodyType = dr("BodyType")
                End If

                ' load AllToBlack setting
                If Not DBNull.Value.Equals(dr("AllToBlack")) Then
                    ' The last four columns go into udtPrint rather than udtGlobal;
                    ' UpdateGlobalSettings writes them back to the same Settings row.
                    udtPrint.AllToBlack = dr("AllToBlack")
                End If

                ' load PrintMarkStyle setting
                If Not DBNull.Value.Equals(dr("PrintMarkStyle")) Then
                    udtPrint.PrintMarkStyle = dr("PrintMarkStyle")
                End If

                ' load PrintMarks setting
                If Not DBNull.Value.Equals(dr("PrintMarks")) Then
                    udtPrint.PrintMarks = dr("PrintMarks")
                End If

                ' load LineWidth setting
                If Not DBNull.Value.Equals(dr("LineWidth")) Then
                    udtPrint.LineWidth = dr("LineWidth")
                End If

            End If

        Catch ex As Exception
            ' The method name is taken by reflection so the error report names this routine.
            ' Execution then carries on after the Try, so the paths, arrays and unit values below
            ' are still set when the read fails.
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

        ' The help-image and chart-photo folders are built from gsSystemPath with a trailing
        ' backslash, so a caller can append a bare file name directly.
        udtImagePath.Measurements = gsSystemPath & "\Help\Images\MeasHelp\"
        udtImagePath.Settings = gsSystemPath & "\Help\Images\StyleSettings\"
        udtImagePath.ChartPhotos = gsSystemPath & "\Charts\Photos\"

        ' VB array bounds are upper limits, so (10) gives eleven empty slots, indices 0 to 10. The
        ' three colour arrays are sized alike so one index can address all three.
        udtColor.Color = New Color(10) {}

        udtColor.ColorCode = New String(10) {}
        udtColor.ColorName = New String(10) {}

        ' Centimetre mode stores 2.54, the number of centimetres in an inch, as dUnits with
        ' RoundUnits 1 and the cm labels; every other iUnits value stores a dUnits of 1 with
        ' RoundUnits 3 and the inch labels.
        If udtGlobal.iUnits = 1 Then
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1

            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"

        Else
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3

            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"

        End If

        'Sub call fuction for each settings tab
        LoadConfigSettings() 'Will populate form settings for calculations and Show settings

        'Screen Resolution
        GetScreenResolution()

        ' load company name if it exists
        LoadCompanyInfo()

        ' load data for Report Data
        LoadReportDataSettings()

        ' if the default folder does not exist then set it for the BackUp folder
        If udtGlobal.DefaultFolder = "" Or udtGlobal.DefaultFolder = "C:\" Or udtGlobal.DefaultFolder = "c:\" Or Directory.Exists(udtGlobal.DefaultFolder) = False Then
            ' The folder falls back to a BackUp folder under gsSystemPath when it is empty, the
            ' bare C drive root in either letter case, or no longer exists. The fallback is not
            ' created here, so when it is missing the Directory.Exists test below fails and the
            ' timer is not started.
            udtGlobal.DefaultFolder = gsSystemPath & "\" & "BackUp"
        End If

        If udtGlobal.AutoBackup = True And Directory.Exists(udtGlobal.DefaultFolder) Then
            ' BackUpInt minutes become the interval in milliseconds, e.g. 15 minutes gives 15 *
            ' 60000 = 900000. This method only starts the timer; it does not stop it when
            ' AutoBackup is off.
            frmMain.TimerSave.Interval = udtGlobal.BackUpInt * 60000
            frmMain.TimerSave.Start()
        End If

    End Sub

    ''' <summary>
    ''' Reads the first row of Config into the display, window, calculation, reminder, label and
    ''' style-list settings spread across udtShow, udtGlobal, Calc, udtReminders and
    ''' udtOptionalChart. LoadSettings calls it after the Settings row is read, so a stored
    ''' WindowState here replaces the Normal default set there.
    ''' </summary>
    Friend Sub LoadConfigSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow = Nothing
        Dim i As Integer = 0

        Try
            'Load config table
            sSQL = "SELECT * FROM Config"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            ' As with Settings, only the first row is read, and an empty table leaves every target
            ' field unchanged.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' get settings for applying recent chart display
                If Not DBNull.Value.Equals(dr("ShowAllCharts")) Then
                    udtShow.ShowAllCharts = dr("ShowAllCharts")
                End If

                If Not DBNull.Value.Equals(dr("ShowSloper")) Then
                    udtGlobal.ShowSloper = dr("ShowSloper")
                End If

                If Not DBNull.Value.Equals(dr("LabelDefaults")) Then
                    udtGlobal.LabelDefaults = dr("LabelDefaults")
                End If

                If Not DBNull.Value.Equals(dr("MeasLabelDefaults")) Then
                    udtGlobal.MeasLabelDefaults = dr("MeasLabelDefaults")
                End If

                ' get form sizes
                If Not DBNull.Value.Equals(dr("WindowState")) Then
                    ' WindowState is stored as a number and converted to the form-state
                    ' enumeration on assignment; UpdateConfigSettings writes it back as that
                    ' number.
                    udtGlobal.WindowState = dr("WindowState")
                End If

                'load formMainX
                If Not DBNull.Value.Equals(dr("formMainX")) Then
                    ' The main and help form position and size are kept as separate numbers here
                    ' and combined into Point and Size values after the If.
                    udtGlobal.formMainX = dr("formMainX")
                End If

                'load formMainY
                If Not DBNull.Value.Equals(dr("formMainY")) Then
                    udtGlobal.formMainY = dr("formMainY")
                End If

                'laod formMainWidth
                If Not DBNull.Value.Equals(dr("formMainWidth")) Then
                    udtGlobal.formMainWidth = dr("formMainWidth")
                End If

                'load formMainHeight
                If Not DBNull.Value.Equals(dr("formMainHeight")) Then
                    udtGlobal.formMainHeight = dr("formMainHeight")
                End If

                'load formHelpX
                If Not DBNull.Value.Equals(dr("formHelpX")) Then
                    udtGlobal.formHelpX = dr("formHelpX")
                End If

                'lod formHelpY
                If Not DBNull.Value.Equals(dr("formHelpY")) Then
                    udtGlobal.formHelpY = dr("formHelpY")
                End If

                'load formHelpWidth
                If Not DBNull.Value.Equals(dr("formHelpWidth")) Then
                    udtGlobal.formHelpWidth = dr("formHelpWidth")
                End If

                'load formHelpHeight
                If Not DBNull.Value.Equals(dr("formHelpHeight")) Then
                    udtGlobal.formHelpHeight = dr("formHelpHeight")
                End If

                ' load LaunchInstance setting
                If Not DBNull.Value.Equals(dr("LaunchInstance")) Then
                    udtGlobal.LaunchInstance = dr("LaunchInstance")
                End If

                ' load open page expand settings
                If Not DBNull.Value.Equals(dr("OpenExpand")) Then
                    udtGlobal.OpenExpand = dr("OpenExpand")
                End If

                ' load save page expand settings
                If Not DBNull.Value.Equals(dr("SaveExpand")) Then
                    udtGlobal.SaveExpand = dr("SaveExpand")
                End If

                ' Calculation settings
                If Not DBNull.Value.Equals(dr("CalcBraBustCir")) Then
                    ' The five bust calculation values are kept on Calc, not udtGlobal;
                    ' UpdateConfigSettings writes them back as quoted text built into its SQL.
                    Calc.BraBustCir = dr("CalcBraBustCir")
                End If

                If Not DBNull.Value.Equals(dr("CalcBraBustPt")) Then
                    Calc.BraBustPt = dr("CalcBraBustPt")
                End If

                If Not DBNull.Value.Equals(dr("CalcBustMound")) Then
                    Calc.BustMound = dr("CalcBustMound")
                End If

                If Not DBNull.Value.Equals(dr("CalcBustCurve")) Then
                    Calc.BustCurve = dr("CalcBustCurve")
                End If

                If Not DBNull.Value.Equals(dr("CalcBustRadius")) Then
                    Calc.BustRadius = dr("CalcBustRadius")
                End If

                'Reminder settings
                If Not DBNull.Value.Equals(dr("RemindUpdate")) Then
                    ' The RemindUpdate column is held in the field CheckUpdate, so a rename has to
                    ' change both this line and the matching assignment in the UPDATE of
                    ' UpdateConfigSettings.
                    udtReminders.CheckUpdate = dr("RemindUpdate")
                End If

                If Not DBNull.Value.Equals(dr("RemindBackUp")) Then
                    udtReminders.BackUp = dr("RemindBackUp")
                End If

                If Not DBNull.Value.Equals(dr("RemindTakeMeas")) Then
                    udtReminders.TakeMeas = dr("RemindTakeMeas")
                End If

                If Not DBNull.Value.Equals(dr("RemindPrintNoSeams")) Then
                    udtReminders.PrintNoSeams = dr("RemindPrintNoSeams")
                End If

                If Not DBNull.Value.Equals(dr("RemindPrintMarks")) Then
                    udtReminders.PrintMarks = dr("RemindPrintMarks")
                End If

                If Not DBNull.Value.Equals(dr("RemindPrintPDF")) Then
                    udtReminders.PrintPDF = dr("RemindPrintPDF")
                End If

                ' labeling columns
                If Not DBNull.Value.Equals(dr("DMeasText1")) Then
                    ' The ten DMeasText columns hold label text, and UpdateConfigSettings sends
                    ' them back through the @DMeasText parameters rather than as inline SQL text.
                    udtOptionalChart.DMeasText1 = dr("DMeasText1")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText2")) Then
                    udtOptionalChart.DMeasText2 = dr("DMeasText2")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText3")) Then
                    udtOptionalChart.DMeasText3 = dr("DMeasText3")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText4")) Then
                    udtOptionalChart.DMeasText4 = dr("DMeasText4")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText5")) Then
                    udtOptionalChart.DMeasText5 = dr("DMeasText5")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText6")) Then
                    udtOptionalChart.DMeasText6 = dr("DMeasText6")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText7")) Then
                    udtOptionalChart.DMeasText7 = dr("DMeasText7")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText8")) Then
                    udtOptionalChart.DMeasText8 = dr("DMeasText8")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText9")) Then
                    udtOptionalChart.DMeasText9 = dr("DMeasText9")
                End If

                If Not DBNull.Value.Equals(dr("DMeasText10")) Then
                    udtOptionalChart.DMeasText10 = dr("DMeasText10")
                End If

                'load Styles Related Settings
                If Not DBNull.Value.Equals(dr("StylesExpand")) Then
                    ' The style-list flags are the last values read from Config;
                    ' UpdateConfigSettings writes each of them back as a quoted flag.
                    udtShow.StylesExpand = dr("StylesExpand")
                End If
                If Not DBNull.Value.Equals(dr("ShowNoPatternSheets")) Then
                    udtShow.ShowNoPatternSheets = dr("ShowNoPatternSheets")
                End If
                If Not DBNull.Value.Equals(dr("ShowPatternSheets")) Then
                    udtShow.ShowPatternSheets = dr("ShowPatternSheets")
                End If
                If Not DBNull.Value.Equals(dr("ShowNoSpecSheets")) Then
                    udtShow.ShowNoSpecSheets = dr("ShowNoSpecSheets")
                End If
                If Not DBNull.Value.Equals(dr("ShowSpecSheets")) Then
                    udtShow.ShowSpecSheets = dr("ShowSpecSheets")
                End If

            End If

            ' These run after the If, so even with an empty Config table the Point and Size values
            ' are rebuilt from whatever the X, Y, width and height fields held. Only the main form
            ' gets a Size; the help form's width and height stay as separate numbers.
            udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)
            udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()
            cn.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Writes the in-memory display, window, calculation, reminder and label settings back to the
    ''' Config row with ID 0. It first copies frmMain's current state, width, height and location
    ''' into udtGlobal, so the geometry saved is the form's live geometry at the time of the call
    ''' rather than the values loaded at startup. UpdateGlobalSettings calls it after saving the
    ''' Settings row.
    ''' </summary>
    Friend Sub UpdateConfigSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        udtGlobal.WindowState = frmMain.WindowState
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height
        ' Only formMainPt is updated for the location; formMainX and formMainY are not refreshed
        ' here, and the UPDATE below reads the point's X and Y instead.
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y


        Try
            cmd.Connection = cn
            ' A command, unlike an adapter's Fill, needs the connection opened explicitly; the
            ' Finally closes it whether or not the update succeeds.
            cn.Open()

            ' Flags and numbers are concatenated into the SQL text. Flags are quoted, so a True
            ' flag is written as 'True', while numbers and WindowState are left unquoted, and
            ' concatenating the enumeration yields its numeric value, e.g. 2 for a maximized form.
            ' Free text goes through the @ parameters added below. The WHERE clause limits the
            ' change to the row with ID 0; if that row is missing, the command changes nothing and
            ' raises no error.
            sSQL = "UPDATE Config SET " & _
            "ShowAllCharts = '" & udtShow.ShowAllCharts & "', " & _
            "RemindUpdate = '" & udtReminders.CheckUpdate & "', " & _
            "RemindBackUp = '" & udtReminders.BackUp & "', " & _
            "RemindPrintNoSeams = '" & udtReminders.PrintNoSeams & "', " & _
            "RemindPrintMarks = '" & udtReminders.PrintMarks & "', " & _
            "RemindPrintPDF = '" & udtReminders.PrintPDF & "', " & _
            "RemindTakeMeas = '" & udtReminders.TakeMeas & "', " & _
            "LabelDefaults = '" & udtGlobal.LabelDefaults & "', " & _
            "ShowSloper = '" & udtGlobal.ShowSloper & "', " & _
            "LaunchInstance = '" & udtGlobal.LaunchInstance & "', " & _
            "SaveExpand = '" & udtGlobal.SaveExpand & "', " & _
            "OpenExpand = '" & udtGlobal.OpenExpand & "', " & _
            "CalcBraBustCir = '" & Calc.BraBustCir & "', " & _
            "CalcBraBustPt = '" & Calc.BraBustPt & "', " & _
            "CalcBustMound = '" & Calc.BustMound & "', " & _
            "CalcBustCurve = '" & Calc.BustCurve & "', " & _
            "CalcBustRadius = '" & Calc.BustRadius & "', " & _
            "ChartName = @ChartName, " & _
            "MeasLabelDefaults = '" & udtGlobal.MeasLabelDefaults & "', " & _
            "DMeasText1 = @DMeasText1, " & _
            "DMeasText2 = @DMeasText2, " & _
            "DMeasText3 = @DMeasText3, " & _
            "DMeasText4 = @DMeasText4, " & _
            "DMeasText5 = @DMeasText5, " & _
            "DMeasText6 = @DMeasText6, " & _
            "DMeasText7 = @DMeasText7, " & _
            "DMeasText8 = @DMeasText8, " & _
            "DMeasText9 = @DMeasText9, " & _
            "DMeasText10 = @DMeasText10, " & _
            "ShowView = " & udtShow.ShowView & ", " & _
            "ShowNoPatternSheets = '" & udtShow.ShowNoPatternSheets & "', " & _
            "ShowPatternSheets = '" & udtShow.ShowPatternSheets & "', " & _
            "ShowNoSpecSheets = '" & udtShow.ShowNoSpecSheets & "', " & _
            "ShowSpecSheets = '" & udtShow.ShowSpecSheets & "', " & _
            "WindowState = " & udtGlobal.WindowState & ", " & _
            "formMainX = " & udtGlobal.formMainPt.X & ", " & _
            "formMainY = " & udtGlobal.formMainPt.Y & ", " & _
            "formMainWidth = " & udtGlobal.formMainWidth & ", " & _
            "formMainHeight = " & udtGlobal.formMainHeight & ", " & _
            "formHelpX = " & udtGlobal.formHelpPt.X & ", " & _
            "formHelpY = " & udtGlobal.formHelpPt.Y & ", " & _
            "formHelpWidth = " & udtGlobal.formHelpWidth & ", " & _
            "formHelpHeight = " & udtGlobal.formHelpHeight & _
            " WHERE ID = " & 0

            cmd.CommandText = sSQL
            ' If(value, "") turns a Nothing string into empty text, so a field never assigned is
            ' still written with a value. ChartName and ShowView are written here, though
            ' LoadConfigSettings does not read them back.
            cmd.Parameters.AddWithValue("@ChartName", If(udtGlobal.ChartName, ""))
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
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Saves the Settings row, then calls UpdateConfigSettings even when this save failed, and
    ''' finally runs AutoBackupFiles when gbRetailMode is True. UpdateConfigSettings takes
    ''' WindowState again from frmMain, so the value copied from frmWelcome below is replaced before
    ''' the Config row is written; the Settings UPDATE itself has no WindowState column.
    ''' </summary>
    Friend Sub UpdateGlobalSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        ' Save global Settings 
        ' global settings include settings from the Home>Configuration>Preferences tab
        ' but will be set later in the config table

        ' set form window state
        udtGlobal.WindowState = frmWelcome.WindowState

        ' set the last open and save paths if they have not been set
        If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\" & "Patterns"
        ' Empty paths are replaced with the Patterns folder under gsSystemPath before saving, so
        ' the next load starts from a usable folder; the in-memory values change too, not only the
        ' stored ones.
        If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\" & "Patterns"

        Try
            cmd.Connection = cn
            cn.Open()

            ' Text values, including the admin login, paths and skin name, go through parameters,
            ' while units, body type, print settings, backup interval and the flags are built into
            ' the SQL, with flags quoted as 'True' or 'False'. LastUpdate is written from
            ' udtGlobal, but LoadSettings does not read it. Only the row with ID 0 is changed.
            sSQL = _
            "UPDATE Settings SET " & _
            "Name = @Name, " & _
            "Email = @Email, " & _
            "Telephone = @Telephone, " & _
            "LastUpdate = @LastUpdate, " & _
            "SessionCode = @SessionCode, " & _
            "AdminName = @AdminName, " & _
            "AdminPassword = @AdminPassword, " & _
            "LastSavePath = @LastSavePath, " & _
            "LastOpenPath = @LastOpenPath, " & _
            "SkinName = @SkinName, " & _
            "Units = " & udtGlobal.iUnits & ", " & _
            "BodyType = " & udtGlobal.BodyType & ", " & _
            "AllToBlack = '" & udtPrint.AllToBlack & "', " & _
            "LineWidth = " & udtPrint.LineWidth & ", " & _
            "PrintMarks = '" & udtPrint.PrintMarks & "', " & _
            "PrintMarkStyle = " & udtPrint.PrintMarkStyle & ", " & _
            "AutoBackUp = '" & udtGlobal.AutoBackup & "', " & _
            "DefaultFolder = @DefaultFolder, " & _
            "BackUpInt = " & udtGlobal.BackUpInt & ", " & _
            "TouchMode = '" & udtGlobal.TouchMode & "', " & _
            "OptionalData = '" & udtGlobal.OptionalDataFlag & "', " & _
            "ExpandNav = '" & udtGlobal.HomeNavExpand & "'" & _
            " WHERE ID = " & 0
            cmd.CommandText = sSQL
            ' Each If(value, "") replaces a Nothing string with empty text, so every parameter
            ' carries a value.
            cmd.Parameters.AddWithValue("@Name", If(udtGlobal.Name, ""))
            cmd.Parameters.AddWithValue("@Email", If(udtGlobal.Email, ""))
            cmd.Parameters.AddWithValue("@Telephone", If(udtGlobal.Telephone, ""))
            cmd.Parameters.AddWithValue("@LastUpdate", If(udtGlobal.LastUpdate, ""))
            cmd.Parameters.AddWithValue("@SessionCode", If(udtGlobal.SessionCode, ""))
            cmd.Parameters.AddWithValue("@AdminName", If(udtGlobal.AdminName, ""))
            cmd.Parameters.AddWithValue("@AdminPassword", If(udtGlobal.AdminPassword, ""))
            cmd.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            cmd.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            cmd.Parameters.AddWithValue("@SkinName", If(udtGlobal.SkinName, ""))
            cmd.Parameters.AddWithValue("@DefaultFolder", If(udtGlobal.DefaultFolder, ""))

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        'also update the config settings
        UpdateConfigSettings()

        ' autobackup files if enabled
        If gbRetailMode = True Then AutoBackupFiles()

    End Sub

    ''' <summary>
    ''' Reports whether the CompanyInfo row with ID 0 exists. It returns True only when the query
    ''' finds that row; an empty result and any exception both leave the result False, so a failed
    ''' lookup reads the same as a missing record.
    ''' </summary>
    Friend Function CheckForCompanyRecord() As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        CheckForCompanyRecord = False

        Try
            'look in db and see if company record exists
            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                CheckForCompanyRecord = False
                Exit Function
            End If

            CheckForCompanyRecord = True

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Copies the non-null columns of the CompanyInfo row with ID 0 into udtCompany; with no such
    ''' row, every udtCompany field keeps its earlier value. The Company column lands in
    ''' udtCompany.Name, the one field whose name differs from its column.
    ''' </summary>
    Friend Sub LoadCompanyInfo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        Try
            'look in db and see if company record exists
            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            ' if record exists load the company name
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                If Not DBNull.Value.Equals(dr("Company")) Then udtCompany.Name = dr("Company")
                If Not DBNull.Value.Equals(dr("Address1")) Then udtCompany.Address1 = dr("Address1")
                If Not DBNull.Value.Equals(dr("Address2")) Then udtCompany.Address2 = dr("Address2")
                If Not DBNull.Value.Equals(dr("City")) Then udtCompany.City = dr("City")
                If Not DBNull.Value.Equals(dr("State")) Then udtCompany.State = dr("State")
                If Not DBNull.Value.Equals(dr("ZipCode")) Then udtCompany.ZipCode = dr("ZipCode")
                If Not DBNull.Value.Equals(dr("Country")) Then udtCompany.Country = dr("Country")
                If Not DBNull.Value.Equals(dr("Website")) Then udtCompany.Website = dr("Website")
                If Not DBNull.Value.Equals(dr("Phone")) Then udtCompany.Phone = dr("Phone")
                If Not DBNull.Value.Equals(dr("Fax")) Then udtCompany.Fax = dr("Fax")
                If Not DBNull.Value.Equals(dr("Contact")) Then udtCompany.Contact = dr("Contact")
                If Not DBNull.Value.Equals(dr("Email")) Then udtCompany.Email = dr("Email")
                ' Logo is assigned from the column as stored; UpdateCompanyInfo sends it back as a
                ' parameter, with Nothing replaced by empty text.
                If Not DBNull.Value.Equals(dr("Logo")) Then udtCompany.Logo = dr("Logo")
            End If


        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()
            cn.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Creates the CompanyInfo row with ID 0 holding only its key, then calls UpdateCompanyInfo to
    ''' fill the other columns. The order is required because UpdateCompanyInfo only updates, and it
    ''' changes nothing when the row is absent. If the insert fails, the error is reported and the
    ''' update still runs against whatever row exists.
    ''' </summary>
    Friend Sub SaveCompanyInfo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "INSERT INTO CompanyInfo(ID) VALUES (0)"
            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        ' update the entry
        UpdateCompanyInfo()

    End Sub


    ''' <summary>
    ''' Writes every udtCompany field to the CompanyInfo row with ID 0 through named parameters, so
    ''' text containing quotes is stored as entered. Name is written to the Company column, the
    ''' reverse of LoadCompanyInfo.
    ''' </summary>
    Friend Sub UpdateCompanyInfo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "UPDATE CompanyInfo SET " & _
                "Company = @Company, " & _
                "Address1 = @Address1, " & _
                "Address2 = @Address2, " & _
                "City = @City, " & _
                "State = @State, " & _
                "ZipCode = @ZipCode, " & _
                "Country = @Country, " & _
                "Website = @Website, " & _
                "Phone = @Phone, " & _
                "Fax = @Fax, " & _
                "Contact = @Contact, " & _
                "Email = @Email, " & _
                "Logo = @Logo " & _
                "WHERE ID = " & 0
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@Company", If(udtCompany.Name, ""))
            cmd.Parameters.AddWithValue("@Address1", If(udtCompany.Address1, ""))
            cmd.Parameters.AddWithValue("@Address2", If(udtCompany.Address2, ""))
            cmd.Parameters.AddWithValue("@City", If(udtCompany.City, ""))
            cmd.Parameters.AddWithValue("@State", If(udtCompany.State, ""))
            cmd.Parameters.AddWithValue("@ZipCode", If(udtCompany.ZipCode, ""))
            cmd.Parameters.AddWithValue("@Country", If(udtCompany.Country, ""))
            cmd.Parameters.AddWithValue("@Website", If(udtCompany.Website, ""))
            cmd.Parameters.AddWithValue("@Phone", If(udtCompany.Phone, ""))
            cmd.Parameters.AddWithValue("@Fax", If(udtCompany.Fax, ""))
            cmd.Parameters.AddWithValue("@Contact", If(udtCompany.Contact, ""))
            cmd.Parameters.AddWithValue("@Email", If(udtCompany.Email, ""))
            cmd.Parameters.AddWithValue("@Logo", If(udtCompany.Logo, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Looks for a GarmentType row whose name equals gsSettingText within the current
    ''' udtGlobal.BodyType, so the same name under another body type does not count. The result is
    ''' not set before the Try, so when the query throws, the function returns the Boolean default
    ''' False.
    ''' </summary>
    Friend Function CheckForGarmentTypeRecord() As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            'look in db and see if garment type record exists
            sSQL = "SELECT * FROM GarmentType WHERE GarmentType = @GarmentType AND BodyType = " & udtGlobal.BodyType
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@GarmentType", If(gsSettingText, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                CheckForGarmentTypeRecord = False
                Exit Function
            End If

            CheckForGarmentTypeRecord = True

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds frmSettings.lstGarmentType from the GarmentType table, listing only rows whose
    ''' BodyType equals udtGlobal.BodyType. Rows appear in the order the table returns them; no
    ''' sorting is applied here.
    ''' </summary>
    Friend Sub LoadGarmentTypeListBox()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            'Load from GarmentType table
            sSQL = "SELECT * FROM GarmentType"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            'clear listo
            frmSettings.lstGarmentType.Items.Clear()

            ' i counts the rows already visited, so dt.Rows(i) is the same row the For Each
            ' produced; both advance by one on each pass.
            For Each dr In dt.Rows
                dr = dt.Rows(i)
                'filter on bodytype - default first 
                If CBool(dr("Custom")) Then
                    If CInt(dr("BodyType")) = udtGlobal.BodyType Then
                        frmSettings.lstGarmentType.Items.Add(CStr(dr("GarmentType")), 0)
                    End If
                Else
                    If CInt(dr("BodyType")) = udtGlobal.BodyType Then
                        frmSettings.lstGarmentType.Items.Add(CStr(dr("GarmentType")), 1)
                    End If
                End If
                i = i + 1
            Next

        Catch ex As Exception

            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Inserts gsSettingText as a garment type for the current body type, then reloads the list so
    ''' the new entry appears. It does not look for an existing entry itself;
    ''' CheckForGarmentTypeRecord performs that lookup.
    ''' </summary>
    Friend Sub AddGarmentTypeRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' The body type is concatenated as a number and Custom is written as 'True', so each
            ' row added here is listed through the Custom branch of LoadGarmentTypeListBox.
            sSQL = "INSERT INTO GarmentType(GarmentType, BodyType, Custom) VALUES (@GarmentType, " & udtGlobal.BodyType & ", 'True')"
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@GarmentType", If(gsSettingText, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        ' reload the list
        LoadGarmentTypeListBox()

    End Sub

    ''' <summary>
    ''' Returns True when a Seasons row matches gsSettingText. Unlike the garment-type check, there
    ''' is no body-type filter, and an exception leaves the default False.
    ''' </summary>
    Friend Function CheckForSeasonRecord() As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            'look in db and see if season record exists
            sSQL = "SELECT * FROM Seasons WHERE Season = @Season"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@Season", If(gsSettingText, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                CheckForSeasonRecord = False
                Exit Function
            End If

            CheckForSeasonRecord = True

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Inserts gsSettingText as a new season and refreshes lstSeasons. The refresh runs even if the
    ''' insert failed, so the list is rebuilt from the table either way.
    ''' </summary>
    Friend Sub AddSeasonRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "INSERT INTO Seasons(Season) VALUES (@Season)"
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@Season", If(gsSettingText, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        ' re list list box
        LoadSeasonListBox()

    End Sub

    ''' <summary>
    ''' Clears lstSeasons and adds each Season value in table order. A null Season makes CStr throw,
    ''' and the Catch then leaves the list holding only the earlier rows.
    ''' </summary>
    Friend Sub LoadSeasonListBox()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            'Load from Seasons table
            sSQL = "SELECT * FROM Seasons"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            'clear listo
            frmSettings.lstSeasons.Items.Clear()

            For Each dr In dt.Rows
                dr = dt.Rows(i)
                frmSettings.lstSeasons.Items.Add(CStr(dr("Season")))
                i = i + 1
            Next

        Catch ex As Exception

            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every Seasons row whose name matches gsSettingText, so duplicates go together, then
    ''' rebuilds the list. Matching no rows is not an error.
    ''' </summary>
    Friend Sub DeleteSeasonRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "DELETE FROM Seasons WHERE Season = @Season"
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@Season", If(gsSettingText, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        LoadSeasonListBox()

    End Sub

    ''' <summary>
    ''' Deletes the rows matching gsSettingText for the current body type only, custom or not, then
    ''' rebuilds the list. Entries with the same name under other body types stay.
    ''' </summary>
    Friend Sub DeleteGarmentTypeRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "DELETE FROM GarmentType WHERE GarmentType = @GarmentType AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@GarmentType", If(gsSettingText, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

        LoadGarmentTypeListBox()

    End Sub

    ''' <summary>
    ''' Most labels map either to themselves or to a different internal name, e.g. Gray to Foggy and
    ''' Halloween to Pumpkin. A label not listed, including an empty one, falls to Case Else and
    ''' gets the same name as the first case, so an unknown label ends up as the default skin.
    ''' </summary>
    Friend Function GetSkinNameFromDisplay(ByVal sSkinName As String) As String
        ' used to return the name of the skin from the display name in the Preferences Tab on the Settings form
        ' If the instnace changes the skin names here, they should also be changed in the Preferences Tab on the Settings form
        Select Case sSkinName
            Case "BrivoMex Classic"
                GetSkinNameFromDisplay = "MySkin_Silver"
            Case "Black"
                GetSkinNameFromDisplay = "Black"
            Case "Blue"
                GetSkinNameFromDisplay = "Blue"
            Case "Christmas"
                GetSkinNameFromDisplay = "Xmas 2008 Blue"
            Case "Gray"
                GetSkinNameFromDisplay = "Foggy"
            Case "Halloween"
                GetSkinNameFromDisplay = "Pumpkin"
            Case "Mac Skin"
                GetSkinNameFromDisplay = "McSkin"
            Case "Springtime"
                GetSkinNameFromDisplay = "Springtime"
            Case "Summertime"
                GetSkinNameFromDisplay = "Summer 2008"
            Case "Valentine"
                GetSkinNameFromDisplay = "Valentine"
            Case "Win 7 Classic"
                GetSkinNameFromDisplay = "Seven Classic"
            Case "Metropolis"
                GetSkinNameFromDisplay = "Metropolis"
            Case "Stitches"
                GetSkinNameFromDisplay = "Whiteprint"
            Case "Silver"
                GetSkinNameFromDisplay = "Office 2010 Silver"
            Case "Pink"
                GetSkinNameFromDisplay = "Office 2007 Pink"
            Case Else
                GetSkinNameFromDisplay = "MySkin_Silver"
        End Select
    End Function

    ''' <summary>
    ''' Each of the fifteen internal names returns the label that GetSkinNameFromDisplay maps back
    ''' to it, so Foggy gives Gray and Gray gives Foggy again. An unrecognised or empty name shows
    ''' the default label, matching the Case Else of the other function.
    ''' </summary>
    Friend Function SetSkinNameForDisplay(ByVal sSkinName As String) As String
        ' Set name of the skiun for display. This is the opposite of the 
        ' GetSkinNameFromDisplay
        Select Case sSkinName
            Case "MySkin_Silver"
                SetSkinNameForDisplay = "BrivoMex Classic"
            Case "Black"
                SetSkinNameForDisplay = "Black"
            Case "Blue"
                SetSkinNameForDisplay = "Blue"
            Case "Xmas 2008 Blue"
                SetSkinNameForDisplay = "Christmas"
            Case "Pumpkin"
                SetSkinNameForDisplay = "Halloween"
            Case "McSkin"
                SetSkinNameForDisplay = "Mac Skin"
            Case "Springtime"
                SetSkinNameForDisplay = "Springtime"
            Case "Summer 2008"
                SetSkinNameForDisplay = "Summertime"
            Case "Valentine"
                SetSkinNameForDisplay = "Valentine"
            Case "Seven Classic"
                SetSkinNameForDisplay = "Win 7 Classic"
            Case "Foggy"
                SetSkinNameForDisplay = "Gray"
            Case "Metropolis"
                SetSkinNameForDisplay = "Metropolis"
            Case "Whiteprint"
                SetSkinNameForDisplay = "Stitches"
            Case "Office 2010 Silver"
                SetSkinNameForDisplay = "Silver"
            Case "Office 2007 Pink"
                SetSkinNameForDisplay = "Pink"
            Case Else
                SetSkinNameForDisplay = "BrivoMex Classic"
        End Select
    End Function

    ''' <summary>
    ''' Records the primary monitor's full pixel size from Bounds, which includes the taskbar area;
    ''' other monitors are not considered.
    ''' </summary>
    Friend Sub GetScreenResolution()

        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height

    End Sub

    ''' <summary>
    ''' Adds sFileName to the 20-slot gsPERecentFiles array, indices 0 to 19, then rewrites all
    ''' twenty Recent columns of the PDSRecentFiles row with ID 0. The table is rewritten even when
    ''' the name was already listed, so any other change made to the array is stored as well.
    ''' </summary>
    Friend Sub WritePDSRecentFiles(ByVal sFileName As String)
        Dim con As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing
        Dim i As Integer = 0
        Dim ii As Integer = 0
        Dim FileExists As Boolean = False

        'see if file exist in recent files
        For i = 0 To 19
            If sFileName = gsPERecentFiles(i) Then
                FileExists = True
                Exit For
            End If
        Next

        'Add to list if it is not aleady there
        If FileExists = False Then
            ' The loop fills the first empty slot, testing slot ii and slot ii + 1 on each pass;
            ' an empty string and Nothing both count as empty. With slots 0 to 4 in use, pass 4
            ' finds slot 5 empty and writes there. When all twenty are in use, pass 18 reaches ii
            ' + 1 = 19 and overwrites the last slot, so earlier entries never move.
            For ii = 0 To 18
                If gsPERecentFiles(ii) = "" Or gsPERecentFiles(ii) Is Nothing Then
                    gsPERecentFiles(ii) = sFileName
                    Exit For
                End If
                If gsPERecentFiles(ii + 1) = "" Or gsPERecentFiles(ii + 1) Is Nothing Then
                    gsPERecentFiles(ii + 1) = sFileName
                    Exit For
                End If
                If ii + 1 = 19 Then
                    gsPERecentFiles(ii + 1) = sFileName
                    Exit For
                End If
            Next
        End If

        'Update table
        Try
            cmd.Connection = con
            con.Open()

            sSQL = "UPDATE PDSRecentFiles SET " & _
            "Recent1 = @Recent1, " & _
            "Recent2 = @Recent2, " & _
            "Recent3 = @Recent3, " & _
            "Recent4 = @Recent4, " & _
            "Recent5 = @Recent5, " & _
            "Recent6 = @Recent6, " & _
            "Recent7 = @Recent7, " & _
            "Recent8 = @Recent8, " & _
            "Recent9 = @Recent9, " & _
            "Recent10 = @Recent10, " & _
            "Recent11 = @Recent11, " & _
            "Recent12 = @Recent12, " & _
            "Recent13 = @Recent13, " & _
            "Recent14 = @Recent14, " & _
            "Recent15 = @Recent15, " & _
            "Recent16 = @Recent16, " & _
            "Recent17 = @Recent17, " & _
            "Recent18 = @Recent18, " & _
            "Recent19 = @Recent19, " & _
            "Recent20 = @Recent20 " & _
            "WHERE ID = 0"
            cmd.CommandText = sSQL
            For i = 0 To 19
                ' Parameter names @Recent1 to @Recent20 are built from i + 1, and a Nothing slot
                ' is sent as empty text, so array slot i always lands in column Recent(i + 1).
                cmd.Parameters.AddWithValue("@Recent" & (i + 1), If(gsPERecentFiles(i), ""))
            Next
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)
        Finally
            con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the non-null columns of the first ReportData row into udtReportData; with an empty
    ''' table, the fields keep their previous values. The Company column goes into the CompanyInfo
    ''' field. HelpModule is set before the read, to the same value LoadSettings uses.
    ''' </summary>
    Friend Sub LoadReportDataSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        'SET DEFAULT FORM STATES
        udtGlobal.HelpModule = "SysMgr"
        Try
            'Load from ReportData table
            sSQL = "SELECT * FROM ReportData"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                If Not DBNull.Value.Equals(dr("StyleNum")) Then
                    udtReportData.StyleNum = dr("StyleNum")
                End If
                If Not DBNull.Value.Equals(dr("StyleName")) Then
                    udtReportData.StyleName = dr("StyleName")
                End If
                If Not DBNull.Value.Equals(dr("DateCreated")) Then
                    udtReportData.DateCreated = dr("DateCreated")
                End If
                If Not DBNull.Value.Equals(dr("BodyType")) Then
                    udtReportData.BodyType = dr("BodyType")
                End If
                If Not DBNull.Value.Equals(dr("GarmentType")) Then
                    udtReportData.GarmentType = dr("GarmentType")
                End If
                If Not DBNull.Value.Equals(dr("Season")) Then
                    udtReportData.Season = dr("Season")
                End If
                If Not DBNull.Value.Equals(dr("StyleDescription")) Then
                    udtReportData.StyleDescription = dr("StyleDescription")
                End If
                If Not DBNull.Value.Equals(dr("PatternsList")) Then
                    udtReportData.PatternsList = dr("PatternsList")
                End If
                If Not DBNull.Value.Equals(dr("BaseSize")) Then
                    udtReportData.BaseSize = dr("BaseSize")
                End If
                If Not DBNull.Value.Equals(dr("SizeRange")) Then
                    udtReportData.SizeRange = dr("SizeRange")
                End If
                If Not DBNull.Value.Equals(dr("StyleVersion")) Then
                    udtReportData.StyleVersion = dr("StyleVersion")
                End If
                If Not DBNull.Value.Equals(dr("Company")) Then
                    udtReportData.CompanyInfo = dr("Company")
                End If

            End If

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every udtReportData field to the ReportData row with ID 0. Each value goes through
    ''' CStr first, so whatever type a field has, its parameter carries text, e.g. a BodyType of 2
    ''' is sent as "2".
    ''' </summary>
    Friend Sub UpdateReportDataSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        'Save Report Data Settings
        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "UPDATE ReportData SET " & _
            "StyleNum = @StyleNum, " & _
            "StyleName = @StyleName, " & _
            "DateCreated = @DateCreated, " & _
            "BodyType = @BodyType, " & _
            "GarmentType = @GarmentType, " & _
            "Season = @Season, " & _
            "StyleDescription = @StyleDescription, " & _
            "PatternsList = @PatternsList, " & _
            "BaseSize = @BaseSize, " & _
            "SizeRange = @SizeRange, " & _
            "StyleVersion = @StyleVersion, " & _
            "Company = @Company " & _
            "WHERE ID = " & 0

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@StyleNum", If(CStr(udtReportData.StyleNum), ""))
            cmd.Parameters.AddWithValue("@StyleName", If(CStr(udtReportData.StyleName), ""))
            cmd.Parameters.AddWithValue("@DateCreated", If(CStr(udtReportData.DateCreated), ""))
            cmd.Parameters.AddWithValue("@BodyType", If(CStr(udtReportData.BodyType), ""))
            cmd.Parameters.AddWithValue("@GarmentType", If(CStr(udtReportData.GarmentType), ""))
            cmd.Parameters.AddWithValue("@Season", If(CStr(udtReportData.Season), ""))
            cmd.Parameters.AddWithValue("@StyleDescription", If(CStr(udtReportData.StyleDescription), ""))
            cmd.Parameters.AddWithValue("@PatternsList", If(CStr(udtReportData.PatternsList), ""))
            cmd.Parameters.AddWithValue("@BaseSize", If(CStr(udtReportData.BaseSize), ""))
            cmd.Parameters.AddWithValue("@SizeRange", If(CStr(udtReportData.SizeRange), ""))
            cmd.Parameters.AddWithValue("@StyleVersion", If(CStr(udtReportData.StyleVersion), ""))
            cmd.Parameters.AddWithValue("@Company", If(CStr(udtReportData.CompanyInfo), ""))

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            cn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Copies the Databases, Patterns and Styles folders under gsSystemPath into subfolders of the
    ''' same names inside udtGlobal.DefaultFolder, passing each pair to CopyFilesAndFolders. It
    ''' works only in retail mode and only when DefaultFolder exists; otherwise it returns without
    ''' any message. frmMain shows the wait cursor for the whole copy, and the default cursor is
    ''' restored on success and on failure.
    ''' </summary>
    Friend Sub AutoBackupFiles()
        Dim sCopyFromFile As String = ""
        Dim sCopyToFile As String = ""

        ' only if in Retail mode
        If gbRetailMode = False Then Return

        Try
            ' --------------------------------------------------------------
            ' Copy the database file to the BackUp path
            ' --------------------------------------------------------------
            ' build copy from path
            Dim fromPath As String = ""

            Dim sDestPath As String = udtGlobal.DefaultFolder
            ' The destination is tested again at the time of copying, since DefaultFolder is a
            ' global that may have changed after LoadSettings checked it.
            If System.IO.Directory.Exists(sDestPath) = True Then
                frmMain.Cursor = Cursors.WaitCursor

                ' Copy databases to the Backup folder
                fromPath = gsSystemPath & "\Databases\"

                ' If destination subdirectory does not exist, create new directory. 
                Dim toPath As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(sDestPath & "\" & _
                        New System.IO.DirectoryInfo(fromPath).Name)

                ' Recursively copy the contents of directory.
                If System.IO.Directory.Exists(fromPath) = True Then
                    ' The target above is DefaultFolder plus the source folder's own name, e.g. a
                    ' Databases subfolder, and CreateDirectory returns it whether or not it
                    ' already existed. It is made even when the source is missing, in which case
                    ' only the copy is skipped.
                    CopyFilesAndFolders(New System.IO.DirectoryInfo(fromPath), toPath)
                End If

                ' Copy Patterns to the Backup folder
                fromPath = gsSystemPath & "\Patterns\"

                ' If destination subdirectory does not exist, create new directory. 
                toPath = System.IO.Directory.CreateDirectory(sDestPath & "\" & _
                        New System.IO.DirectoryInfo(fromPath).Name)

                ' Recursively copy the contents of directory.  
                If System.IO.Directory.Exists(fromPath) = True Then
                    ' Patterns follows the same steps, reusing fromPath and toPath for the new
                    ' folder pair.
                    CopyFilesAndFolders(New System.IO.DirectoryInfo(fromPath), toPath)
                End If

                ' Copy Styles to the Backup folder
                fromPath = gsSystemPath & "\Styles\"

                ' If destination subdirectory does not exist, create new directory. 
                toPath = System.IO.Directory.CreateDirectory(sDestPath & "\" & _
                        New System.IO.DirectoryInfo(fromPath).Name)

                ' Recursively copy the contents of directory.
                If System.IO.Directory.Exists(fromPath) = True Then
                    ' Styles is the third and last folder copied, with the same create-then-copy
                    ' steps.
                    CopyFilesAndFolders(New System.IO.DirectoryInfo(fromPath), toPath)
                End If

                ' The flag is set only when the destination existed and none of the three copies
                ' threw; this module never clears it.
                gbAutoBackUpFlag = True

                frmMain.Cursor = Cursors.Default

            End If

        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' A different error routine, GeneralErrorNoDialog, is used here. The cursor is reset
            ' because the Default assignment inside the Try is skipped when a copy throws.
            GeneralErrorNoDialog(sFunction, ex)
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Module
