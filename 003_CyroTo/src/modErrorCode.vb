' Formats an exception into a report with the OS name, application folder, culture, date and time,
' routine name, message and source, and appends it to error.txt in the application folder.
' GeneralError also shows the report in a dialog through CustomBox before logging it.
' GeneralErrorNoDialog only logs a shorter report marked "ND Error". Both hand the finished text
' to ErrorLog, which does the file write.
Option Explicit

Imports System.IO

Module modErrorCode
    'Handles normal errors and logs them in error.txt

    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        Dim ErrorMsg As String = ""
        Dim sMsg As String = ""
        Dim iMsg As Integer = 0

        ErrorMsg = "Cameo v6 to v7 Upgrade Wizard" & ControlChars.CrLf
        ErrorMsg = ErrorMsg & gsWinVer & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Location: " & gsSystemPath & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Current Culture: " & gsCurrCulture & ControlChars.CrLf
        ' The units line is added only when udtGlobal.iUnits is 1 and gbCommaSep is set.
        If udtGlobal.iUnits = 1 And gbCommaSep Then
            ErrorMsg = ErrorMsg & "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & ControlChars.CrLf
        End If
        ErrorMsg = ErrorMsg & "Date: " & DateAndTime.DateString & " Time: " & DateAndTime.TimeString & ControlChars.CrLf & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Error " & Err.Number & ": " & _
            routineName & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Error: " & theError.Message & ControlChars.CrLf
        ' Only this dialog version includes the inner exception's message.
        If theError.InnerException IsNot Nothing Then
            ErrorMsg = ErrorMsg & "Error - Inner: " & theError.InnerException.Message & ControlChars.CrLf
        End If
        ErrorMsg = ErrorMsg & "Source: " & theError.Source & ControlChars.CrLf

        ' The support note goes only to the dialog. The separator is appended after CustomBox
        ' returns, so the log gets the separator but not the note.
        sMsg = ControlChars.CrLf & "Please record this error and contact technical support."
        ' The second argument, 1, has the same value as MsgBoxOk.
        iMsg = CustomBox(ErrorMsg & sMsg, 1)
        ErrorMsg = ErrorMsg & ControlChars.CrLf & "*****************************************"
        Call ErrorLog(ErrorMsg, False)
    End Sub
    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        Dim ErrorMsg As String = ""
        Dim sMsg As String = ""
        Dim iMsg As Integer = 0
        ErrorMsg = "Cameo v6 to v7 Upgrade Wizard" & ControlChars.CrLf
        ErrorMsg = ErrorMsg & gsWinVer & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Location: " & gsSystemPath & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Current Culture: " & gsCurrCulture & ControlChars.CrLf
        If udtGlobal.iUnits = 1 And gbCommaSep Then
            ErrorMsg = ErrorMsg & "Decimal Setting: Comma" & ControlChars.CrLf
        End If
        ErrorMsg = ErrorMsg & "Date: " & DateAndTime.DateString & " Time: " & DateAndTime.TimeString & ControlChars.CrLf & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "ND Error " & Err.Number & ": " & _
            routineName & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Error: " & theError.Message & ControlChars.CrLf
        ErrorMsg = ErrorMsg & "Source: " & theError.Source & ControlChars.CrLf
        ErrorMsg = ErrorMsg & ControlChars.CrLf & "*****************************************"
        Call ErrorLog(ErrorMsg, False)
    End Sub
    Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)

        Dim sFileName As String = ""
        Dim bForceDelete As Boolean = False

        ' Settings are saved before the file write, so they persist even if writing the log fails.
        My.Settings.Save()
        sFileName = gsSystemPath & "\error.txt"
        If File.Exists(sFileName) = True And bForceDelete = True Then  'Delete any existing file created before
            Kill(sFileName)
        End If
        ' Append mode creates error.txt when it is missing and otherwise adds to its end. The
        ' fixed file number 1 must not be held open elsewhere when this runs.
        FileOpen(1, sFileName, OpenMode.Append) 'This creates a new file specified in sFileName 
        ' WriteLine writes the message as a quoted string followed by a line break.
        WriteLine(1, ErrorMsg) 'Write to the file
        FileClose(1) 'Close the file

        'Open the error file
        If bShowFile = True Then
            ' Both callers here pass False. When True, the log is opened with the program
            ' associated with .txt files.
            If File.Exists(sFileName) = True Then
                Process.Start(sFileName)
            End If
        End If
    End Sub
End Module
