' Reads the license settings from the password-protected SQL Server Compact file named by
' GetINIFile and checks them against this computer. LoadLicenseRecord takes the Settings row for
' udtGlobal.Program and stores the license ID, password and module flags in udtGlobal and
' udtModules. It decrypts the stored computer number, status and code with a key built from
' GetCodes, and returns True only when all three match. StartProgram passes that result on to
' StatusChanged.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports com.softwarekey.Client.Compatibility

Module modLicenseNET
    Dim sMsg As String = Nothing
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Returns False when there is no row, when both license ID and password are empty, on any
    ''' error (reported through GeneralError), or when the decrypted values don't match. The module
    ''' flags are read from the row before the computer check, so they can hold values even when the
    ''' result is False.
    ''' </summary>
    Friend Function LoadLicenseRecord() As Boolean
        Dim sFileName As String = ""
        Dim sPassword As String = ""
        Dim sConnectionString As String = "'"
        Dim iComputerID As Integer = 0
        Dim bFlag As Boolean = False
        Dim sArr(3) As String
        Dim sKey As String = Nothing
        Dim iCode As Integer = 0
        Dim lTrigger As Integer
        Dim sMachineName As String = Nothing
        Dim sPW As String = ""
        Dim iValue As Integer = 0
        Dim sSql As String = ""
        Dim bResult As Boolean

        Dim ds As New DataTable
        sFileName = GetINIFile()
        GetCodes(sPassword, lTrigger)
        ' The settings file is opened as a database with the password from GetCodes, and
        ' adapter.Fill opens and closes the connection itself.
        sConnectionString = "Data Source=" + gsSystemPath + "\" + sFileName + ";Password=" + sPassword + ";"

        sPW = udtGlobal.LicensePW + udtGlobal.Program
        bResult = False

        Dim adapter As SqlCeDataAdapter
        Dim Cn As SqlCeConnection = New SqlCeConnection(sConnectionString)
        Dim drow As DataRow
        Try

            sSql = "SELECT * FROM Settings WHERE Program = @Program"
            adapter = New SqlCeDataAdapter(sSql, Cn)
            adapter.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            adapter.Fill(ds)

            If ds.Rows.Count <> 0 Then
                drow = ds.Rows(0)
                If Not DBNull.Value.Equals(drow.Item("LicenseID")) Then
                    udtGlobal.LicenseID = CInt(drow.Item("LicenseID"))
                End If
                If Not DBNull.Value.Equals(drow.Item("Password")) Then
                    udtGlobal.LicensePW = CStr(drow.Item("Password"))
                End If
                ' Exit Try goes straight to Finally, so the function returns False without reading
                ' the other columns.
                If udtGlobal.LicenseID = 0 And udtGlobal.LicensePW = "" Then
                    bResult = False
                    Exit Try
                End If
                If Not DBNull.Value.Equals(drow.Item("CompNo")) Then
                    sArr(0) = CStr(drow.Item("CompNo"))
                End If
                If Not DBNull.Value.Equals(drow.Item("Status")) Then
                    sArr(1) = CStr(drow.Item("Status"))
                End If
                If Not DBNull.Value.Equals(drow.Item("Code")) Then
                    sArr(2) = CStr(drow.Item("Code"))
                End If
                If Not DBNull.Value.Equals(drow.Item("PDS")) Then
                    udtModules.PDS = CBool(drow.Item("PDS"))
                End If
                If Not DBNull.Value.Equals(drow.Item("MTF")) Then
                    udtModules.MTF = CBool(drow.Item("MTF"))
                End If
                If Not DBNull.Value.Equals(drow.Item("GRD")) Then
                    udtModules.GRD = CBool(drow.Item("GRD"))
                End If
                If Not DBNull.Value.Equals(drow.Item("VELROVEX")) Then
                    udtModules.VELROVEX = CBool(drow.Item("VELROVEX"))
                End If
                If Not DBNull.Value.Equals(drow.Item("CYVERA")) Then
                    udtModules.CYVERA = CBool(drow.Item("CYVERA"))
                End If
                If Not DBNull.Value.Equals(drow.Item("VELSANIA")) Then
                    udtModules.VELSANIA = CBool(drow.Item("VELSANIA"))
                End If
                If Not DBNull.Value.Equals(drow.Item("BLB")) Then
                    udtModules.BLB = CBool(drow.Item("BLB"))
                End If
                If Not DBNull.Value.Equals(drow.Item("FENTEVEX")) Then
                    udtModules.FENTEVEX = CBool(drow.Item("FENTEVEX"))
                End If
            End If
            ' The decryption key is the database password followed by the trigger code as text.
            sKey = sPassword + CStr(lTrigger)

            ' A field that is missing, empty or "0" is not decrypted. It keeps 0, False or
            ' Nothing, which fails the match below.
            If Not sArr(0) Is Nothing And sArr(0) <> "" And sArr(0) <> "0" Then
                iComputerID = CInt(modEncryption.DecryptString128Bit(sArr(0), sKey))
            End If

            If Not sArr(1) Is Nothing And sArr(1) <> "" And sArr(1) <> "0" Then
                bFlag = CBool(modEncryption.DecryptString128Bit(sArr(1), sKey))
            End If

            If Not sArr(2) Is Nothing And sArr(2) <> "" And sArr(2) <> "0" Then
                sMachineName = modEncryption.DecryptString128Bit(sArr(2), sKey)
            End If

            ' The licensing library derives a number from this computer's name, and the stored
            ' computer ID must equal it.
            iValue = Global.com.softwarekey.Client.Compatibility.ProtectionPLUS4.PLUS4Methods.GenerateUserCode2Value(Environment.MachineName)

            ' The decrypted status must be True and the decrypted code must equal the program
            ' name.
            If iComputerID = iValue And bFlag And sMachineName = udtGlobal.Program Then
                udtGlobal.ComputerID = iComputerID
                bResult = True
            End If

        Catch ex As Exception
            Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(currentMethod.Name, ex)
        Finally
            ds.Dispose()
        End Try

        Return bResult
    End Function

    ''' <summary>
    ''' Fills both ByRef values: the password is built around code 0, and the trigger is 0.
    ''' </summary>
    Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)
        Dim iCode As Integer = 0
        sPassword = "DB_PASSWORD_PREFIX" + CStr(iCode) + "DB_PASSWORD_SUFFIX"
        lTriggerCode = 0

    End Sub

    ''' <summary>
    ''' The same name serves StartProgram's existence check and the database path in
    ''' LoadLicenseRecord.
    ''' </summary>
    Friend Function GetINIFile() As String
        Return "Cameo7.ini"
    End Function
End Module
