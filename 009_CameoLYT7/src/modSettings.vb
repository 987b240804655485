' Loads the stored user settings from the SQL Server Compact database named by gsStylesData into
' udtGlobal and udtReminders. From those settings it then derives the unit labels and factors, the
' default folders and the screen size. LoadSettings reads the first row of the Settings table and
' then the first row of Config, copying each column only when it is not null, so null columns keep
' their prior values. UpdateConfigSettings writes the help window geometry back into Config.
Imports System.Data.SqlServerCe

Partial Module modSettings

    ''' <summary>
    ''' Reads the units, skin and window settings from the Settings table of CameoStyles and sets
    ''' the unit factors the layout screens use.
    ''' </summary>
    Friend Sub LoadSettings()
        ' The connection is never opened here; SqlCeDataAdapter.Fill opens a closed connection for
        ' each query and closes it again afterwards.
        Dim ConnectionADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim rs As New DataTable
        Dim rData As DataRow

        ' These two values are set before the query, so they hold even if the read fails.
        udtGlobal.WindowState = FormWindowState.Normal
        udtGlobal.HelpModule = "LYT"

        Try
            sSQL = "SELECT * FROM Settings"
            Dim daUser1 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser1.Fill(rs)

            ' An empty Settings table skips the Config read as well, jumping to Finally and then
            ' to the defaults below.
            If rs.Rows.Count = 0 Then
                Exit Try
            End If

            rData = rs.Rows(0)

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

            If Not IsDBNull(rData("LastSavePath")) Then
                udtGlobal.LastSavePath = CStr(rData("LastSavePath"))
            End If

            If Not IsDBNull(rData("LastOpenPath")) Then
                udtGlobal.LastOpenPath = CStr(rData("LastOpenPath"))
            End If

            ' A fresh table keeps the Settings columns out of the Config read.
            rs = New DataTable
            sSQL = "SELECT * FROM Config"
            Dim daUser2 As New SqlCeDataAdapter(sSQL, ConnectionADO)
            daUser2.Fill(rs)

            If rs.Rows.Count <> 0 Then
                rData = rs.Rows(0)

                If Not IsDBNull(rData("RemindPrintMarks")) Then
                    udtReminders.PrintMarks = CBool(rData("RemindPrintMarks"))
                End If
                If Not IsDBNull(rData("RemindPrintPDF")) Then
                    udtReminders.PrintPDF = CBool(rData("RemindPrintPDF"))
                End If
                If Not IsDBNull(rData("formHelpX")) Then udtGlobal.formHelpX = CInt(rData("formHelpX"))
                If Not IsDBNull(rData("formHelpY")) Then udtGlobal.formHelpY = CInt(rData("formHelpY"))
                If Not IsDBNull(rData("formHelpWidth")) Then udtGlobal.formHelpWidth = CInt(rData("formHelpWidth"))
                If Not IsDBNull(rData("formHelpHeight")) Then udtGlobal.formHelpHeight = CInt(rData("formHelpHeight"))
            End If

        Catch ex As Exception
            ' Errors are reported and loading continues, so the defaults and unit setup below
            ' still run with whatever was read.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            rs.Dispose()
        End Try

        ' A missing row or a null column leaves these paths empty, so they fall back to the
        ' Styles\Layouts folder under gsSystemPath.
        If udtGlobal.LastOpenPath = "" Then
            udtGlobal.LastOpenPath = gsSystemPath & "\Styles\Layouts"
        End If
        If udtGlobal.LastSavePath = "" Then
            udtGlobal.LastSavePath = gsSystemPath & "\Styles\Layouts"
        End If

        ' Any iUnits other than 1 means inches; dUnits is 2.54 for centimetres, the number of
        ' centimetres in one inch, and 1 for inches.
        If udtGlobal.iUnits = 1 Then
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1    'Number of Decimal Places to Round
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"
        Else    'Inches
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3    'Number of Decimal Places to Round
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"
        End If

        'Load the Resolution of the PC
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height

        udtGlobal.formMainSize = New Size(1260, 776)

    End Sub

    ''' <summary>
    ''' Done on the help window keeps its size and place in the Config row with ID 0, which LoadSettings reads back.
    ''' </summary>
    Friend Sub UpdateConfigSettings()
        ' Writes only the four help window columns, and only into the row with ID 0; if no such
        ' row exists, nothing is stored. The Using block closes the connection and disposes the
        ' command even if the update throws.
        Using cn As New SqlCeConnection(gsStylesData), cm As New SqlCeCommand("UPDATE Config SET formHelpX = @X, formHelpY = @Y, formHelpWidth = @W, formHelpHeight = @H WHERE ID = 0", cn)
            cm.Parameters.AddWithValue("@X", udtGlobal.formHelpX)
            cm.Parameters.AddWithValue("@Y", udtGlobal.formHelpY)
            cm.Parameters.AddWithValue("@W", udtGlobal.formHelpWidth)
            cm.Parameters.AddWithValue("@H", udtGlobal.formHelpHeight)
            cn.Open()
            cm.ExecuteNonQuery()
        End Using
    End Sub

End Module
