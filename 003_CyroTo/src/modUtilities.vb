' Shared helpers for the program: a file-lock test, culture and decimal-separator setup,
' table-name checks, recursive folder copying, copying rows missing from one SQL Server Compact
' database into another, splitting the last-opened path into folder names, and a modal message
' dialog. GetNumberDecimalSeparator reads the gbCommaSep and gbUseUSCulture flags. GetSubNodes
' fills FileNodes from udtGlobal.LastOpenPath, using NormalizePath and InstrCount. CustomBox sets
' up frmDialog and returns intMsgReturn once the dialog closes.
Option Explicit On
Imports DevExpress.XtraEditors
Imports System.Threading
Imports System.Globalization
Imports System.IO
Imports System.Data.SqlServerCe

Module modUtilities

  ''' <summary>
  ''' GetSubNodes resizes this array to one slot more than the number of backslashes, so the
  ''' starting size of 21 does not last.
  ''' </summary>
  Friend FileNodes(20) As String

  Friend gbCommaSep As Boolean = False
  Friend gbUseUSCulture As Boolean = False

  Friend Function FileInUse(ByVal sFile As String) As Boolean

    Dim nFileNum As Short

    FileInUse = False

    ' A missing file returns False, the same as an unlocked one.
    If File.Exists(sFile) Then

      nFileNum = FreeFile()

      Try
        ' An exclusive read-write lock fails with an IOException when another handle already holds
        ' the file; that failure is the only thing that makes the result True.
        FileOpen(nFileNum, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        FileClose(nFileNum)
      Catch excep As IOException
        FileInUse = True
      Finally
        FileClose(nFileNum)
      End Try

    End If

  End Function

  Friend Sub GetCurrentCulture()

    ' This only ever sets the flag to True; nothing here resets it to False.
    If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then gbCommaSep = True
    gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

  End Sub

  Friend Sub GetNumberDecimalSeparator()

    Dim formatter As System.Globalization.NumberFormatInfo = New System.Globalization.NumberFormatInfo()

    If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then gbCommaSep = True

    ' The switch to en-US affects only the current thread's formatting, parsing and UI culture,
    ' and only when the local separator is a comma and gbUseUSCulture is set.
    If gbCommaSep And gbUseUSCulture Then

      Dim usCulture As CultureInfo = New CultureInfo("en-US")

      Thread.CurrentThread.CurrentCulture = usCulture
      Thread.CurrentThread.CurrentUICulture = usCulture

    End If

  End Sub

  Friend Function CheckForInvalidTableName(ByVal sText As String) As Boolean

    ' ***********************************************************************************
    ' Function:      CheckForInvalidTableName
    '
    ' Description:   Checks the specified string for invalid characters. Returns True if
    '                invalid character(s) encountered.
    '
    ' Parameters:    Source string
    '
    ' Returns:       Boolean(True/False)
    '
    ' Created:       April 2012
    ' ***********************************************************************************

    CheckForInvalidTableName = False

    ' Letters (including non-ASCII ones), digits, underscore and whitespace are allowed;
    ' whitespace leaves the result unchanged. "my table" gives False, "a-b" stops at '-' with
    ' True, and an empty string gives False.
    For Each letter As Char In sText

      If Char.IsNumber(letter) Then
        CheckForInvalidTableName = False
      ElseIf Char.IsLetter(letter) Then
        CheckForInvalidTableName = False
      ElseIf letter = "_" Then
        CheckForInvalidTableName = False
      ElseIf Char.IsWhiteSpace(letter) Then
      Else

        CheckForInvalidTableName = True
        Exit For

      End If

    Next

  End Function

  Friend Function CheckFirstLetterInTableName(ByVal sText As String) As Boolean

    ' ***********************************************************************************
    ' Function:      CheckFirstLetterInTableName
    '
    ' Description:   Checks the first letter of the specified string for invalid characters. 
    '                Returns True if invalid character(s) encountered.
    '
    ' Parameters:    Source string
    '
    ' Returns:       Boolean(True/False)
    '
    ' Created:       April 2012
    ' ***********************************************************************************

    Dim sFirstLetter As String

    ' Left on an empty string gives "", so the loop never runs and the result is False. "1abc" and
    ' "_x" give True; "x1" and " x" give False.
    sFirstLetter = Left(sText, 1)
    CheckFirstLetterInTableName = False

    For Each letter As Char In sFirstLetter

      If Char.IsNumber(letter) Then
        CheckFirstLetterInTableName = True
        Exit For
      ElseIf (letter = "_") Then
        CheckFirstLetterInTableName = True
        Exit For
      End If

    Next

  End Function

  Friend Function IsFolderEmpty(ByVal strPath As String) As Boolean

    ' A missing folder also returns False. Only files are counted, so a folder that holds only
    ' subfolders counts as empty.
    If IO.Directory.Exists(strPath) Then

      Dim files() As String = IO.Directory.GetFiles(strPath)

      'returns if folder has no files
      If files.Length = 0 Then
        Return True
      Else
        Return False
      End If

    Else
      Return False
    End If

  End Function

  Friend Sub CopyFilesAndFolders(ByVal FolderFrom As DirectoryInfo, ByVal FolderTo As DirectoryInfo)

    Dim strFileA() As String = System.IO.Directory.GetFiles(FolderFrom.FullName)
    Dim strDirectoryA() As String = System.IO.Directory.GetDirectories(FolderFrom.FullName)

    Try

      'copy all files
      For i As Integer = strFileA.GetLowerBound(0) To strFileA.GetUpperBound(0)

        ' Existing files in the target are overwritten. FolderTo must already exist, because only
        ' subfolders are created below.
        File.Copy(strFileA(i), FolderTo.FullName & "\" & New IO.FileInfo(strFileA(i)).Name, True)

      Next

      'copy all directories
      For i As Integer = strDirectoryA.GetLowerBound(0) To strDirectoryA.GetUpperBound(0)

        Dim strCurDir As String = New IO.DirectoryInfo(strDirectoryA(i)).Name

        Dim newFolder As New DirectoryInfo(FolderTo.FullName & "\" & strCurDir)
        ' Each subfolder is created before the recursive call copies into it. A failure inside a
        ' recursive call is caught at that level, so the parent carries on with the next sibling
        ' folder.
        newFolder.Create()

        CopyFilesAndFolders(New DirectoryInfo(FolderFrom.FullName & "\" & strCurDir), newFolder)
      Next

    Catch excep As Exception

      Dim strSrcFunc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(strSrcFunc, excep)

    End Try

  End Sub

  ''' <summary>
  ''' Adds to sTable in sTargetDB each row of the same table in sSourceDB whose key columns match no
  ''' target row, with every column both tables have except the ID the target numbers itself.
  ''' Values go in as parameters.
  ''' </summary>
  Friend Sub CopyMissingRows(ByVal sSourceDB As String, ByVal sTargetDB As String, ByVal sTable As String, ByVal sKeys() As String)

    Dim dtSource As New DataTable
    Dim dtTarget As New DataTable
    Dim cn As New SqlCeConnection(sTargetDB)
    Dim cmd As New SqlCeCommand
    Dim sColumns As New List(Of String)
    Dim i As Integer

    Try
      Dim daSource As New SqlCeDataAdapter("SELECT * FROM " & sTable, New SqlCeConnection(sSourceDB))
      daSource.Fill(dtSource)
      ' The always-false filter loads only the target's schema, so the shared columns can be found
      ' without reading any target rows.
      Dim daTarget As New SqlCeDataAdapter("SELECT * FROM " & sTable & " WHERE 1 = 0", cn)
      daTarget.Fill(dtTarget)

      For Each col As DataColumn In dtSource.Columns
        ' The ID test ignores case, so "Id" and "id" are also left out.
        If dtTarget.Columns.Contains(col.ColumnName) And col.ColumnName.ToUpper <> "ID" Then sColumns.Add(col.ColumnName)
      Next

      cmd.Connection = cn
      cn.Open()

      For Each dr As DataRow In dtSource.Rows
        cmd.Parameters.Clear()
        ' The existence test is rebuilt for each source row. With keys {"Code","Year"} it becomes
        ' "SELECT COUNT(*) FROM T WHERE Code = @k0 AND Year = @k1".
        cmd.CommandText = "SELECT COUNT(*) FROM " & sTable & " WHERE "
        For i = 0 To sKeys.Length - 1
          cmd.CommandText &= If(i > 0, " AND ", "") & sKeys(i) & " = @k" & i
          cmd.Parameters.AddWithValue("@k" & i, dr(sKeys(i)))
        Next
        If CInt(cmd.ExecuteScalar()) = 0 Then
          cmd.Parameters.Clear()
          ' With shared columns Name and Qty this builds "INSERT INTO T(Name, Qty) VALUES (@p0,
          ' @p1)". Only the values are parameters; the table, key and column names are joined into
          ' the text.
          cmd.CommandText = "INSERT INTO " & sTable & "(" & String.Join(", ", sColumns) & ") VALUES ("
          For i = 0 To sColumns.Count - 1
            cmd.CommandText &= If(i > 0, ", ", "") & "@p" & i
            cmd.Parameters.AddWithValue("@p" & i, dr(sColumns(i)))
          Next
          cmd.CommandText &= ")"
          cmd.ExecuteNonQuery()
        End If
      Next

    Catch ex As Exception
      ' The table name goes in front of the method name so the error report shows which table
      ' failed.
      Dim sProcName As String = sTable & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    Finally
      cn.Close()
      dtSource.Dispose()
      dtTarget.Dispose()
    End Try

  End Sub

  Friend Function GetSubNodes() As Integer

    Dim nSubStart As Integer = 0 : Dim nSubEnd As Integer = 0

    ' The trailing backslash makes the backslash count equal the number of segments, and the
    ' normalised path is written back to the global.
    udtGlobal.LastOpenPath = NormalizePath(udtGlobal.LastOpenPath)
    GetSubNodes = InstrCount(udtGlobal.LastOpenPath, "\")

    Dim strPath As String = udtGlobal.LastOpenPath : Dim strNode As String = ""

    Dim n As Integer

    ' "C:\Data\Proj" becomes "C:\Data\Proj\" with count 3, giving FileNodes(0)="C:", (1)="Data",
    ' (2)="Proj", while FileNodes(3) stays empty. An empty path returns 0.
    ReDim FileNodes(GetSubNodes)

    For n = 0 To GetSubNodes - 1

      ' A zero start marks the first pass; each later segment begins just after the previous
      ' backslash.
      If nSubStart = 0 Then
        nSubStart = 1
      Else
        nSubStart = nSubEnd + 1
      End If

      nSubEnd = InStr(nSubStart, strPath, "\")
      If nSubEnd > 0 Then strNode = Mid(strPath, nSubStart, nSubEnd - nSubStart)
      FileNodes(n) = strNode

    Next n

  End Function

  Friend Function NormalizePath(ByVal strPath As String) As String

    If strPath <> "" Then
      If Right(strPath, 1) <> "\" Then
        NormalizePath = strPath & "\"
      Else
        NormalizePath = strPath
      End If
    Else
      NormalizePath = ""
    End If

  End Function

  Friend Function InstrCount(ByVal source As String, ByVal Search As String) As Integer

    'source - your long string
    'Search - your smaller string
    'return value equals the number of times the 
    '   smaller string is found in the longer string
    'Use:  Counter = InstrCount(sLongString, sSmallString)

    If source <> "" Then
      ' Replacing each match with Search minus its first character shortens the string by exactly
      ' one per match, so the length difference is the count. For example, "a\b\" with "\" gives 4
      ' - 2 = 2.
      InstrCount = Len(source) - Len(Replace(source, Search, Mid(Search, 2), 1, -1))
    Else
      InstrCount = 0
    End If


    Return InstrCount

  End Function

  Friend Function CustomBox(sInfo As String, bStyle As Integer) As Integer

    ' Style 1 shows btn0 only, style 2 shows btn1 and btn2, and style 3 shows btn1 to btn3. Any
    ' other value leaves the buttons as the previous call set them.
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

    ' bStyle also indexes the image list, so it must be a valid image index.
    frmDialog.imgIcon.Image = frmDialog.imgList.Images(bStyle)
    frmDialog.lblInfo.Text = sInfo

    ' ShowDialog raises an error on a form that is already visible, so the form is hidden first.
    If frmDialog.Visible = True Then frmDialog.Visible = False
    frmDialog.ShowDialog()
    ' The value of intMsgReturn is read after the modal dialog has closed.
    Return intMsgReturn

  End Function

End Module
