Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.IO
Imports RenroRen.modGlobals
Imports RenroRen.modStructures
Imports System.Runtime.InteropServices
''' <summary>
''' Loads and saves the settings structures from the local databases. Each loader reads only the
''' first row, and each UPDATE targets only the row with ID 0.
''' </summary>
Module modSettings

#Region " Load Settings "

    ' load settings into structure from settings db
    Friend Sub LoadSettings()

        ' This will load all settings into structures.

        Dim sqlCon As New SqlCeConnection(gsSettingsData)
        Dim SQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow = Nothing
        Dim iErrNum As Integer = 0

        Try

            ' Select the row
            SQL = "SELECT * FROM Settings"

            ' Create a new DataAdapter to hold the data and try to get whats in settings
            Dim da As New SqlCeDataAdapter(SQL, sqlCon)

            ' Fill the data with whats from settings
            da.Fill(dt)

            ' If rows have been found.
            If Not dt.Rows.Count = 0 Then

                ' Only the first row is used. A DBNull column leaves the structure's current value
                ' untouched.
                dr = dt.Rows.Item(0)

                If Not IsDBNull(dr.Item("Name")) Then udtGlobal.Name = CStr(dr.Item("Name"))
                If Not IsDBNull(dr.Item("Email")) Then udtGlobal.Email = CStr(dr.Item("Email"))
                If Not IsDBNull(dr.Item("Telephone")) Then udtGlobal.Telephone = CStr(dr.Item("Telephone"))

                If Not IsDBNull(dr.Item("Units")) Then udtGlobal.iUnits = dr.Item("Units")

                If Not IsDBNull(dr.Item("SkinName")) Then udtGlobal.SkinName = dr.Item("SkinName")
                If Not IsDBNull(dr.Item("BodyType")) Then udtGlobal.BodyType = dr.Item("BodyType")

                ' set up printing structure
                If Not IsDBNull(dr.Item("AllToBlack")) Then udtPrint.AllToBlack = dr.Item("AllToBlack")
                If Not IsDBNull(dr.Item("PrintMarks")) Then udtPrint.PrintMarks = dr.Item("PrintMarks")
                If Not IsDBNull(dr.Item("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = dr.Item("PrintMarkStyle")
                If Not IsDBNull(dr.Item("LineWidth")) Then udtPrint.LineWidth = dr.Item("LineWidth")

            End If

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sMessage, ex)

        Finally

            ' Clean up
            dt.Dispose()
            sqlCon.Dispose()

        End Try

        ' This and the defaults below run even when the query failed or found no row, so the
        ' structures always get a usable baseline.
        udtImagePath.Settings = gsSystemPath & "\Help\Images\StyleSettings\"

        ' Outside release mode the stored skin is ignored and Metropolis is always used.
        If Not gbReleaseMode Then
            'temp line
            udtGlobal.SkinName = "Metropolis"
        End If

        ' LoadTDRSettings runs later and assigns FontName and TextHeight without any check. These
        ' defaults survive only when that load finds no row or fails before reaching them.
        If udtText.FontName = "" Then
            udtText.FontName = "Verdana"
        End If

        If udtText.TextHeight = 0 Then
            udtText.TextHeight = 0.15
        End If

        ' update units with the units structure 
        ' Set decimal places
        If udtGlobal.iUnits = 1 Then
            ' picks up cm

            udtGlobal.dUnits = 2.54
            ' Centimeters: 2.54 is centimeters per inch, and RoundUnits gives 1 decimal place.
            udtGlobal.RoundUnits = 1

            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"

        Else
            ' picks up inches
            udtGlobal.dUnits = 1
            ' Any Units value other than 1 ends up here, including 0 when the column is null or no
            ' row exists.
            udtGlobal.RoundUnits = 3

            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"

        End If

        ' Get screen size for use with form locations
        GetScreenResolution()

        ' Load in config settings
        LoadConfigSettings()

        ' load the TDR settings to see what tdr file was last opened for auto open
        LoadTDRSettings()
    End Sub

#Region " Config Settings "

    ''' <summary>
    ''' Reads window positions from Config. Zero in any main-form field counts as never saved.
    ''' </summary>
    Friend Sub LoadConfigSettings()

        ' This will load all window and global application settings into structures.

        Dim sqlCon As New SqlCeConnection(gsSettingsData)
        Dim SQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow = Nothing
        Dim iErrNum As Integer = 0

        Try

            ' Select the row
            SQL = "SELECT * FROM Config"

            ' Create a new DataAdapter to hold the data and try to get whats in config
            Dim da As New SqlCeDataAdapter(SQL, sqlCon)

            ' Fill the data with whats from config
            da.Fill(dt)

            ' If rows have been found.
            If Not dt.Rows.Count = 0 Then
                dr = dt.Rows.Item(0)

                ' CAMEO configuration settings

                If Not IsDBNull(dr.Item("WindowState")) Then udtGlobal.WindowState = dr.Item("WindowState")
                If Not IsDBNull(dr.Item("formMainX")) Then udtGlobal.formMainX = dr.Item("formMainX")
                If Not IsDBNull(dr.Item("formMainY")) Then udtGlobal.formMainY = dr.Item("formMainY")
                If Not IsDBNull(dr.Item("formMainWidth")) Then udtGlobal.formMainWidth = dr.Item("formMainWidth")
                If Not IsDBNull(dr.Item("formMainHeight")) Then udtGlobal.formMainHeight = dr.Item("formMainHeight")

                If Not IsDBNull(dr.Item("formDockerX")) Then udtGlobal.formDockerX = dr.Item("formDockerX")
                If Not IsDBNull(dr.Item("formDockerY")) Then udtGlobal.formDockerY = dr.Item("formDockerY")

                If Not IsDBNull(dr.Item("formHelpX")) Then udtGlobal.formHelpX = dr.Item("formHelpX")
                If Not IsDBNull(dr.Item("formHelpY")) Then udtGlobal.formHelpY = dr.Item("formHelpY")
                If Not IsDBNull(dr.Item("formHelpWidth")) Then udtGlobal.formHelpWidth = dr.Item("formHelpWidth")
                If Not IsDBNull(dr.Item("formHelpHeight")) Then udtGlobal.formHelpHeight = dr.Item("formHelpHeight")

            End If

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMessage, ex)

        Finally

            ' Clean up
            dt.Dispose()
            sqlCon.Dispose()

        End Try

        ' A window really saved at x = 0 is also moved to 200, because zero cannot be told apart
        ' from missing.
        If udtGlobal.formMainX = 0 Then udtGlobal.formMainX = 200
        If udtGlobal.formMainY = 0 Then udtGlobal.formMainY = 100

        If udtGlobal.formMainWidth = 0 Then udtGlobal.formMainWidth = 1300
        If udtGlobal.formMainHeight = 0 Then udtGlobal.formMainHeight = 900

        ' The points and size are built after the defaults so they carry them. LoadTDRSettings
        ' rebuilds the docker point from its own table afterwards.
        udtGlobal.formDockerPt = New Point(udtGlobal.formDockerX, udtGlobal.formDockerY)
        udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
        udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)
        udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

    End Sub

    ' Update Settings Config
    Friend Sub UpdateConfigSettings()

        ' Saves the main window layout to Config, then always calls UpdateTDRSettings, even when
        ' this UPDATE failed.
        Dim sqlCon As New SqlCeConnection(gsSettingsData)
        Dim CMD As New SqlCeCommand
        Dim SQL As String = Nothing

        ' must go thru main form and update these values to config file.

        udtGlobal.WindowState = frmMain.WindowState

        ' Only formMainPt is refreshed from the form. It is what the UPDATE writes into formMainX
        ' and formMainY.
        udtGlobal.WindowState = frmMain.WindowState
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height

        ' Location
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y


        Try
            CMD.Connection = sqlCon

            ' Open connection to database
            sqlCon.Open()

            ' Only the row with ID 0 is changed. If that row is missing, nothing is written and no
            ' error is raised.
            SQL = "UPDATE Config SET " &
              "WindowState = " & udtGlobal.WindowState & ", " &
              "formMainX = " & udtGlobal.formMainPt.X & ", " &
              "formMainY = " & udtGlobal.formMainPt.Y & ", " &
              "formMainWidth = " & udtGlobal.formMainWidth & ", " &
              "formMainHeight = " & udtGlobal.formMainHeight & ", " &
              "formHelpX = " & udtGlobal.formHelpPt.X & ", " &
              "formHelpY = " & udtGlobal.formHelpPt.Y & ", " &
              "formHelpWidth = " & udtGlobal.formHelpWidth & ", " &
              "formHelpHeight = " & udtGlobal.formHelpHeight & ", " &
              "formDockerX = " & udtGlobal.formDockerPt.X & ", " &
              "formDockerY = " & udtGlobal.formDockerPt.Y &
           " WHERE ID = 0"

            ' Execute the UPDATE SQL query
            CMD.CommandText = SQL
            CMD.ExecuteNonQuery()

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sMessage, ex)

        Finally

            ' Close connection
            sqlCon.Close()

        End Try

        ' update tdr settings
        UpdateTDRSettings()

    End Sub

    ' Load TDR Settings 
    Friend Sub LoadTDRSettings()

        ' This will load all tdr settings into structures. this is used for the automatic loading
        ' of the last tdr file opened in designer.

        Dim sqlCon As New SqlCeConnection(gsSettingsData)
        ' Runs after LoadConfigSettings, so the docker position stored here replaces the one read
        ' from Config.
        Dim SQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow = Nothing
        Dim iErrNum As Integer = 0

        Try

            ' Select the row
            SQL = "SELECT * FROM TDRSettings"

            ' Create a new DataAdapter to hold the data and try to get whats in TDR settings
            Dim da As New SqlCeDataAdapter(SQL, sqlCon)

            ' Fill the data with whats from TDR settings
            da.Fill(dt)

            ' If rows have been found.
            If Not dt.Rows.Count = 0 Then
                dr = dt.Rows.Item(0)

                ' Global structure settings
                If Not IsDBNull(dr.Item("LastSavePath")) Then udtGlobal.LastSavePath = dr.Item("LastSavePath")

                If Not IsDBNull(dr.Item("LastOpenPath")) Then udtGlobal.LastOpenPath = dr.Item("LastOpenPath")

                If Not IsDBNull(dr.Item("formDockerX")) Then udtGlobal.formDockerX = dr.Item("formDockerX")
                If Not IsDBNull(dr.Item("formDockerY")) Then udtGlobal.formDockerY = dr.Item("formDockerY")

                If Not IsDBNull(dr.Item("formTextX")) Then udtGlobal.formTextX = dr.Item("formTextX")
                If Not IsDBNull(dr.Item("formTextY")) Then udtGlobal.formTextY = dr.Item("formTextY")

                ' set up structures from settings db
                udtText.FontName = dr.Item("FontName")
                ' FontName above and these text and line columns have no DBNull check. A null in
                ' any of them throws, the remaining columns are skipped, and GeneralError reports
                ' it.
                udtText.TextHeight = dr.Item("TextHeight")
                udtText.TextColor = Color.FromArgb(dr.Item("TextColor"))
                udtText.TextAngle = dr.Item("TextAngle")
                udtText.Justify = dr.Item("TextJustify")

                ' Object structure for objects in cameo
                Obj.Color = Color.FromArgb(dr.Item("ObjLineColor"))
                Obj.Width = dr.Item("ObjLineWidth")
                Obj.Style = dr.Item("ObjLineStyle")
                Obj.Type = dr.Item("ObjLineType")


            End If

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMessage, ex)

        Finally

            ' Clean up
            dt.Dispose()
            sqlCon.Dispose()

        End Try

        ' VB string comparison treats Nothing as equal to "", so a path that was never loaded also
        ' gets this default. No trailing separator is added.
        If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\TechDrawings"

        ' Make sure that we are default to the system techdrawings path if ntohing comes up
        If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\TechDrawings"

        ' Location
        udtGlobal.formDockerPt = New Point(udtGlobal.formDockerX, udtGlobal.formDockerY)
        udtGlobal.formTextPt = New Point(udtGlobal.formTextX, udtGlobal.formTextY)

    End Sub

    Friend Sub UpdateTDRSettings()

        Dim sqlCon As New SqlCeConnection(gsSettingsData)
        Dim CMD As New SqlCeCommand
        Dim SQL As String = Nothing

        Try
            CMD.Connection = sqlCon

            ' Open connection to database
            sqlCon.Open()

            ' Doubles are written with InvariantCulture so a locale with a decimal comma still
            ' sends 0.15 rather than 0,15. The comma form would split into two values in the SQL.
            ' Paths and the file name go through parameters.
            SQL = "UPDATE TDRSettings SET " &
              "LastSavePath = @LastSavePath, " &
              "LastOpenPath = @LastOpenPath, " &
              "OpenFileName = @OpenFileName, " &
              "FontName = @FontName, " &
              "formDockerX = " & udtGlobal.formDockerPt.X & ", " &
              "formDockerY = " & udtGlobal.formDockerPt.Y & ", " &
              "formTextX = " & udtGlobal.formTextX & ", " &
              "formTextY = " & udtGlobal.formTextY & ", " &
              "TextHeight = " & udtText.TextHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
              "TextAngle = " & udtText.TextAngle.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
              "TextColor = " & udtText.TextColor.ToArgb() & ", " &
              "TextJustify = " & udtText.Justify & ", " &
              "ObjLineStyle = " & Obj.Style & ", " &
              "ObjLineColor = " & Obj.Color.ToArgb & ", " &
              "ObjLineWidth = " & Obj.Width & ", " &
              "ObjLineType = " & Obj.Type &
              " WHERE ID = 0"

            ' Execute the UPDATE SQL query
            CMD.CommandText = SQL
            ' If(x, "") sends an empty string when the value is Nothing.
            CMD.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            CMD.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            CMD.Parameters.AddWithValue("@OpenFileName", If(udtGlobal.OpenFileName, ""))
            CMD.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            CMD.ExecuteNonQuery()

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMessage, ex)

        Finally

            ' Close connection
            sqlCon.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Writes the print choices of the settings screen (udtPrint) into the Settings row ID 0 that
    ''' LoadSettings reads them from.
    ''' </summary>
    Friend Sub UpdatePrintSettings()

        Dim sqlCon As New SqlCeConnection(gsSettingsData)

        Try
            sqlCon.Open()
            Dim CMD As New SqlCeCommand("UPDATE Settings SET AllToBlack = @AllToBlack, PrintMarks = @PrintMarks, PrintMarkStyle = @PrintMarkStyle, LineWidth = @LineWidth WHERE ID = 0", sqlCon)
            CMD.Parameters.AddWithValue("@AllToBlack", udtPrint.AllToBlack)
            CMD.Parameters.AddWithValue("@PrintMarks", udtPrint.PrintMarks)
            CMD.Parameters.AddWithValue("@PrintMarkStyle", udtPrint.PrintMarkStyle)
            CMD.Parameters.AddWithValue("@LineWidth", udtPrint.LineWidth)
            CMD.ExecuteNonQuery()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            sqlCon.Close()
        End Try

    End Sub

#End Region

#End Region

#Region " Factory Settings "

    ''' <summary>
    ''' Resets the line defaults and persists them. UpdateConfigSettings also runs
    ''' UpdateTDRSettings, which is what stores the Obj values. objCameo's values and Obj.Layer are
    ''' not part of either UPDATE.
    ''' </summary>
    Friend Sub FactorySettings()

        ' provide factory settings as a point of return.
        objCameo.SEColor = Color.DarkBlue
        objCameo.SEStyle = 0
        objCameo.SEWidth = 0

        Obj.Color = Color.DarkBlue
        Obj.Width = 0
        Obj.Style = 0
        Obj.Type = 0
        Obj.Layer = 0

        UpdateConfigSettings()

    End Sub

#End Region

#Region " Startup Checks & Settings "

    ''' <summary>
    ''' Uses the full bounds of the primary screen only, taskbar area included. Other monitors are
    ''' not considered.
    ''' </summary>
    Friend Sub GetScreenResolution()
        ' Width and Height of Screen
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

#End Region

#Region " Company Info "

    ' this gets used for header & footer company realted info whcih is pulled from the db.
    Friend Sub LoadCompanyInfo()

        ' Reads from the styles database, not the settings one. Fill opens and closes the
        ' connection itself, and only the row with ID 0 is read.
        Dim sqlCon As New SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim dt As New DataTable


        Try
            SQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim dr As DataRow

            ' Create new data adapter
            Dim da As New SqlCeDataAdapter(SQL, sqlCon)

            ' Fill db
            da.Fill(dt)

            ' If rows have been found.
            If Not dt.Rows.Count = 0 Then

                dr = dt.Rows.Item(0)

                If Not IsDBNull(dr.Item("Company")) Then udtCompany.Name = dr.Item("Company")
                If Not IsDBNull(dr.Item("Address1")) Then udtCompany.Address1 = dr.Item("Address1")
                If Not IsDBNull(dr.Item("Address2")) Then udtCompany.Address2 = dr.Item("Address2")
                If Not IsDBNull(dr.Item("City")) Then udtCompany.City = dr.Item("City")
                If Not IsDBNull(dr.Item("State")) Then udtCompany.State = dr.Item("State")
                If Not IsDBNull(dr.Item("ZipCode")) Then udtCompany.ZipCode = dr.Item("ZipCode")
                If Not IsDBNull(dr.Item("Country")) Then udtCompany.Country = dr.Item("Country")
                If Not IsDBNull(dr.Item("Website")) Then udtCompany.Website = dr.Item("Website")
                If Not IsDBNull(dr.Item("Phone")) Then udtCompany.Phone = dr.Item("Phone")
                If Not IsDBNull(dr.Item("Fax")) Then udtCompany.Fax = dr.Item("Fax")
                If Not IsDBNull(dr.Item("Contact")) Then udtCompany.Contact = dr.Item("Contact")
                If Not IsDBNull(dr.Item("Email")) Then udtCompany.Email = dr.Item("Email")
                If Not IsDBNull(dr.Item("Logo")) Then udtCompany.Logo = dr.Item("Logo")

            End If

        Catch ex As Exception

            Dim Message As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(Message, ex)

        Finally
            ' Clean up
            dt.Dispose()
            sqlCon.Dispose()

        End Try

    End Sub

#End Region

#Region "IM Auto Save"

    ' auto save periodically the tdr file so we wont lose everything when cameo crashes or something bad happens.
    Friend Sub AutoSaveTDR()
        ' Does nothing outside retail mode or when gsBackUpPath does not exist. Errors go to
        ' GeneralErrorNoDialog instead of GeneralError.
        Dim bRet As Boolean = False

        Try
            ' First make sure we got a retail mode
            If gbRetailMode Then

                ' Make sure gsDrawingname is something even if its just drawing 1
                If gsDrawingName = "" Or gsDrawingName Is Nothing Then
                    gsDrawingName = "Drawing 1"
                End If

                Dim sFilename As String = GetFileNameWithoutExtension(gsDrawingName)

                ' gsBackUpPath is joined without a separator, so it must end with one. For example
                ' "...\Backup\" with the file name "Jacket" gives "...\Backup\Jacket.tdr".
                Dim sFullPathFile As String = gsBackUpPath & sFilename & ".tdr"

                If Directory.Exists(gsBackUpPath) Then
                    bRet = gActiveCAD.SaveLAS(sFullPathFile)
                End If

            End If

        Catch ex As Exception

            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sMessage, ex)

        End Try

    End Sub

