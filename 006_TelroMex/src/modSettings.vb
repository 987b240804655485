' Reads persisted preferences from the Settings, Config and CompanyInfo tables of the SQL Server
' Compact database at gsStylesData into shared structures such as udtGlobal, udtPrint, udtText,
' udtMeas, udtReminders, udtOptionalChart, Calc and udtCompany, and writes part of them back.
' LoadSettings is the start-up path: it reads the Settings row, fills blank fields and unit
' labels, calls GetScreenResolution and LoadConfigSettings, then arms frmMain.TimerSave.
' UpdateSettings stores the path fields and then runs AutoBackupFiles, which copies the Databases,
' Patterns and Styles folders under gsSystemPath into the backup folder. UpdateConfigSettings
' first captures frmMain's live geometry, then writes the Config row. Two lookup functions
' translate skin labels to internal skin names and back.
Imports System.IO
Imports System.Data.SqlServerCe

Module modSettings

    '*****************************************************************************************
    'Procedure : LoadSettings()
    'DateTime  : 8/20/2006 11:46
    'Summary   : Load Global Settings
    '*****************************************************************************************
    Friend Sub LoadSettings()

        ' BOOLTEST is always True, so the Case BOOLTEST branch further down is the one taken when
        ' gbReleaseMode is True.
        Dim BOOLTEST As Boolean = True

        ' The connection is never opened explicitly here, because SqlCeDataAdapter.Fill opens a
        ' closed connection itself and closes it again afterwards.
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sq As String = ""
        Dim dtData As New DataTable
        Dim foundRows As DataRow()
        Dim r As DataRow
        Dim i As Integer = 0

        Try
            'pick up any specific layouts
            sq = "SELECT * FROM Settings"
            Dim da As New SqlCeDataAdapter(sq, cn)
            'get the data for this layout
            da.Fill(dtData)

            ' Only the first row of Settings is used, whatever the table holds. An empty table
            ' leaves every shared field at its earlier value, and the defaulting after the Try
            ' still runs.
            If dtData.Rows.Count = 0 Then
            Else
                'return first row and column
                r = dtData.Rows(0)
                'get the values
                If Not DBNull.Value.Equals(r("Name")) Then udtGlobal.Name = r("Name")
                ' Each column is copied only when it is not DBNull, so a null column keeps the
                ' field's current value. The Object value is converted to the field's type at run
                ' time. A value that cannot convert throws, which jumps to the Catch and skips
                ' every later column.
                If Not DBNull.Value.Equals(r("Email")) Then udtGlobal.Email = r("Email")
                If Not DBNull.Value.Equals(r("Telephone")) Then udtGlobal.Telephone = r("Telephone")
                If Not DBNull.Value.Equals(r("LastUpdate")) Then udtGlobal.LastUpdate = r("LastUpdate")
                ' Units becomes iUnits, which selects the centimeter or inch labels below.
                If Not DBNull.Value.Equals(r("Units")) Then udtGlobal.iUnits = r("Units")
                If Not DBNull.Value.Equals(r("SkinName")) Then udtGlobal.SkinName = r("SkinName")
                If Not DBNull.Value.Equals(r("BodyType")) Then udtGlobal.BodyType = r("BodyType")
                If Not DBNull.Value.Equals(r("FitDefaults")) Then udtGlobal.OpenFitDefaultsFlag = r("FitDefaults")
                If Not DBNull.Value.Equals(r("DesignDefaults")) Then udtGlobal.OpenDesignDefaultsFlag = r("DesignDefaults")
                If Not DBNull.Value.Equals(r("OptionalData")) Then udtGlobal.OptionalDataFlag = r("OptionalData")
                If Not DBNull.Value.Equals(r("TouchMode")) Then udtGlobal.TouchMode = r("TouchMode")
                If Not DBNull.Value.Equals(r("ExpandNav")) Then udtGlobal.HomeNavExpand = r("ExpandNav")
                If Not DBNull.Value.Equals(r("LastSavePath")) Then udtGlobal.LastSavePath = r("LastSavePath")
                If Not DBNull.Value.Equals(r("LastOpenPath")) Then udtGlobal.LastOpenPath = r("LastOpenPath")
                If Not DBNull.Value.Equals(r("OpenStyleName")) Then udtGlobal.OpenStyleName = r("OpenStyleName")
                If Not DBNull.Value.Equals(r("AutoBackup")) Then udtGlobal.AutoBackup = r("AutoBackup")
                If Not DBNull.Value.Equals(r("DefaultFolder")) Then udtGlobal.DefaultFolder = r("DefaultFolder")
                ' BackUpInt is taken as minutes by the timer set-up at the end of this method.
                If Not DBNull.Value.Equals(r("BackUpInt")) Then udtGlobal.BackUpInt = r("BackUpInt")
                ' The last four columns fill the print settings in udtPrint rather than udtGlobal.
                If Not DBNull.Value.Equals(r("AllToBlack")) Then udtPrint.AllToBlack = r("AllToBlack")
                If Not DBNull.Value.Equals(r("PrintMarks")) Then udtPrint.PrintMarks = r("PrintMarks")
                If Not DBNull.Value.Equals(r("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = r("PrintMarkStyle")
                If Not DBNull.Value.Equals(r("LineWidth")) Then udtPrint.LineWidth = r("LineWidth")

            End If
        Catch ex As Exception
            ' A read failure is reported with this method's name and then swallowed. Start-up
            ' continues into the defaulting code with whatever values were already set.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            'cleanup
            dtData.Dispose()
            ' Disposing in Finally releases the connection whether or not Fill succeeded.
            cn.Dispose()
        End Try

        'see what is going on and correct
        If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"
        ' A blank open or save path falls back to the Patterns folder under gsSystemPath. VB
        ' string comparison treats Nothing as equal to "", so an unset field is caught here too.
        If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\Patterns"
        ' The text defaults are not read from the Settings row. They are filled only when still
        ' unset, with a fixed font name.
        If udtText.FontName = "" Then udtText.FontName = "Verdana"
        ' A TextHeight of 0 counts as unset and becomes 0.15.
        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.15

        'units
        If udtGlobal.iUnits = 1 Then
            ' iUnits = 1 selects centimeters, and dUnits holds 2.54, the number of centimeters in
            ' one inch. For example, 10 in × 2.54 = 25.4 cm.
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1 'round to nearest tenth
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"
        Else
            ' Every other iUnits value, including 0 when the row was empty or unreadable, selects
            ' inches with a factor of 1.0 and RoundUnits 3.
            udtGlobal.dUnits = 1.0
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"
        End If

        ' The primary screen size is refreshed into udtDisplay on every load.
        GetScreenResolution()

        ' False sets PrintText to False, and True (matching Case BOOLTEST) sets it to True.
        ' colMarking ends as Black in both branches.
        Select Case gbReleaseMode
            Case False
                colMarking = Color.Magenta
                colMarking = Color.Black
                udtText.PrintText = False
            Case BOOLTEST
                colMarking = Color.Black
                udtText.PrintText = True
        End Select

        'image path
        udtImagePath.Settings = gsSystemPath & "\Help\Images\StyleSettings\"
        ' Each image folder is built from gsSystemPath and ends with a backslash, so a file name
        ' can be appended directly.
        udtImagePath.Temp = gsSystemPath & "\Contents\HTML\"
        udtImagePath.ChartPhotos = gsSystemPath & "\Charts\Photos\"
        udtImagePath.Measurements = gsSystemPath & "\Help\Images\MeasHelp\"

        'borders
        udtGlobal.Borders = True

        'optional chart
        udtOptionalChart.MeasText1 = ""
        ' The ten MeasText fields are cleared on every load. The persisted DMeasText fields are
        ' filled separately by LoadConfigSettings, which runs next.
        udtOptionalChart.MeasText2 = ""
        udtOptionalChart.MeasText3 = ""
        udtOptionalChart.MeasText4 = ""
        udtOptionalChart.MeasText5 = ""
        udtOptionalChart.MeasText6 = ""
        udtOptionalChart.MeasText7 = ""
        udtOptionalChart.MeasText8 = ""
        udtOptionalChart.MeasText9 = ""
        udtOptionalChart.MeasText10 = ""

        'load the config items
        LoadConfigSettings()

        'backup files defaults
        If udtGlobal.DefaultFolder = "" Or Directory.Exists(udtGlobal.DefaultFolder) = False Then udtGlobal.DefaultFolder = gsSystemPath & "\BackUp"
        ' The check above replaces a blank or missing DefaultFolder with BackUp under
        ' gsSystemPath. The timer is armed only when AutoBackup is True and that folder really
        ' exists, so a fallback folder that was never created leaves backups off.
        If udtGlobal.AutoBackup = True And Directory.Exists(udtGlobal.DefaultFolder) = True Then
            'set the timer then
            If udtGlobal.BackUpInt <= 0 Then udtGlobal.BackUpInt = 20
            ' Timer intervals are in milliseconds, so minutes are multiplied by 60000. A BackUpInt
            ' of zero or less becomes 20, giving 20 × 60000 = 1,200,000 ms.
            frmMain.TimerSave.Interval = udtGlobal.BackUpInt * 60000
            ' This is the only place in the module that starts TimerSave, and nothing here stops
            ' it.
            frmMain.TimerSave.Start()
        End If


    End Sub

    ''' <summary>
    ''' Cameo7's name for saving the settings, which its Open form calls after a pattern is opened.
    ''' </summary>
    Friend Sub UpdateGlobalSettings()
        ' Forwarding directly means callers of this name also trigger the backup that
        ' UpdateSettings runs at its end.
        UpdateSettings()
    End Sub

    ''' <summary>
    ''' Writes LastSavePath, LastOpenPath, OpenPDS and OpenStyleName into the Settings row whose ID
    ''' is 0, then backs up the data folders. If no such row exists, the UPDATE changes nothing and
    ''' raises no error.
    ''' </summary>
    Friend Sub UpdateSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String

        ' WindowState is captured into udtGlobal here, but this statement does not store it.
        ' UpdateConfigSettings writes it to the Config table.
        udtGlobal.WindowState = frmMain.WindowState

        Try
            cm.Connection = cn
            ' ExecuteNonQuery, unlike Fill, needs an open connection, so the connection is opened
            ' before the command runs.
            cn.Open()

            ' OpenPDS is placed into the SQL text between single quotes. The two paths and the
            ' style name are sent as parameters instead.
            strSQL = "UPDATE Settings SET LastSavePath = @LastSavePath" & _
                ", LastOpenPath = @LastOpenPath" & _
                ", OpenPDS = '" & udtGlobal.OpenPDS & _
                "', OpenStyleName = @OpenStyleName" & _
                " WHERE ID = 0"

            cm.CommandText = strSQL
            ' If(x, "") substitutes an empty string when the field is Nothing, so each parameter
            ' always carries a String value.
            cm.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            cm.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            cm.Parameters.AddWithValue("@OpenStyleName", If(udtGlobal.OpenStyleName, ""))
            cm.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is reported and swallowed. AutoBackupFiles below still runs even when the
            ' UPDATE failed.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Closing in Finally returns the connection on both the success and the failure path.
            cn.Close()
        End Try

        'do the backup
        AutoBackupFiles()

    End Sub

    '*****************************************************************************************
    'Procedure : LoadConfigSettings()
    'DateTime  : 8/20/2006 13:58
    'Summary   : Load Config Settings
    '*****************************************************************************************
    Friend Sub LoadConfigSettings()
        'load display defaults
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sq As String = ""
        Dim dtData As New DataTable
        Dim foundRows As DataRow()
        Dim r As DataRow
        Dim i As Integer = 0

        Try
            'pick up the default settings
            sq = "SELECT * FROM Config"
            Dim da As New SqlCeDataAdapter(sq, cn)
            'get the data for this layout
            da.Fill(dtData)

            ' As with Settings, only the first Config row is read. If the table is empty, the
            ' fields keep their values, and the Size and Point construction after the If still
            ' runs from those values.
            If dtData.Rows.Count = 0 Then
            Else
                'return first row and column
                r = dtData.Rows(0)
                'get the values
                If Not DBNull.Value.Equals(r("ChartName")) Then udtGlobal.WomensChartName = r("ChartName")
                ' The ChartName column fills WomensChartName. UpdateConfigSettings later writes
                ' udtMeas.ChartName back into this same column.
                If Not DBNull.Value.Equals(r("ChartType")) Then udtMeas.ChartType = r("ChartType")
                If Not DBNull.Value.Equals(r("ShowAllCharts")) Then udtGlobal.ShowAllCharts = r("ShowAllCharts")
                If Not DBNull.Value.Equals(r("ShowSloper")) Then udtGlobal.ShowSloper = r("ShowSloper")
                If Not DBNull.Value.Equals(r("LabelDefaults")) Then udtGlobal.LabelDefaults = r("LabelDefaults")
                If Not DBNull.Value.Equals(r("MeasLabelDefaults")) Then udtGlobal.MeasLabelDefaults = r("MeasLabelDefaults")
                ' The stored WindowState is an integer, which UpdateConfigSettings produces with
                ' CInt(frmMain.WindowState).
                If Not DBNull.Value.Equals(r("WindowState")) Then udtGlobal.WindowState = r("WindowState")
                ' The coordinates and sizes are loaded into separate integer fields. They are
                ' combined into Point and Size values once the If block ends.
                If Not DBNull.Value.Equals(r("formMainX")) Then udtGlobal.formMainX = r("formMainX")
                If Not DBNull.Value.Equals(r("formMainY")) Then udtGlobal.formMainY = r("formMainY")
                If Not DBNull.Value.Equals(r("formMainWidth")) Then udtGlobal.formMainWidth = r("formMainWidth")
                If Not DBNull.Value.Equals(r("formMainHeight")) Then udtGlobal.formMainHeight = r("formMainHeight")
                If Not DBNull.Value.Equals(r("formHelpX")) Then udtGlobal.formHelpX = r("formHelpX")
                If Not DBNull.Value.Equals(r("formHelpY")) Then udtGlobal.formHelpY = r("formHelpY")
                If Not DBNull.Value.Equals(r("formHelpWidth")) Then udtGlobal.formHelpWidth = r("formHelpWidth")
                If Not DBNull.Value.Equals(r("formHelpHeight")) Then udtGlobal.formHelpHeight = r("formHelpHeight")

                ' The expand flags for the open and save views are read here and written back by
                ' UpdateConfigSettings.
                If Not DBNull.Value.Equals(r("OpenExpand")) Then udtGlobal.OpenExpand = r("OpenExpand")
                If Not DBNull.Value.Equals(r("SaveExpand")) Then udtGlobal.SaveExpand = r("SaveExpand")

                'calc expand
                If Not DBNull.Value.Equals(r("CalcBraBustCir")) Then Calc.BraBustCir = r("CalcBraBustCir")
                ' UpdateConfigSettings stores the five Calc values as quoted text, and the
                ' assignment here converts them back to each field's type.
                If Not DBNull.Value.Equals(r("CalcBraBustPt")) Then Calc.BraBustPt = r("CalcBraBustPt")
                If Not DBNull.Value.Equals(r("CalcBustMound")) Then Calc.BustMound = r("CalcBustMound")
                If Not DBNull.Value.Equals(r("CalcBustCurve")) Then Calc.BustCurve = r("CalcBustCurve")
                If Not DBNull.Value.Equals(r("CalcBustRadius")) Then Calc.BustRadius = r("CalcBustRadius")

                'reminder flags
                If Not DBNull.Value.Equals(r("RemindTakeMeas")) Then udtReminders.TakeMeas = r("RemindTakeMeas")
                ' The reminder flags go to udtReminders, and UpdateConfigSettings saves all four
                ' of them again.
                If Not DBNull.Value.Equals(r("RemindPrintNoSeams")) Then udtReminders.PrintNoSeams = r("RemindPrintNoSeams")
                If Not DBNull.Value.Equals(r("RemindPrintMarks")) Then udtReminders.PrintMarks = r("RemindPrintMarks")
                If Not DBNull.Value.Equals(r("RemindPrintPDF")) Then udtReminders.PrintPDF = r("RemindPrintPDF")

                'optional measurement text if desired
                If Not DBNull.Value.Equals(r("DMeasText1")) Then udtOptionalChart.DMeasText1 = r("DMeasText1")
                ' DMeasText1 to DMeasText10 are the persisted optional measurement texts, unlike
                ' the MeasText fields that LoadSettings blanks.
                If Not DBNull.Value.Equals(r("DMeasText2")) Then udtOptionalChart.DMeasText2 = r("DMeasText2")
                If Not DBNull.Value.Equals(r("DMeasText3")) Then udtOptionalChart.DMeasText3 = r("DMeasText3")
                If Not DBNull.Value.Equals(r("DMeasText4")) Then udtOptionalChart.DMeasText4 = r("DMeasText4")
                If Not DBNull.Value.Equals(r("DMeasText5")) Then udtOptionalChart.DMeasText5 = r("DMeasText5")
                If Not DBNull.Value.Equals(r("DMeasText6")) Then udtOptionalChart.DMeasText6 = r("DMeasText6")
                If Not DBNull.Value.Equals(r("DMeasText7")) Then udtOptionalChart.DMeasText7 = r("DMeasText7")
                If Not DBNull.Value.Equals(r("DMeasText8")) Then udtOptionalChart.DMeasText8 = r("DMeasText8")
                If Not DBNull.Value.Equals(r("DMeasText9")) Then udtOptionalChart.DMeasText9 = r("DMeasText9")
                If Not DBNull.Value.Equals(r("DMeasText10")) Then udtOptionalChart.DMeasText10 = r("DMeasText10")

            End If
            'set these sizes
            udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            ' These lines sit inside the Try, so an exception while reading columns skips them. In
            ' that case formMainSize, formMainPt and formHelpPt keep their earlier values.
            udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)
            udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

        Catch ex As Exception
            ' Failures are reported with this method's name and not rethrown, so LoadSettings
            ' carries on afterwards.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            'cleanup
            dtData.Dispose()
            ' The DataTable and the connection are both released in Finally, even after an
            ' exception.
            cn.Dispose()
        End Try


    End Sub

    '*****************************************************************************************
    'Procedure : UpdateConfigSettings()
    'DateTime  : 11/29/2006 12:51
    'Summary   : Update the settings on exit or all on the job
    '*****************************************************************************************
    Friend Sub UpdateConfigSettings()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String

        ' The live window state, size and position of frmMain are copied first, because the
        ' statement below reads them from udtGlobal.
        udtGlobal.WindowState = CInt(frmMain.WindowState)
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height
        ' The position goes into formMainPt, which the SQL reads. formMainX and formMainY are not
        ' refreshed here.
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y

        'save the last chart name
        udtGlobal.WomensChartName = udtMeas.ChartName

        Try
            cm.Connection = cn
            cn.Open()

            ' Most values are put into the SQL text. CStr renders a Boolean as True or False
            ' inside quotes, and numbers in the current culture's format. ChartType and the window
            ' numbers are unquoted. Only ChartName and the ten DMeasText values are bound as
            ' parameters.
            strSQL = "UPDATE Config SET " & _
                "ShowAllCharts = '" & CStr(udtGlobal.ShowAllCharts) & _
                "', LabelDefaults = '" & CStr(udtGlobal.LabelDefaults) & _
                "', RemindPrintNoSeams = '" & CStr(udtReminders.PrintNoSeams) & _
                "', RemindPrintMarks = '" & CStr(udtReminders.PrintMarks) & _
                "', RemindPrintPDF = '" & CStr(udtReminders.PrintPDF) & _
                "', RemindTakeMeas = '" & CStr(udtReminders.TakeMeas) & _
                "', ShowSloper = '" & CStr(udtGlobal.ShowSloper) & _
                "', SaveExpand = '" & CStr(udtGlobal.SaveExpand) & _
                "', OpenExpand = '" & CStr(udtGlobal.OpenExpand) & _
                "', CalcBraBustCir = '" & CStr(Calc.BraBustCir) & _
                "', CalcBraBustPt = '" & CStr(Calc.BraBustPt) & _
                "', CalcBustMound = '" & CStr(Calc.BustMound) & _
                "', CalcBustCurve = '" & CStr(Calc.BustCurve) & _
                "', CalcBustRadius = '" & CStr(Calc.BustRadius) & _
                "', ChartName = @ChartName" & _
                ", ChartType = " & CStr(udtMeas.ChartType) & _
                ", MeasLabelDefaults = '" & CStr(udtGlobal.MeasLabelDefaults) & _
                "', DMeasText1 = @DMeasText1" & _
                ", DMeasText2 = @DMeasText2" & _
                ", DMeasText3 = @DMeasText3" & _
                ", DMeasText4 = @DMeasText4" & _
                ", DMeasText5 = @DMeasText5" & _
                ", DMeasText6 = @DMeasText6" & _
                ", DMeasText7 = @DMeasText7" & _
                ", DMeasText8 = @DMeasText8" & _
                ", DMeasText9 = @DMeasText9" & _
                ", DMeasText10 = @DMeasText10" & _
                ", WindowState = " & CStr(udtGlobal.WindowState) & _
                ", formMainX = " & CStr(udtGlobal.formMainPt.X) & _
                ", formMainY = " & CStr(udtGlobal.formMainPt.Y) & _
                ", formMainWidth = " & CStr(udtGlobal.formMainWidth) & _
                ", formMainHeight = " & CStr(udtGlobal.formMainHeight) & _
                ", formHelpX = " & CStr(udtGlobal.formHelpPt.X) & _
                ", formHelpY = " & CStr(udtGlobal.formHelpPt.Y) & _
                ", formHelpWidth = " & CStr(udtGlobal.formHelpWidth) & _
                ", formHelpHeight = " & CStr(udtGlobal.formHelpHeight) & _
                " WHERE ID = 0"

            cm.CommandText = strSQL
            ' If(x, "") keeps each text parameter a String even when the field is Nothing.
            cm.Parameters.AddWithValue("@ChartName", If(udtGlobal.WomensChartName, ""))
            cm.Parameters.AddWithValue("@DMeasText1", If(udtOptionalChart.DMeasText1, ""))
            cm.Parameters.AddWithValue("@DMeasText2", If(udtOptionalChart.DMeasText2, ""))
            cm.Parameters.AddWithValue("@DMeasText3", If(udtOptionalChart.DMeasText3, ""))
            cm.Parameters.AddWithValue("@DMeasText4", If(udtOptionalChart.DMeasText4, ""))
            cm.Parameters.AddWithValue("@DMeasText5", If(udtOptionalChart.DMeasText5, ""))
            cm.Parameters.AddWithValue("@DMeasText6", If(udtOptionalChart.DMeasText6, ""))
            cm.Parameters.AddWithValue("@DMeasText7", If(udtOptionalChart.DMeasText7, ""))
            cm.Parameters.AddWithValue("@DMeasText8", If(udtOptionalChart.DMeasText8, ""))
            cm.Parameters.AddWithValue("@DMeasText9", If(udtOptionalChart.DMeasText9, ""))
            cm.Parameters.AddWithValue("@DMeasText10", If(udtOptionalChart.DMeasText10, ""))
            cm.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is reported and not rethrown.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            ' Exit Sub inside Catch still runs the Finally block, so the connection is closed
            ' before leaving.
            Exit Sub
        Finally
            ' This is the only cleanup step here. The command object is left for the garbage
            ' collector.
            cn.Close()
        End Try

    End Sub

    '*****************************************************************************************
    'Procedure : GetScreenResolution()
    'DateTime  : 11/10/2006 9:07
    'Summary   : Get the current screen settings
    '*****************************************************************************************
    Friend Sub GetScreenResolution()
        ' The full bounds of the primary screen are used, including any taskbar area. Other
        ' monitors are ignored.
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

    '*****************************************************************************************
    'Procedure : GetSkinNameFromDisplay(ByVal sSkinName As String) As String
    'DateTime  : 2/1/2008 13:33
    'Summary   : Method to convert Skin names from long to short or short to long
    '*****************************************************************************************
    Friend Function GetSkinNameFromDisplay(ByVal sSkinName As String) As String

        ' Maps a skin label to an internal skin name, and several labels map to themselves. Any
        ' unlisted input, including Nothing, falls to Case Else and gets the same internal name as
        ' the first case.
        Select Case sSkinName
            Case "BrivoMex Classic" : Return "MySkin_Silver"
            Case "Black" : Return "Black"
            Case "Blue" : Return "Blue"
            Case "Christmas" : Return "Xmas 2008 Blue"
            Case "Gray" : Return "Foggy"
            Case "Halloween" : Return "Pumpkin"
            Case "Mac Skin" : Return "McSkin"
            Case "Springtime" : Return "Springtime"
            Case "Summertime" : Return "Summer 2008"
            Case "Valentine" : Return "Valentine"
            Case "Win 7 Classic" : Return "Seven Classic"
            Case "Metropolis" : Return "Metropolis"
            Case "Stitches" : Return "Whiteprint"
            Case "Silver" : Return "Office 2010 Silver"
            Case "Pink" : Return "Office 2007 Pink"
            Case Else : Return "MySkin_Silver"
        End Select

    End Function

    ''' <summary>
    ''' This is the exact inverse of GetSkinNameFromDisplay across all 15 pairs, so a round trip
    ''' returns the original label. For example, Gray gives Foggy, and Foggy gives Gray. Unknown
    ''' names fall back to the label of the first case.
    ''' </summary>
    Friend Function SetSkinNameForDisplay(ByVal sSkinName As String) As String

        Select Case sSkinName
            Case "MySkin_Silver" : Return "BrivoMex Classic"
            Case "Black" : Return "Black"
            Case "Blue" : Return "Blue"
            Case "Xmas 2008 Blue" : Return "Christmas"
            Case "Pumpkin" : Return "Halloween"
            Case "McSkin" : Return "Mac Skin"
            Case "Springtime" : Return "Springtime"
            Case "Summer 2008" : Return "Summertime"
            Case "Valentine" : Return "Valentine"
            Case "Seven Classic" : Return "Win 7 Classic"
            Case "Foggy" : Return "Gray"
            Case "Metropolis" : Return "Metropolis"
            Case "Whiteprint" : Return "Stitches"
            Case "Office 2010 Silver" : Return "Silver"
            Case "Office 2007 Pink" : Return "Pink"
            Case Else : Return "BrivoMex Classic"
        End Select

    End Function

    '*****************************************************************************************
    'Procedure : LoadCompanyInfo()
    'DateTime  : 2/20/2008 14:05
    'Summary   : Get company into if available
    '*****************************************************************************************
    Friend Sub LoadCompanyInfo()
        'load display defaults
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sq As String = ""
        Dim dtData As New DataTable

        Try
            'pick up the default settings
            sq = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim r As DataRow
            Dim da As New SqlCeDataAdapter(sq, cn)
            'get the data for this layout
            da.Fill(dtData)

            ' Only the row with ID 0 is requested. When it is missing, udtCompany keeps every
            ' earlier value.
            If dtData.Rows.Count = 0 Then
            Else
                'return first row and column
                r = dtData.Rows(0)
                'get the values
                If Not DBNull.Value.Equals(r("Company")) Then udtCompany.Name = r("Company")
                ' As in the other loaders, null columns are skipped, so the matching udtCompany
                ' fields keep what they held.
                If Not DBNull.Value.Equals(r("Address1")) Then udtCompany.Address1 = r("Address1")
                If Not DBNull.Value.Equals(r("Address2")) Then udtCompany.Address2 = r("Address2")
                If Not DBNull.Value.Equals(r("City")) Then udtCompany.City = r("City")
                If Not DBNull.Value.Equals(r("State")) Then udtCompany.State = r("State")
                If Not DBNull.Value.Equals(r("ZipCode")) Then udtCompany.ZipCode = r("ZipCode")
                If Not DBNull.Value.Equals(r("Country")) Then udtCompany.Country = r("Country")
                If Not DBNull.Value.Equals(r("Website")) Then udtCompany.Website = r("Website")
                If Not DBNull.Value.Equals(r("Phone")) Then udtCompany.Phone = r("Phone")
                If Not DBNull.Value.Equals(r("Fax")) Then udtCompany.Fax = r("Fax")
                If Not DBNull.Value.Equals(r("Contact")) Then udtCompany.Contact = r("Contact")
                If Not DBNull.Value.Equals(r("Email")) Then udtCompany.Email = r("Email")
                If Not DBNull.Value.Equals(r("Logo")) Then udtCompany.Logo = r("Logo")

            End If

        Catch ex As Exception
            ' Errors are reported through GeneralError with this method's name, and the method
            ' then returns normally.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            'cleanup
            dtData.Dispose()
            ' Cleanup runs on every path, releasing the DataTable and the connection.
            cn.Dispose()
        End Try


    End Sub

    '*****************************************************************************************
    'Procedure : AutoBackupFiles()
    'DateTime  : 4/29/2008 09:08
    'Summary   : Back up all files 
    '*****************************************************************************************
    Friend Sub AutoBackupFiles()

        Dim sFolder As String = ""
        Dim sFolderPath As String = ""

        Try

            ' This applies the same fallback as LoadSettings. A blank or missing DefaultFolder
            ' becomes BackUp under gsSystemPath, and the new value stays in udtGlobal.
            If udtGlobal.DefaultFolder = "" Or Directory.Exists(udtGlobal.DefaultFolder) = False Then udtGlobal.DefaultFolder = gsSystemPath & "\BackUp"


            'backup folder
            Dim sPath As String = ""
            Dim targetPath As String = udtGlobal.DefaultFolder

            ' If the fallback folder does not exist either, nothing is copied and no error is
            ' raised.
            If Directory.Exists(targetPath) Then
                ' The wait cursor shows while copying. The Finally block resets it even if a copy
                ' throws.
                frmMain.Cursor = Cursors.WaitCursor

                'Databases
                sPath = gsSystemPath & "\Databases\"
                'copy files
                Dim dInfo As DirectoryInfo = Directory.CreateDirectory(targetPath & "\" & New DirectoryInfo(sPath).Name)
                ' DirectoryInfo.Name drops the trailing backslash, so with a target of D:\Backup
                ' the folder D:\Backup\Databases is created. CreateDirectory returns an existing
                ' folder without error. The target subfolder is created even when the source
                ' folder is missing.
                If Directory.Exists(sPath) Then CopyFilesAndFolders(New DirectoryInfo(sPath), dInfo)

                'Patterns
                sPath = gsSystemPath & "\Patterns\"
                'copy files
                dInfo = Directory.CreateDirectory(targetPath & "\" & New DirectoryInfo(sPath).Name)
                ' The Patterns folder is copied the same way, into its own subfolder under the
                ' target.
                If Directory.Exists(sPath) Then CopyFilesAndFolders(New DirectoryInfo(sPath), dInfo)

                'Styles
                sPath = gsSystemPath & "\Styles\"
                'copy files
                dInfo = Directory.CreateDirectory(targetPath & "\" & New DirectoryInfo(sPath).Name)
                ' The Styles folder follows the same pattern, so the target holds three parallel
                ' subfolders.
                If Directory.Exists(sPath) Then CopyFilesAndFolders(New DirectoryInfo(sPath), dInfo)


                ' The cursor is reset on the success path. The Finally block below repeats this
                ' for failures.
                frmMain.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            ' Failures are reported through GeneralErrorNoDialog instead of GeneralError.
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The reset here covers an exception thrown after the wait cursor was set.
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

End Module
