Imports System.IO

''' <summary>
''' File-name, path, culture and dialog helpers the forms and editor modules call.
''' </summary>
Module modUtilities

    Friend gsCurrCulture As String = ""

    ''' <summary>
    ''' GetSubNodes resizes this to one slot per backslash in the path.
    ''' </summary>
    Friend FileNodes(20) As String

    Friend Function IsConnectionAvailable() As Boolean
        ' Any error skips the Return, so the function yields False.
        On Error Resume Next
        Return My.Computer.Network.IsAvailable()
    End Function

    ''' <summary>
    ''' Shows frmDialog with sInfo. Style 1 shows OK only, 2 No and Yes, 3 No, Yes and Cancel.
    ''' Returns the Tag of the button pressed: 0 OK, 1 NO, 2 YES, 3 CANCEL.
    ''' </summary>
    Friend Function CustomBox(sInfo As String, Optional bStyle As Integer = 1) As Integer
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

        ' ShowDialog throws on a form that is already visible, so it is hidden first.
        If frmDialog.Visible = True Then
            frmDialog.Visible = False
        End If
        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If

        Return intMsgReturn

    End Function

    Friend Sub GetCurrentCulture()

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

    ''' <summary>
    ''' Deletes the editor's undo files Contents\Undo\TempUndo0..25.pat that TrackUndo writes.
    ''' </summary>
    Friend Sub KillTempFiles()
        Dim i As Integer
        Dim sPath As String = ""

        Try
            sPath = gsSystemPath & "\Contents\Undo\"

            For i = 0 To 25
                If File.Exists(sPath & "TempUndo" & CStr(i) & ".pat") Then Kill(sPath & "TempUndo" & CStr(i) & ".pat")
            Next
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    Friend Function GetFileNameWithoutExtension(ByVal FileSpec As String) As String
        Return Path.GetFileNameWithoutExtension(FileSpec)
    End Function

    Friend Function GetFileExtension(ByVal FileSpec As String) As String
        Return Path.GetExtension(FileSpec)
    End Function

    Friend Function GetDirectoryName(ByVal FileSpec As String) As String
        Return Path.GetDirectoryName(FileSpec)
    End Function

    ''' <summary>
    ''' Replaces each space in sOldText with sNewChar. If an error occurs, the result is "".
    ''' </summary>
    Friend Function ReplaceSpace(ByVal sOldText As String, ByVal sNewChar As String) As String
        ReplaceSpace = ""

        Try
            ReplaceSpace = sOldText.Replace(" ", sNewChar)
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' Replaces each apostrophe in sOldText with sNewChar.
    ''' </summary>
    Friend Function ReplaceApostrophe(ByVal sOldText As String, ByVal sNewChar As String) As String
        Return sOldText.Replace("'", sNewChar)
    End Function

    ''' <summary>
    ''' True when the file name ends in one of the drawing extensions the open screen lists.
    ''' </summary>
    Friend Function IsFileExtensionValid(ByVal FileName As String) As Boolean
        If FileName.ToLower.EndsWith(".tdr") Then Return True
        If FileName.ToLower.EndsWith(".dxf") Then Return True

        Return False
    End Function

    ''' <summary>
    ''' True when the path holds a character that a file path may not hold.
    ''' </summary>
    Friend Function CheckIllegalChars(ByVal sPath As String) As Boolean
        Return sPath.IndexOfAny(Path.GetInvalidPathChars()) >= 0
    End Function

    ''' <summary>
    ''' Splits udtGlobal.LastOpenPath (given a trailing backslash) into FileNodes and returns the
    ''' number of nodes. For "C:\Pat\Shirt" it returns 3 with FileNodes "C:", "Pat" and "Shirt".
    ''' </summary>
    Friend Function GetSubNodes() As Integer
        Dim iLen As Integer = 0
        Dim iCountBack As Integer = 0
        Dim iNext As Integer = 0
        Dim sNode As String = ""

        Try
            If Not udtGlobal.LastOpenPath.ToLower.EndsWith("\") Then udtGlobal.LastOpenPath += "\"

            Dim sPath As String = udtGlobal.LastOpenPath
            iLen = sPath.Split("\"c).Length - 1

            ReDim FileNodes(iLen)

            For i As Integer = 0 To iLen - 1
                If iNext = 0 Then
                    iNext = 1
                Else
                    iNext = iCountBack + 1
                End If

                iCountBack = InStr(iNext, sPath, "\")

                If iCountBack > 0 Then sNode = Mid(sPath, iNext, iCountBack - iNext)

                FileNodes(i) = sNode
            Next
            Return iLen
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sMod, ex)
        End Try
    End Function

    ''' <summary>
    ''' The position of Obj.Style in the line-style combos (LineStyleArray order).
    ''' </summary>
    Friend Function GetLineStyle() As Integer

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

    Friend Function IsValidEmailFormat(ByVal s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")
    End Function

End Module