#End Region

#Region " Skin Settings "

    ''' <summary>
    ''' Must stay the mirror of SetSkinNameForDisplay, so a skin added here needs its pair there.
    ''' Matching is on the exact text. Unknown names fall back to MySkin_Silver.
    ''' </summary>
    Friend Function GetSkinNameFromDisplay(sSkinName As String) As String
        ' Grab the gsSkinName variable and convert it to the actual Skin name.
        ' This does the opposite of SetSkinNameForDisplay
        Select Case sSkinName

            Case "Harbor Classic"
                Return "MySkin_Silver"

            Case "Black"
                Return "Black"

            Case "Blue"
                Return "Blue"

            Case "Christmas"               ' note the name that needs to be loaded into the structure.
                Return "Xmas 2008 Blue"

            Case "Gray"
                Return "Foggy"

            Case "Halloween"
                Return "Pumpkin"

            Case "Mac Skin"
                Return "McSkin"

            Case "Springtime"
                Return "Springtime"

            Case "Summertime"
                Return "Summer 2008"

            Case "Valentine"
                Return "Valentine"

            Case "Win 7 Classic"
                Return "Seven Classic"

            Case "Metropolis"
                Return "Metropolis"

            Case "Stitches"
                Return "Whiteprint"

            Case "Silver"
                Return "Office 2010 Silver"

            Case "Pink"
                Return "Office 2007 Pink"

            Case Else
                Return "MySkin_Silver"

        End Select

    End Function

    ''' <summary>
    ''' Unknown skin names show as Harbor Classic, which maps back to MySkin_Silver. An unrecognised
    ''' stored skin is therefore replaced after one round trip.
    ''' </summary>
    Friend Function SetSkinNameForDisplay(sSkinName As String) As String
        ' Grab the Skin variable and change the name for our own display to the client.
        ' This does the opposite of GetSkinNameFromDisplay

        Select Case sSkinName

            Case "MySkin_Silver"
                Return "Harbor Classic"

            Case "Black"
                Return "Black"

            Case "Blue"
                Return "Blue"

            Case "Xmas 2008 Blue"
                Return "Christmas"

            Case "Pumpkin"
                Return "Halloween"

            Case "McSkin"
                Return "Mac Skin"

            Case "Springtime"
                Return "Springtime"

            Case "Summer 2008"
                Return "Summertime"

            Case "Valentine"
                Return "Valentine"

            Case "Seven Classic"
                Return "Win 7 Classic"

            Case "Foggy"
                Return "Gray"

            Case "Metropolis"
                Return "Metropolis"

            Case "Whiteprint"
                Return "Stitches"

            Case "Office 2010 Silver"
                Return "Silver"

            Case "Office 2007 Pink"
                Return "Pink"

            Case Else
                Return "Harbor Classic"

        End Select

    End Function

#End Region

End Module
