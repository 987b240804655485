Imports CyroTo.modConstants
Imports CyroTo.modGlobals
Imports CyroTo.modStructures
Imports System.Data.SqlServerCe
Imports System.IO

Module modSettings

    ''' <summary>
    ''' Only the first Settings row is read. When there are no rows, or a column is NULL, the
    ''' earlier value in udtGlobal is kept.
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
            ' SkinName is set after the read on every path, so a stored skin name never survives
            ' this call.
            udtGlobal.SkinName = "Metropolis"

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

        ' Outside the Try, so the screen size is read even when loading settings fails.
        GetScreenResolution()

    End Sub

    '*****************************************************************************************
    'Procedure : GetScreenResolution()
    'DateTime  : 11/10/2006 9:07
    'Summary   : Get the current screen settings
    '*****************************************************************************************
    Friend Sub GetScreenResolution()
        ' Only the primary screen is measured, and Bounds includes the taskbar area.
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

End Module
