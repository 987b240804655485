' Turns an exception or a message into a text block built from global program settings, then
' appends it to a text file under gsSystemPath. GeneralError also shows the text through CustomBox
' and then logs it to error.txt. GeneralErrorNoDialog and GeneralMessageNoDialog skip the dialog
' and go through MessageLog to messages.txt. Every writer uses VB file number 1 and opens and
' closes it within one call, and each block ends with a row of asterisks so that entries stay
' apart in the file.
Option Explicit On
Imports System.IO
Imports CADEngineCameo.NET

Module modErrorCodes
    Dim ErrorMsg As String = Nothing
    Dim sMsg As String = Nothing
    Dim iResponse As Integer = Nothing
    ''' <summary>
    ''' Shared by both error routines, so when InterfaceStyle is neither 0 nor 1 it keeps the value
    ''' from the previous call, or stays empty on the first call.
    ''' </summary>
    Dim sMode As String = ""
    Friend Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        Dim sErrMsg As String = ""
        Dim sTitle As String = ""
        Dim iResponse As Integer = Nothing
        If udtGlobal.InterfaceStyle = 0 Then
            sMode = "Designer"
        End If
        If udtGlobal.InterfaceStyle = 1 Then
            sMode = "Classic"
        End If

        sErrMsg = udtGlobal.ProgramTitle & ControlChars.CrLf
        sErrMsg &= "Update: " & udtGlobal.LastUpdate & ControlChars.CrLf
        sErrMsg &= gsWinVer & ControlChars.CrLf
        sErrMsg &= "Current Culture: " & gsCurrCulture & ControlChars.CrLf
        ' The units line is written only for unit setting 1 with comma decimals, for example
        ' iUnits 1 and gbCommaSep True; any other combination leaves the line out.
        If udtGlobal.iUnits = 1 And gbCommaSep = True Then
            sErrMsg &= "Units: " & udtGlobal.sUnits & " Decimal Setting: Comma" & ControlChars.CrLf
        End If
        sErrMsg &= "Location: " & gsSystemPath & ControlChars.CrLf
        sErrMsg &= "Interface Mode: " & sMode & ControlChars.CrLf
        sErrMsg &= "Date: " & DateString & " Time: " & TimeString & ControlChars.CrLf & ControlChars.CrLf
        ' Err.Number is read from the VB Err object, not from theError, so it need not match the
        ' exception passed in.
        sErrMsg &= "Error " & Err.Number & ": " & routineName & ControlChars.CrLf
        sErrMsg &= "Error: " & theError.Message & ControlChars.CrLf
        If Not theError.InnerException Is Nothing Then
            sErrMsg &= "Error - Inner: " & theError.InnerException.Message & ControlChars.CrLf
        End If
        sErrMsg &= "Source: " & theError.Source & ControlChars.CrLf
        sTitle = ControlChars.CrLf & "This program has generated an error message.  To contact us, please choose Create Support Ticket from the Help menu and follow the instructions.  Please DO NOT uninstall your program unless instructed by our support staff."
        iResponse = CustomBox(sErrMsg & sTitle, 1)

        ' This is appended after the CustomBox call, so the separator reaches the log but not the
        ' dialog, and the support notice in sTitle is shown but never logged.
        sErrMsg &= ControlChars.CrLf & "*****************************************"
        ErrorLog(sErrMsg)
    End Sub
    Friend Sub GeneralErrorNoDialog(ByVal routineName As String, ByVal theError As Exception)
        Dim sErrMsg As String = ""
        Dim sTitle As String = ""
        If udtGlobal.InterfaceStyle = 0 Then
            sMode = "Designer"
        End If
        If udtGlobal.InterfaceStyle = 1 Then
            sMode = "Classic"
        End If

        sErrMsg = udtGlobal.ProgramTitle & ControlChars.CrLf
        sErrMsg &= "Update: " & udtGlobal.LastUpdate & ControlChars.CrLf
        sErrMsg &= gsWinVer & ControlChars.CrLf
        sErrMsg &= "Location: " & gsSystemPath & ControlChars.CrLf
        sErrMsg &= "Interface Mode: " & sMode & ControlChars.CrLf
        sErrMsg &= "Current Culture: " & gsCurrCulture & ControlChars.CrLf
        If udtGlobal.iUnits = 1 And gbCommaSep = True Then
            sErrMsg &= "Decimal Setting: Comma" & ControlChars.CrLf
        End If
        sErrMsg &= "Date: " & DateString & " Time: " & TimeString & ControlChars.CrLf & ControlChars.CrLf
        ' The ND prefix sets these entries apart from the lines that GeneralError writes.
        sErrMsg &= "ND Error " & Err.Number & ": " & routineName & ControlChars.CrLf
        sErrMsg &= "Error: " & theError.Message & ControlChars.CrLf
        sErrMsg &= "Source: " & theError.Source & ControlChars.CrLf

        sErrMsg &= ControlChars.CrLf & "*****************************************"
        MessageLog(sErrMsg)
    End Sub
    Friend Sub ErrorLog(ByVal ErrorMsg As String, Optional ByVal bShowFile As Boolean = False)
        Dim errorPath As String = ""
        Dim bDelete As Boolean = False
        errorPath = gsSystemPath & "\error.txt"
        ' bDelete is fixed False here, so error.txt is never removed and keeps growing across
        ' calls.
        If File.Exists(errorPath) And bDelete = True Then
            Kill(errorPath)
        End If
        ' WriteLine on a VB file number writes the string wrapped in double quotes, and any line
        ' breaks inside it stay within those quotes.
        FileOpen(1, errorPath, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)
        ' When bShowFile is True, the log is opened with the shell's default handler for .txt
        ' files after it has been written.
        If bShowFile = True Then
            If File.Exists(errorPath) Then
                Process.Start(errorPath)
            End If
        End If
        Exit Sub
    End Sub
    Friend Sub GeneralMessageNoDialog(ByVal routineName As String, ByVal sMsg As String)
        Dim sOut As String = ""
        sOut = udtGlobal.ProgramTitle & ControlChars.CrLf
        sOut &= "Date: " & DateString & " Time: " & TimeString & ControlChars.CrLf & ControlChars.CrLf
        sOut &= "Message: " & sMsg & ControlChars.CrLf
        sOut &= ControlChars.CrLf & "*****************************************"
        MessageLog(sOut)
    End Sub
    Friend Sub MessageLog(ByVal ErrorMsg As String, Optional ByVal bShowFile As Boolean = False)
        Dim messagePath As String = ""
        Dim bDelete As Boolean = True
        messagePath = gsSystemPath & "\messages.txt"
        ' bDelete is fixed True here, so each call removes messages.txt first and the file only
        ' ever holds the latest message.
        If File.Exists(messagePath) And bDelete = True Then
            Kill(messagePath)
        End If
        FileOpen(1, messagePath, OpenMode.Append)
        WriteLine(1, ErrorMsg)
        FileClose(1)
        If bShowFile = True Then
            If File.Exists(messagePath) Then
                Process.Start(messagePath)
            End If
        End If
        Exit Sub
    End Sub

End Module
