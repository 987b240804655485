Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports System.Text.RegularExpressions

''' <summary>
''' Helpers here rely on module-level state. FileNodes is resized by GetSubNodes, and gsCurrCulture
''' stays empty until GetCurrentCulture runs.
''' </summary>
Module modUtilties
    '
    '	procedures and functions for various uses in different parts of program

    Friend Const aSPC As Integer = 32

    '******************** keep records of the subdirectories
    Friend FileNodes(20) As String ' limit to 20 folders deep
    ' current culture
    Friend gsCurrCulture As String = ""

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function


    ' ****************
    ' utility function for traversing directories copies files and folders to other selected folders destination
    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As System.IO.DirectoryInfo, ByVal FolderTo As System.IO.DirectoryInfo)

        ' Get information for all of child files in the folder
        Dim FilesInfo() As String = System.IO.Directory.GetFiles(FolderFrom.FullName)
        ' Get name for all of child folders in the folder
        Dim FoldersInfo() As String = System.IO.Directory.GetDirectories(FolderFrom.FullName)

        ' The listings above sit outside the Try, so a missing source folder raises to the caller.
        ' Inside the Try, the first failure stops copying at this level and is logged without a
        ' dialog. Each recursive call has its own Try, so a failed subfolder does not stop its
        ' siblings.
        Try
            Dim i As Integer
            ' Copy files to target
            For i = FilesInfo.GetLowerBound(0) To FilesInfo.GetUpperBound(0)
                ' Existing files are overwritten, and FolderTo must already exist.
                System.IO.File.Copy(FilesInfo(i), FolderTo.FullName + "\" + New System.IO.FileInfo(FilesInfo(i)).Name, True)
            Next
            ' Copy child folders
            For i = FoldersInfo.GetLowerBound(0) To FoldersInfo.GetUpperBound(0)
                Dim strFolderName As String = New System.IO.DirectoryInfo(FoldersInfo(i)).Name
                Dim TempDirInfo As New System.IO.DirectoryInfo(FolderTo.FullName + "\" + strFolderName)
                ' Create does nothing when the folder already exists, so copying into an existing
                ' tree merges into it.
                TempDirInfo.Create()
                ' Copy child files and folders recursively.
                CopyFilesAndFolders(New System.IO.DirectoryInfo(FolderFrom.FullName + "\" + strFolderName), TempDirInfo)
            Next i
        Catch ex As Exception
            Dim strMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' GetProcessesByName takes the name without ".exe", and one or more matching processes counts
    ''' as running.
    ''' </summary>
    Function CheckIfRunning(ByVal sProcess As String) As Boolean
        Dim pProgram As Process()
        pProgram = Process.GetProcessesByName(sProcess)

        If pProgram.Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' This returns the text before the first space, the whole input when there is no space, and ""
    ''' for "" or Nothing.
    ''' </summary>
    Friend Function GetDate(ByVal sOldDate As String) As String
        ' extracts the date portion of a date string
        Dim k As Integer = 0
        Dim tempstr As String = ""

        GetDate = ""

        If sOldDate <> "" Then
            k = InStr(sOldDate, " ", CompareMethod.Text)
            If k > 0 Then
                tempstr = Mid(sOldDate, 1, k - 1)
            Else
                tempstr = sOldDate
            End If
            GetDate = tempstr

        Else

            Exit Function
        End If


    End Function
    ''' <summary>
    ''' Any SeamAll value other than the exact ones listed falls back to "1.6", and that includes
    ''' values a tiny step off from a listed one.
    ''' </summary>
    Friend Function GetSeamsByUnits() As String
        ' converts our standard setting into the store as text in the database
        Select Case udtGlobal.iUnits
            Case 0
                ' ToString follows the current culture, so with a comma separator 0.5 comes out as
                ' "0,5", while the fixed strings below always use a period.
                Return (udtSetting.SeamAll.ToString)
            Case Else
                Select Case udtSetting.SeamAll
                    Case 0
                        Return ("0")
                    Case 0.125
                        Return ("0.3")
                    Case 0.25
                        Return ("0.6")
                    Case 0.375
                        Return ("1")
                    Case 0.5
                        Return ("1.3")
                    Case 0.625
                        Return ("1.6")
                    Case 0.75
                        Return ("2")
                    Case 0.875
                        Return ("2.5")
                    Case 1
                        Return ("3")
                    Case Else
                        Return ("1.6")
                End Select

        End Select
    End Function
    ''' <summary>
    ''' This is the same walk as CopyFilesAndFolders but without a Try. The first error propagates
    ''' to the caller and leaves the copy partly done.
    ''' </summary>
    Friend Sub CopyFiles(ByVal FolderFrom As System.IO.DirectoryInfo, ByVal FolderTo As System.IO.DirectoryInfo)
        ' copies files and folders to other selected folders destination

        ' Get information for all of child files in the folder
        Dim FilesInfo() As String = System.IO.Directory.GetFiles(FolderFrom.FullName)
        ' Get name for all of child folders in the folder
        Dim FoldersInfo() As String = System.IO.Directory.GetDirectories(FolderFrom.FullName)

        Dim i As Integer
        ' Copy files to target
        For i = FilesInfo.GetLowerBound(0) To FilesInfo.GetUpperBound(0)
            System.IO.File.Copy(FilesInfo(i), FolderTo.FullName + "\" + New System.IO.FileInfo(FilesInfo(i)).Name, True)
        Next

        ' Copy child folders
        For i = FoldersInfo.GetLowerBound(0) To FoldersInfo.GetUpperBound(0)
            Dim strFolderName As String = New System.IO.DirectoryInfo(FoldersInfo(i)).Name
            Dim TempDirInfo As New System.IO.DirectoryInfo(FolderTo.FullName + "\" + strFolderName)
            TempDirInfo.Create()
            ' Copy child files and folders recursively.
            CopyFiles(New System.IO.DirectoryInfo(FolderFrom.FullName + "\" + strFolderName), TempDirInfo)
        Next i

    End Sub


    ''' <summary>
    ''' This assumes ToShortDateString yields month/day/year separated by slashes. The fixed offsets
    ''' 0, 3 and 6 read the right parts only from that layout.
    ''' </summary>
    Function EncryptDate() As Integer
        '
        ' Output:   the encryption information passed by the CAMEO Organizer
        '           whenever it has tried to open CameoMaker

        Dim key As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim sString As String = Today.ToShortDateString
        Dim a, b, c As Integer
        EncryptDate = 0
        a = 0
        b = 0
        c = 0

        If sString.Length <> 10 Then

            ' determine the month portion of date string
            j = sString.IndexOf("/")

            ' determine the day portion of date string
            k = sString.LastIndexOf("/")

            ' A single-digit month or day gets a leading zero so that each part is two characters
            ' wide.
            If j = 1 Then
                sString = sString.Insert(0, "0")
            End If

            If k - j = 2 Then
                sString = sString.Insert(3, "0")
            End If

            If sString.Length <> 10 Then
                sString = sString.Insert(sString.Length - (k + 1), "20")
            End If

        End If

        ' set up string arrays for month, day and year portions
        Dim charMonth(1), charDay(1), charYear(3) As Char

        sString.CopyTo(0, charMonth, 0, 2)
        sString.CopyTo(3, charDay, 0, 2)
        sString.CopyTo(6, charYear, 0, 4)

        ' convet the string arrays into integer values
        a = CInt(New String(charDay))
        b = CInt(New String(charMonth))

        c = CInt(New String(charYear))
        ' add constants to each date part
        key = CInt(CStr(a + b + c) & CStr(20))
        EncryptDate = key
    End Function


    Friend Sub GetCurrentCulture()
        '
        ' gets the current culture and if commas replace periods, then
        ' set the gbCommaSep to True and remember the culture name

        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        ' This must run before SetCurrentCulture(False), which rebuilds the culture from this
        ' name.
        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

    ''' <summary>
    ''' Only the calling thread changes, for both formatting and UI culture, and other threads keep
    ''' theirs.
    ''' </summary>
    Friend Sub SetCurrentCulture(ByVal bSetUS As Boolean)
        ' converts the culture to comma/deci (us) or other

        If bSetUS = True Then
            Dim MyCI As CultureInfo = New CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = MyCI
            Thread.CurrentThread.CurrentUICulture = MyCI
        Else
            Dim MyCI As CultureInfo = New CultureInfo(gsCurrCulture)
            Thread.CurrentThread.CurrentCulture = MyCI
            Thread.CurrentThread.CurrentUICulture = MyCI
        End If
    End Sub


    Friend Function IsConnectionAvailable() As Boolean
        ' Returns True if connection is available
        On Error Resume Next
        Return My.Computer.Network.IsAvailable
    End Function


    Friend Function GetYesNo(ByVal bStatus As Boolean) As String
        ' converts boolean to text
        Select Case bStatus
            Case True
                GetYesNo = "Yes"
            Case Else
                GetYesNo = "No"
        End Select
    End Function


    ''' <summary>
    ''' A bStyle outside 1 to 3 leaves the buttons as the previous call set them. The result is
    ''' whatever intMsgReturn holds once the dialog call returns.
    ''' </summary>
    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        'Display a message box with specific buttons according to predefined settings
        ' v. 6.23 changed where msg box displays
        Select Case bStyle
            Case 1 ' ok only
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False

            Case 2 ' yes/no
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False

            Case 3 'yes/no/cancel
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True

        End Select

        frmDialog.lblInfo.Text = sInfo
        ' ShowDialog throws on a form that is already visible, so the dialog is hidden first.
        If frmDialog.Visible = True Then
            frmDialog.Visible = False
        End If

        ' ShowDialog blocks until a button closes the dialog, so intMsgReturn holds that button's
        ' answer whether or not the main screen shows.
        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If
        ' wait for input from user's button click
        Return intMsgReturn

    End Function


    ''' <summary>
    ''' Every apostrophe becomes the first character of sNewChar, so the length never changes. On
    ''' error a dialog is shown and "" is returned.
    ''' </summary>
    Friend Function ReplaceApostrophe(ByVal sOldText As String, ByVal sNewChar As String) As String
        ' replaces the apostrophe in a string with a slash for dates and descriptions usually
        Dim i, j, k As Integer
        Dim tmpString As String
        Dim sSearch As String = "'" 'apostrophe
        ReplaceApostrophe = ""

        Try
            k = InstrCount(sOldText, sSearch)


            If k > 0 Then

                For i = 1 To Len(sOldText)

                    tmpString = Mid(sOldText, i, 1) ' get the character in the string

                    ' if the character is an " '", then get the location (j)
                    ' of the character in the string and replace with the character
                    ' passed.
                    If tmpString = sSearch Then
                        ' The character at i is itself the match, so j always equals i.
                        j = InStr(i, sOldText, sSearch, CompareMethod.Text)
                        Mid(sOldText, j, 1) = sNewChar
                    End If

                Next i

            End If

            ReplaceApostrophe = sOldText

        Catch ex As Exception
            Dim strMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethod, ex)
            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' This works like ReplaceApostrophe but for spaces: the length is kept and an error returns
    ''' "".
    ''' </summary>
    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        ' replaces an string's spaces into a slash or something else
        Dim i, j, k As Integer
        Dim tmpString As String
        Dim sSearch As String = " " 'space
        ReplaceSpace = ""

        Try
            k = InstrCount(sOldText, sSearch)

            If k > 0 Then

                For i = 1 To Len(sOldText)

                    tmpString = Mid(sOldText, i, 1) ' get the character in the string

                    ' if the character is a space, then get the location (j)
                    ' of the character in the string and replace with the character
                    ' passed.
                    If tmpString = sSearch Then
                        j = InStr(i, sOldText, sSearch, CompareMethod.Text)
                        Mid(sOldText, j, 1) = sNewChar
                    End If

                Next i
            End If

            ReplaceSpace = sOldText

        Catch ex As Exception
            Dim strMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethod, ex)
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' The result comes from the last decimal digit, so negative numbers and zero work. iInput is
    ''' ByRef but is never changed.
    ''' </summary>
    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        Select Case CInt(Right(CStr(iInput), 1))
            Case 1, 3, 5, 7, 9
                Return False
            Case Else
                Return True
        End Select
    End Function
    Friend Function FileInUse(ByVal sFile As String) As Boolean
        ' reports true or false if a file is open.
        Dim succeeded As Boolean = False
        Dim hndFileNum As Short
        'See if the file exists
        If System.IO.File.Exists(sFile) = True Then

            'Get a free file handle
            hndFileNum = FreeFile()
            'Try to open the file.

            'Exceptions will be thrown if the file is open

            Try
                ' The exclusive lock throws an IOException when another handle has the file open,
                ' and that is the only case reported as in use. A missing file gives False, and
                ' other exception types reach the caller.
                FileOpen(hndFileNum, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite) 'obtains lock on the file
                FileClose(hndFileNum) 'releases the lock
            Catch excep As System.IO.IOException
                succeeded = True
            Finally
                'Just in case...
                FileClose(hndFileNum)
            End Try
        End If

        Return succeeded

    End Function
    ''' <summary>
    ''' Only files count, so a folder holding just subfolders reports empty, and a missing folder
    ''' reports False.
    ''' </summary>
    Friend Function IsFolderEmpty(ByVal strPath As String) As Boolean
        ' looks at the contents of a folder and returns true or false if the
        ' directory has any files
        Dim bEmpty As Boolean = False

        ' Does directory exist?
        If Directory.Exists(strPath) = True Then
            Dim aFileNames As String() = System.IO.Directory.GetFiles(strPath)

            ' Is the directory empty?
            If aFileNames.Length = 0 Then
                bEmpty = True
            Else
                ' build list of files
            End If

        Else
            bEmpty = False
        End If
        Return bEmpty
    End Function


    ''' <summary>
    ''' LastOpenPath gets a trailing backslash in place, and that change persists. For example,
    ''' "C:\a\b" becomes "C:\a\b\", the function returns 3, and FileNodes holds "C:", "a" and "b".
    ''' The ReDim drops the 20-entry size, the extra last slot stays Nothing, and an error returns
    ''' 0.
    ''' </summary>
    Friend Function GetSubNodes() As Integer
        ' analyzes the subfolders under the lastopenfolder by placing each
        ' tree node string (leaf, limb or branch) in an array.
        ' ---Inputs:
        ' xmlsettings
        ' ---Output:
        ' array filenodes(x)
        '
        Dim iCount As Integer = 0
        Dim k As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim sTmp As String
        Dim tmpstring As String

        Try

            If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then
                udtGlobal.LastOpenPath = udtGlobal.LastOpenPath + "\"
            End If

            ' returns the number of backslashes for the current file spec
            i = InstrCount(udtGlobal.LastOpenPath, "\")
            sTmp = udtGlobal.LastOpenPath
            tmpstring = ""
            j = 0

            ReDim FileNodes(i)

            For j = 0 To (i - 1)

                If iCount = 0 Then
                    iCount = 1
                Else
                    iCount = k + 1
                End If

                k = InStr(iCount, sTmp, "\")

                If k > 0 Then
                    ' Consecutive backslashes yield an empty segment here.
                    tmpstring = Mid(sTmp, iCount, k - iCount)
                End If
                FileNodes(j) = tmpstring

            Next j

            GetSubNodes = i

        Catch ex As Exception
            Dim strMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strMethod, ex)
            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' Each match shrinks the text by one character, so for "a\b\c" and "\" the lengths 5 and 3
    ''' give a count of 2. Only non-overlapping matches count, and Nothing or "" gives 0.
    ''' </summary>
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        ' counts the backslash and \ and other strings within a string
        Dim iCount As Integer = 0


        If source <> "" Then

            'Replace occurrences of 'Search' in 'source' with one character less and count the difference
            iCount = Len(source) - Len(Replace(source, Search, Mid(Search, 2)))

        End If

        Return iCount

    End Function
    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        ' return filename without extension
        GetFileNameWithoutExtension = System.IO.Path.GetFileNameWithoutExtension(FileSpec)
    End Function


    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        ' returns only extension
        Return System.IO.Path.GetExtension(FileSpec)
    End Function


    ''' <summary>
    ''' A folder path returns False, and an invalid path throws from the FileInfo constructor.
    ''' </summary>
    Friend Function FileExists(ByVal FileFullPath As String) As Boolean
        ' check to see if file exisits
        Dim fExists As System.IO.FileInfo
        fExists = New IO.FileInfo(FileFullPath)
        Return (fExists.Exists)
    End Function
    Friend Function FolderExists(ByVal FolderPath As String) As Boolean
        ' checks to see if a folder exists
        Dim dirInfo As New IO.DirectoryInfo(FolderPath)
        Return (dirInfo.Exists)
    End Function


    ''' <summary>
    ''' Only the final three letters are tested, case-insensitively and with no dot. Nothing is
    ''' caught, reported in a dialog, and gives False.
    ''' </summary>
    Friend Function IsFileExtensionValidMDB(ByVal FileName As String) As Boolean
        ' returns true or false if the file extension is mdb
        Try

            If FileName.ToLower.EndsWith("mdb") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Dim strMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethod, ex)
            Exit Function
        End Try
    End Function


    ''' <summary>
    ''' This uses the same suffix test without a dot, and Nothing throws to the caller.
    ''' </summary>
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        ' returns true or false if the file extension is bmp, jpeg, png, pat
        If FileName.ToLower.EndsWith("bmp") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("jpg") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("jpeg") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("png") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("pat") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The name is split at the first space: the text before it goes to NewLastName and the rest to
    ''' NewFirstName, so "X Y Z" gives last name "X" and first name "Y Z". No space, a leading space
    ''' or an empty name returns False and leaves both outputs unchanged.
    ''' </summary>
    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        ' break name into first and last
        Dim i As Integer
        Dim firstName(), lastName() As Char
        GetFirstLastName = False
        If sName <> "" Then

            i = sName.IndexOf(" ")

            If i > 0 Then
                ReDim firstName(i - 1)
                ReDim lastName(sName.Length - (i + 2))

                sName.CopyTo(0, firstName, 0, i)
                sName.CopyTo(i + 1, lastName, 0, sName.Length - (i + 1))
                NewFirstName = CStr(lastName).Trim
                NewLastName = CStr(firstName).Trim
                GetFirstLastName = True

            End If
        Else

        End If
    End Function
    ''' <summary>
    ''' Empty or whitespace-only text becomes the unquoted keyword NULL. Otherwise apostrophes are
    ''' doubled inside quotes, so it's becomes 'it''s'.
    ''' </summary>
    Friend Function DBText(ByVal origText As String) As String
        If Trim(origText) = "" Then

            DBText = "NULL"

        Else

            DBText = "'" & Replace(origText, "'", "''") & "'"

        End If

    End Function


    ''' <summary>
    ''' This rounds to the nearest multiple of 0.25, so 2.3 gives 2.25 and 2.6 gives 2.5. NaN
    ''' matches no branch and returns 1.
    ''' </summary>
    Friend Function RoundQtr(ByVal Number As Double) As Double
        ' rounds numbers to the quarter digit for arrows (grid alignment)
        Dim r, q1, q3 As Double
        RoundQtr = 1

        r = Math.Round(Number)
        If r > Number Then
            q1 = r - 0.5
            q3 = r - 0.25
            If Number < q3 Then
                If Math.Abs(q3 - Number) <= Math.Abs(q1 - Number) Then

                    RoundQtr = q3

                Else

                    RoundQtr = q1

                End If

            End If

            If Number > q3 Then

                If Math.Abs(r - Number) <= Math.Abs(Number - q3) Then

                    RoundQtr = r

                Else

                    RoundQtr = q3

                End If

            End If

            If Number = q3 Then
                RoundQtr = q3
            End If
        ElseIf r < Number Then
            q1 = r + 0.5
            q3 = r + 0.25
            If Number > q3 Then
                If Math.Abs(q1 - Number) <= Math.Abs(Number - q3) Then

                    RoundQtr = q1

                Else

                    RoundQtr = q3

                End If

            End If
            If Number < q3 Then
                If Math.Abs(q3 - Number) <= Math.Abs(Number - r) Then

                    RoundQtr = q3

                Else

                    RoundQtr = r

                End If

            End If
            If Number = q3 Then
                RoundQtr = q3
            End If
        ElseIf r = Number Then
            RoundQtr = Math.Round(Number)
        End If
    End Function

    ''' <summary>
    ''' Frame 1 is the caller of this method. The line number comes from frame 1, the caller,
    ''' and is 0 without debug symbols.
    ''' </summary>
    Friend Function MeAndMyCaller() As String

        Dim st As New System.Diagnostics.StackTrace(True)
        ' local function info
        Dim sFunction As String = st.GetFrame(0).GetMethod.Name
        ' calling function info
        Dim sCallingFunction As String = st.GetFrame(1).GetMethod.Name
        Dim sLineNum As String = st.GetFrame(1).GetFileLineNumber.ToString

        Return "Method: " & sCallingFunction & Environment.NewLine & " Line: " & sLineNum

    End Function

End Module
