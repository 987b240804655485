' Checks the locally stored license against this machine and program, and against the license
' server. LoadLicenseRecord and GetLicenseID open the same password-protected SQL Server Compact
' file, using the name from GetINIFile and the password from GetCodes. Both read the first
' Settings row for udtGlobal.Program into udtGlobal, and LoadLicenseRecord also fills the
' udtModules flags. GetCurrentLicenseStatus sends the stored LicenseID and password to a web form.
' For a returned, revoked or unverifiable license it deletes that file and ends the program, using
' ActivationError to show and log two of those messages.
Imports com.softwarekey.Client.Compatibility
Imports System.Data.SqlServerCe

Module modLicenseNET
    Private sMsg As String = Nothing
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Returns True only when the Settings row decrypts to a computer value equal to this machine's
    ''' value, an activated flag of True and a program name equal to udtGlobal.Program; only that
    ''' path sets udtGlobal.ComputerID. A missing row, an empty code, a mismatch or any exception
    ''' gives False. udtGlobal.LicenseID, LicensePW and the udtModules flags are written from the
    ''' row before the check, so they hold the stored values even when the result is False.
    ''' </summary>
    Friend Function LoadLicenseRecord() As Boolean
        Dim sINIFile As String = ""
        Dim sPassword As String = ""
        Dim sConString As String = "'"
        Dim lEID As Integer = 0
        Dim bActivated As Boolean = False
        Dim sCodes(3) As String
        Dim lCode As Integer
        Dim sKey As String = Nothing
        Dim lHostID As Integer = 0
        Dim sProgram As String = Nothing
        Dim sProductKey As String = ""
        Dim lRetVal As Integer = 0
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dRow As DataRow

        sINIFile = GetINIFile()
        Call GetCodes(sPassword, lCode)
        ' The file named by GetINIFile is opened as an SQL Server Compact database, not parsed as
        ' an INI file; its path is gsSystemPath joined with a backslash.
        sConString = "Data Source=" & gsSystemPath & "\" & sINIFile & ";Password=" & sPassword & ";"

        sProductKey = udtGlobal.LicensePW & udtGlobal.Program

        LoadLicenseRecord = False
        Dim ECadConnection As New SqlCeConnection(sConString)
        ' Using disposes dt on every exit, including the Exit Function paths inside the Try.
        Using dt
            Try
                sSQL = "SELECT * FROM Settings WHERE Program = @Program"
                Dim ECadSQLCommand As New SqlCeDataAdapter(sSQL, ECadConnection)
                ' The program name is bound as a parameter rather than pasted into the SQL text;
                ' only the first matching row is used.
                ECadSQLCommand.SelectCommand.Parameters.AddWithValue("@Program", udtGlobal.Program)
                ECadSQLCommand.Fill(dt)

                If dt.Rows.Count <> 0 Then
                    dRow = dt.Rows(0)
                    If Not DBNull.Value.Equals(dRow("LicenseID")) Then udtGlobal.LicenseID = dRow("LicenseID")
                    If Not DBNull.Value.Equals(dRow("Password")) Then udtGlobal.LicensePW = dRow("Password")
                    ' Exits only when the ID is 0 and the password is empty together; a row with
                    ' just one of them set still goes on to the code checks.
                    If (udtGlobal.LicenseID = 0) And (udtGlobal.LicensePW = "") Then
                        LoadLicenseRecord = False
                        Exit Function
                    End If

                    ' A DBNull column leaves its slot Nothing, which the checks below treat the
                    ' same as an empty code.
                    If Not DBNull.Value.Equals(dRow("CompNo")) Then sCodes(0) = dRow("CompNo")
                    If Not DBNull.Value.Equals(dRow("Status")) Then sCodes(1) = dRow("Status")
                    If Not DBNull.Value.Equals(dRow("Code")) Then sCodes(2) = dRow("Code")

                    If Not DBNull.Value.Equals(dRow("PDS")) Then udtModules.PDS = dRow("PDS")
                    If Not DBNull.Value.Equals(dRow("MTF")) Then udtModules.MTF = dRow("MTF")
                    If Not DBNull.Value.Equals(dRow("GRD")) Then udtModules.GRD = dRow("GRD")

                    If Not DBNull.Value.Equals(dRow("VELROVEX")) Then udtModules.VELROVEX = dRow("VELROVEX")
                    If Not DBNull.Value.Equals(dRow("CYVERA")) Then udtModules.CYVERA = dRow("CYVERA")
                    If Not DBNull.Value.Equals(dRow("VELSANIA")) Then udtModules.VELSANIA = dRow("VELSANIA")
                    If Not DBNull.Value.Equals(dRow("BLB")) Then udtModules.BLB = dRow("BLB")
                    If Not DBNull.Value.Equals(dRow("FENTEVEX")) Then udtModules.FENTEVEX = dRow("FENTEVEX")
                End If

                ' The decryption key is the database password with the trigger code's decimal
                ' digits appended, so both values from GetCodes must match the ones used when the
                ' codes were written.
                sKey = sPassword & lCode

                ' Nothing compares equal to "" in VB string comparison, so for a missing code the
                ' non-short-circuit And chain is simply False and no decryption is tried; the text
                ' "0" also counts as no code. The decrypted text is converted implicitly to
                ' Integer, Boolean or String, and text that does not convert throws into the
                ' Catch, giving False.
                If (sCodes(0) IsNot Nothing) And (sCodes(0) <> "") And (sCodes(0) <> "0") Then lEID = DecryptString128Bit(sCodes(0), sKey)
                If (sCodes(1) IsNot Nothing) And (sCodes(1) <> "") And (sCodes(1) <> "0") Then bActivated = DecryptString128Bit(sCodes(1), sKey)
                If (sCodes(2) IsNot Nothing) And (sCodes(2) <> "") And (sCodes(2) <> "0") Then sProgram = DecryptString128Bit(sCodes(2), sKey)

                ' The host value is derived from the machine name alone, so renaming the computer
                ' makes an existing activation stop matching.
                lHostID = ProtectionPLUS4.PLUS4Methods.GenerateUserCode2Value(System.Environment.MachineName)

                ' All three tests must pass; for example, with no row, bActivated stays False and
                ' the result is False whatever lHostID is.
                If (lEID = lHostID) And bActivated And (sProgram = udtGlobal.Program) Then
                    udtGlobal.ComputerID = lEID
                    LoadLicenseRecord = True
                    Exit Function
                End If

            Catch ex As Exception
                Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(sProcName, ex)
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Fills both ByRef outputs with fixed values; the password is a fixed prefix, the decimal
    ''' digits of iVal and a fixed suffix. LoadLicenseRecord and GetLicenseID both depend on it, so
    ''' changing either value makes existing database files unopenable and existing codes
    ''' undecryptable.
    ''' </summary>
    Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)
        Dim iVal As Integer = 795
        sPassword = "DB_PASSWORD_PART1" & iVal & "DB_PASSWORD_PART2"
        lTriggerCode = 65879
    End Sub

    Friend Function GetINIFile() As String
        GetINIFile = "Cameo7.ini"
    End Function

    '*******************************************************************************************************
    'Routine:   GetCurrentLicenseStatus
    'Written:   10.20.20
    'Modified:
    '
    'Action:   See if the License has been Revoked, Returned, etc.  Policy states that if not Active,
    '          do not allow to take up a license Seat.
    '
    '*******************************************************************************************************
    Friend Sub GetCurrentLicenseStatus()
        Dim sFileName As String = Nothing
        Dim sMsg As String = Nothing
        Dim iResp As Integer = Nothing
        Const formWebURL As String = "https://license.vendor.example/SL/getlicensestatus.asp"
        ' Any status other than the three handled cases, or a failed server call, leaves the local
        ' license file in place and returns normally, so the program keeps running.
        Try
            Dim getLicStat As New ProtectionPLUS4.GetLicenseStatus(formWebURL)
            getLicStat.LicenseID = udtGlobal.LicenseID
            getLicStat.Password = udtGlobal.LicensePW
            Dim boolServerCalled As Boolean = getLicStat.CallWebForm()
            Dim sRoutine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            '
            sFileName = gsSystemPath & "\Cameo7.ini"
            '
            If boolServerCalled Then
                ' Each handled status removes the local license database, the same file GetINIFile
                ' names, and then End stops the whole process at once without closing forms or
                ' running further code.
                Select Case getLicStat.Status
                    Case "RET"
                        sMsg = "Our records indicate that this software license was returned for credit. " &
                                      "Contact support@vendor.example for assistance."
                        ActivationError(sRoutine, sMsg)
                        If System.IO.File.Exists(sFileName) Then Kill(sFileName)
                        End
                    Case "FRD"
                        sMsg = "This software license has been revoked. " &
                                      "Contact support@vendor.example for assistance."
                        ActivationError(sRoutine, sMsg)
                        If System.IO.File.Exists(sFileName) Then Kill(sFileName)
                        End
                    Case "VOI"
                        sMsg = "This software license could not be verified. " &
                                      "Contact support@vendor.example for assistance."
                        ' Unlike RET and FRD, this case shows only the message box and writes no
                        ' error log entry.
                        iResp = CustomBox(sMsg, 1)
                        If System.IO.File.Exists(sFileName) Then Kill(sFileName)
                        End
                End Select
            Else
                ' When the server could not be reached, the library's error code is only read into
                ' a local; nothing is shown or logged.
                Dim returnCode As Integer
                '
                returnCode = getLicStat.AutomationClientErrorCode
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '*******************************************************************************************************
    'Routine:       ActivationError
    'Written:       10.20.20
    'Modified:      09.21.23
    '
    'Action:        This routine shows the activation error to the user and writes it to the error log.
    'Input:
    '               routineName - the name of the calling routine
    '               sError      - the activation error message
    'Return:
    '
    '*******************************************************************************************************
    Friend Sub ActivationError(ByVal routineName As String, ByVal sError As String)
        ' Builds one text block from the program title, last update, Windows version string,
        ' current date and time and the error, in that order.
        Dim MyMsg As String = ""
        Dim iRes As Integer = 0
        Dim sMsg1 As String = Nothing
        '
        MyMsg = udtGlobal.ProgramTitle & vbCrLf
        MyMsg += "Update: " & udtGlobal.LastUpdate & vbCrLf
        MyMsg += gsWinVer & vbCrLf
        MyMsg += "Date: " & DateString() & " " & "Time: " & TimeString & vbCrLf & vbCrLf
        MyMsg += "Error: " & sError & vbCrLf
        '
        sMsg1 = vbCrLf & "Please record this error and contact technical support."
        ' The request to contact support appears only in the dialog; the logged text drops it and
        ' ends with a row of asterisks to separate log entries.
        iRes = CustomBox(MyMsg & sMsg1, 1)
        MyMsg += vbCrLf & "*****************************************"
        Call ErrorLog(MyMsg, False)
    End Sub

    '*******************************************************************************************************
    'Routine:     GetLicenseID
    'Written:     10.02.11
    'Modified:    10.20.20
    'Revisions:
    '
    'Action:      Get the LicenseID & Password from the SDF LicenseID record
    '
    '*******************************************************************************************************
    Friend Sub GetLicenseID()
        ' Reads only LicenseID and Password from the row LoadLicenseRecord uses, with no machine
        ' or activation check; DBNull columns leave the current udtGlobal values unchanged.
        Dim MyINI As String = ""
        Dim MyPW As String = ""
        Dim MyConnStr As String = "'"
        Dim MyTC As Integer
        Dim sTemp As String = Nothing
        Dim sTempPW As String = ""
        Dim MySQLSelect As String = ""
        Dim dtRes As DataTable = New DataTable
        '
        MyINI = GetINIFile()
        GetCodes(MyPW, MyTC)
        MyConnStr = "Data Source=" & gsSystemPath & "\" & MyINI & ";Password=" & MyPW & ";"
        '
        sTempPW = udtGlobal.LicensePW & udtGlobal.Program
        '
        Dim myConn As New SqlCeConnection(MyConnStr)
        Dim drRes As DataRow
        Try
            MySQLSelect = "SELECT * FROM Settings WHERE Program = @Program"
            Dim daRes As SqlCeDataAdapter = New SqlCeDataAdapter(MySQLSelect, myConn)
            ' If passes an empty string when udtGlobal.Program is Nothing, so the parameter always
            ' has a value; such a call matches only rows whose Program is empty.
            daRes.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, String.Empty))
            daRes.Fill(dtRes)
            If dtRes.Rows.Count <> 0 Then
                drRes = dtRes.Rows.Item(0)
                '
                If Not DBNull.Value.Equals(drRes.Item("LicenseID")) Then
                    udtGlobal.LicenseID = drRes.Item("LicenseID")
                End If
                If Not DBNull.Value.Equals(drRes.Item("Password")) Then
                    udtGlobal.LicensePW = drRes.Item("Password")
                End If

            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            ' The table is disposed whether the fill succeeded or threw; a missing row simply
            ' leaves udtGlobal unchanged.
            dtRes.Dispose()
        End Try
    End Sub

End Module
