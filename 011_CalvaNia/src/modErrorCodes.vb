''' <summary>
''' Builds diagnostic reports for caught exceptions and for free-text messages, then appends them to
''' text files in the system folder. GeneralError shows its report in a CustomBox dialog before
''' ErrorLog appends it to error.txt. GeneralErrorNoDialog and GeneralMessageNoDialog skip the
''' dialog and write through MessageLog to messages.txt. Both log writers use file number 1 with
''' FileOpen and FileClose, so they rely on that number not being held open elsewhere. error.txt
''' keeps growing across calls, while messages.txt is replaced on every write.
''' </summary>
Module modErrorCodes

    ' version 4.04  final consistent with -03

    Private ErrorMsg As String
    Private sMsg As String
    Private iResponse As Integer
    Private sMode As String = ""

    ' 1001 Version Number Control done, adapting to LTP and MSAccess db.

    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception) 'sMode
        Dim sMsg As String = ""
        Dim sReportError As String = ""
        Dim lResult As Integer = 0

        ' sMode is module-level and only set for styles 0 and 1, so any other InterfaceStyle
        ' reports the mode left by an earlier call, or an empty string on the first call.
        If udtGlobal.InterfaceStyle = 0 Then sMode = "Designer"
        If udtGlobal.InterfaceStyle = 1 Then sMode = "Classic"

        sMsg = udtGlobal.ProgramTitle + vbCrLf
        sMsg = sMsg + "Update: " + udtGlobal.LastUpdate + vbCrLf
        sMsg = sMsg + gsWinVer + vbCrLf
        sMsg = sMsg + "Current Culture: " + gsCurrCulture + vbCrLf
        If udtGlobal.iUnits = 1 And gbCommaSep Then sMsg = sMsg + "Units: " + udtGlobal.sUnits + " Decimal Setting: " + "Comma" + vbCrLf

        sMsg = sMsg + "Location: " + gsSystemPath + vbCrLf
        sMsg = sMsg + "Interface Mode: " + sMode + vbCrLf
        sMsg = sMsg + "Date: " + DateString + " Time: " + TimeString + vbCrLf + vbCrLf
        ' The number comes from the global Err object rather than from theError, so it reflects
        ' whatever error Err last recorded.
        sMsg = sMsg + "Error " + CStr(Err.Number) + ": " + routineName + vbCrLf
        sMsg = sMsg + "Error: " + theError.Message + vbCrLf
        ' The inner message is added only when an inner exception exists, so a single-level
        ' exception adds no line here.
        If Not theError.InnerException Is Nothing Then sMsg = sMsg + "Error - Inner: " + theError.InnerException.Message + vbCrLf
        sMsg = sMsg + "Source: " + theError.Source + vbCrLf

        sReportError = vbCrLf + "This program has generated an error message.  To contact us, please choose Create Support Ticket from the Help menu and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."
        ' The button chosen is stored in lResult but never checked, so the report is logged
        ' whether the user picks OK or Cancel.
        lResult = CustomBox(sMsg & sReportError, MsgBoxStyle.OkCancel)
        ' The separator is added after the dialog, so only the log entry carries it.
        sMsg = sMsg & vbCrLf & "*****************************************"
        ErrorLog(sMsg, False) ' sends to error.txt ; turn off comments and shows the error.txt file
    End Sub

    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        Dim sMsg As String = ""
        Dim sReportError As String = ""

        If udtGlobal.InterfaceStyle = 0 Then sMode = "Designer"
        If udtGlobal.InterfaceStyle = 1 Then sMode = "Classic"

        sMsg = udtGlobal.ProgramTitle + vbCrLf
        sMsg = sMsg + "Update: " + udtGlobal.LastUpdate + vbCrLf
        sMsg = sMsg + gsWinVer + vbCrLf
        sMsg = sMsg + "Location: " + gsSystemPath + vbCrLf
        sMsg = sMsg + "Interface Mode: " + sMode + vbCrLf
        sMsg = sMsg + "Current Culture: " + gsCurrCulture + vbCrLf
        If udtGlobal.iUnits = 1 And gbCommaSep Then sMsg = sMsg + "Decimal Setting: " + "Comma" + vbCrLf
        sMsg = sMsg + "Date: " + DateString + " Time: " + TimeString + vbCrLf + vbCrLf
        sMsg = sMsg + "ND Error " + CStr(Err.Number) + ": " + routineName + vbCrLf
        sMsg = sMsg + "Error: " + theError.Message + vbCrLf
        sMsg = sMsg + "Source: " + theError.Source + vbCrLf
        sMsg = sMsg & vbCrLf & "*****************************************"
        MessageLog(sMsg, False) 'sends to messages.txt ; turn off comments and shows the messages.txt file
    End Sub

    Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
        Dim FileName As String
        Dim bStartNew As Boolean

        FileName = gsSystemPath & "\error.txt"
        ' With bStartNew False the Kill below never runs, so each report is appended after the
        ' earlier ones.
        bStartNew = False

        If System.IO.File.Exists(FileName) And bStartNew = True Then Kill(FileName) ' deletes the file and starts new
        FileOpen(1, FileName, OpenMode.Append)
        ' WriteLine stores the message as a quoted string followed by a line break.
        WriteLine(1, ErrorMsg)
        FileClose(1)
        If bShowFile Then
            ' Opens the file with the shell's associated program, but only when bShowFile is True;
            ' every caller here passes False.
            If System.IO.File.Exists(FileName) Then System.Diagnostics.Process.Start(FileName) ' invokes default notepad editor
        End If
    End Sub

    ''' <summary>
    ''' Logs a timestamped free-text message with no exception details to the same file as
    ''' GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub GeneralMessageNoDialog(ByVal routineName As String, ByVal sMsg As String)
        Dim sErrMsg As String = ""

        sErrMsg = udtGlobal.ProgramTitle + vbCrLf
        sErrMsg = sErrMsg + "Date: " + DateString + " Time: " + TimeString + vbCrLf + vbCrLf
        sErrMsg = sErrMsg + "Message: " + sMsg + vbCrLf
        sErrMsg = sErrMsg & vbCrLf & "*****************************************"
        MessageLog(sErrMsg, False) 'Sends to messages.txt ; turn off comments and show the messages.txt file
    End Sub

    Friend Sub MessageLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
        Dim FileName As String
        Dim bStartNew As Boolean

        FileName = gsSystemPath & "\messages.txt"
        ' bStartNew is True, so any existing messages.txt is deleted first and the file holds only
        ' the newest entry.
        bStartNew = True

        If System.IO.File.Exists(FileName) And bStartNew = True Then Kill(FileName) ' deletes the file and starts new
        FileOpen(1, FileName, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)
        If bShowFile Then
            If System.IO.File.Exists(FileName) Then System.Diagnostics.Process.Start(FileName) ' invokes default notepad editor
        End If
    End Sub

End Module
