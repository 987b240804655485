Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.Threading
Imports System.IO

Module modUtilities

    ' Get the route
    Friend FileNodes(20) As String
    Friend gbCommaSep As Boolean = False
    Friend gsCurrCulture As String = ""


    '*********************************************************************
    '* Function:    IsValidEmailFormat()
    '*
    '* Synopsis:    Validate email address in web form (required field)
    '*
    '* Paramters:   s - string to be tested.
    '*
    '* Returns:     True if string is a valid email format.
    '*********************************************************************

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        ' The local part and every domain label must start and end with a letter or digit, and the
        ' final label must be 2 to 9 letters. Nothing throws ArgumentNullException.
        Return Regex.IsMatch(s, ("^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$"))
    End Function


    '*********************************************************************
    '* Function:        CopyFilesAndFolders()
    '*
    '* Synopsis:        Copy a folder of files and ALL its contents to a specified folder destination
    '*
    '* Parameters:      FolderFrom - Folder of files to copy
    '*              FolderTo - Destination to copy files
    '*        
    '* Added:           18/06/2003
    '*********************************************************************

    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As System.IO.DirectoryInfo, _
                                   ByVal FolderTo As System.IO.DirectoryInfo)

        ' These calls sit outside the Try, so a missing or unreadable source folder throws to the
        ' caller.
        Dim files() As String = System.IO.Directory.GetFiles(FolderFrom.FullName)
        Dim folders() As String = System.IO.Directory.GetDirectories(FolderFrom.FullName)
        Dim i As Integer

        Try
            ' for every file use System.IO.File.Copy to copy file
            For i = files.GetLowerBound(0) To files.GetUpperBound(0)
                ' Existing files are overwritten. FolderTo must already exist, because only the
                ' subfolders are created here.
                System.IO.File.Copy(files(i), FolderTo.FullName & "\" & New _
                    System.IO.FileInfo(files(i)).Name, True)
            Next i

            'for every folder get the matching folder name in destination and call CopyFilesAndFolders
            For i = folders.GetLowerBound(0) To folders.GetUpperBound(0)
                Dim iFolder As String = New System.IO.DirectoryInfo(folders(i)).Name
                Dim subFolder As New System.IO.DirectoryInfo(FolderTo.FullName & "\" & iFolder)
                ' Create does nothing if the folder already exists. Each recursive call catches
                ' its own errors, so a failing subfolder does not stop its siblings.
                subFolder.Create()
                CopyFilesAndFolders(New System.IO.DirectoryInfo(FolderFrom.FullName & "\" & iFolder), subFolder)
            Next i

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Function GetYesNo(ByVal bStatus As Boolean) As String
        Select Case bStatus
            Case True
                GetYesNo = "Yes"
            Case Else
                GetYesNo = "No"
        End Select
    End Function

    ' ******************************************************************
    ' * ConvertToXData
    ' *
    ' * Parameters:  sInput - passed string
    ' *
    ' * Remarks:     0 - 9, A - Z, a - z
    ' *
    ' * Returns:     All lowercase and uppercase letters (A-Z, a-z) 
    ' *              are considered more valuable than digits.
    ' ******************************************************************

    Public Function ConvertToXData(ByVal sInput As String) As Long

        ' Declare variables.
        Dim index As Integer
        Dim length As Integer
        Dim currentChar As String
        Dim c As Integer
        Dim accum As Integer

        ' Initialize variables.
        index = 0
        length = Len(sInput)
        c = -1
        accum = 0

        ' Find the total.
        If length > 0 Then
            For index = 1 To Len(sInput)
                currentChar = Mid(sInput, index, 1)
                ' Asc uses the ANSI code page. "AB" gives 65 + 66 = 131, and an empty or Nothing
                ' input gives 0.
                c = Asc(currentChar)
                accum = accum + c
            Next
        End If

        ' Return the value.
        ConvertToXData = accum

    End Function
    ' ******************************************************************
    ' * Convert_String_to_Char 
    ' ******************************************************************

    Public Sub ConvertStringChar(ByVal stringVal As String)

        Dim ch As Char = "a"C

        ' Converts a string to char:
        Try
            ch = System.Convert.ToChar(stringVal)

            ' Value of stringVal is a string of one character:
            Console.WriteLine("{0} as a char is {1}", stringVal, ch)

            'Wrong format exception handling catch code segment:
        Catch FormEx As System.FormatException

            ' this catch block will not be executed if stringVal represents one character.
            Console.WriteLine("The string is longer than one character.")

            'Null argument in convert call exception handling catch code segment:
        Catch ArgNullEx As System.ArgumentNullException

            ' this catch block will not be executed if stringVal is not null.
            Console.WriteLine("The string is null.")
        End Try

        ' Next value of ch inputs back to stringVal :

        stringVal = System.Convert.ToString(ch)

        ' Value of ch as a string is reconverted and printed out:
        Console.WriteLine("The character as a string is {0}", stringVal)

    End Sub


    Public Function CheckIfRunning(ByVal sProcess As String) As Boolean

        Dim p() As System.Diagnostics.Process

        ' GetProcessesByName expects the process name without the ".exe" extension.
        p = System.Diagnostics.Process.GetProcessesByName(sProcess)

        If p.Length > 0 Then
            CheckIfRunning = True
        Else
            CheckIfRunning = False
        End If

    End Function

    Friend Function IsConnectionAvailable() As Boolean
        ' If reading IsAvailable throws, execution falls through to End Function and False is
        ' returned.
        On Error Resume Next

        Return My.Computer.Network.IsAvailable

    End Function

    '*********************************************************************
    '* Subroutine: GetCurrentCulture()
    '* Purpose:    Get current culture
    '* Added:        8.1.1
    '*********************************************************************

    Friend Sub GetCurrentCulture()
        '* Purpose:    Get current culture
        If NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then gbCommaSep = True
        gsCurrCulture = CultureInfo.CurrentCulture.Name
    End Sub

    '*********************************************************************
    '* Subroutine: SetCurrentCulture()
    '* Purpose:    Set culture at U.S. Standard if user is using comma separator
    '* Parameters: bSetUS - True - Set culture as U.S. Standard, False - Set at default culture
    '* Added:    8.1.1
    '*********************************************************************

    Friend Sub SetCurrentCulture(ByVal bSetUS As Boolean)
        '* Purpose:    Set culture at U.S. Standard if user is using comma separator
        Dim ci As CultureInfo

        If bSetUS Then
            ' With en-US the decimal separator is ".", whatever the user's regional settings are.
            ci = New CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = ci
            Thread.CurrentThread.CurrentUICulture = ci
        Else
            ' GetCurrentCulture must run first so that gsCurrCulture holds the culture to restore.
            ' Only the current thread is affected.
            ci = New CultureInfo(gsCurrCulture)
            Thread.CurrentThread.CurrentCulture = ci
            Thread.CurrentThread.CurrentUICulture = ci
        End If
    End Sub

    '*********************************************************************
    '* Function: GetSubNodes()
    '* Added: 8.1.1
    '*********************************************************************

    Friend Function GetSubNodes() As Integer
        Dim RelativeLevel As Integer = 0
        Dim nStart As Integer = 0
        Dim nEnd As Integer = 0

        Try
            ' The trailing backslash makes sure the last folder name is followed by a separator
            ' and gets split out. This also changes udtGlobal.LastOpenPath itself.
            If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then udtGlobal.LastOpenPath = udtGlobal.LastOpenPath & "\"
            Dim uLevels As Integer = InstrCount(udtGlobal.LastOpenPath, "\")
            Dim OldPath As String = udtGlobal.LastOpenPath
            Dim CurName As String = ""

            ' ReDim without Preserve throws away the earlier nodes. "C:\Data\Jobs" gives 3 levels
            ' and FileNodes "C:", "Data", "Jobs", with the extra last slot left Nothing.
            ReDim FileNodes(uLevels)
            For x As Integer = 0 To uLevels - 1
                If nStart = 0 Then nStart = 1 Else nStart = nEnd + 1
                nEnd = InStr(nStart, OldPath, "\")
                If nEnd > 0 Then CurName = Mid(OldPath, nStart, nEnd - nStart)
                FileNodes(x) = CurName
            Next
            RelativeLevel = uLevels
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try

        ' Returns 0 when the split fails, for example when LastOpenPath is Nothing.
        Return RelativeLevel

    End Function

    '*********************************************************************
    '* Function: GetLineStyle()
    '*
    '* Purpose:  Set line style on toolbar to continue drawing
    '* Added: 8.1.1
    '*********************************************************************

    Friend Function GetLineStyle() As Integer

        ' A style not listed returns 0, the same as style 0.
        Select Case Obj.Style

            Case 0
                GetLineStyle = 0
            Case 18
                GetLineStyle = 1
            Case 38
                GetLineStyle = 2
            Case 41
                GetLineStyle = 3
            Case 44
                GetLineStyle = 4
            Case 47
                GetLineStyle = 5
            Case 37
                GetLineStyle = 6
            Case 26
                GetLineStyle = 7
        End Select

    End Function

    Public Function ReplaceSpace(ByVal sOldText As String, _
                    ByVal sNewChar As String) As String

        Dim lR As Integer = 0
        Dim sText As String = ""
        Dim lSpaceCount As Integer = 0
        Dim lSpacePos As Integer = 0
        ' Returns "" if an error occurs.
        ReplaceSpace = ""

        Try
            lSpaceCount = InstrCount(sOldText, " ")
            If lSpaceCount > 0 Then
                For lR = 1 To Len(sOldText)
                    sText = Mid$(sOldText, lR, 1)
                    If sText = " " Then
                        ' The search starts at lR, which is already a space, so it returns lR
                        ' itself.
                        lSpacePos = InStr(lR, sOldText, " ", vbTextCompare)
                        ' The Mid$ statement keeps the string length fixed, so the loop bound
                        ' stays valid. Only the first character of sNewChar is written, and an
                        ' empty sNewChar leaves the spaces unchanged.
                        Mid$(sOldText, lSpacePos, 1) = sNewChar
                    End If
                Next
            End If
            ReplaceSpace = sOldText
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Function

    Friend Function CustomBox(ByVal sInfo As String,
                              ByVal bStyle As Integer) As Integer

        ' Any other style keeps the button visibility left over from the previous call.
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
        ' ShowDialog on a form that is already visible throws, so the dialog is hidden first.
        If frmDialog.Visible Then frmDialog.Visible = False
        frmDialog.ShowDialog()

        Return intMsgReturn

    End Function

    '*********************************************************************
    '* Function:  GetFileNameWithoutExtension
    '* Added: 8.1.1
    '*********************************************************************

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FileSpec)
    End Function
    '*********************************************************************
    '* Function:  GetFileExtension
    '* Added: 8.1.1
    '*********************************************************************

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetExtension(FileSpec)
    End Function
    '*********************************************************************
    '* Function:        IsFileExtensionValid()
    '* Purpose:         checks if file extensions are supported by LYT
    '* Parameters:      filename - the file name to check
    '* Returns:         True if yes false if not supported
    '* Added: 8.1.1
    '*********************************************************************
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        ' Purpose:            Checks if file extensions are supported by LYT.
        ' Parameters:         string FileName
        ' Returns:            True if supported; False otherwise

        Dim Extension As String = Nothing

        Try
            ' GetExtension includes the dot, and ToLower makes the match case-insensitive. A name
            ' with no extension yields "" and so returns False.
            Extension = GetFileExtension(FileName).ToLower

            ' The two lists differ: ".sym" is accepted only when gbShowAllFiles is False, and
            ' ".lyt" and ".las" only when it is True.
            If gbShowAllFiles Then
                Select Case Extension
                    Case ".mst", ".mtf", ".dxf", ".pat", ".vcd", ".bmp", ".jpg", ".jpeg", ".mpt", ".gst", ".grd", ".cst", ".mrk", ".rul", ".tag", ".tdr", ".lyt", ".las"

                        Return True
                    Case Else
                        Return False
                End Select
            Else
                Select Case Extension
                    Case ".bmp", ".jpg", ".jpeg", ".pat", ".sym"
                        Return True
                    Case Else
                        Return False
                End Select
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Returns False after an error.
            GeneralError(sProcName, ex)

        End Try

    End Function

    '*********************************************************************
    '* Function:   IsLoaded
    '* Added: 8.1.1
    '*********************************************************************

    Friend Function IsLoaded(ByVal sForm As System.Windows.Forms.Form) As Boolean
        If sForm Is Nothing Then Return False
        Return True
    End Function

    '*********************************************************************
    '* Subroutine:  KillTempFiles
    '*                             
    '* Purpose:     kill temp files (undo)
    '* Added: 8.1.1
    '*********************************************************************

    Friend Sub KillTempFiles()

        Dim sSystemPath As String = ""
        Dim sTempLayoutFile As String = ""

        Try

            sSystemPath = gsSystemPath & "\Contents\Undo\"

            ' There are 26 slots, TempUndo0.las through TempUndo25.las. An error stops deletion of
            ' the remaining files.
            For i As Integer = 0 To 25
                sTempLayoutFile = sSystemPath & "TempUndo" & i & ".las"
                If File.Exists(sTempLayoutFile) Then Kill(sTempLayoutFile)
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    '*********************************************************************
    '* Function: InstrCount()
    '* Purpose:    Get the number of instances of a character
    '* Parameters: source - string
    '*             search - char to search
    '* Added: 8.1.1
    '*********************************************************************

    Public Function InstrCount(ByVal source As String, ByVal Search As String) As Long

        ' Each match of Search is replaced by Search minus its first character, so every match
        ' shortens the string by exactly one. The length difference is therefore the match count.
        ' For example, "C:\A\B\" with "\" gives 7 - 4 = 3.
        InstrCount = Len(source) - Len(Replace(Expression:=source, Find:=Search, Replacement:=Mid$(Search, 2)))

    End Function

    '*******************************************************************************
    '* Function:        RoundQtr()
    '*
    '* Purpose:         Round the given value to the closest quarter
    '* 
    '* Parameters:      Number - value to convert
    '*        
    '* Returns:         Closest quarter
    '*
    '* Added: 8.1.1
    '*******************************************************************************

    Friend Function RoundQtr(ByRef Number As Double) As Double

        ' A NaN input fails every comparison, so the function returns 0. Number is declared ByRef
        ' but is never changed.
        Dim Trunci, Lmax, Lmin As Double

        ' Math.Round uses banker's rounding, so 2.5 gives 2 and 3.5 gives 4. Every step below is
        ' measured from that whole number.
        Trunci = Math.Round(Number) ' Round to the nearest whole number

        ' Adding & subtracting .5 & .25 to determine the rounding down boundary
        If Trunci > Number Then

            ' Defining rounding don and rounding up boundaries
            Lmin = Trunci - 0.5
            ' For 2.6, Trunci is 3, Lmin is 2.5 and Lmax is 2.75. Since 2.6 is below Lmax and
            ' closer to 2.5, the result is 2.5. For 2.9 the result is 3.
            Lmax = Trunci - 0.25

            ' The rounding up and down cases
            If Number < Lmax Then

                ' Return Closest value
                If Math.Abs(Lmax - Number) <= Math.Abs(Lmin - Number) Then RoundQtr = Lmax Else RoundQtr = Lmin

            End If

            If Number > Lmax Then

                ' Return Closest value
                If Math.Abs(Trunci - Number) <= Math.Abs(Number - Lmax) Then RoundQtr = Trunci Else RoundQtr = Lmax

            End If

            If Number = Lmax Then
                ' Return Closest value
                RoundQtr = Lmax
            End If

            ' Rounding up case
        ElseIf Trunci < Number Then

            ' In this branch Lmin is the half step above Trunci and Lmax the quarter step. For
            ' 2.4, Trunci is 2 and the result is 2.5. A tie such as 2.125 goes to Lmax, giving
            ' 2.25.
            Lmin = Trunci + 0.5
            Lmax = Trunci + 0.25

            If Number > Lmax Then

                If Math.Abs(Lmin - Number) <= Math.Abs(Number - Lmax) Then RoundQtr = Lmin Else RoundQtr = Lmax

            End If

            If Number < Lmax Then

                If Math.Abs(Lmax - Number) <= Math.Abs(Number - Trunci) Then RoundQtr = Lmax Else RoundQtr = Trunci

            End If

            If Number = Lmax Then RoundQtr = Lmax

            ' Number is a whole number
        ElseIf Trunci = Number Then

            RoundQtr = Math.Round(Number)

        End If

    End Function
End Module
