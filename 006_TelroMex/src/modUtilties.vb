' Provides shared helpers for culture switching, a custom message dialog, file and folder checks,
' path splitting, SQL text quoting, quarter rounding and seam-allowance display text. Module
' fields carry state between calls. GetCurrentCulture must run before SetCurrentCulture(False) so
' that gsCurrCulture holds the culture to go back to. GetSubNodes fills FileNodes from
' udtGlobal.LastOpenPath, counting separators with InstrCount. The folder-copy and path-splitting
' routines catch exceptions and report them through GeneralErrorNoDialog instead of passing them
' on.
Imports System.Globalization
Imports System.Text.RegularExpressions

Module modUtilties
    Friend Const aSPC As Integer = &H20
    ''' <summary>
    ''' GetSubNodes ReDims this to the segment count on each call, so its initial 21 slots are
    ''' replaced.
    ''' </summary>
    Friend FileNodes(20) As String
    ''' <summary>
    ''' Set to True only by GetCurrentCulture and never cleared there.
    ''' </summary>
    Friend gbCommaSep As Boolean = False
    ''' <summary>
    ''' Holds the culture name recorded by GetCurrentCulture, which SetCurrentCulture(False)
    ''' reapplies.
    ''' </summary>
    Friend gsCurrCulture As String = ""

    ''' <summary>
    ''' The local part must start and end with a letter or digit and may hold hyphens, dots and word
    ''' characters between them. The text must then have one or more domain labels, each ending in a
    ''' dot, and a final part of 2 to 9 letters.
    ''' </summary>
    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function
    ''' <summary>
    ''' Returns the text before the first space, or the whole string if there is none: "abc def"
    ''' gives InStr 4 and Mid(1, 3) = "abc". Empty input returns "".
    ''' </summary>
    Friend Function GetDate(sOldDate As String) As String
        Dim lSpoc As Integer = 0
        Dim sDate As String = ""
        GetDate = ""

        If sOldDate <> "" Then
            lSpoc = InStr(sOldDate, " ", CompareMethod.Text)
            If lSpoc = 0 Then lSpoc = Len(sOldDate) + 1

            sDate = Mid(sOldDate, 1, lSpoc - 1)
            GetDate = sDate
        Else
        End If
    End Function
    ''' <summary>
    ''' Copies every file with overwrite on, then creates each subfolder and recurses into it. The
    ''' listing calls run before the Try, so a failure there goes to the caller. A failure inside
    ''' the loops stops the rest of the copy and is only reported.
    ''' </summary>
    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As System.IO.DirectoryInfo, ByVal FolderTo As System.IO.DirectoryInfo)

        Dim lCtr1 As Integer
        Dim ArrFiles() As String
        Dim ArrFolders() As String

        ArrFiles = System.IO.Directory.GetFiles(FolderFrom.FullName)
        ArrFolders = System.IO.Directory.GetDirectories(FolderFrom.FullName)

        Try
            'Loop through and copy files from the \From folder to the \To folder
            For lCtr1 = ArrFiles.GetLowerBound(0) To ArrFiles.GetUpperBound(0)
                System.IO.File.Copy(ArrFiles(lCtr1), FolderTo.FullName & "\" & New System.IO.FileInfo(ArrFiles(lCtr1)).Name, True)
            Next
            'Now loop through the folder structure, creating missing nodes and calling this \Copy sub again
            For lCtr1 = ArrFolders.GetLowerBound(0) To ArrFolders.GetUpperBound(0)
                Dim FolderNew As String = New System.IO.DirectoryInfo(ArrFolders(lCtr1)).Name
                Dim DirNew As New System.IO.DirectoryInfo(FolderTo.FullName & "\" & FolderNew)
                DirNew.Create()
                CopyFilesAndFolders(New System.IO.DirectoryInfo(FolderFrom.FullName & "\" & FolderNew), DirNew)
            Next
        Catch ex As System.Exception
            Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralErrorNoDialog(sMethod, ex)
        End Try
    End Sub
    Friend Function IsConnectionAvailable() As Boolean
        ' If IsAvailable throws, Resume Next skips the Return and the function yields its default
        ' False.
        On Error Resume Next
        Return My.Computer.Network.IsAvailable()
    End Function
    ''' <summary>
    ''' Run this once before any culture switch, so the user's culture is recorded before
    ''' SetCurrentCulture changes it.
    ''' </summary>
    Friend Sub GetCurrentCulture()

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

    ''' <summary>
    ''' Changes both the formatting and UI culture, for the calling thread only. Passing True gives
    ''' en-US number and date handling; passing False restores the culture recorded by
    ''' GetCurrentCulture.
    ''' </summary>
    Friend Sub SetCurrentCulture(bSetUS As Boolean)
        Dim myCultureInfo As CultureInfo
        If bSetUS = True Then
            myCultureInfo = New CultureInfo("en-US")
            System.Threading.Thread.CurrentThread.CurrentCulture = myCultureInfo
            System.Threading.Thread.CurrentThread.CurrentUICulture = myCultureInfo
        Else
            myCultureInfo = New CultureInfo(gsCurrCulture)
            System.Threading.Thread.CurrentThread.CurrentCulture = myCultureInfo
            System.Threading.Thread.CurrentThread.CurrentUICulture = myCultureInfo
        End If

    End Sub
    ''' <summary>
    ''' bStyle picks the buttons: 1 shows btn0 alone, 2 shows btn1 and btn2, and 3 shows btn1
    ''' through btn3. Any other value leaves the visibility from the last call. The result is
    ''' whatever intMsgReturn holds once the dialog closes.
    ''' </summary>
    Friend Function CustomBox(sInfo As String, bStyle As Integer) As Integer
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

        Return intMsgReturn

    End Function
    Friend Function GetYesNo(bStatus As Boolean) As String
        Select Case bStatus
            Case True
                Return "Yes"
        End Select
        Return "No"
    End Function
    ''' <summary>
    ''' Tests only the last decimal digit of the text form: 14 ends in 4 and returns True, 7 returns
    ''' False. The minus sign of a negative number is not the last character, so negatives work too.
    ''' </summary>
    Friend Function IsEvenNum(ByRef iInput As Integer) As Boolean
        Select Case CInt(Right(CStr(iInput), 1))
            Case 1, 3, 5, 7, 9
                Return False
            Case Else
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Tries an exclusive read-write open. Any failure, including a permission error, is reported
    ''' as in use. A file that does not exist returns False.
    ''' </summary>
    Friend Function FileInUse(ByVal sFile As String) As Boolean
        Dim i As Short

        FileInUse = False
        If System.IO.File.Exists(sFile) Then
            Try
                i = FreeFile() 'Get a unused file handle
                FileOpen(i, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(i)
            Catch
                'This just means that the file was already open
                FileInUse = True
            End Try
        End If

    End Function

    ''' <summary>
    ''' Counts files only: a folder holding just subfolders returns True, and a missing folder
    ''' returns False.
    ''' </summary>
    Friend Function IsFolderEmpty(ByVal strPath As String) As Boolean
        Dim ArrFiles() As String
        If System.IO.Directory.Exists(strPath) Then
            ArrFiles = System.IO.Directory.GetFiles(strPath)
            If ArrFiles.Length = 0 Then
                IsFolderEmpty = True
            End If
        Else
        End If
    End Function

    ''' <summary>
    ''' Adds a trailing backslash to the shared LastOpenPath, then stores each segment between
    ''' backslashes. "C:\a\b" becomes "C:\a\b\" with 3 separators, giving FileNodes(0..2) = "C:",
    ''' "a", "b", leaving slot 3 unset, and returning 3.
    ''' </summary>
    Friend Function GetSubNodes() As Integer
        Dim lStart As Integer = 0
        Dim lNext As Integer = 0
        Try
            If udtGlobal.LastOpenPath.ToLower.EndsWith("\") = False Then
                udtGlobal.LastOpenPath = udtGlobal.LastOpenPath & "\"
            End If
            Dim lMaxNode As Integer = InstrCount(udtGlobal.LastOpenPath, "\")
            Dim s As String = udtGlobal.LastOpenPath

            Dim sFolderText As String = ""
            Dim lCtr As Integer = 0

            ReDim FileNodes(lMaxNode)
            For lCtr = 0 To lMaxNode - 1
                ' lStart is 0 only on the first pass; later passes start just after the previous
                ' backslash.
                If lStart = 0 Then
                    lStart = 1
                Else
                    lStart = lNext + 1
                End If
                lNext = InStr(lStart, s, "\", CompareMethod.Binary)

                If lNext > 0 Then
                    sFolderText = Mid(s, lStart, (lNext - lStart))
                End If

                FileNodes(lCtr) = sFolderText

            Next

            GetSubNodes = lMaxNode


        Catch ex As System.Exception
            Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralErrorNoDialog(sMethod, ex)
        End Try

    End Function

    ''' <summary>
    ''' Each match is replaced by Search minus its first character, so the length drops by one per
    ''' match: "a\b\" (length 4) becomes "ab" (length 2), giving 2. Empty source returns the default
    ''' 0.
    ''' </summary>
    Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer
        If source <> "" Then
            InstrCount = (Len(source) - Len(Replace(source, Search, Mid(Search, 2))))
        End If
    End Function

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FileSpec)
    End Function
    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetExtension(FileSpec)
    End Function

    ''' <summary>
    ''' Matches on the final characters, case-insensitively, so no dot is required before the
    ''' extension.
    ''' </summary>
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        If FileName.ToLower().EndsWith("bmp") Then
            Return True
        ElseIf FileName.ToLower().EndsWith("jpg") Then
            Return True
        ElseIf FileName.ToLower().EndsWith("jpeg") Then
            Return True
        ElseIf FileName.ToLower.EndsWith("pat") Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Splits at the first space and puts the part after it in NewFirstName and the part before it
    ''' in NewLastName: "AB CD" gives first "CD" and last "AB". With no space, or a leading space,
    ''' the outputs are untouched and the result is False.
    ''' </summary>
    Friend Function GetFirstLastName(ByVal sName As String, ByRef NewFirstName As String, ByRef NewLastName As String) As Boolean
        Dim cFirstName() As Char
        Dim cLastName() As Char
        Dim iCharCtr1 As Integer
        If sName <> "" Then
            iCharCtr1 = sName.IndexOf(" ")
            If iCharCtr1 > 0 Then
                ReDim cFirstName(iCharCtr1 - 1)
                ReDim cLastName(sName.Length - (iCharCtr1 + 2))
                sName.CopyTo(0, cFirstName, 0, iCharCtr1)
                sName.CopyTo(iCharCtr1 + 1, cLastName, 0, sName.Length - (iCharCtr1 + 1))
                NewFirstName = New String(cLastName).Trim
                NewLastName = New String(cFirstName).Trim 'swap order of first and last names

                GetFirstLastName = True
            Else


            End If
        Else

        End If

    End Function
    ''' <summary>
    ''' Blank or all-space text becomes unquoted NULL. Any other text is wrapped in single quotes
    ''' with inner quotes doubled, so it's becomes 'it''s'.
    ''' </summary>
    Friend Function DBText(origText As String) As String
        If Trim(origText) = "" Then
            DBText = "NULL"
        Else
            Return "'" & Replace(origText, "'", "''") & "'"
        End If
    End Function

    ''' <summary>
    ''' Rounds to the nearest quarter by comparing distances to the neighbouring whole, half and
    ''' quarter values around Math.Round's result. For example, 2.3 gives Temp 2, RoundTo 2.25 and
    ''' Diff 2.5, and 0.05 &lt; 0.2 yields 2.25. Because the comparisons use &lt;=, a positive value
    ''' exactly between two quarters goes up, so 2.125 gives 2.25.
    ''' </summary>
    Friend Function RoundQtr(Number As Double) As Double
        Dim Diff, Temp, RoundTo As Double
        Temp = Math.Round(Number)

        If Temp > Number Then
            Diff = Temp - 0.5

            RoundTo = Temp - 0.25
            If Number < RoundTo Then
                If Math.Abs(RoundTo - Number) <= Math.Abs(Diff - Number) Then
                    RoundQtr = RoundTo
                Else
                    RoundQtr = Diff
                End If
            End If

            If Number > RoundTo Then
                If Math.Abs(Temp - Number) <= Math.Abs(Number - RoundTo) Then
                    RoundQtr = Temp
                Else
                    RoundQtr = RoundTo
                End If
            End If

            If Number = RoundTo Then
                RoundQtr = RoundTo
            End If

        ElseIf Temp < Number Then
            Diff = Temp + 0.5

            RoundTo = Temp + 0.25
            If Number > RoundTo Then
                If Math.Abs(Diff - Number) <= Math.Abs(Number - RoundTo) Then
                    RoundQtr = Diff
                Else
                    RoundQtr = RoundTo
                End If
            End If

            If Number < RoundTo Then
                If Math.Abs(RoundTo - Number) <= Math.Abs(Number - Temp) Then
                    RoundQtr = RoundTo
                Else
                    RoundQtr = Temp
                End If
            End If

            If Number = RoundTo Then
                RoundQtr = RoundTo
            End If

        ElseIf Temp = Number Then
            RoundQtr = Math.Round(Number)
        End If

    End Function

    Public Function CheckIfRunning(sProcess As String) As Boolean
        ' GetProcessesByName takes the process name without an extension and looks only on the
        ' local machine.
        Dim localByName() As Process = Process.GetProcessesByName(sProcess)
        If localByName.Length > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Unit setting 0 returns SeamAll as text in the current culture. Any other unit setting maps
    ''' each multiple of 0.125 from 0 to 1 to a fixed string. The match is exact, so any other value
    ''' falls back to the string used for 0.625.
    ''' </summary>
    Friend Function GetSeamsByUnits() As String
        Select Case udtGlobal.iUnits
            Case 0
                Return (udtSetting.SeamAll.ToString)
            Case Else
                Select Case udtSetting.SeamAll
                    Case 0
                        Return "0"
                    Case 0.125
                        Return "0.3"
                    Case 0.25
                        Return "0.6"
                    Case 0.375
                        Return "1"
                    Case 0.5
                        Return "1.3"
                    Case 0.625
                        Return "1.6"
                    Case 0.75
                        Return "2"
                    Case 0.875
                        Return "2.5"
                    Case 1.0
                        Return "3"
                    Case Else
                        Return "1.6"
                End Select
        End Select

    End Function
End Module
