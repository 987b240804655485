Imports System.IO

Module modUtilities

    ''' <summary>
    ''' Set by GetCurrentCulture; modErrorCode reports both.
    ''' </summary>
    Friend gbCommaSep As Boolean = False
    Friend gsCurrCulture As String = ""

    Friend Sub GetCurrentCulture()

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

    Friend Function IsConnectionAvailable() As Boolean
        ' Any error skips the Return, so the function yields False.
        On Error Resume Next
        Return My.Computer.Network.IsAvailable()
    End Function

    ''' <summary>
    ''' Style 1 shows btn0 alone, 2 shows btn1 and btn2, and 3 adds btn3. Returns the Tag of the
    ''' button pressed (0 OK, 1 NO, 2 YES, 3 CANCEL) through intMsgReturn.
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

        ' ShowDialog cannot be called on a form that is already visible, so it is hidden first.
        If frmDialog.Visible = True Then frmDialog.Visible = False

        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If

        Return intMsgReturn
    End Function

    ''' <summary>
    ''' Tries an exclusive read/write open. Any failure to open counts as in use. A missing file
    ''' returns False.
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
    ''' Rounds to the nearest 0.25: 2.3 gives 2.25 and 2.6 gives 2.5.
    ''' </summary>
    Friend Function RoundQtr(ByVal Number As Double) As Double
        Return Math.Round(Number * 4) / 4
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        Return System.IO.Path.GetExtension(FileSpec)
    End Function

    ''' <summary>
    ''' Checks if the file extension is one the symbol list shows (case-insensitive).
    ''' </summary>
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        Select Case System.IO.Path.GetExtension(FileName).ToLower
            Case ".bmp", ".jpg", ".jpeg", ".pat", ".sym"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Copies files first, then recreates and recurses into each subfolder. Existing files are
    ''' overwritten.
    ''' </summary>
    Friend Sub CopyFilesAndFolders(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)

        Dim lCtr1 As Integer
        Dim ArrFiles() As String
        Dim ArrFolders() As String

        ArrFiles = Directory.GetFiles(FolderFrom.FullName)
        ArrFolders = Directory.GetDirectories(FolderFrom.FullName)

        Try
            'Loop through and copy files from the \From folder to the \To folder
            For lCtr1 = ArrFiles.GetLowerBound(0) To ArrFiles.GetUpperBound(0)
                File.Copy(ArrFiles(lCtr1), FolderTo.FullName & "\" & New FileInfo(ArrFiles(lCtr1)).Name, True)
            Next
            'Now loop through the folder structure, creating missing nodes and calling this \Copy sub again
            For lCtr1 = ArrFolders.GetLowerBound(0) To ArrFolders.GetUpperBound(0)
                Dim FolderNew As String = New DirectoryInfo(ArrFolders(lCtr1)).Name
                Dim DirNew As New DirectoryInfo(FolderTo.FullName & "\" & FolderNew)
                DirNew.Create()
                CopyFilesAndFolders(New DirectoryInfo(FolderFrom.FullName & "\" & FolderNew), DirNew)
            Next
        Catch ex As System.Exception
            Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralErrorNoDialog(sMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the undo files TempUndo0 to TempUndo25 that TrackUndo writes.
    ''' </summary>
    Friend Sub KillTempFiles()
        Dim i As Integer
        Dim sPath As String = ""

        Try
            sPath = gsSystemPath & "\Contents\Undo\"

            For i = 0 To 25
                If File.Exists(sPath & "TempUndo" & CStr(i) & ".las") Then Kill(sPath & "TempUndo" & CStr(i) & ".las")
            Next
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

End Module
