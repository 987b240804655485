' Reports exceptions by building a block of program, system and locale details plus the error,
' then appending it to error.txt in the system path. GeneralError also shows the block with a
' support note through CustomBox before logging; GeneralErrorNoDialog only logs, marks the entry
' "ND Error" and leaves out any inner exception. The support note is shown but not written to the
' log.
Option Explicit On

Imports System.IO


Module modErrorCode

	Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)

		Dim errorStr As String = ""
		Dim errorStr2 As String = ""
		Dim nYourChoice As Integer = 0

		errorStr = udtGlobal.ProgramTitle & ControlChars.NewLine
		errorStr &= "Update: " & udtGlobal.LastUpdate & ControlChars.NewLine

		errorStr &= gsWinVer & ControlChars.NewLine
		errorStr &= "Location: " & gsSystemPath & ControlChars.NewLine

		errorStr &= "Current Culture: " & gsCurrCulture & ControlChars.NewLine

		' The units line appears only when iUnits is 1 and the comma decimal flag is set; both
		' sides of And are evaluated.
		If udtGlobal.iUnits = 1 And modUtilities.gbCommaSep = True Then
			errorStr &= "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & ControlChars.NewLine
		End If

		errorStr &= "Date: " & DateString & " Time: " & TimeString & ControlChars.NewLine & ControlChars.NewLine

		' The number comes from the VB Err object, not from theError.
		errorStr &= "Error " & (Err.Number & ": " & routineName & ControlChars.NewLine)
		errorStr &= "Error: " & theError.Message & ControlChars.NewLine
		If theError.InnerException IsNot Nothing Then errorStr &= "Error - Inner: " & theError.InnerException.Message & ControlChars.NewLine
		errorStr &= "Source: " & theError.Source & ControlChars.NewLine

		errorStr2 = ControlChars.NewLine & "Please record this error and contact technical support."

		nYourChoice = CustomBox(errorStr & errorStr2, 1)

		' The separator is appended after the dialog, so only the log entry carries it.
		errorStr &= ControlChars.NewLine & "*****************************************"

		Call ErrorLog(errorStr, False)

	End Sub

	Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)

		Dim errorStr As String = ""
		Dim errorStr2 As String = ""
		Dim nYourChoice As Integer = 0

		errorStr = udtGlobal.ProgramTitle & " System Manager" & ControlChars.NewLine
		errorStr &= "Update: " & udtGlobal.LastUpdate & ControlChars.NewLine

		errorStr &= gsWinVer & ControlChars.NewLine
		errorStr &= "Location: " & gsSystemPath & ControlChars.NewLine

		errorStr &= "Current Culture: " & gsCurrCulture & ControlChars.NewLine

		If udtGlobal.iUnits = 1 And modUtilities.gbCommaSep = True Then
			errorStr &= "Decimal Setting: Comma" & ControlChars.NewLine
		End If

		errorStr &= "Date: " & DateString & " Time: " & TimeString & ControlChars.NewLine & ControlChars.NewLine

		errorStr &= "ND Error " & (Err.Number & ": " & routineName & ControlChars.NewLine)
		errorStr &= "Error: " & theError.Message & ControlChars.NewLine
		errorStr &= "Source: " & theError.Source & ControlChars.NewLine

		errorStr &= ControlChars.NewLine & "*****************************************"

		Call ErrorLog(errorStr, False)

	End Sub

	Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)

		Dim j As String = ""
		Dim overwrite As Boolean = False

		' overwrite is always False here, so the Kill branch never runs and each call appends.
		j = gsSystemPath & "\error.txt"

		If File.Exists(j) And overwrite = True Then Kill(j)

		' Uses file number 1; WriteLine writes the message in quotation marks as one record.
		FileOpen(1, j, OpenMode.Append)

		WriteLine(1, ErrorMsg)

		FileClose(1)

		' With bShowFile set, the log opens in whatever program the system associates with .txt
		' files.
		If bShowFile Then
			If File.Exists(j) = True Then
				Process.Start(j)
			End If
		End If

	End Sub

End Module
