' Provides general helpers used across the program: file and folder checks, recursive copying and
' temp-file cleanup, culture capture and switching, text cleanup for names, dates and table names,
' a keyed password hash, a modal dialog wrapper and quarter rounding. Most methods catch their own
' exceptions, log them through GeneralErrorNoDialog, and then return the type's default (False, 0
' or an empty string), so a failure reads as a negative or empty result. Some state is shared.
' GetCurrentCulture fills gsCurrCulture and the two format flags, which SetCurrentCulture and
' other callers read later, and GetSubNodes refills FileNodes on each call.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Text
Imports CADEngine.NET
Module modUtilities

    ''' <summary>
    ''' Holds the folder names split out of udtGlobal.LastOpenPath. GetSubNodes re-dimensions it on
    ''' every call, so the declared 21 slots last only until the first call.
    ''' </summary>
    Friend FileNodes(20) As String
    ''' <summary>
    ''' Both flags start False, and GetCurrentCulture only ever sets them to True, so once set they
    ''' stay True for the session.
    ''' </summary>
    Friend gbCommaSep As Boolean = False
    Friend gbEuroCurrency As Boolean = False

    Friend Function IsValidEmailFormat(s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

    Friend Function FileExists(ByVal FileFullPath As String) As Boolean
        ' FileInfo.Exists is False for a directory path, so a folder never counts as a file here;
        ' FolderExists covers directories.
        Dim fInfo As New System.IO.FileInfo(FileFullPath)
        FileExists = fInfo.Exists
    End Function

    Friend Function FolderExists(ByVal FolderPath As String) As Boolean
        Dim fInfo As New System.IO.DirectoryInfo(FolderPath)
        FolderExists = fInfo.Exists
    End Function

    ''' <summary>
    ''' Takes the program file name (its ".exe" is dropped) and checks the local machine only.
    ''' </summary>
    Public Function CheckIfRunning(ByVal sProcess As String) As Boolean
        ' Process names carry no extension, so "ElriRio.exe" is looked up as "ElriRio".
        Dim procname As Process() = Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(sProcess))
        ' Any match counts, including the calling process if it carries the same name.
        If procname.Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Function IsConnectionAvailable() As Boolean
        Try
            ' The ping is tried first. When it fails, a network adapter reported as available
            ' still yields True, so True does not prove a remote host is reachable. If the ping
            ' throws, the error is logged and the function returns its default False.
            If My.Computer.Network.Ping("www.google.com") Then
                IsConnectionAvailable = True
            ElseIf My.Computer.Network.IsAvailable Then
                IsConnectionAvailable = True
            Else
                IsConnectionAvailable = False
            End If
        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sErrMessage, ex)
        End Try
    End Function

    Friend Sub GetCurrentCulture()
        ' The name is kept so SetCurrentCulture(False) can rebuild this culture after a switch to
        ' en-US.
        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

        ' These checks must run before any switch to en-US, since afterwards the current number
        ' format would report a dot and a dollar sign.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        If System.Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol = "€" Then
            gbEuroCurrency = True
        End If
    End Sub

    Friend Sub SetCurrentCulture(bSetUS As Boolean)

        ' Both the formatting culture and the UI culture change, and only for the current thread.
        ' The False branch rebuilds the culture from gsCurrCulture, so GetCurrentCulture must have
        ' run first.
        If bSetUS = True Then
            Dim newUICulture As New System.Globalization.CultureInfo("en-US")
            System.Threading.Thread.CurrentThread.CurrentCulture = newUICulture
            System.Threading.Thread.CurrentThread.CurrentUICulture = newUICulture
        Else
            Dim newUICulture As New System.Globalization.CultureInfo(gsCurrCulture)
            System.Threading.Thread.CurrentThread.CurrentCulture = newUICulture
            System.Threading.Thread.CurrentThread.CurrentUICulture = newUICulture
        End If
    End Sub

    Friend Function GetYesNo(ByVal bStatus As Boolean) As String
        Select Case bStatus
            Case True
                Return "Yes"
            Case Else
                Return "No"
        End Select
    End Function

    ''' <summary>
    ''' Detects a lock by opening the file for read/write with an exclusive share lock. If another
    ''' process holds the file, the open fails and the catch reports True. A missing file reports
    ''' False.
    ''' </summary>
    Friend Function FileInUse(ByVal sFile As String) As Boolean

        Dim ff As Short

        'Initialize default value
        FileInUse = False

        If File.Exists(sFile) Then
            Try
                'Get a free file handle
                ff = FreeFile()

                'Try to access the file
                FileOpen(ff, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

                'If successful, close the file
                FileClose(ff)

            Catch 'Trapping all causes
                'If action fails, something is preventing current file access
                FileInUse = True
            End Try
        Else
            'Unless the file doesn't physically exist
            FileInUse = False
        End If

    End Function

    Friend Sub KillTempFiles()
        Try
            ' Each generated HTML page under Contents\HTML is removed only if present. All
            ' deletions sit in one Try, so an error on one file skips the files after it and is
            ' only logged.
            If File.Exists(gsSystemPath & "\Contents\HTML\Style.htm") Then Kill(gsSystemPath & "\Contents\HTML\Style.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Vendor.htm") Then Kill(gsSystemPath & "\Contents\HTML\Vendor.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Client.htm") Then Kill(gsSystemPath & "\Contents\HTML\Client.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Chart.htm") Then Kill(gsSystemPath & "\Contents\HTML\Chart.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Material.htm") Then Kill(gsSystemPath & "\Contents\HTML\Material.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Stripe.htm") Then Kill(gsSystemPath & "\Contents\HTML\Stripe.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Spec.htm") Then Kill(gsSystemPath & "\Contents\HTML\Spec.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\SewingSpec.htm") Then Kill(gsSystemPath & "\Contents\HTML\SewingSpec.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Costing.htm") Then Kill(gsSystemPath & "\Contents\HTML\Costing.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Setting.htm") Then Kill(gsSystemPath & "\Contents\HTML\Setting.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Help.htm") Then Kill(gsSystemPath & "\Contents\HTML\Help.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Layout.htm") Then Kill(gsSystemPath & "\Contents\HTML\Layout.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Measures.htm") Then Kill(gsSystemPath & "\Contents\HTML\Measures.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Defaults.htm") Then Kill(gsSystemPath & "\Contents\HTML\Defaults.htm")
            If File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then Kill(gsSystemPath & "\Contents\HTML\Summary.htm")
        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sErrMessage, ex)
        End Try

    End Sub

    Friend Sub KillErrorMessageFiles()
        Try
            If File.Exists(gsSystemPath & "\error.txt") Then Kill(gsSystemPath & "\error.txt")
        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sErrMessage, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Only files are counted, so a folder holding nothing but subfolders counts as empty. A
    ''' missing folder returns False.
    ''' </summary>
    Friend Function IsFolderEmpty(ByVal strPath As String) As Boolean
        IsFolderEmpty = False
        If Directory.Exists(strPath) Then
            Dim files() As String = Directory.GetFiles(strPath)
            If files.Length = 0 Then
                IsFolderEmpty = True
            Else
                Exit Function
            End If
        Else
            Exit Function
        End If
    End Function

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        GetFileNameWithoutExtension = Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        GetFileExtension = Path.GetExtension(FileSpec)
    End Function

    ''' <summary>
    ''' Copies every file with overwrite on, then recreates each subfolder under FolderTo and
    ''' recurses into it, merging the whole tree into the destination. An empty array has an upper
    ''' bound of -1, so its loop does not run.
    ''' </summary>
    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)
        Dim myFiles() As String
        Dim mySubFolders() As String
        Dim upFile, uSub As Integer
        Dim newFolderName As String
        Dim newSubFolder As DirectoryInfo
        ' Both listings run before the Try, so an error reading the source folder is not logged
        ' here and passes to the caller.
        myFiles = Directory.GetFiles(FolderFrom.FullName)     'Get path names of the all the files
        mySubFolders = Directory.GetDirectories(FolderFrom.FullName) 'Get path names of all the subfolders in this folder
        Try 'Wrap all the copy in a Try/Catch
            'Copy all the files
            With myFiles
                For upFile = .GetLowerBound(0) To .GetUpperBound(0)
                    File.Copy(myFiles(upFile), FolderTo.FullName & "\" & New FileInfo(myFiles(upFile)).Name, True)
                Next
            End With
            'Now copy all subfolders
            With mySubFolders
                For uSub = .GetLowerBound(0) To .GetUpperBound(0)
                    newFolderName = (New DirectoryInfo(mySubFolders(uSub))).Name
                    newSubFolder = New DirectoryInfo(FolderTo.FullName & "\" & newFolderName)
                    ' Create does nothing if the folder already exists, so copying onto an
                    ' existing tree works.
                    newSubFolder.Create() 'Create a new subfolder inside the destination folder
                    'Recurse !! copy all the sub-subfolders etc
                    CopyFilesAndFolders(New DirectoryInfo(FolderFrom.FullName & "\" & newFolderName), newSubFolder)
                Next
            End With
        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sErrMessage, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits udtGlobal.LastOpenPath at each backslash into FileNodes and returns the number of
    ''' parts. On an error it logs the exception and returns 0.
    ''' </summary>
    Friend Function GetSubNodes() As Integer
        Dim iPos1 As Integer = 0
        Dim iPos2 As Integer = 0
        Dim iOccurences As Integer = 0
        Try
            ' The trailing backslash gives the last folder name a closing separator, so the loop
            ' picks it up like the others.
            If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then udtGlobal.LastOpenPath = udtGlobal.LastOpenPath & "\"
            iOccurences = InstrCount(udtGlobal.LastOpenPath, "\")
            Dim sSource As String = udtGlobal.LastOpenPath
            Dim sReplacement As String = ""
            Dim u As Integer = 0

            ' The array gets one slot more than the part count, and the last index stays unfilled.
            ReDim FileNodes(iOccurences)

            ' Worked example: "C:\Patterns\" has two backslashes. Pass 0 starts at 1, finds the
            ' backslash at 3 and stores "C:". Pass 1 starts at 4, finds the backslash at 12 and
            ' stores "Patterns".
            For u = 0 To iOccurences - 1
                ' iPos1 is 0 only on the first pass; each later pass starts one character after
                ' the previous backslash.
                If iPos1 = 0 Then
                    iPos1 = 1
                Else
                    iPos1 = iPos2 + 1
                End If

                iPos2 = InStr(iPos1, sSource, "\")

                If iPos2 > 0 Then
                    sReplacement = Mid(sSource, iPos1, iPos2 - iPos1)
                End If

                FileNodes(u) = sReplacement

            Next
            Return iOccurences 'The number of subnodes

        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sErrMessage, ex)
        End Try

    End Function

    ''' <summary>
    ''' Counts matches by replacing each one with the search text minus its first character, so
    ''' every match shortens the string by one. For example, "a\b\c" searched for "\" becomes "abc",
    ''' and 5 - 3 gives 2. An empty source returns 0.
    ''' </summary>
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        InstrCount = 0
        If source <> "" Then
            InstrCount = Len(source) - Len(Replace(source, Search, Mid$(Search, 2)))
        End If
    End Function

    ''' <summary>
    ''' Keys an HMAC-SHA1 with the UTF-16 bytes of the upper-cased admin name, then hashes the
    ''' UTF-16 bytes of the password. The name is therefore case-insensitive while the password is
    ''' not.
    ''' </summary>
    Friend Function EncryptPassword(ByVal sAdmin As String, ByVal sPassword As String) As String
        Dim bytes() As Byte
        Dim uniEncoding As New UnicodeEncoding()
        Dim hmacSHA1 As HMACSHA1
        Dim n As Integer = 0
        Dim sKey As String = ""

        bytes = uniEncoding.GetBytes(sAdmin.ToUpper)

        hmacSHA1 = New HMACSHA1(bytes, True)

        Dim hash As Byte() = hmacSHA1.ComputeHash(uniEncoding.GetBytes(sPassword))

        ' Hex writes any byte below 16 as a single digit, so the 20 hash bytes give between 20 and
        ' 40 characters.
        For n = 0 To hash.Length - 1
            sKey += Hex(hash(n))
        Next

        ' Keeps the first 20 characters. At least 20 are always present, so the count passed to
        ' Remove is never negative.
        sKey = sKey.Remove(20, sKey.Length - 20)

        Return sKey

    End Function

    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean

        ' Only the ending is checked, case-insensitively and without a dot, so any name ending in
        ' those three letters passes.
        If FileName.ToLower.EndsWith("pat") Then
            Return True
        Else
            Return False
        End If

    End Function

    Friend Function IsValidFile(ByVal FileName As String, ByVal FilePattern As String) As Boolean
        ' Only FileName is lowered, so FilePattern must already be lower case to match.
        If FileName.ToLower.EndsWith(FilePattern) Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Splits at the first space. The text after the space goes to NewFirstName and the text before
    ''' it to NewLastName, each trimmed, so "Red Green" gives NewFirstName "Green" and NewLastName
    ''' "Red". With no space, a leading space or an empty name, it returns False and leaves both
    ''' ByRef values unchanged.
    ''' </summary>
    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        GetFirstLastName = False
        If sName <> "" Then
            'First split the full name into its parts: first - [space] - last
            Dim iSpace As Integer = sName.IndexOf(" ")

            If iSpace > 0 Then
                Dim firstChars(0 To iSpace - 1) As Char
                ' This array is sized to the text after the space; a name ending in a space gives
                ' a zero-length array and an empty part.
                Dim lastChars(0 To (sName.Length - (iSpace + 1)) - 1) As Char
                sName.CopyTo(0, firstChars, 0, iSpace)
                sName.CopyTo(iSpace + 1, lastChars, 0, sName.Length - (iSpace + 1))
                NewFirstName = New String(lastChars).Trim
                NewLastName = New String(firstChars).Trim
                GetFirstLastName = True
            Else
                Exit Function
            End If
        Else
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Builds text from today's short date string. It pads the first two parts to two digits, reads
    ''' the padded string as DD/MM/YYYY, and returns month, day and year followed by the literal
    ''' "20". On an exception it calls GeneralError and returns an empty string.
    ''' </summary>
    Public Function EncryptDate() As String
        Dim sDate As String = ""
        Dim iFirst As Integer = 0
        Dim iLast As Integer = 0
        Dim sTodaysDate As String

        'Build the security date of the form DD/MM/YYYY
        sTodaysDate = System.DateTime.Today.ToShortDateString
        EncryptDate = ""

        Try
            'Pad with leading zero if necessary for M or D
            If sTodaysDate.Length <> 10 Then
                iFirst = sTodaysDate.IndexOf("/")
                iLast = sTodaysDate.LastIndexOf("/")
                If iFirst = 1 Then
                    sTodaysDate = sTodaysDate.Insert(0, "0")
                End If
                If iLast - iFirst = 2 Then
                    sTodaysDate = sTodaysDate.Insert(3, "0")
                End If
                ' A string still short of ten characters gets "20" inserted to lengthen it.
                If sTodaysDate.Length <> 10 Then
                    sTodaysDate = sTodaysDate.Insert(sTodaysDate.Length - (iLast + 1), "20")
                End If
            End If

            'Index the array, grab and reverse them
            Dim day(0 To 1) As Char
            Dim month(0 To 1) As Char
            Dim year(0 To 3) As Char
            ' The fixed offsets 0, 3 and 6 rely on the ten-character padded form.
            sTodaysDate.CopyTo(0, day, 0, 2)
            sTodaysDate.CopyTo(3, month, 0, 2)
            sTodaysDate.CopyTo(6, year, 0, 4)
            ' The & operator turns the integer 20 into the text "20", making the result twelve
            ' characters.
            sDate = New String(month) & New String(day) & New String(year) & 20
            EncryptDate = sDate
            Exit Function

        Catch ex As Exception
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sErrMessage, ex)
        End Try

    End Function

    ''' <summary>
    ''' Shows frmDialog modally with the button set chosen by bStyle and returns intMsgReturn. Any
    ''' bStyle other than 1, 2 or 3 leaves the buttons as the previous call left them.
    ''' </summary>
    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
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

        ' A form that is already visible cannot be shown with ShowDialog, so it is hidden first.
        If frmDialog.Visible = True Then frmDialog.Visible = False
        ' ShowDialog blocks until a button closes the dialog, so intMsgReturn holds that button's
        ' answer whether or not frmMain shows.
        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If

        Return intMsgReturn

    End Function

    ''' <summary>
    ''' Rounds to the nearest multiple of 0.25 by comparing Number's distance to the nearest integer
    ''' R and to the quarters beside it. For 2.3, R = 2 and 2.3 lies above 2.25; it is 0.05 from
    ''' 2.25 and 0.2 from 2.5, giving 2.25. For 2.6, R = 3 and 2.6 lies below 2.75; it is 0.1 from
    ''' 2.5 and 0.15 from 2.75, giving 2.5.
    ''' </summary>
    Friend Function RoundQtr(Number As Double) As Double
        RoundQtr = 0
        Try
            Dim hi, lo As Double
            Dim R As Double
            ' Get the integer below And above this number.
            R = Math.Round(Number)
            ' Every <= comparison sends an exact tie to the larger value. For 2.125, the distance
            ' is 0.125 to both 2 and 2.25, and the result is 2.25.
            If R > Number Then
                ' R is the integer above Number
                lo = R - 0.5
                ' See which quarter Number is closest to.
                Dim Q1 As Double = R - 0.25
                If Number < Q1 Then
                    If Math.Abs(Q1 - Number) <= Math.Abs(lo - Number) Then
                        RoundQtr = Q1
                    Else
                        RoundQtr = lo
                    End If
                End If
                If Number > Q1 Then
                    If Math.Abs(R - Number) <= Math.Abs(Number - Q1) Then
                        RoundQtr = R
                    Else
                        RoundQtr = Q1
                    End If
                End If
                If Number = Q1 Then
                    RoundQtr = Q1
                End If
            ElseIf R < Number Then
                ' R is the integer below num.
                hi = R + 0.5
                Dim Q3 As Double = R + 0.25
                If Number > Q3 Then
                    If Math.Abs(hi - Number) <= Math.Abs(Number - Q3) Then
                        RoundQtr = hi
                    Else
                        RoundQtr = Q3
                    End If
                End If
                If Number < Q3 Then
                    If Math.Abs(Q3 - Number) <= Math.Abs(Number - R) Then
                        RoundQtr = Q3
                    Else
                        RoundQtr = R
                    End If
                End If
                If Number = Q3 Then
                    RoundQtr = Q3
                End If
            ElseIf R = Number Then

                RoundQtr = Math.Round(Number)

            End If
        Catch ex As Exception
            ' An exception leaves the result at its initial 0, and nothing is reported.
            Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
        End Try
    End Function

    ''' <summary>
    ''' Returns True at the first character that is not a letter, digit, underscore or whitespace.
    ''' Spaces are allowed, and an empty string gives False. Char.IsLetter and Char.IsNumber also
    ''' accept non-ASCII letters and digits.
    ''' </summary>
    Friend Function CheckForInvalidTableName(ByVal sText As String) As Boolean
        CheckForInvalidTableName = False
        For Each c As Char In sText
            If Char.IsNumber(c) Then
                ' Noop 
                CheckForInvalidTableName = False
            ElseIf Char.IsLetter(c) Then
                CheckForInvalidTableName = False
            ElseIf c = "_" Then
                CheckForInvalidTableName = False
            ElseIf Char.IsWhiteSpace(c) Then
                ' Noop
            Else
                CheckForInvalidTableName = True
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns True when the first character is a digit or an underscore. Empty text gives False.
    ''' </summary>
    Friend Function CheckFirstLetterInTableName(ByVal sText As String) As Boolean
        Dim sFirstLetter As String = Left(sText, 1)
        CheckFirstLetterInTableName = False
        For Each c As Char In sFirstLetter
            If Char.IsNumber(c) Then
                CheckFirstLetterInTableName = True
                Exit Function
            ElseIf c = "_" Then
                CheckFirstLetterInTableName = True
                Exit Function
            End If
        Next
    End Function

    Friend Function GetBodyType() As String


        ' Any BodyType outside the three listed values gives an empty string.
        Select Case udtGlobal.BodyType
            Case FigureType.Women
                Return "Women"
            Case FigureType.Men
                Return "Men"
            Case FigureType.Children
                Return "Children"
            Case Else
                Return ""
        End Select
    End Function

    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        '------------------------------------------------------------------------------------------------
        'Search for a space and replace it with an underscore
        '------------------------------------------------------------------------------------------------
        Dim i As Integer = 0
        Dim sChar As String = ""
        ' The Mid$ statement overwrites one character in place using the first character of
        ' sNewChar, so the length never changes. InStr from position i returns i itself, because
        ' that character is the space just found.
        Dim iOccurences As Integer = InstrCount(sOldText, " ")
        If iOccurences > 0 Then
            Dim iSearchSpace As Integer = 0
            For i = 1 To Len(sOldText)
                sChar = Mid(sOldText, i, 1)
                If sChar = " " Then
                    iSearchSpace = InStr(i, sOldText, " ", CompareMethod.Text)
                    Mid$(sOldText, iSearchSpace, 1) = sNewChar
                End If
            Next
        End If

        ReplaceSpace = sOldText

    End Function

    ''' <summary>
    ''' Returns the text before the first space, such as the date part of a date followed by a time.
    ''' The input must contain a space: without one, InStr gives 0 and Mid is asked for a length of
    ''' -1, which raises an error that is not caught here.
    ''' </summary>
    Friend Function GetDate(ByVal sOldDate As String) As String

        Dim iSpacePos As Integer = 0
        Dim sNewDate As String = ""
        GetDate = ""
        If sOldDate <> "" Then
            iSpacePos = InStr(sOldDate, " ", CompareMethod.Text)
            sNewDate = Mid(sOldDate, 1, iSpacePos - 1)
            GetDate = sNewDate
        Else
            GetDate = ""
        End If
    End Function

    Friend Function ReplaceHyphen(ByVal sOldText As String, ByVal sNewChar As String) As String
        '------------------------------------------------------------------------------------------------
        'Search for a hyphen and replace it with an underscore
        '------------------------------------------------------------------------------------------------
        Dim i As Integer = 0
        Dim sChar As String = ""
        ' This uses the same in-place scheme as ReplaceSpace, applied to hyphens, and the text
        ' keeps its length.
        Dim iOccurences As Integer = InstrCount(sOldText, "-")
        If iOccurences > 0 Then
            Dim iSearchSpace As Integer = 0
            For i = 1 To Len(sOldText)
                sChar = Mid(sOldText, i, 1)
                If sChar = "-" Then
                    iSearchSpace = InStr(i, sOldText, "-", CompareMethod.Text)
                    Mid$(sOldText, iSearchSpace, 1) = sNewChar
                End If
            Next
        End If

        ReplaceHyphen = sOldText

    End Function

End Module
