' Builds error and message reports from global program state and appends them to text files under
' gsSystemPath. GeneralError shows the report in a CustomBox and then appends it to error.txt,
' which this code never clears. The no-dialog variants write through MessageLog. MessageLog
' deletes messages.txt first, so that file holds only the latest report.
Option Strict Off
Option Explicit On

Imports System.IO
Module modErrorCodes
	
	Dim ErrorMsg As String
	Dim sMsg As String
	Dim iResponse As Integer
	
	
	Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
		Dim strMessage As String = ""
		Dim strMessageB As String = ""
		
		Dim Response As Integer
		
		strMessage = udtGlobal.ProgramTitle & vbCrLf
		strMessage = strMessage & "Update: " & udtGlobal.LastUpdate & vbCrLf
		strMessage = strMessage & gsWinVer & vbCrLf
		strMessage = strMessage & "Current Culture: " & gsCurrCulture & vbCrLf
		' The units line appears only for units setting 1 with a comma decimal separator.
		If udtGlobal.iUnits = 1 And gbCommaSep Then strMessage = strMessage & "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & vbCrLf
		strMessage = strMessage & "Location: " & gsSystemPath & vbCrLf
		strMessage = strMessage & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
		strMessage = strMessage & "Error " & Err.Number & ": " & routineName & vbCrLf
		strMessage = strMessage & "Error: " & theError.Message & vbCrLf
        ' The inner exception message is added only when one exists. The no-dialog report leaves
        ' it out.
        If Not (theError.InnerException Is Nothing) Then strMessage = strMessage & "Error - Inner: " & theError.InnerException.Message & vbCrLf
        strMessage = strMessage & "Source: " & theError.Source & vbCrLf
		' The support text is joined only to the dialog text. The logged report omits it and gains
		' a separator line instead.
		strMessageB = vbCrLf & "This program has generated an error message.  To contact us, please choose Create Support Ticket from the Help menu and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."

		Response = CustomBox(strMessage & strMessageB, MsgBoxStyle.OkCancel)
		strMessage = strMessage & vbCrLf & "*****************************************"
		ErrorLog(strMessage, False)
		
	End Sub
	
	
	Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
		Dim strMessage As String = ""
		Dim strMessageB As String = ""
		
        strMessage = udtGlobal.ProgramTitle & vbCrLf
        strMessage = strMessage & "Update: " & udtGlobal.LastUpdate & vbCrLf
        strMessage = strMessage & gsWinVer & vbCrLf
        strMessage = strMessage & "Location: " & gsSystemPath & vbCrLf
        strMessage = strMessage & "Current Culture: " & gsCurrCulture & vbCrLf
        If udtGlobal.iUnits = 1 And gbCommaSep Then strMessage = strMessage & "Decimal Setting: Comma" & vbCrLf
        strMessage = strMessage & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        ' The ND prefix sets these entries apart from the dialog reports in the logs.
        strMessage = strMessage & "ND Error " & Err.Number & ": " & routineName & vbCrLf
        strMessage = strMessage & "Error: " & theError.Message & vbCrLf
        strMessage = strMessage & "Source: " & theError.Source & vbCrLf
        strMessage = strMessage & vbCrLf & "*****************************************"

        MessageLog(strMessage, False)
		
	End Sub
	
	
	Friend Sub ErrorLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)
		
		Dim sFName As String
		Dim bDeleteFile As Boolean
		
		sFName = ""
		bDeleteFile = False
		' bDeleteFile is fixed at False, so the Kill branch never runs and every report is
		' appended.
		sFName = gsSystemPath & "\error.txt"
		
		If File.Exists(sFName) And bDeleteFile Then
			Kill(sFName)
		End If
		
		' File number 1 is hard-coded, so this must not run while number 1 is open elsewhere.
		' WriteLine writes the text enclosed in quotation marks.
		FileOpen(1, sFName, OpenMode.Append)
		WriteLine(1, ErrorMsg)
		FileClose(1)
		
		' GeneralError passes False. A True value hands the path to Process.Start so the system
		' opens the file.
		If bShowFile Then
			If File.Exists(sFName) Then
				System.Diagnostics.Process.Start(sFName)
			End If
		End If
		
	End Sub

    Friend Sub GeneralMessageNoDialog(ByVal routineName As String, ByVal sMsg As String)
        Dim strMessage As String = ""

        strMessage = udtGlobal.ProgramTitle & vbCrLf
        strMessage = strMessage & "Date: " & DateString & " Time: " & TimeString & vbCrLf & vbCrLf
        strMessage = strMessage & "Message: " & sMsg & vbCrLf
        strMessage = strMessage & vbCrLf & "*****************************************"

        MessageLog(strMessage, False)

    End Sub
    Friend Sub MessageLog(ByVal ErrorMsg As String, ByVal bShowFile As Boolean)

        Dim sFName As String
        Dim bDeleteFile As Boolean

        sFName = ""
        ' Fixed at True, so messages.txt is deleted before each append and keeps only one report.
        bDeleteFile = True
        sFName = gsSystemPath & "\messages.txt"

        If File.Exists(sFName) And bDeleteFile Then
            Kill(sFName)
        End If

        FileOpen(1, sFName, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)

        If bShowFile Then
            If File.Exists(sFName) Then
                System.Diagnostics.Process.Start(sFName)
            End If
        End If

    End Sub
End Module
