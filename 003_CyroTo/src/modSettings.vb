' Loads and saves the program-wide settings held in the Settings table, records the primary screen
' size in udtDisplay, and supplies fixed code values and the INI file name. CompactDB takes the
' password from GetV7Codes to compact a database file under it.
Imports CyroTo.modConstants
Imports CyroTo.modGlobals
Imports CyroTo.modStructures

Imports System.Data.SqlServerCe

Module modSettings

#Region "Settings"

    ''' <summary>
    ''' Reads only the first Settings row, copying Upgraded and SkinName into udtGlobal when they
    ''' are not null. SkinName is then set to Metropolis in every case. The screen size is recorded
    ''' afterwards even if the read failed.
    ''' </summary>
    Friend Sub LoadSettings()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim lSortOrder As Integer = 0

        udtGlobal.WindowState = Nothing

        Try
            'Load data into datatable
            sSQL = "SELECT * FROM Settings"
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            If dt.Rows.Count Then
                dr = dt.Rows(0)
                If Not IsDBNull(dr.Item("Upgraded")) Then
                    udtGlobal.Upgraded = CBool(dr.Item("Upgraded"))
                End If
                If Not IsDBNull(dr.Item("SkinName")) Then
                    udtGlobal.SkinName = CStr(dr.Item("SkinName"))
                End If
            End If
            udtGlobal.SkinName = "Metropolis"

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

        GetScreenResolution()

    End Sub

    Friend Sub UpdateGlobalSettings()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()
            ' Upgraded is written as the text True or False into the row whose ID is 0.
            sCmd = "UPDATE Settings SET " &
            "Upgraded = '" & udtGlobal.Upgraded &
            "' WHERE ID = " & "0"
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    Friend Sub GetScreenResolution()
        'Returns the screen resolution
        With udtDisplay
            .Width = Screen.PrimaryScreen.Bounds.Width
            .Height = Screen.PrimaryScreen.Bounds.Height
        End With

    End Sub

    ''' <summary>
    ''' Fills both ByRef outputs with fixed values, with the password assembled around vrc.
    ''' </summary>
    Friend Sub GetV7Codes(ByRef sPassword As String, ByRef lTriggerCode As Integer)

        Dim vrc As Integer = 795
        sPassword = "<V7_PASSWORD_PREFIX>" & vrc & "<V7_PASSWORD_SUFFIX>"
        lTriggerCode = 65879

    End Sub

    Friend Sub GetV6Codes(ByRef sPassword As String, ByRef lTriggerCode As Integer)

        Dim vrc As Integer = 985
        sPassword = "<V6_PASSWORD_PREFIX>" & vrc & "<V6_PASSWORD_SUFFIX>"
        lTriggerCode = 7466

    End Sub

    Friend Function GetINIFile() As String

        Return "Cameo7.ini"

    End Function

    Friend Sub CompactDB(ByVal sSourceData As String)
        Dim sPassword As String = ""
        Dim lTriggerCode As Integer = 0
        Dim oEng As System.Data.SqlServerCe.SqlCeEngine

        GetV7Codes(sPassword, lTriggerCode)

        oEng = New System.Data.SqlServerCe.SqlCeEngine(sSourceData)

        Try
            ' The first pass compacts the file in place. The second, with an empty Data Source,
            ' compacts in place again under the V7 password.
            oEng.Compact(Nothing)
            oEng.Compact("Data Source=; Password =" & sPassword & ";")
        Finally
            oEng.Dispose()
        End Try

    End Sub

#End Region

End Module
