''' <summary>
''' Builds a diagnostic report for a caught exception and appends it to error.txt under
''' gsSystemPath. The report carries the program title, update, OS version string, install path,
''' culture, an optional decimal-setting line, date and time, the routine name and the exception's
''' message and source. GeneralError first shows the report in an OK-only CustomBox and then logs
''' it. GeneralErrorNoDialog only logs. Both end the text with an asterisk row that separates
''' entries in the file, then pass it to ErrorLog.
''' </summary>
Module modErrorCode
    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)

        Dim errorText As String = ""
        Dim supportText As String = ""
        Dim bResult As Integer = 0

        errorText = udtGlobal.ProgramTitle & ControlChars.NewLine
        errorText = errorText & "Update: " & udtGlobal.LastUpdate & ControlChars.NewLine
        errorText = errorText & gsWinVer & ControlChars.NewLine
        errorText = errorText & "Location: " & gsSystemPath & ControlChars.NewLine
        errorText = errorText & "Current Culture: " & gsCurrCulture & ControlChars.NewLine
        ' The units line is added only when units are metric and the comma decimal separator flag
        ' is set; any other combination adds nothing.
        If udtGlobal.iUnits = udtUnitTypes.METRIC And gbCommaSep = True Then
            errorText = errorText & "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & ControlChars.NewLine
        End If
        errorText = errorText & "Date: " & DateString & " Time: " & TimeString & ControlChars.NewLine & ControlChars.NewLine
        errorText = errorText & "Error " & Err.Number & ": " & routineName & ControlChars.NewLine
        errorText = errorText & "Error: " & theError.Message & ControlChars.NewLine
        ' The inner exception's message is added only when one exists, so a plain exception gives
        ' no extra line.
        If theError.InnerException IsNot Nothing Then
            errorText = errorText & "Error - Inner: " & theError.InnerException.Message & ControlChars.NewLine
        End If
        errorText = errorText & "Source: " & theError.Source & ControlChars.NewLine
        supportText = ControlChars.NewLine & "Please record this error and contact technical support."
        ' The dialog text ends with the support request. The logged copy leaves it out and gets
        ' the asterisk separator instead.
        bResult = CustomBox(errorText & supportText, CustomBoxStyle.OKOnlyStyle)
        errorText = errorText & ControlChars.NewLine & "*****************************************"
        ErrorLog(errorText, False)

    End Sub

    ''' <summary>
    ''' Logs the same kind of report without a dialog. Its title line adds " System Manager", its
    ''' error line is prefixed "ND", and it has no inner-exception line.
    ''' </summary>
    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)

        Dim errorText As String = ""
        Dim supportText As String = ""
        Dim bResult As Integer = 0

        errorText = udtGlobal.ProgramTitle & " System Manager" & ControlChars.NewLine
        errorText = errorText & "Update: " & udtGlobal.LastUpdate & ControlChars.NewLine
        errorText = errorText & gsWinVer & ControlChars.NewLine
        errorText = errorText & "Location: " & gsSystemPath & ControlChars.NewLine
        errorText = errorText & "Current Culture: " & gsCurrCulture & ControlChars.NewLine

        If udtGlobal.iUnits = udtUnitTypes.METRIC And gbCommaSep = True Then
            errorText = errorText & "Decimal Setting: Comma" & ControlChars.NewLine
        End If

        errorText = errorText & "Date: " & DateString & " Time: " & TimeString & ControlChars.NewLine & ControlChars.NewLine
        errorText = errorText & "ND Error " & Err.Number & ": " & routineName & ControlChars.NewLine
        errorText = errorText & "Error: " & theError.Message & ControlChars.NewLine
        errorText = errorText & "Source: " & theError.Source & ControlChars.NewLine
        errorText = errorText & ControlChars.NewLine & "*****************************************"
        ErrorLog(errorText, False)

    End Sub

    ''' <summary>
    ''' Appends ErrorMsg to error.txt in gsSystemPath. When bShowFile is True, it afterwards opens
    ''' that file.
    ''' </summary>
    Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)

        Dim filename As String = ""
        Dim bDeleteFile As Boolean = False

        filename = gsSystemPath & "\error.txt"
        If System.IO.File.Exists(filename) = True And bDeleteFile = True Then
            Kill(filename)
        End If

        FileOpen(1, filename, OpenMode.Append)
        ' WriteLine writes the message as a quoted field followed by a line break, so each report
        ' lands as one quoted block.
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile = True Then
            If System.IO.File.Exists(filename) = True Then
                ' Process.Start on a file path opens it with the program the shell associates with
                ' .txt files.
                Process.Start(filename)
            End If
        End If

    End Sub

End Module
