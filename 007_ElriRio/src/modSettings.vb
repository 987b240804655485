' Loads saved settings into shared global structures from the first row of two tables, Settings
' and Config, in the SQL Server Compact database named by gsStylesData. LoadSettings reads the
' Settings row and applies fallbacks for missing paths, font and text height. It then derives the
' unit factor and labels, captures the screen size, sets the marking and print-text options and
' builds the image paths. After that it calls LoadConfigSettings for the Config row and finally
' sets up the auto-backup timer on frmMain. Both readers skip null columns, so earlier values
' survive, and they report errors through GeneralError without stopping.
Imports System.IO
Imports System.Data.SqlServerCe

Module modSettings

    '*****************************************************************************************
    'Procedure : LoadSettings()
    'DateTime  : 8/20/2006 11:46
    'Summary   : Load Global Settings
    '*****************************************************************************************
    Friend Sub LoadSettings()

        ' Always True; it serves as the Case value that matches release mode below.
        Dim BOOLTEST As Boolean = True

        ' Declared before the Try so that the Finally block can dispose them even when the query
        ' fails.
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sq As String = ""
        Dim dtData As New DataTable
        Dim foundRows As DataRow()
        Dim r As DataRow
        Dim i As Integer = 0

        Try
            'pick up any specific layouts
            sq = "SELECT * FROM Settings"
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            Dim da As New SqlCeDataAdapter(sq, cn)
            'get the data for this layout
            da.Fill(dtData)

            ' With no rows nothing is read and every field keeps its earlier value; the fallbacks
            ' after the Try fill the gaps.
            If dtData.Rows.Count = 0 Then
            Else
                'return first row and column
                r = dtData.Rows(0)
                'get the values
                If Not DBNull.Value.Equals(r("Name")) Then udtGlobal.Name = r("Name")
                ' Each column is copied only when it is not DBNull and is converted implicitly to
                ' the field's type; a value that cannot convert throws, and the columns after it
                ' go unread.
                If Not DBNull.Value.Equals(r("Email")) Then udtGlobal.Email = r("Email")
                If Not DBNull.Value.Equals(r("Telephone")) Then udtGlobal.Telephone = r("Telephone")
                If Not DBNull.Value.Equals(r("LastUpdate")) Then udtGlobal.LastUpdate = r("LastUpdate")
                ' Units is the switch read later to choose between centimeters (1) and inches (any
                ' other value).
                If Not DBNull.Value.Equals(r("Units")) Then udtGlobal.iUnits = r("Units")
                If Not DBNull.Value.Equals(r("SkinName")) Then udtGlobal.SkinName = r("SkinName")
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
                If Not DBNull.Value.Equals(r("BackUpInt")) Then udtGlobal.BackUpInt = r("BackUpInt")
                ' From here on the print options go to udtPrint rather than udtGlobal.
                If Not DBNull.Value.Equals(r("AllToBlack")) Then udtPrint.AllToBlack = r("AllToBlack")
                If Not DBNull.Value.Equals(r("PrintMarks")) Then udtPrint.PrintMarks = r("PrintMarks")
                If Not DBNull.Value.Equals(r("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = r("PrintMarkStyle")
                If Not DBNull.Value.Equals(r("LineWidth")) Then udtPrint.LineWidth = r("LineWidth")

            End If
        Catch ex As Exception
            ' A failed read is reported but not rethrown, so the routine carries on with the
            ' defaults below.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            'cleanup
            dtData.Dispose()
            cn.Dispose()
        End Try

        'see what is going on and correct
        If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"
        If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\Patterns"
        If udtText.FontName = "" Then udtText.FontName = "Verdana"
        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.15

        'units
        If udtGlobal.iUnits = 1 Then
            ' dUnits 2.54 is centimeters per inch. Any units value other than 1, including one
            ' never read, falls back to inches with factor 1.0 and RoundUnits 3.
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1 'round to nearest tenth
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"
        Else
            udtGlobal.dUnits = 1.0
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"
        End If

        GetScreenResolution()

        ' The marking color ends as black in both branches; what differs is whether pattern text
        ' is printed, which is off when not in release mode.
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
        ' Every image path is built from gsSystemPath, with a trailing backslash, so file names
        ' can be appended directly.
        udtImagePath.Temp = gsSystemPath & "\Contents\Images\"
        udtImagePath.ChartPhotos = gsSystemPath & "\Charts\Photos\"
        udtImagePath.Measurements = gsSystemPath & "\Help\Images\MeasHelp\"

        'borders
        udtGlobal.Borders = True

        'optional chart
        udtOptionalChart.MeasText1 = ""
        ' MeasText1 to MeasText10 are cleared on every load and never read from the database here;
        ' LoadConfigSettings, called next, fills the separate DMeasText fields.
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
        ' An empty or missing backup folder was just replaced with BackUp under gsSystemPath. Auto
        ' backup starts only if the final folder exists, so if that default is also absent no
        ' timer starts.
        If udtGlobal.AutoBackup = True And Directory.Exists(udtGlobal.DefaultFolder) = True Then
            'set the timer then
            If udtGlobal.BackUpInt <= 0 Then udtGlobal.BackUpInt = 20
            frmMain.TimerSave.Interval = udtGlobal.BackUpInt * 60000
            ' Start is called only when auto backup is on; when it is off, this routine leaves the
            ' timer as it was.
            frmMain.TimerSave.Start()
        End If


    End Sub

    '*****************************************************************************************
    'Procedure : GetScreenResolution()
    'DateTime  : 11/10/2006 9:07
    'Summary   : Get the current screen settings
    '*****************************************************************************************
    Friend Sub GetScreenResolution()
        ' Bounds covers the whole primary screen, including any taskbar area, and other screens
        ' are ignored.
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

    '*****************************************************************************************
    'Procedure : LoadConfigSettings()
    'DateTime  : 8/20/2006 13:58
    'Summary   : Load Config Settings
    '*****************************************************************************************
    Friend Sub LoadConfigSettings()
        'load display defaults
        Dim cn As New SqlCeConnection(gsStylesData)
        ' Reads the first row of Config the same way LoadSettings reads Settings: null columns
        ' keep their previous values, and an empty table changes nothing except the form geometry
        ' built below.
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

            If dtData.Rows.Count = 0 Then
            Else
                'return first row and column
                r = dtData.Rows(0)
                'get the values
                If Not DBNull.Value.Equals(r("ChartName")) Then udtGlobal.WomensChartName = r("ChartName")
                ' Values go to several shared structures: udtGlobal, udtMeas, Calc, udtReminders
                ' and udtOptionalChart.
                If Not DBNull.Value.Equals(r("ChartType")) Then udtMeas.ChartType = r("ChartType")
                If Not DBNull.Value.Equals(r("ShowAllCharts")) Then udtGlobal.ShowAllCharts = r("ShowAllCharts")
                If Not DBNull.Value.Equals(r("ShowSloper")) Then udtGlobal.ShowSloper = r("ShowSloper")
                If Not DBNull.Value.Equals(r("LabelDefaults")) Then udtGlobal.LabelDefaults = r("LabelDefaults")
                If Not DBNull.Value.Equals(r("MeasLabelDefaults")) Then udtGlobal.MeasLabelDefaults = r("MeasLabelDefaults")
                If Not DBNull.Value.Equals(r("WindowState")) Then udtGlobal.WindowState = r("WindowState")
                ' The main form position and size are stored as four separate numbers and combined
                ' into a Point and a Size after the row is processed.
                If Not DBNull.Value.Equals(r("formMainX")) Then udtGlobal.formMainX = r("formMainX")
                If Not DBNull.Value.Equals(r("formMainY")) Then udtGlobal.formMainY = r("formMainY")
                If Not DBNull.Value.Equals(r("formMainWidth")) Then udtGlobal.formMainWidth = r("formMainWidth")
                If Not DBNull.Value.Equals(r("formMainHeight")) Then udtGlobal.formMainHeight = r("formMainHeight")
                If Not DBNull.Value.Equals(r("formHelpX")) Then udtGlobal.formHelpX = r("formHelpX")
                If Not DBNull.Value.Equals(r("formHelpY")) Then udtGlobal.formHelpY = r("formHelpY")
                If Not DBNull.Value.Equals(r("formHelpWidth")) Then udtGlobal.formHelpWidth = r("formHelpWidth")
                If Not DBNull.Value.Equals(r("formHelpHeight")) Then udtGlobal.formHelpHeight = r("formHelpHeight")

                If Not DBNull.Value.Equals(r("OpenExpand")) Then udtGlobal.OpenExpand = r("OpenExpand")
                If Not DBNull.Value.Equals(r("SaveExpand")) Then udtGlobal.SaveExpand = r("SaveExpand")

                'calc expand
                If Not DBNull.Value.Equals(r("CalcBraBustCir")) Then Calc.BraBustCir = r("CalcBraBustCir")
                ' The Calc fields take their values straight from the matching Calc-prefixed
                ' columns, one column per field.
                If Not DBNull.Value.Equals(r("CalcBraBustPt")) Then Calc.BraBustPt = r("CalcBraBustPt")
                If Not DBNull.Value.Equals(r("CalcBustMound")) Then Calc.BustMound = r("CalcBustMound")
                If Not DBNull.Value.Equals(r("CalcBustCurve")) Then Calc.BustCurve = r("CalcBustCurve")
                If Not DBNull.Value.Equals(r("CalcBustRadius")) Then Calc.BustRadius = r("CalcBustRadius")

                'reminder flags
                If Not DBNull.Value.Equals(r("RemindTakeMeas")) Then udtReminders.TakeMeas = r("RemindTakeMeas")
                If Not DBNull.Value.Equals(r("RemindPrintNoSeams")) Then udtReminders.PrintNoSeams = r("RemindPrintNoSeams")
                If Not DBNull.Value.Equals(r("RemindPrintMarks")) Then udtReminders.PrintMarks = r("RemindPrintMarks")
                If Not DBNull.Value.Equals(r("RemindPrintPDF")) Then udtReminders.PrintPDF = r("RemindPrintPDF")

                'optional measurement text if desired
                If Not DBNull.Value.Equals(r("DMeasText1")) Then udtOptionalChart.DMeasText1 = r("DMeasText1")
                ' These DMeasText fields are separate from the MeasText fields that LoadSettings
                ' clears before calling here.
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
            ' Runs even when the table is empty, using whatever width, height and position
            ' udtGlobal already held.
            udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)

        Catch ex As Exception
            ' Errors are reported and swallowed, so LoadSettings goes on to its backup setup after
            ' a failed config read.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            'cleanup
            dtData.Dispose()
            ' Disposing in Finally releases the connection on both the success and the error
            ' paths.
            cn.Dispose()
        End Try


    End Sub

End Module
