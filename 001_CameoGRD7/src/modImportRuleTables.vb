' Imports a grade rule table from a text file into the shared rule table, size range and ASTM
' table records, then prepares the table setup form so Save can create the table.
' ImportGradeRuleTable reads the fixed header lines and the size list, saves a size range named
' after the first and last sizes, and fills the form. It then calls GetGradeRules, which reopens
' the file and keeps each DELTA line in ASTMRules. AddImportedRules must run after the new table
' exists, since it writes those rows and then clears them. GetSeparator picks the field separator
' for the size list and for each DELTA line.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection
Module modImportRuleTables
    ''' <summary>
    ''' Shared by AddTable for its prompt text and the CustomBox answer.
    ''' </summary>
    Dim sMsg As String
    Dim iResponse As Integer
    ' The name and size values of each DELTA line of the last imported table.
    Dim ASTMRules As New List(Of String())
    ''' <summary>
    ''' Reads the header lines strictly in this order: version, author, creation date, creation
    ''' time, units, grade units (only when units are not METRIC), table name, base size name, size
    ''' count and size list. A line without a colon leaves its field unchanged, and any error, such
    ''' as a non-numeric count, goes to GeneralError.
    ''' </summary>
    Friend Sub ImportGradeRuleTable(ByVal sFileName As String)
        Dim i As Integer = 0
        Dim iCount As Integer = 0
        Dim sCeBuffer As String = ""
        Dim sTmpBuffer As String = ""
        Dim iStartPos As Integer = 0
        Dim iEndPos As Integer = 0
        Dim sSeparator As String = ""
        Dim iDeltaCount As Integer = 0
        Dim l As Integer = 0

        Dim fs As StreamReader = Nothing
        Try
            fs = New StreamReader(sFileName)
            Dim csLine As String = ""
            csLine = fs.ReadLine()
            ' Each value starts two characters after the colon, skipping ": ", and runs to the end
            ' of the line because iCount always exceeds what is left; for "Units: ENGLISH" the
            ' colon is at 6 and Mid from 8 gives "ENGLISH".
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.version = Mid(csLine, i + 2, iCount)
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.Author = Mid(csLine, i + 2, iCount)
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.CreationDate = Mid(csLine, i + 2, iCount)
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.CreationTime = Mid(csLine, i + 2, iCount)
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.Units = Mid(csLine, i + 2, iCount)
            End If

            ' A METRIC file has no grade units line, so reading one here would shift every later
            ' field down by one line.
            If udtASTMTable.Units <> "METRIC" Then
                csLine = fs.ReadLine()
                i = InStr(1, csLine, ":", CompareMethod.Text)
                If i > 0 Then
                    iCount = Len(csLine) - i + 2
                    udtRuleTable.GradeUnits = CInt(Mid(csLine, i + 2, iCount))
                End If
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtRuleTable.TableName = Mid(csLine, i + 2, iCount)
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtRuleTable.BaseSizeName = Mid(csLine, i + 2, iCount)
                udtSizeRange.BaseSizeName = udtRuleTable.BaseSizeName
            End If

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtRuleTable.SizeCount = CInt(Mid(csLine, i + 2, iCount))
            End If
            ' Copied outside the If, so the size range takes whatever count the rule table holds
            ' even when the count line has no colon.
            udtSizeRange.SizeCount = udtRuleTable.SizeCount

            csLine = fs.ReadLine()
            i = InStr(1, csLine, ":", CompareMethod.Text)
            If i > 0 Then
                iCount = Len(csLine) - i + 2
                udtASTMTable.SizeList = Mid(csLine, i + 2, iCount)
            End If

            ' ReDim with SizeCount gives SizeCount + 1 slots, but the loop below fills only 0 to
            ' SizeCount - 1.
            ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)
            ReDim udtSizeRange.Sizes(udtSizeRange.SizeCount)
            ReDim udtSizeRange.Colors(udtSizeRange.SizeCount)
            iStartPos = 0
            iEndPos = 0
            sCeBuffer = ""
            sTmpBuffer = ""
            ' The separator is appended so the last size also ends in one; for "S,M,L" the buffer
            ' is "S,M,L," and the loop cuts at the commas at 2, 4 and 6, giving S, M and L.
            sSeparator = GetSeparator(udtASTMTable.SizeList)
            sCeBuffer = udtASTMTable.SizeList + sSeparator
            sCeBuffer = LTrim(sCeBuffer)
            ' Each pass starts one past the previous separator, and every size starts black.
            For l = 0 To udtRuleTable.SizeCount - 1
                If iStartPos = 0 Then
                    iStartPos = 1
                Else
                    iStartPos = iEndPos + 1
                End If
                iEndPos = InStr(iStartPos, sCeBuffer, sSeparator, CompareMethod.Binary)
                sTmpBuffer = Mid(sCeBuffer, iStartPos, iEndPos - iStartPos)
                udtRuleTable.Sizes(l) = sTmpBuffer
                udtSizeRange.Sizes(l) = sTmpBuffer
                udtSizeRange.Colors(l) = Color.Black
                ' If no size matches the base size name, iBaseSize keeps its earlier value.
                If udtRuleTable.Sizes(l) = udtRuleTable.BaseSizeName Then
                    udtRuleTable.iBaseSize = l
                    udtSizeRange.iBaseSize = udtRuleTable.iBaseSize
                End If
            Next l

            ' With sizes S to L this gives "ASTM Import S-L".
            udtRuleTable.SizeRangeName = "ASTM Import " + udtRuleTable.Sizes(0) + "-" + udtRuleTable.Sizes(udtRuleTable.SizeCount - 1)
            udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName
            ' The range record is saved only when CheckForSizeRangeName returns False.
            If Not CheckForSizeRangeName() Then
                SaveSizeRangeRecord()
            End If
            ' The new range joins the form's size range list, so picking it below loads its sizes
            ' and increments.
            LoadSizeRangesComboBox()

            ' LoadRuleTableSetupForm sets cboSizeRange.Text to the new range name, so it has to
            ' follow the reload above; GetGradeRules then reads the same file again from its first
            ' line.
            LoadRuleTableSetupForm()
            GetGradeRules(sFileName)

            fs.Close()
        Catch ex As Exception
            Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(currentMethod.Name, ex)
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the imported values into frmCreateCALRAFENTable, and disables the table type box and
    ''' the first template option.
    ''' </summary>
    Friend Sub LoadRuleTableSetupForm()
        Dim i As Integer

        With frmCreateCALRAFENTable
            .txtTableName.Text = udtRuleTable.TableName
            ' Fraction options are set only for ENGLISH units with a grade unit of 16, 32 or 64;
            ' any other value leaves the options as they were.
            If udtASTMTable.Units = "ENGLISH" Then
                Select Case udtRuleTable.GradeUnits
                    Case 16
                        .optFraction0.Checked = True
                    Case 32
                        .optFraction1.Checked = True '  1 / 32 inch increment
                    Case 64
                        .optFraction2.Checked = True '   1 / 64 inch increments
                End Select
            End If

            .cboSizeRange.Text = udtSizeRange.SizeRangeName
            .lblBaseSize.Text = udtRuleTable.BaseSizeName

            ' txtSize is indexed from 0 to SizeCount - 1, matching the sizes filled by the import.
            For i = 0 To udtRuleTable.SizeCount - 1
                txtSize(i).Text = udtRuleTable.Sizes(i).ToString
            Next i

            .cboTableType.Enabled = False
            .optTemplate1.Enabled = False

        End With
    End Sub
    ''' <summary>
    ''' Only lines containing "DELTA" in any case are split. Each one is split on its own separator
    ''' into SizeCount + 1 fields, each ending in the separator: the rule's name, then its value
    ''' for each size. The lines give the X and Y rows of rules 1, 2 ... in turn, which Save
    ''' writes into the new table (AddImportedRules).
    ''' </summary>
    Friend Sub GetGradeRules(ByVal sFileName As String)
        Dim i As Integer
        Dim sFileBuffer As String
        Dim sSeparator As String
        Dim fStream As StreamReader
        Dim iDeltaPos As Integer
        Dim iStartPos As Integer
        Dim iEndPos As Integer
        Dim sCoord As String = ""
        Dim sDesc As String = ""
        Dim sRow As String = ""

        ' Cleared first, so a repeated import doesn't append to the previous file's rules.
        ASTMRules.Clear()
        fStream = New StreamReader(sFileName)
        ' There is no Catch here: a read error closes the file and passes to the caller, and
        ' ImportGradeRuleTable reports it through GeneralError.
        Try
            Do
                sFileBuffer = fStream.ReadLine()
                ' At end of file ReadLine returns Nothing, which VB compares equal to "", so that
                ' pass and any blank line add nothing; the Loop Until test then ends the loop.
                If sFileBuffer <> "" Then
                    iDeltaPos = InStr(1, sFileBuffer, "DELTA", CompareMethod.Text)
                    ' The separator is chosen per line, so a comma anywhere on the line wins over
                    ' spaces or tabs.
                    sSeparator = GetSeparator(sFileBuffer)
                    If iDeltaPos > 0 Then
                        sRow = ""
                        For i = 0 To udtRuleTable.SizeCount
                            ' iStartPos and iEndPos start at 0 and are reset to 0 after each DELTA
                            ' line, so every line is cut from its first character.
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iEndPos + 1
                            End If
                            iEndPos = InStr(iStartPos, sFileBuffer, sSeparator, CompareMethod.Binary)
                            ' The last field has no separator after it, so its end is taken as one
                            ' past the end of the line.
                            If iEndPos = 0 Then iEndPos = Len(sFileBuffer) + 1
                            If sFileBuffer <> "" Then
                                sCoord = Mid(sFileBuffer, iStartPos, iEndPos - iStartPos)
                            End If
                            If i = 0 Then
                                sDesc = Trim(sCoord)
                            Else
                                ' Val reads the leading number and skips leading spaces, and each
                                ' value is scaled by dUnits and rounded to RoundUnits places;
                                ' "DELTA1,0.5,0,-0.5" with three sizes and dUnits 1 gives the name
                                ' "DELTA1" and the row ", 0.5, 0, -0.5".
                                sRow = sRow & ", " & Math.Round(Val(sCoord) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            End If
                        Next
                        ' Mid from 3 drops the leading ", ", leaving "0.5, 0, -0.5".
                        ASTMRules.Add({sDesc, Mid(sRow, 3)})
                        iStartPos = 0
                        iEndPos = 0
                    End If
                End If
            Loop Until sFileBuffer Is Nothing

        Finally
            fStream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the rules read by GetGradeRules into the table Save has just created, rule n from
    ''' the X and Y lines 2n - 1 and 2n, and forgets them, so they go into that one table only.
    ''' </summary>
    Friend Sub AddImportedRules()
        Dim i As Integer
        Dim sSizes As String = ""

        ' Builds the column list, for example "Size_S, Size_M, Size_L" for sizes S, M and L.
        For i = 0 To udtRuleTable.SizeCount - 1
            sSizes = sSizes & If(i = 0, "", ", ") & "Size_" & udtRuleTable.Sizes(i)
        Next i
        For i = 0 To ASTMRules.Count - 1
            ' Integer division pairs the rows: i = 0 and 1 give rule "1" as X and Y, and i = 2 and
            ' 3 give rule "2". An odd count leaves the last rule with only an X row.
            AddNewCALRAFENRow(ASTMRules(i)(0), sSizes, CStr(i \ 2 + 1), If(i Mod 2 = 0, "X", "Y"), ASTMRules(i)(1))
        Next i
        ASTMRules.Clear()
    End Sub

    ''' <summary>
    ''' Sets grade method 2 and an empty type. The table is added to the master table, and the list
    ''' box reloaded, only when CheckForRuleTableName returns False. When it returns True, the user
    ''' is asked through CustomBox and this method adds nothing; answer 1 returns at once.
    ''' </summary>
    Private Sub AddTable()
        Dim bExists As Boolean

        bExists = False
        Try
            udtRuleTable.TableType = ""
            udtRuleTable.GradeMethod = 2
            If CheckForRuleTableName() Then
                bExists = True
                sMsg = "Add Grade Rule Table " + udtRuleTable.TableName + "?"

                iResponse = CustomBox(sMsg, 2)
                If iResponse = 1 Then
                    Exit Sub
                End If
            End If

            If Not bExists Then
                udtRuleTable.Notes = " "

                AddNewCALRAFENTableToMasterTable()
                LoadCALRAFENRuleTablesListBox()

            End If
        Catch ex As Exception
            Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(currentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks for comma, then space, tab, LF and CRLF, and returns the first one found, so "S M,L"
    ''' gives ","; a string with none of them gives "".
    ''' </summary>
    Public Function GetSeparator(ByVal sSearchString As String) As String
        Dim iStartPos As Integer = 0
        Dim iEndPos As Integer = 0
        Dim sSeparator As String = ""

        iStartPos = 1
        iEndPos = InStr(iStartPos, sSearchString, ",", CompareMethod.Binary)
        If iEndPos > 0 Then
            sSeparator = ","
        Else
            iEndPos = InStr(iStartPos, sSearchString, " ", CompareMethod.Binary)
            If iEndPos > 0 Then
                sSeparator = " "
            Else
                iEndPos = InStr(iStartPos, sSearchString, vbTab, CompareMethod.Binary)
                If iEndPos > 0 Then
                    sSeparator = vbTab
                Else
                    iEndPos = InStr(iStartPos, sSearchString, vbLf, CompareMethod.Binary)
                    If iEndPos > 0 Then
                        sSeparator = vbLf
                    Else
                        iEndPos = InStr(iStartPos, sSearchString, vbCrLf, CompareMethod.Binary)
                        If iEndPos > 0 Then
                            sSeparator = vbCrLf
                        Else
                        End If
                    End If
                End If
            End If
        End If
        Return sSeparator
    End Function

End Module
