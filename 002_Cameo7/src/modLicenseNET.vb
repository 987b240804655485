' Keeps this program's licence state in a password-protected SQL Server Compact database file and
' exchanges licence data with the licensing server's web forms. GetINIFile and GetCodes together
' give the database location and password, and GetCodes also supplies the key for the encrypted
' computer number, status and program code. SaveLicenseRecord writes those values, and
' LoadLicenseRecord reads them back and accepts them only after checking them against the current
' machine. GetCurrentLicenseStatus, ActivateOnline, GetLicensedModules and PostUserData each make
' one server call and update the shared udtGlobal and udtModules structures. The module-level
' fields result, iErr, sLicenseUpdate and sMsg keep their values between calls to ActivateOnline.
Imports System.IO
Imports System.Data.SqlServerCe
Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4

Module modLicenseNET
  ''' <summary>
  ''' ActivateOnline matches this value against the server error code to choose the "already
  ''' activated on one computer" message.
  ''' </summary>
  Private Const NO_MORE_SOFTWARE_KEYS As Integer = 7
  ''' <summary>
  ''' ActivateOnline sets this only when the server call succeeds. If the call fails, that function
  ''' returns whatever value this field already holds, which is False until a validation has
  ''' succeeded.
  ''' </summary>
  Private result As Boolean = False
  ''' <summary>
  ''' ActivateOnline stores the client error code from its last failed server call here.
  ''' </summary>
  Private iErr As Integer = 0
  Private sLicenseUpdate As String = Nothing
  ''' <summary>
  ''' GetCurrentLicenseStatus declares a local sMsg that hides this field, so only ActivateOnline
  ''' writes to it.
  ''' </summary>
  Private sMsg As String = Nothing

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
    Try
      ' udtGlobal.LicenseID and LicensePW must already hold values, for example from GetLicenseID
      ' or LoadLicenseRecord, before the status request is sent.
      Dim getLicStat As New GetLicenseStatus(formWebURL)
      getLicStat.LicenseID = udtGlobal.LicenseID
      getLicStat.Password = udtGlobal.LicensePW
      ' CallWebForm reports whether the server call succeeded. Status is read and acted on only
      ' when it returns True.
      Dim boolServerCalled As Boolean = getLicStat.CallWebForm()
      Dim sRoutine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      '
      sFileName = gsSystemPath & "\Cameo7.ini"
      '
      If boolServerCalled Then
        ' Only three status codes cause action, and any other status returns normally. Each of the
        ' three deletes the settings file, the same Cameo7.ini that GetINIFile names for the
        ' database, and then End stops the process at once.
        Select Case getLicStat.Status
          Case "RET"
            sMsg = "Our records indicate that this software license was returned for credit. " &
                   "Contact support@vendor.example for assistance."
            ActivationError(sRoutine, sMsg)
            If File.Exists(sFileName) Then Kill(sFileName)
            End
          Case "FRD"
            sMsg = "This software license has been revoked. " &
                   "Contact support@vendor.example for assistance."
            ActivationError(sRoutine, sMsg)
            If File.Exists(sFileName) Then Kill(sFileName)
            End
          Case "VOI"
            sMsg = "This software license could not be verified. " &
                   "Contact support@vendor.example for assistance."
            ' Unlike the other two cases, this one calls CustomBox directly, so the message has no
            ' program/version header and is not written to the error log.
            iResp = CustomBox(sMsg, 1)
            If File.Exists(sFileName) Then Kill(sFileName)
            End
        End Select
      Else
        Dim returnCode As Integer
        '
        returnCode = getLicStat.AutomationClientErrorCode
      End If
    Catch ex As Exception
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      ' The method name found by reflection is passed to GeneralError, so the report names this
      ' routine.
      GeneralError(sProcName, ex)
    End Try
  End Sub

  '*******************************************************************************************************
  'Routine:    SaveLicenseRecord
  'Written:    10.20.20
  'Modified:
  '
  'Action:     Saves the License Record to SDF
  'Returns:
  '
  '*******************************************************************************************************
  Friend Sub SaveLicenseRecord(ByVal iCompNo As Integer)
    Dim CompNo As String = Nothing
    Dim Status As String = Nothing
    Dim MyINI As String = ""
    Dim MyPW As String = ""
    Dim MyConnStr As String = "'"
    Dim MyTriggerCode As Integer
    Dim MyStatus As Boolean = True
    Dim MyStrArray(3) As String
    Dim MyTCPW As String = Nothing
    Dim UCode2 As Integer = 0
    Dim Code As String = Nothing
    Dim sTempPW As String = ""
    '
    MyINI = GetINIFile()
    ' GetCodes fills both values by reference. The password opens the database and also forms the
    ' first part of the encryption key built below.
    GetCodes(MyPW, MyTriggerCode)
    ' For example, if gsSystemPath is "C:\App", the data source becomes "C:\App\Cameo7.ini".
    MyConnStr = "Data Source=" & gsSystemPath & "\" & MyINI & ";Password=" & MyPW & ";"
    '
    sTempPW = udtGlobal.LicensePW & udtGlobal.Program
    '
    Dim myConn As New SqlCeConnection(MyConnStr)
    Dim MyCmdIns As String = ""
    Dim cmdIns As New SqlCeCommand
    Dim dt As New DataTable
    Dim iRes As Integer = 0
    '
    Try
      ' The key is the password followed by the trigger code as text. LoadLicenseRecord builds the
      ' same key to decrypt, so changing GetCodes makes rows saved earlier unreadable.
      MyTCPW = MyPW & MyTriggerCode
      '
      CompNo = EncryptString128Bit(iCompNo, MyTCPW)
      ' MyStatus is always True here, so every save stores an encrypted True status.
      Status = EncryptString128Bit(MyStatus, MyTCPW)
      Code = EncryptString128Bit(udtGlobal.Program, MyTCPW)
      '
      cmdIns.Connection = myConn
      myConn.Open()
      ' This is an UPDATE only, so a Settings row for udtGlobal.Program must already exist. With
      ' no matching row, zero rows change and no error is raised. The module flags and LicenseID
      ' are placed into the text as their string values, while the other columns use parameters.
      MyCmdIns = "UPDATE Settings SET CompNo = @CompNo, " &
                        "Status = @Status, " &
                        "Code = @Code, " &
                        "LicenseID = " & udtGlobal.LicenseID & ", " &
                        "Password = @Password, " &
                        "PDS = '" & udtModules.PDS & "', " &
                        "MTF = '" & udtModules.MTF & "', " &
                        "GRD = '" & udtModules.GRD & "', " &
                        "VELROVEX = '" & udtModules.VELROVEX & "', " &
                        "CYVERA = '" & udtModules.CYVERA & "', " &
                        "VELSANIA = '" & udtModules.VELSANIA & "', " &
                        "BLB = '" & udtModules.BLB & "', " &
                        "FENTEVEX = '" & udtModules.FENTEVEX & "' WHERE Program = @Program"
      cmdIns.CommandText = MyCmdIns
      ' If(x, String.Empty) replaces Nothing with an empty string so that each parameter gets a
      ' value.
      cmdIns.Parameters.AddWithValue("@CompNo", If(CompNo, String.Empty))
      cmdIns.Parameters.AddWithValue("@Status", If(Status, String.Empty))
      cmdIns.Parameters.AddWithValue("@Code", If(Code, String.Empty))
      cmdIns.Parameters.AddWithValue("@Password", If(udtGlobal.LicensePW, String.Empty))
      cmdIns.Parameters.AddWithValue("@Program", If(udtGlobal.Program, String.Empty))
      ' The affected-row count is discarded, so the caller cannot tell whether a row was updated.
      cmdIns.ExecuteNonQuery()
    Catch ex As Exception
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      Call GeneralError(sProcName, ex)
    Finally
      myConn.Close()
    End Try
  End Sub

  '*******************************************************************************************************
  'Routine:     LoadLicenseRecord
  'Written:     10.20.20
  'Modified:
  '
  'Action:       Load the License Record into the Cameo Registry
  'Returns:      True or False
  '
  '*******************************************************************************************************
  Friend Function LoadLicenseRecord() As Boolean
    Dim MyUCode2 As Integer
    Dim MyINI As String = ""
    Dim MyPW As String = ""
    Dim MyConnStr As String = "'"
    Dim MyTriggerCode As Integer = 0
    Dim MyStatus As Boolean = False
    Dim MyStrArray(3) As String
    Dim MyTCPW As String = Nothing
    Dim UCode2 As Integer = 0
    Dim Code As String = Nothing
    Dim iRes As Integer = 0
    Dim MySQLSelect As String = ""
    Dim ds As DataTable = New DataTable
    '
    MyINI = GetINIFile()
    GetCodes(MyPW, MyTriggerCode)
    MyConnStr = "Data Source=" & gsSystemPath & "\" & MyINI & ";Password=" & MyPW & ";"
    ' The default is False. Only the full check at the end sets True.
    LoadLicenseRecord = False
    '
    Dim myConn As New SqlCeConnection(MyConnStr)
    Dim drRes As DataRow
    '
    Try
      MySQLSelect = "SELECT * FROM Settings WHERE Program = @Program"
      Dim MyAdapter As SqlCeDataAdapter = New SqlCeDataAdapter(MySQLSelect, myConn)
      MyAdapter.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, String.Empty))
      ' Fill opens the closed connection itself and closes it again afterwards.
      MyAdapter.Fill(ds)
      ' With no row, MyStatus stays False, so the final check fails and the function returns
      ' False.
      If ds.Rows.Count <> 0 Then
        drRes = ds.Rows.Item(0)
        If Not DBNull.Value.Equals(drRes.Item("LicenseID")) Then
          udtGlobal.LicenseID = drRes.Item("LicenseID")
        End If
        If Not DBNull.Value.Equals(drRes.Item("Password")) Then
          udtGlobal.LicensePW = drRes.Item("Password")
        End If
        ' When both the ID and the password are blank, the function returns before any module
        ' flags are loaded; the Finally block still disposes ds.
        If udtGlobal.LicenseID = 0 And udtGlobal.LicensePW = "" Then
          LoadLicenseRecord = False
          Exit Function
        End If
        If Not DBNull.Value.Equals(drRes.Item("CompNo")) Then
          MyStrArray(0) = drRes.Item("CompNo")
        End If
        If Not DBNull.Value.Equals(drRes.Item("Status")) Then
          MyStrArray(1) = drRes.Item("Status")
        End If
        If Not DBNull.Value.Equals(drRes.Item("Code")) Then
          MyStrArray(2) = drRes.Item("Code")
        End If
        ' The module flags are stored as plain column values rather than encrypted, so they load
        ' exactly as SaveLicenseRecord wrote them.
        If Not DBNull.Value.Equals(drRes.Item("PDS")) Then
          udtModules.PDS = drRes.Item("PDS")
        End If
        If Not DBNull.Value.Equals(drRes.Item("MTF")) Then
          udtModules.MTF = drRes.Item("MTF")
        End If
        If Not DBNull.Value.Equals(drRes.Item("GRD")) Then
          udtModules.GRD = drRes.Item("GRD")
        End If
        If Not DBNull.Value.Equals(drRes.Item("VELROVEX")) Then
          udtModules.VELROVEX = drRes.Item("VELROVEX")
        End If
        If Not DBNull.Value.Equals(drRes.Item("CYVERA")) Then
          udtModules.CYVERA = drRes.Item("CYVERA")
        End If
        If Not DBNull.Value.Equals(drRes.Item("VELSANIA")) Then
          udtModules.VELSANIA = drRes.Item("VELSANIA")
        End If
        If Not DBNull.Value.Equals(drRes.Item("BLB")) Then
          udtModules.BLB = drRes.Item("BLB")
        End If
        If Not DBNull.Value.Equals(drRes.Item("FENTEVEX")) Then
          udtModules.FENTEVEX = drRes.Item("FENTEVEX")
        End If
      End If
      MyTCPW = MyPW & MyTriggerCode
      '
      If Not MyStrArray(0) Is Nothing And MyStrArray(0) <> "" And MyStrArray(0) <> "0" Then
        MyUCode2 = DecryptString128Bit(MyStrArray(0), MyTCPW) '*** Computer No.
      End If
      If Not MyStrArray(1) Is Nothing And MyStrArray(1) <> "" And MyStrArray(1) <> "0" Then
        MyStatus = DecryptString128Bit(MyStrArray(1), MyTCPW) '*** MyStatus
      End If
      If Not MyStrArray(2) Is Nothing And MyStrArray(2) <> "" And MyStrArray(2) <> "0" Then
        Code = DecryptString128Bit(MyStrArray(2), MyTCPW) '*** Code
      End If
      ' The library computes a value from the current machine name. The stored computer number
      ' must equal it for the licence to load.
      UCode2 = com.softwarekey.Client.Compatibility.ProtectionPLUS4.PLUS4Methods.GenerateUserCode2Value(Environment.MachineName)
      ' All three must hold: the computer number matches, the status decrypts to True, and the
      ' code equals udtGlobal.Program. ComputerID is set only when they do.
      If MyUCode2 = UCode2 And MyStatus = True And Code = udtGlobal.Program Then
        udtGlobal.ComputerID = MyUCode2
        LoadLicenseRecord = True
      End If
    Catch ex As Exception
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    Finally
      ds.Dispose()
    End Try
  End Function

  '*******************************************************************************************************
  'Routine:    Activate
  'Written:    10.20.20
  'Modified:
  '
  'Action:     This sub routine activates the software
  'Returns:    True or False
  '**
  'NOTE:       This is the call from CameoMain.
  '*******************************************************************************************************
  Friend Function ActivateOnline(ByVal ilicenseID As Integer, ByVal spassword As String, ByVal sessioncode As Integer, ByVal compno As Integer) As Boolean
    Dim rc As Integer = 0
    Dim ucode1 As Integer = 0
    Dim sfilecode As Integer = 0
    Dim ucode2 As Integer = 0
    Dim tcode As Integer = 0
    Dim ncode As Integer = 0
    Dim MyPW As String = Nothing
    Dim MyINI As String = ""
    '
    Try
      MyINI = GetINIFile()
      ' tcode, the trigger code from GetCodes, is the value passed to ValidateTriggerCode below.
      GetCodes(MyPW, tcode)
      Dim getTcData As New GetTcData("https://license.vendor.example/SL/getcode.asp")
      getTcData.LicenseID = ilicenseID
      getTcData.Password = spassword
      ' The session code and computer number are sent as the two user codes and are passed again
      ' to the local validation below.
      getTcData.UserCode1 = sessioncode
      getTcData.UserCode2 = compno
      '
      Dim boolServerCalled As Boolean = getTcData.CallWebForm()
      If boolServerCalled Then
        ucode1 = getTcData.ActivationCode1
        ucode2 = getTcData.ActivationCode2
        sLicenseUpdate = getTcData.LicenseUpdate
        '
        result = PLUS4Methods.ValidateTriggerCode(ucode1, ucode2, sessioncode, compno, tcode, rc, sfilecode, ncode)
      Else
        ucode1 = 0
        ucode2 = 0
        sLicenseUpdate = ""
        iErr = getTcData.AutomationClientErrorCode
        Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        '
        Select Case iErr
          Case 8, 100
            sMsg = "The product key is not correct not correct.  Please check and " &
                        "re-enter."
            ActivationError(sProcName, sMsg)
          Case 9001
          Case 9105
            sMsg = "Invalid server response.  The program is unable to connect to " &
                        "the server for activation.  Please try again later or contact " &
                        "technical support for assistance."
            ActivationError(sProcName, sMsg)
          Case 9010
            'reject...
          Case 9106
            sMsg = "A firewall or other security device is blocking access to " &
                        "the activation server.  If you are unable to disable the device, " &
                        "please choose to activate manually via email or telephone."
            ActivationError(sProcName, sMsg)
          Case NO_MORE_SOFTWARE_KEYS
            sMsg = "This program has already been activated on one computer.  " &
                        "Please deactivate the program on the computer to move it to a " &
                        "new computer or contact technical support for assistance."
            ActivationError(sProcName, sMsg)
        End Select
      End If
      '
      udtModules.PDS = result
      '
      Return result
    Catch ex As Exception
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      ' After an exception the function ends without reaching Return, so it returns False.
      GeneralError(sProcName, ex)
    End Try
  End Function

  '*******************************************************************************************************
  'Routine:    GetLicensedModules
  'Written:    10.20.20
  'Modified:
  '
  'Action:     This routine extracts the authorized modules that have been loaded into the Key File from the Database.
  '
  'Returns:
  '
  '*******************************************************************************************************
  Friend Sub GetLicensedModules()
    Dim sVar As String = ""
    Dim iStrt As Integer = 0
    Dim sTemp As String = ""
    Dim sTemp2 As String = ""
    Dim iEnd As Integer = 0
    Dim iNum As Integer = 0
    Try
      Const formWebUrl As String = "https://license.vendor.example/SL/getregdata.asp"
      Dim postLicModule As New GetRegData(formWebUrl)
      postLicModule.LicenseID = udtGlobal.LicenseID
      postLicModule.Password = udtGlobal.LicensePW
      Dim boolServerCalled As Boolean = postLicModule.CallWebForm()
      '
      If boolServerCalled Then
        ' The registration data is a comma-separated list of module names. Only names followed by
        ' a comma are read, so in "Cameo7-GRD,Cameo7-MTF" only Cameo7-GRD is picked up.
        sVar = postLicModule.UserDefinedString5
        sVar = RTrim(sVar)
        sVar = RTrim(sVar)
        iNum = InstrCount(sVar, ",")
        If iNum > 0 Then
          ' Example: "Cameo7-GRD,Cameo7-FENTEVEX-A," has 2 commas. The first entry runs from 1 to the
          ' comma at 11, giving Mid(1, 10) = "Cameo7-GRD". The second runs from 12 to the comma at
          ' 24, giving "Cameo7-FENTEVEX-A".
          For iX As Integer = 0 To iNum - 1
            ' iStrt = 0 marks the first pass. Each later entry starts one character after the
            ' previous comma.
            If iStrt = 0 Then
              iStrt = 1
            Else
              iStrt = iEnd + 1
            End If
            iEnd = InStr(iStrt, sVar, ",")
            If iEnd > 0 Then sTemp = Mid(sVar, iStrt, iEnd - iStrt)
            '
            Select Case sTemp
              Case "Cameo7-GRD", "Cameo7-GRD-A"
                udtModules.GRD = True
              Case "Cameo7-MTF", "Cameo7-MTF-A"
                udtModules.MTF = True
              Case "Cameo7-VELROVEX", "Cameo7-VELROVEX-A"
                udtModules.VELROVEX = True
              Case "Cameo7-CYVERA", "Cameo7-CYVERA-A"
                udtModules.CYVERA = True
              Case "Cameo7-VELSANIA", "Cameo7-VELSANIA-A"
                udtModules.VELSANIA = True
              Case "Cameo7-BLB", "Cameo7-BLB-A"
                udtModules.BLB = True
              Case "Cameo7-FENTEVEX", "Cameo7-FENTEVEX-A"
                udtModules.FENTEVEX = True
              Case Else
            End Select
          Next
        End If
      End If
    Catch ex As Exception
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    End Try
  End Sub

  '*******************************************************************************************************
  'Routine:    PostUserData
  'Written:    10.09.20
  'Modified:
  '
  'Action:     This routine is used to report the licensee's registration data to the license server.
  'Returns:
  '
  '*******************************************************************************************************
  Friend Sub PostUserData(ByVal iLicenseID As Integer, ByVal sPassword As String, ByVal sName As String, ByVal sTelephone As String, ByVal sEmail As String)
    Try
      Const formWebUrl As String = "https://license.vendor.example/SL/postregdata.asp"
      ' The registration fields are sent in one web form call, with sName placed in the LastName
      ' field.
      Dim postRegData As New PostRegData(formWebUrl)
      postRegData.LicenseID = iLicenseID
      postRegData.Password = sPassword
      postRegData.LastName = sName
      postRegData.Phone = sTelephone
      postRegData.Email = sEmail
      Dim boolServerCalled As Boolean = postRegData.CallWebForm()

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
    ' The user sees the message plus a line asking them to contact support.
    iRes = CustomBox(MyMsg & sMsg1, 1)
    ' The logged text leaves out that support line and ends with a separator row.
    MyMsg += vbCrLf & "*****************************************"
    Call ErrorLog(MyMsg, False)
  End Sub

  '*******************************************************************************************************
  'Routine:       GetDownloadLink
  'Written:       11.26.19
  'Modified:
  '
  'Action:        Returns the Link for for the Updates Web Page
  'Returns:       Cameo7.htm
  '
  '*******************************************************************************************************
  Friend Function GetDownloadLink() As String
    Dim MyFileLink As String = Nothing

    ' The address is fixed and nothing is read from configuration.
    MyFileLink = "https://www.vendor.example/Updates/Cameo7.htm"
    GetDownloadLink = MyFileLink
  End Function

  '*******************************************************************************************************
  'Routine:       GetReleaseNotesLink
  'Written:       09.16.20
  'Modified:
  '
  'Action:        Returns the Link for for the Release Notes Web Page
  'Returns:       CameoReleaseNotes.htm
  '
  '*******************************************************************************************************
  Friend Function GetReleaseNotesLink() As String
    Dim MyFileLink As String = Nothing

    ' The address is fixed, as in GetDownloadLink.
    MyFileLink = "https://www.vendor.example/Updates/CameoReleaseNotes.htm"
    GetReleaseNotesLink = MyFileLink
  End Function

  '*******************************************************************************************************
  'Routine:       GetUpdateLink
  'Written:       11.26.19
  'Modified:
  '
  'Action:        Returns the Link for for the Updates Web Page
  'Returns:       Cameo7Update.html
  '
  '*******************************************************************************************************
  Friend Function GetUpdateLink() As String
    Dim MyFileLink As String = Nothing

    ' The address is fixed, as in GetDownloadLink.
    MyFileLink = "https://www.vendor.example/Updates/Cameo7/Cameo7Update.html"
    GetUpdateLink = MyFileLink
  End Function

  '*******************************************************************************************************
  'Routine:     GetCodes
  'Written:     10.30.20
  'Modified:    09.16.23
  'Revisions:
  '
  'Action:      Get the database password and the Trigger Code
  '
  '*******************************************************************************************************
  Friend Sub GetCodes(ByRef sPassword As String, ByRef lTriggerCode As Integer)
    ' Both outputs are constants, so every caller gets the same pair. This is what lets
    ' SaveLicenseRecord and LoadLicenseRecord share one database password and one encryption key.
    Dim lFileCode As Integer = 795
    '
    sPassword = "<DB_PASSWORD_PREFIX>" & lFileCode & "<DB_PASSWORD_SUFFIX>"
    lTriggerCode = 65879
  End Sub

  '*******************************************************************************************************
  'Routine:    GetEULALink
  'Written:    09.16.20
  'Modified:
  '
  'Action:     Return the Path for the  local EULA 
  'Returns:    FilePath
  '*******************************************************************************************************
  Friend Function GetEULALink() As String
    ' The path is built under gsSystemPath, and whether the file exists is not checked.
    Return gsSystemPath & "\Help\CameoEula.pdf"
  End Function

  '*******************************************************************************************************
  'Routine:    Get Settings File
  'Written:    10.02.11
  'Modified:   
  '
  'Action:     Get the Settings file
  'Returns:    The settings file name
  '
  '*******************************************************************************************************
  Friend Function GetINIFile() As String
    '
    GetINIFile = "Cameo7.ini"
  End Function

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
    ' Only the password is used here, to open the database. The trigger code is fetched but not
    ' needed because nothing is decrypted.
    GetCodes(MyPW, MyTC)
    MyConnStr = "Data Source=" & gsSystemPath & "\" & MyINI & ";Password=" & MyPW & ";"
    '
    sTempPW = udtGlobal.LicensePW & udtGlobal.Program
    '
    Dim myConn As New SqlCeConnection(MyConnStr)
    Dim drRes As DataRow
    Try
      ' This runs the same query as LoadLicenseRecord but reads only the ID and password, with no
      ' decryption and no machine check.
      MySQLSelect = "SELECT * FROM Settings WHERE Program = @Program"
      Dim daRes As SqlCeDataAdapter = New SqlCeDataAdapter(MySQLSelect, myConn)
      daRes.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, String.Empty))
      daRes.Fill(dtRes)
      ' With no row, udtGlobal keeps its current LicenseID and LicensePW.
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
      ' Only the table is disposed here; the adapter has already closed the connection after Fill.
      dtRes.Dispose()
    End Try
  End Sub

End Module
