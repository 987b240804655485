' Holds a SQL Server Compact connection built from gsGradingData, plus private working values; it
' declares no methods.
Imports System.Data.SqlServerCe

Friend Module modCreateCALRAFENTablesCM
    ''' <summary>
    ''' Constructing the connection does not open it.
    ''' </summary>
    Private conn As New SqlCeConnection(gsGradingData)
    Private sDesc As String = ""
    Private iRule As Integer = 0
    Private sCoor As String = ""
    Private dIncrement As Double = 0.0
    Private sSizes As String = ""
    Private dCoor As Double = 0.0
    Private sIncrement As String = ""

End Module
