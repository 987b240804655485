' General helpers shared across the program: recursive folder copying, text checks, string
' rewriting, path splitting, date and number formatting, and setting the thread culture.
' GetCurrentCulture records the machine's decimal separator and culture name in module fields,
' then SetCurrentCulture applies a culture from them. GetSubNodes splits the global last-open path
' into the FileNodes array. Several methods write to global state or report failures through the
' shared error routines rather than throwing.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Diagnostics
Imports System.Globalization
Imports System.Threading

Module modUtilities
    Friend Const aSPC As Integer = 32
    ''' <summary>
    ''' Holds the folder names from the last GetSubNodes call; that call resizes and clears it.
    ''' </summary>
    Friend FileNodes(20) As String
    ''' <summary>
    ''' Set True only by GetCurrentCulture, never reset here; SetCurrentCulture reads it to choose a
    ''' culture.
    ''' </summary>
    Friend gbCommaSep As Boolean = False
    Friend gbUseUSCulture As Boolean = False
    Friend gsCurrCulture As String = ""

    ''' <summary>
    ''' Copies every file, overwriting existing ones, then recreates each subfolder and recurses
    ''' into it. An error inside a child's loop is caught and reported without a dialog by that
    ''' child, so the parent goes on with its next folder.
    ''' </summary>
    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)
        Dim Files() As String = Directory.GetFiles(FolderFrom.FullName)
        Dim Folders() As String = Directory.GetDirectories(FolderFrom.FullName)
        Try
            For i As Integer = Files.GetLowerBound(0) To Files.GetUpperBound(0)
                File.Copy(Files(i), FolderTo.FullName & "\" & New FileInfo(Files(i)).Name, True)
            Next
            For i As Integer = Folders.GetLowerBound(0) To Folders.GetUpperBound(0)
                Dim Name As String = New DirectoryInfo(Folders(i)).Name
                Dim ThisFolder As DirectoryInfo = New DirectoryInfo(FolderTo.FullName & "\" & Name)
                ThisFolder.Create()
                CopyFilesAndFolders(New DirectoryInfo(FolderFrom.FullName & "\" & Name), ThisFolder)
            Next
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sMod, ex)
        End Try
    End Sub

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

    ''' <summary>
    ''' GetProcessesByName expects the process name without its ".exe" extension.
    ''' </summary>
    Public Function CheckIfRunning(ByVal sProcess As String) As Boolean
        Dim p As Process()
        p = Process.GetProcessesByName(sProcess)

        If p.Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the text before the first space, for example "3/5/2021 10:00 AM" gives "3/5/2021".
    ''' Empty input returns "". The input is expected to contain a space.
    ''' </summary>
    Friend Function GetDate(ByVal sOldDate As String) As String
        Dim icnt As Integer = 0
        Dim sNewDate As String = ""
        Dim strDate As String = ""

        If sOldDate = "" Then Return strDate

        icnt = InStr(sOldDate, " ", CompareMethod.Text)
        sNewDate = Mid(sOldDate, 1, icnt - 1)
        strDate = sNewDate
        Return strDate
    End Function

    Friend Function IsConnectionAvailable() As Boolean
        On Error Resume Next
        Return My.Computer.Network.IsAvailable
    End Function

    ''' <summary>
    ''' The separator must be read before SetCurrentCulture runs, since that call can switch the
    ''' thread to en-US with a "." separator.
    ''' </summary>
    Friend Sub GetCurrentCulture()
        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then gbCommaSep = True
        gsCurrCulture = CultureInfo.CurrentCulture.Name

        SetCurrentCulture()
    End Sub

    ''' <summary>
    ''' A comma decimal separator keeps the recorded culture; any other case forces en-US. Only the
    ''' calling thread's culture and UI culture change.
    ''' </summary>
    Friend Sub SetCurrentCulture()
        Dim culture As CultureInfo
        Dim newThread As Thread

        If gbCommaSep = False Then
            'Set culture to United States
            culture = New CultureInfo("en-US")
            newThread = Thread.CurrentThread
            newThread.CurrentCulture = culture
            newThread.CurrentUICulture = culture
        Else
            'Set culture to current culture
            culture = New CultureInfo(gsCurrCulture)
            newThread = Thread.CurrentThread
            newThread.CurrentCulture = culture
            newThread.CurrentUICulture = culture
        End If
    End Sub

    ''' <summary>
    ''' Opening the file for read/write with an exclusive lock fails if another handle holds it, and
    ''' any such failure counts as "in use". A missing file returns False.
    ''' </summary>
    Friend Function FileInUse(ByVal sFile As String) As Boolean
        Dim bReturn As Boolean = False
        Dim iTempNum As Short

        If File.Exists(sFile) = True Then
            Try
                'See if file is currently in use
                iTempNum = FreeFile()
                FileOpen(iTempNum, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(iTempNum)
            Catch
                bReturn = True
                Exit Try
            End Try
        End If

        Return bReturn
    End Function


    ''' <summary>
    ''' Style 1 shows only btn0, style 2 shows btn1 and btn2, and style 3 shows btn1 to btn3. Any
    ''' other value keeps the visibility left by the previous call.
    ''' </summary>
    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        'Display a custom dialog box with the passed parameters.
        Select Case bStyle
            Case 1
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False
            Case 2
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False
            Case 3
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True
        End Select

        frmDialog.lblInfo.Text = sInfo

        ' ShowDialog cannot be called on a form that is already visible, so the dialog is hidden
        ' first.
        If frmDialog.Visible = True Then frmDialog.Visible = False

        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If

        ' ShowDialog blocks until a button closes the dialog, so this returns that button's
        ' answer whether or not frmMain shows.
        Return intMsgReturn
    End Function

    ''' <summary>
    ''' Builds an SQL literal. Blank or whitespace-only text becomes the keyword NULL, and single
    ''' quotes are doubled, so it's becomes 'it''s'.
    ''' </summary>
    Friend Function DBText(ByVal origText As String) As String
        If Trim(origText) = "" Then
            DBText = "NULL"
        Else
            DBText = "'" & Replace(origText, "'", "''") & "'"
        End If
    End Function

    ''' <summary>
    ''' Returns True as soon as a character is not a digit, letter, underscore or whitespace. Empty
    ''' text returns False.
    ''' </summary>
    Friend Function CheckForInvalidText(ByVal sText As String) As Boolean
        CheckForInvalidText = False
        Dim c As Char
        For Each c In sText
            If Char.IsNumber(c) Then
                CheckForInvalidText = False
            ElseIf Char.IsLetter(c) Then
                CheckForInvalidText = False
            ElseIf c = "_" Then
                CheckForInvalidText = False
            ElseIf Char.IsWhiteSpace(c) Then
                CheckForInvalidText = False
            Else
                CheckForInvalidText = True
                Exit For
            End If
        Next c
    End Function

    ''' <summary>
    ''' Only the first character is checked: True if it is a digit or an underscore, False for empty
    ''' text.
    ''' </summary>
    Friend Function CheckFirstLetterInTableName(ByVal sText As String) As Boolean
        Dim sString As String = Left(sText, 1)
        CheckFirstLetterInTableName = False
        Dim c As Char
        For Each c In sString
            If Char.IsNumber(c) Then
                CheckFirstLetterInTableName = True
                Exit For
            End If

            If c = "_" Then
                CheckFirstLetterInTableName = True
                Exit For
            End If
        Next
    End Function


    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        Return Path.GetExtension(FileSpec)
    End Function

    Friend Function GetYesNo(ByVal bStatus As Boolean) As String

        Select Case bStatus
            Case True
                Return "Yes"
            Case False
                Return "No"
        End Select
    End Function

    ''' <summary>
    ''' Codes 0-9 and 10-19 map in pairs to the same line type. Values outside those ranges, or any
    ''' value when gbUseLineTypes is off, return 0.
    ''' </summary>
    Friend Function SetLineType(ByVal i As Long) As Long
        'For now, assume metric. English follows but is not programmed to ret diff values

        If gbUseLineTypes Then
            Select Case i
                Case 0, 10
                    Return 0 'CONTINUOUS
                Case 1, 11
                    Return 8 'BORDER
                Case 2, 12
                    Return 10 'DASHED
                Case 3, 13
                    Return 38 'DIVIDE
                Case 4, 14
                    Return 25 'DOT
                Case 5, 15
                    Return 3 'DOTDASH
                Case 6, 16
                    Return 47 'ERASE
                Case 7, 17
                    Return 44 'HIDDEN
                Case 8, 18
                    Return 12 'PHANTOM
                Case 9, 19
                    Return 14 'ZIGZAG
            End Select
        Else
            Return 0
        End If
    End Function

    Friend Sub KillTempFiles()
        Dim i As Integer
        Dim sPath As String = ""

        Try
            sPath = gsSystemPath & "\Contents\Undo\"

            For i = 0 To 25
                ' Clears undo files numbered 0 through 25; any with a higher number stay on disk.
                If File.Exists(sPath & "TempUndo" & CStr(i) & ".las") Then Kill(sPath & "TempUndo" & CStr(i) & ".las")
            Next
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each space found is overwritten in place by the Mid statement, so the text keeps its length
    ''' and only sNewChar's first character is used. Since sOldText is ByVal, the caller's string is
    ''' untouched.
    ''' </summary>
    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        Dim I As Integer = 0
        Dim sChar As String = ""
        Dim iNumSpaces As Integer = 0
        Dim ilocation As Integer = 0

        ReplaceSpace = ""

        Try
            iNumSpaces = InstrCount(sOldText, " ")

            If iNumSpaces > 0 Then
                For I = 1 To Len(sOldText)
                    sChar = Mid(sOldText, I, 1)
                    If sChar = " " Then 'look for " " then replace it
                        ilocation = InStr(I, sOldText, " ", CompareMethod.Text)
                        Mid(sOldText, ilocation, 1) = sNewChar
                    End If
                Next
            End If
            ReplaceSpace = sOldText
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' Takes the text up to and including the first space and converts it: "4 Point" gives Index 1,
    ''' then "4 ", then 4. Empty input returns 0. A conversion error is reported through
    ''' GeneralError and also yields 0.
    ''' </summary>
    Friend Function GetPointGradeRule(ByVal sRule As String) As Integer

        Try
            If sRule = "" Then Exit Function

            Dim sTemp As String = ""
            Dim Index As Integer = sRule.IndexOf(" ")

            sTemp = Mid(sRule, 1, Index + 1)

            Return CInt(sTemp)
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' Works like ReplaceSpace with a fixed comma: "1.25" becomes "1,25". Every period is replaced
    ''' in place.
    ''' </summary>
    Friend Function ReplacePeriod(ByVal sOldText As String) As String
        Dim i As Integer
        Dim sChar As String
        Dim iNumPeriods As Integer
        Dim ilocation As Integer
        Dim sNewText As String = ","

        ReplacePeriod = ""

        Try
            iNumPeriods = InstrCount(sOldText, ".")

            If iNumPeriods > 0 Then
                For i = 1 To Len(sOldText)
                    sChar = Mid(sOldText, i, 1)
                    If sChar = "." Then 'look for "." then replace it
                        ilocation = InStr(i, sOldText, ".", CompareMethod.Text)
                        Mid(sOldText, ilocation, 1) = sNewText
                    End If
                Next
            End If
            ReplacePeriod = sOldText
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the last digit of the number's text, so -3 reads "3" and counts as odd. The ByRef
    ''' argument is not modified.
    ''' </summary>
    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        'return true if input is even number
        Select Case CInt(Right(iInput, 1))
            Case 1, 3, 5, 7, 9
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Splits the folder path into names, assuming a trailing backslash. For "C:\Data\Shirts\",
    ''' iLen is 3 and FileNodes(0..2) become "C:", "Data" and "Shirts". FileNodes(3) stays empty.
    ''' </summary>
    Friend Function GetSubNodes() As Integer
        'used when loading a garment
        'the last slash in the node path is *not* shown

        Dim iLen As Integer = 0
        Dim iCountBack As Integer = 0
        Dim iNext As Integer = 0
        Dim sNode As String = ""

        Try
            ' Adds the trailing backslash to the global path itself, so the caller sees the
            ' changed value. Without it the last folder name would not be collected.
            If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then udtGlobal.LastOpenPath += "\"

            iLen = InstrCount(udtGlobal.LastOpenPath, "\")

            Dim sPath As String = udtGlobal.LastOpenPath

            ' ReDim without Preserve discards earlier contents and leaves one extra slot past the
            ' last name.
            ReDim FileNodes(iLen)

            For i As Integer = 0 To iLen - 1
                If iNext = 0 Then
                    iNext = 1
                Else
                    iNext = iCountBack + 1
                End If

                ' InStr finds the next backslash from iNext, and the name lies between iNext and
                ' that position.
                iCountBack = InStr(iNext, sPath, "\")

                If iCountBack > 0 Then sNode = Mid(sPath, iNext, iCountBack - iNext)

                FileNodes(i) = sNode
            Next
            ' If an exception occurs, it is reported without a dialog and the function returns 0.
            Return iLen
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' Replacing each match with the match minus its first character shortens the text by exactly
    ''' one per occurrence. For "a\b\c" and "\", the length drops from 5 to 3, so the count is 2.
    ''' Empty source returns 0.
    ''' </summary>
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        'returns the number of times a substring occurs in a string

        If source = "" Then
            'do nothing
        Else
            Return Len(source) - Len(Replace(source, Search, Mid(Search, 2)))
        End If

    End Function

    ''' <summary>
    ''' Reversing the name and cutting at the first dot isolates the text after the last dot, so
    ''' "Data.MDB" gives "mdb" and True. Empty input returns False.
    ''' </summary>
    Friend Function IsFileExtensionValidMDB(ByVal FileName As String) As Boolean
        'Desc: Checks the file extensions of a file name against the acceptable
        '                file extensions.
        'Parms: FileName - The name of a file
        'Returns: True if the file extensions are acceptable, or False otherwise.

        Dim sFileExt As String
        Dim sReversed As String = ""

        If Len(FileName) > 0 Then
            sFileExt = StrReverse(FileName)
            sReversed = StrReverse(Left(sFileExt, InStr(1, sFileExt, ".") - 1)).ToLower
        End If

        If sReversed <> "mdb" Then
            Return False
        Else
            Return True  'valid
        End If

    End Function

    ''' <summary>
    ''' Only the ending is compared, case-insensitively, without requiring a dot before it.
    ''' </summary>
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        'Desc: Checks the file extensions of a file name against the acceptable
        '                file extensions.
        'Parms: FileName - The name of a file
        'Returns: True if the file extensions are acceptable, or False otherwise.

        If FileName.ToLower.EndsWith("bmp") Then Return True
        If FileName.ToLower.EndsWith("jpg") Then Return True
        If FileName.ToLower.EndsWith("jpeg") Then Return True
        If FileName.ToLower.EndsWith("png") Then Return True
        If FileName.ToLower.EndsWith("sym") Then Return True
        If FileName.ToLower.EndsWith("pat") Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Only FileName is lowercased, so FilePattern must be given in lowercase to match.
    ''' </summary>
    Friend Function IsValidFile(ByVal FileName As String, ByVal FilePattern As String) As Boolean
        If FileName.ToLower.EndsWith(FilePattern) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Splits at the first space. The text before it goes to NewLastName and the text after it to
    ''' NewFirstName, so "AB CD" gives first "CD" and last "AB". Empty input, no space or a leading
    ''' space returns False, and the ByRef values are left unset.
    ''' </summary>
    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        Dim index As Integer = 0

        If (sName = "") Then
            GetFirstLastName = False
            Exit Function
        End If

        index = sName.IndexOf(" ")
        If (index < 0) Then
            GetFirstLastName = False
            Exit Function
        End If

        Dim arrFirst((index - 1)) As Char
        Dim arrLast((sName.Length - (index + 2))) As Char

        If (index > 0) Then
            sName.CopyTo(0, arrFirst, 0, index)
            sName.CopyTo((index + 1), arrLast, 0, (sName.Length - (index + 1)))
            NewFirstName = New String(arrLast).Trim
            NewLastName = New String(arrFirst).Trim
            GetFirstLastName = True
        Else
            GetFirstLastName = False
        End If
    End Function

    ''' <summary>
    ''' Pads a short day/month/year date, then reorders it to month-day-year. For "5/3/21", zeros
    ''' are inserted before the day and month, giving "05/03/21". Then "20" goes after the last
    ''' slash, giving "05/03/2021", and the result is "03-05-2021".
    ''' </summary>
    Public Function ConvertDateASTM(ByVal sDate As String) As String
        Dim strtDate As String

        strtDate = ""

        Dim istart As Integer = 0
        Dim iend As Integer = 0

        If sDate.Length < 10 Then
            istart = sDate.IndexOf("/")
            iend = sDate.LastIndexOf("/")

            If istart = 1 Then sDate = sDate.Insert(0, "0")
            ' iend was measured before the first insertion, so a gap of 2 means a one-digit middle
            ' part. After that insertion it always starts at index 3.
            If iend - istart = 2 Then sDate = sDate.Insert(3, "0")
            If sDate.Length <> 10 Then sDate = sDate.Insert(sDate.LastIndexOf("/") + 1, "20")
        End If

        Dim sDay(1) As Char
        Dim sMonth(1) As Char
        Dim sYear(3) As Char

        sDate.CopyTo(0, sDay, 0, 2)
        sDate.CopyTo(3, sMonth, 0, 2)
        sDate.CopyTo(6, sYear, 0, 4)

        strtDate = CStr(New String(sMonth) & "-" & New String(sDay) & "-" & New String(sYear))
        Return strtDate
    End Function

    ''' <summary>
    ''' Rounds to the nearest quarter by comparing candidates around Math.Round's whole number. For
    ''' 2.3, Math.Round gives 2, and 2.25 is nearer than 2.5, so it returns 2.25. For 2.7,
    ''' Math.Round gives 3, and 2.75 is nearer than 2.5, so it returns 2.75.
    ''' </summary>
    Friend Function RoundQtr(ByVal Number As Double) As Double

        Dim roundedNumber As Double
        ' Math.Round rounds halves to even, so 2.5 gives 2. That sends halves into the lower
        ' branch, which then returns 2.5 itself.
        roundedNumber = Math.Round(Number)

        If roundedNumber > Number Then
            Dim less As Double = roundedNumber - 0.5
            Dim lessQtr As Double = roundedNumber - 0.25

            If Number < lessQtr Then
                If Math.Abs(lessQtr - Number) <= Math.Abs(less - Number) Then
                    Return lessQtr
                Else
                    Return less
                End If
            End If

            If Number > lessQtr Then
                If Math.Abs(roundedNumber - Number) <= Math.Abs(Number - lessQtr) Then
                    Return roundedNumber
                Else
                    Return lessQtr
                End If
            End If

            If Number = lessQtr Then Return lessQtr
        ElseIf roundedNumber < Number Then
            Dim more As Double = roundedNumber + 0.5
            Dim moreQtr As Double = roundedNumber + 0.25

            If Number > moreQtr Then
                If Math.Abs(more - Number) <= Math.Abs(Number - moreQtr) Then
                    Return more
                Else
                    Return moreQtr
                End If
            End If

            If Number < moreQtr Then
                If Math.Abs(moreQtr - Number) <= Math.Abs(Number - roundedNumber) Then
                    Return moreQtr
                Else
                    Return roundedNumber
                End If
            End If

            If Number = moreQtr Then Return moreQtr
        ElseIf roundedNumber = Number Then
            Return Math.Round(Number)
        End If
    End Function

End Module
