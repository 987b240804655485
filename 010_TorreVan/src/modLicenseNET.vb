' Checks the stored license against this computer. LoadLicenseRecord opens a password-protected
' SQL Server Compact database using the password and trigger code from GetCodes. It reads the
' Settings row for the current program into udtGlobal and udtModules, and decrypts three stored
' answers with a key built from those codes. It then compares them with a code derived from the
' machine name. It returns True only when the computer number matches, the status is active and
' the decrypted code equals the program name.
Option Explicit On
Option Strict On

Imports System.Data.SqlServerCe
Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4
Imports System.Reflection

Module modLicenseNET

    Dim sMsg As String = Nothing
    Dim iResponse As Integer = 0

    Friend Function LoadLicenseRecord() As Boolean

        Dim sFileName As String = ""
        Dim lTriggerCode As Integer
        Dim sConnectionString As String = ""
        ' The starting value is replaced by GetCodes before use.
        Dim sPassword As String = "'"
        Dim compNum As Integer = 0
        Dim activeStatus As Boolean = False
        Dim encryptedAnswers(3) As String
        Dim keyCode2 As String = Nothing
        Dim sStatusCode As Integer = 0
        Dim fieldValue As String = Nothing
        Dim validCode As String = ""
        Dim UserCodeValue As Integer = 0
        Dim Sql As String = ""
        Dim Md As New DataTable()
        Dim GoodToGo As Boolean

        sFileName = GetINIFile()

        Call GetCodes(sPassword, lTriggerCode)

        sConnectionString = "Data Source=" & gsSystemPath & "\" & sFileName & ";Password=" & sPassword & ";"

        validCode = udtGlobal.LicensePW & udtGlobal.Program

        GoodToGo = False

        Dim codeCon As SqlCeConnection = New SqlCeConnection(sConnectionString)

        Try

            Sql = "SELECT * FROM Settings WHERE Program = @Program"

            Dim Da As New SqlCeDataAdapter(Sql, codeCon)
            Da.SelectCommand.Parameters.AddWithValue("@Program", udtGlobal.Program)
            Dim row As DataRow
            Da.Fill(Md) 'Fill the datatable -- Md

            ' With no row for the program, the answers stay Nothing, nothing is decrypted and
            ' activeStatus stays False, so the result is False.
            If Not Md.Rows.Count = 0 Then

                row = Md.Rows(0)

                ' DBNull columns are skipped, leaving whatever udtGlobal already holds.
                If Not System.DBNull.Value.Equals(row.Item("LicenseID")) Then
                    udtGlobal.LicenseID = CInt(row.Item("LicenseID"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Password")) Then
                    udtGlobal.LicensePW = CStr(row.Item("Password"))
                End If

                'Bail out if LicenseID and Password Not Loaded
                If udtGlobal.LicenseID = 0 And udtGlobal.LicensePW = "" Then
                    GoodToGo = False
                    ' The jump stays inside the Try, so Finally still disposes Md and the function
                    ' returns False. Only both values missing bails here; StatusChanged later
                    ' treats either one missing as unlicensed.
                    GoTo Done
                End If

                If Not System.DBNull.Value.Equals(row.Item("CompNo")) Then
                    encryptedAnswers(0) = CStr(row.Item("CompNo"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Status")) Then
                    encryptedAnswers(1) = CStr(row.Item("Status"))
                End If

                If Not System.DBNull.Value.Equals(row.Item("Code")) Then
                    encryptedAnswers(2) = CStr(row.Item("Code"))
                End If

                ' Module flags are loaded before the license is judged, so they are set even when
                ' the check fails.
                If Not System.DBNull.Value.Equals(row.Item("PDS")) Then udtModules.PDS = CBool(row.Item("PDS"))
                If Not System.DBNull.Value.Equals(row.Item("MTF")) Then udtModules.MTF = CBool(row.Item("MTF"))
                If Not System.DBNull.Value.Equals(row.Item("GRD")) Then udtModules.GRD = CBool(row.Item("GRD"))
                If Not System.DBNull.Value.Equals(row.Item("VELROVEX")) Then udtModules.VELROVEX = CBool(row.Item("VELROVEX"))
                If Not System.DBNull.Value.Equals(row.Item("CYVERA")) Then udtModules.CYVERA = CBool(row.Item("CYVERA"))
                If Not System.DBNull.Value.Equals(row.Item("VELSANIA")) Then udtModules.VELSANIA = CBool(row.Item("VELSANIA"))
                If Not System.DBNull.Value.Equals(row.Item("BLB")) Then udtModules.BLB = CBool(row.Item("BLB"))
                If Not System.DBNull.Value.Equals(row.Item("FENTEVEX")) Then udtModules.FENTEVEX = CBool(row.Item("FENTEVEX"))

            End If

            ' The decryption key joins the database password with the trigger code as text.
            keyCode2 = sPassword & CStr(lTriggerCode)

            ' An answer is decrypted only when present, non-empty and not the text 0; otherwise
            ' compNum stays 0, activeStatus False and fieldValue Nothing.
            If Not encryptedAnswers(0) Is Nothing And encryptedAnswers(0) <> "" And encryptedAnswers(0) <> "0" Then compNum = CInt(DecryptString128Bit(encryptedAnswers(0), keyCode2))

            If Not encryptedAnswers(1) Is Nothing And encryptedAnswers(1) <> "" And encryptedAnswers(1) <> "0" Then activeStatus = CBool(DecryptString128Bit(encryptedAnswers(1), keyCode2))

            If Not encryptedAnswers(2) Is Nothing And encryptedAnswers(2) <> "" And encryptedAnswers(2) <> "0" Then fieldValue = (DecryptString128Bit(encryptedAnswers(2), keyCode2))

            ' A code computed from the machine name by the imported licensing library ties the
            ' license to this computer.
            UserCodeValue = PLUS4Methods.GenerateUserCode2Value(Environment.MachineName)

            'Check ComputerNumber against what is on Computer

            'ONLY CONTINUE HERE IF EVERYTHING CHECKS OUT....
            If compNum = UserCodeValue And activeStatus = True And fieldValue = udtGlobal.Program Then

                ' Reached only when the decrypted computer number matches that code, the status is
                ' True and the code equals udtGlobal.Program.
                udtGlobal.ComputerID = compNum
                GoodToGo = True

            End If

Done:

        Catch ex As Exception

            ' Any failure opening, reading or decrypting leaves GoodToGo False, so the license
            ' counts as invalid.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        Finally

            Md.Dispose()

        End Try

        LoadLicenseRecord = GoodToGo

    End Function

    ''' <summary>
    ''' Supplies the database password and trigger code through ByRef parameters. LoadLicenseRecord
    ''' uses the password to open the database and, with the trigger code, as the decryption key, so
    ''' changing either stops the stored answers from being read.
    ''' </summary>
    Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)

        Dim Misc1 As Integer

        Misc1 = 795
        sPassword = "<DATABASE_PASSWORD>"
        lTriggerCode = Misc1 + 65084

    End Sub

    ''' <summary>
    ''' A fixed file name, joined to gsSystemPath by both StartProgram and LoadLicenseRecord.
    ''' </summary>
    Friend Function GetINIFile() As String

        GetINIFile = "Cameo7.ini"

    End Function

End Module
