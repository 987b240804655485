' Validates the local license record and, on success, publishes the licensed module flags.
' LoadLicenseRecord opens the SQL Server Compact file named by GetINIFile with the password from
' GetCodes, reads the Settings row for the current program, and decrypts three stored fields with
' a key built from that same password and trigger code. The record is accepted only when the
' decrypted computer number matches a code generated from this machine's name, the decrypted
' status is True and the decrypted code equals the program name.
Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe
Imports com.softwarekey.Client.Compatibility

Imports DevExpress.XtraNavBar
Imports PLUSManaged
Module modLicenseNET
    Private sMsg As String = Nothing 'Error Message from function calls
    Private iResponse As Integer = 0 'Message box response flag
    
    Friend Function LoadLicenseRecord() As Boolean
        Dim lTriggerCode As Integer
        Dim sFileName As String = ""
        Dim sPassword As String = ""
        Dim sComputer As String = "'"
        Dim iComputerID As Integer = 0
        Dim bOriginal As Boolean = False
        Dim sResult(0 To 3) As String
        Dim sDecrypt As String = Nothing
        Dim iDecrypted As Integer = 0
        Dim sData As String = Nothing
        Dim sLicenseData As String = ""
        Dim iCompare As Integer = 0
        Dim sSQL As String = ""
        ' Local copies start from the current flags, so a NULL column keeps the existing value and
        ' nothing reaches udtModules until every check passes.
        Dim bPDS As Boolean = udtModules.PDS
        Dim bMTF As Boolean = udtModules.MTF
        Dim bGRD As Boolean = udtModules.GRD
        Dim bVELROVEX As Boolean = udtModules.VELROVEX
        Dim bCYVERA As Boolean = udtModules.CYVERA
        Dim bVELSANIA As Boolean = udtModules.VELSANIA
        Dim bBLB As Boolean = udtModules.BLB
        Dim bFENTEVEX As Boolean = udtModules.FENTEVEX
        
        Dim Table As New DataTable
            
        sFileName = GetINIFile()
    
        Call GetCodes(sPassword, lTriggerCode)
        ' If the password does not match the file, the query throws; the inner Catch reports it
        ' and the function returns False.
        sComputer = "Data Source=" & gsSystemPath & "\" & sFileName & ";Password=" & sPassword & ";"

        sLicenseData = udtGlobal.LicensePW & udtGlobal.Program
        LoadLicenseRecord = False
        Dim oRow As DataRow

        Dim oConnect As New SqlCeConnection(sComputer)
        Try
            Try
                'Look for Password Record
                sSQL = "SELECT * FROM Settings WHERE Program = @Program"

                Dim Adapter As New SqlCeDataAdapter(sSQL, oConnect)
                ' Supplies an empty string when no program name is set; only the first matching
                ' row is read.
                Adapter.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
                Adapter.Fill(Table)
                If Table.Rows.Count <> 0 Then
                    oRow = Table.Rows(0)
                    If Not (DBNull.Value.Equals(oRow("LicenseID"))) Then ' Check for Null Value
                        ' LicenseID and LicensePW are stored before any validation, so they stay
                        ' set even when the function returns False; StatusChanged reads them.
                        udtGlobal.LicenseID = CInt(oRow("LicenseID"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("Password"))) Then ' Check for Null Value
                        udtGlobal.LicensePW = CStr(oRow("Password"))
                    End If
                    ' Gives up only when both are empty; Exit Function inside Try still runs the
                    ' Finally, so Table is disposed.
                    If udtGlobal.LicenseID = 0 And udtGlobal.LicensePW = "" Then
                        LoadLicenseRecord = False
                        Exit Function
                    End If

                    If Not (DBNull.Value.Equals(oRow("CompNo"))) Then ' Check for Null Value
                        sResult(0) = CStr(oRow("CompNo"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("Status"))) Then ' Check for Null Value
                        sResult(1) = CStr(oRow("Status"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("Code"))) Then ' Check for Null Value
                        sResult(2) = CStr(oRow("Code"))
                    End If

                    If Not (DBNull.Value.Equals(oRow("PDS"))) Then ' Check for Null Value
                        bPDS = CBool(oRow("PDS"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("MTF"))) Then ' Check for Null Value
                        bMTF = CBool(oRow("MTF"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("GRD"))) Then ' Check for Null Value
                        bGRD = CBool(oRow("GRD"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("VELROVEX"))) Then ' Check for Null Value
                        bVELROVEX = CBool(oRow("VELROVEX"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("CYVERA"))) Then ' Check for Null Value
                        bCYVERA = CBool(oRow("CYVERA"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("VELSANIA"))) Then ' Check for Null Value
                        bVELSANIA = CBool(oRow("VELSANIA"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("BLB"))) Then ' Check for Null Value
                        bBLB = CBool(oRow("BLB"))
                    End If
                    If Not (DBNull.Value.Equals(oRow("FENTEVEX"))) Then ' Check for Null Value
                        bFENTEVEX = CBool(oRow("FENTEVEX"))
                    End If
                End If

                ' The trigger code's decimal digits are appended to the database password to form
                ' one key for all three fields.
                sDecrypt = sPassword & CStr(lTriggerCode)

                ' Empty, NULL or "0" fields are skipped, leaving iDecrypted 0, bOriginal False and
                ' sData Nothing, so a skipped Status always fails the check below. The
                ' non-short-circuit And is harmless because VB compares a Nothing string as empty.
                ' A decrypted value CInt or CBool cannot convert throws into the Catch.
                If Not sResult(0) Is Nothing And sResult(0) <> "" And sResult(0) <> "0" Then
                    iDecrypted = CInt(DecryptString128Bit(sResult(0), sDecrypt))
                End If
                If Not sResult(1) Is Nothing And sResult(1) <> "" And sResult(1) <> "0" Then
                    bOriginal = CBool(DecryptString128Bit(sResult(1), sDecrypt))
                End If
                If Not sResult(2) Is Nothing And sResult(2) <> "" And sResult(2) <> "0" Then
                    sData = DecryptString128Bit(sResult(2), sDecrypt)
                End If

                ' Recomputed from Environment.MachineName on each call, tying the record to this
                ' machine's name.
                iCompare = ProtectionPLUS4.PLUS4Methods.GenerateUserCode2Value(Environment.MachineName)

                ' Any mismatch falls through to the default False with udtModules untouched.
                If iDecrypted = iCompare And bOriginal = True And sData = udtGlobal.Program Then
                    udtModules.PDS = bPDS
                    udtModules.MTF = bMTF
                    udtModules.GRD = bGRD
                    udtModules.VELROVEX = bVELROVEX
                    udtModules.CYVERA = bCYVERA
                    udtModules.VELSANIA = bVELSANIA
                    udtModules.BLB = bBLB
                    udtModules.FENTEVEX = bFENTEVEX
                    udtGlobal.ComputerID = iDecrypted
                    LoadLicenseRecord = True
                    Exit Function
                End If
            Catch ex As Exception
                Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
            End Try
        Finally
            'Garbage collection
            Table.Dispose()
        End Try
    End Function

    

    ''' <summary>
    ''' Both the connection password and the decryption key in LoadLicenseRecord derive from these
    ''' values, so changing them affects opening the file and decrypting its fields.
    ''' </summary>
    Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)
        Dim lPassword As Integer = 0

        lPassword = 795
        sPassword = "DB_PASSWORD_PREFIX" & lPassword & "DB_PASSWORD_SUFFIX"
        lTriggerCode = 65879
    End Sub

    Friend Function GetINIFile() As String
        GetINIFile = "Cameo7.ini"
    End Function
End Module
