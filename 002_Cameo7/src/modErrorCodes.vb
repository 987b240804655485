' Builds diagnostic text from global program settings and an exception, then appends it to
' error.txt in the system folder. GeneralError shows the text in a dialog before logging, while
' GeneralErrorNoDialog only logs. Both fill the module-level ErrorMsg and pass it to ErrorLog.
' SettingsLog writes a one-entry snapshot of saved paths to settingslog.txt, replacing any earlier
' file, and can open it.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports PLUS
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Module modErrorCodes
    ''' <summary>
    ''' Buffers shared by the routines below; each routine starts its message with a plain
    ''' assignment, so nothing carries over between calls.
    ''' </summary>
    Private ErrorMsg As String = Nothing
    Private sMsg As String = Nothing
    Private iResponse As Integer = Nothing

    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        'Purpose: Display error message and logs error

        ErrorMsg = udtGlobal.ProgramTitle & " System Manager" & vbCrLf
        ErrorMsg &= "Update: " & udtGlobal.LastUpdate & vbCrLf
        ErrorMsg &= gsWinVer & vbCrLf
        ErrorMsg &= "Location: " & gsSystemPath & vbCrLf
        ErrorMsg &= "Current Culture: " & gsCurrCulture & vbCrLf
        ' The units line is added only when the unit setting is 1 and the comma decimal flag is
        ' set.
        If udtGlobal.iUnits = 1 And gbCommaSep Then ErrorMsg &= "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & vbCrLf
        ErrorMsg &= "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        ErrorMsg &= "Error " & Err.Number & ": " & routineName & vbCrLf
        ErrorMsg &= "Error: " & theError.Message & vbCrLf
        If theError.InnerException IsNot Nothing Then
            ErrorMsg &= "Error - Inner: " & theError.InnerException.Message & vbCrLf
        End If
        ErrorMsg &= "Source: " & theError.Source & vbCrLf

        ' if compiled programs errors
        sMsg = vbCrLf & "Please record this error and contact technical support."
        ' The support note is shown in the dialog but never stored in ErrorMsg, so the log entry
        ' leaves it out; the separator is added after the dialog call.
        iResponse = CustomBox((ErrorMsg & sMsg), MsgBoxStyle.OkCancel)
        ErrorMsg &= vbCrLf & "*****************************************"

        ErrorLog(ErrorMsg, False)
    End Sub

    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        'Purpose: logs error, no dialog

        ErrorMsg = udtGlobal.ProgramTitle & " System Manager" & vbCrLf
        ErrorMsg &= "Update: " & udtGlobal.LastUpdate & vbCrLf
        ErrorMsg &= gsWinVer & vbCrLf
        ErrorMsg &= "Location: " & gsSystemPath & vbCrLf
        ErrorMsg &= "Current Culture: " & gsCurrCulture & vbCrLf
        If udtGlobal.iUnits = 1 And gbCommaSep Then ErrorMsg &= "Decimal Setting: Comma" & vbCrLf
        ErrorMsg &= "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        ' Unlike GeneralError, the entry is tagged ND and leaves out the inner exception message
        ' and the units label.
        ErrorMsg &= "ND Error " & Err.Number & ": " & routineName & vbCrLf
        ErrorMsg &= "Error: " & theError.Message & vbCrLf
        ErrorMsg &= "Source: " & theError.Source & vbCrLf

        ErrorMsg &= vbCrLf & "*****************************************"

        ErrorLog(ErrorMsg, False)
    End Sub

    Friend Sub SettingsLog(ByVal bShowFile As Boolean)
        'Purpose: Log saved settings from the Options Dialog

        Dim sFile As String = ""
        sMsg = udtGlobal.ProgramTitle & " System Manager" & vbCrLf
        sMsg &= "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        sMsg &= "Last Save: " & udtGlobal.LastSavePath & vbCrLf
        sMsg &= "Last Open: " & udtGlobal.LastOpenPath & vbCrLf
        sMsg &= "Log Inc: " & giLogInc & vbCrLf
        sMsg &= vbCrLf & "*****************************************"

        'Check for correct file if exists
        sFile = gsSystemPath & "\settingslog.txt"

        If File.Exists(sFile) Then
            ' Deleting first makes the append below create a fresh file, so settingslog.txt holds
            ' only the latest snapshot.
            Kill(sFile)
        End If

        'Open text file and save messages
        FileOpen(1, sFile, OpenMode.Append)
        ' WriteLine from the Visual Basic file functions encloses the string in quotation marks.
        WriteLine(1, sMsg)
        FileClose(1)

        If bShowFile Then
            If File.Exists(sFile) Then
                Process.Start(sFile)
            End If
        End If
    End Sub

    Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)

        Dim sFile As String = ""
        Dim bNewErrorLog As Boolean = False

        'Check for correct file if exists
        sFile = gsSystemPath & "\error.txt"

        If File.Exists(sFile) And bNewErrorLog Then
            Kill(sFile)
        End If

        'Open text file and save messages
        FileOpen(1, sFile, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile Then
            If File.Exists(sFile) Then
                Process.Start(sFile)
            End If
        End If
    End Sub

End Module
