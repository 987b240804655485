''' <summary>
''' Copies layout records and global layout settings from a SQL Server Compact database into the
''' program's shared structures and arrays. LoadLayouts reads the whole Layouts table, then rebuilds
''' the shared udtLayout and the global client, pattern and size arrays for each row before calling
''' CheckforLayoutRecord and SaveLayoutRecord. Within a row, the order of the list blocks matters:
''' StyleCount sizes and bounds every list, and each count list (ClientCount, PatternCount,
''' SizesCount) must be decoded before the flat list it splits. LoadLayoutSettings copies the first
''' LayoutSettings row into udtText, udtConstraint, udtPrintInfo, udtPrint, udtGlobal and three
''' global flags, then calls UpdateLayoutSettings. Both methods report failures through GeneralError
''' and return normally, and both write to udtGlobal.
''' </summary>
Module modLoadLayouts
    ''' <summary>
    ''' Reads every row of the Layouts table in sSourceDB and saves each one that has no record yet.
    ''' Scalar columns go into udtLayout, while the comma lists fill the udtLayout arrays and the
    ''' global client, pattern and size arrays.
    ''' </summary>
    Friend Sub LoadLayouts(ByVal sSourceDB As String)
        'loadsthe layouts table of Cameo 6
        Dim sList As String = ""
        ' The reset at the start of each row's list parsing overwrites this value before sValue is
        ' first read, so the starting text plays no part in the parse.
        Dim sValue As String = "'"
        ' iPosition holds the 1-based index of the last comma InStr found, and iStartPos holds
        ' where the next entry begins. An iStartPos of 0 means no entry of the current list has
        ' been read yet.
        Dim iPosition As Integer = 0
        Dim iStartPos As Integer = 0
        ' i indexes styles in every list loop, and j indexes the entries belonging to one style in
        ' the two-level lists.
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' The connection is built from the caller's connection string and disposed in Finally,
        ' whether the read succeeds or fails.
        Dim cnnDB As New SqlServerCe.SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim drLayouts As DataRow = Nothing
        Dim daLayouts As SqlServerCe.SqlCeDataAdapter = Nothing
        ' The whole table is buffered in memory, so every row below is processed after Fill has
        ' already closed the connection.
        Dim dtLayouts As New DataTable
        Try
            sSQL = "SELECT * FROM Layouts"
            daLayouts = New SqlServerCe.SqlCeDataAdapter(sSQL, cnnDB)
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open is needed.
            daLayouts.Fill(dtLayouts)
            ' Each row has its own Try, so a row that fails to convert is reported and the loop
            ' still goes on to the next row.
            For Each drLayouts In dtLayouts.Rows
                Try
                With drLayouts
                    ' Each row starts from an empty udtLayout and empty global lists, so a null
                    ' column leaves its field empty instead of keeping the previous row's value.
                    udtLayout = New NewLayout
                    ' Array.Clear resets every element of the two-dimensional arrays, not only the
                    ' diagonal. Counts become 0, strings become Nothing and Booleans become False,
                    ' so a null count column gives its nested loop zero passes.
                    Array.Clear(giClientCount, 0, giClientCount.Length)
                    Array.Clear(gsClientList, 0, gsClientList.Length)
                    Array.Clear(giPatternCount, 0, giPatternCount.Length)
                    Array.Clear(gbPatternList, 0, gbPatternList.Length)
                    Array.Clear(giSizesCount, 0, giSizesCount.Length)
                    Array.Clear(giSizesQty, 0, giSizesQty.Length)
                    ' Every column is tested for DBNull first, because CStr, CInt, CBool and CDbl
                    ' throw InvalidCastException on DBNull.Value.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("LayoutName")) Then _
                       udtLayout.Name = CStr(drLayouts.Item("LayoutName"))
                    ' This goes to udtGlobal, not udtLayout, so a null column clears it here.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("BodyType")) Then _
                      udtGlobal.BodyType = CInt(drLayouts.Item("BodyType")) Else udtGlobal.BodyType = Nothing
                    ' CBool turns a numeric column into True for any non-zero value and accepts
                    ' the strings "True" and "False".
                    If Not System.DBNull.Value.Equals(drLayouts.Item("Active")) Then _
                       udtLayout.LayoutActive = CBool(drLayouts.Item("Active"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("DateSaved")) Then _
                       udtLayout.DateSaved = CStr(drLayouts.Item("DateSaved"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("LayoutSaved")) Then _
                       udtLayout.LayoutSaved = CBool(drLayouts.Item("LayoutSaved"))
                    ' CDbl keeps fractional values for the length, width and selvage measures,
                    ' unlike the CInt conversions used for the counts.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("Length")) Then _
                       udtLayout.FLength = CDbl(drLayouts.Item("Length"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("Width")) Then _
                       udtLayout.FWidth = CDbl(drLayouts.Item("Width"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("TopSelvage")) Then _
                       udtLayout.TopSelvage = CDbl(drLayouts.Item("TopSelvage"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("BottomSelvage")) Then _
                       udtLayout.BottomSelvage = CDbl(drLayouts.Item("BottomSelvage"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("SpreadType")) Then _
                       udtLayout.SpreadType = CStr(drLayouts.Item("SpreadType"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("StripePlaid")) Then _
                       udtLayout.StripePlaid = CStr(drLayouts.Item("StripePlaid"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("MaterialName")) Then _
                       udtLayout.MaterialName = CStr(drLayouts.Item("MaterialName"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("MaterialGroup")) Then _
                       udtLayout.MaterialGroup = CStr(drLayouts.Item("MaterialGroup"))
                    ' StyleCount sizes the three udtLayout arrays and bounds every list loop
                    ' below, so it must be read before the lists. CInt rounds a fractional value
                    ' to the nearest even integer, so 2.5 becomes 2.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("StyleCount")) Then _
                       udtLayout.StyleCount = CInt(drLayouts.Item("StyleCount"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("TotalPieceCount")) Then _
                       udtLayout.TotalPieceCount = CInt(drLayouts.Item("TotalPieceCount"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("DisplayLength")) Then _
                       udtLayout.DisplayLength = CDbl(drLayouts.Item("DisplayLength"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("DisplayWidth")) Then _
                       udtLayout.DisplayWidth = CDbl(drLayouts.Item("DisplayWidth"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("Notes")) Then _
                       udtLayout.Notes = CStr(drLayouts.Item("Notes"))
                    If Not System.DBNull.Value.Equals(drLayouts.Item("Upgraded")) Then _
                       udtLayout.Upgraded = CBool(drLayouts.Item("Upgraded"))

                    ' The parse state is reset before each list. If iStartPos stayed non-zero, the
                    ' next list's first search would begin at the previous list's last comma
                    ' position.
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    'need to redimension these arrays here 
                    'to guard against too many and it crashing the system
                    ReDim udtLayout.StylesList(udtLayout.StyleCount)
                    ReDim udtLayout.SizesList(udtLayout.StyleCount)
                    ReDim udtLayout.ModuleList(udtLayout.StyleCount)

                    'load the layout.styleslist
                    If Not System.DBNull.Value.Equals(drLayouts.Item("StylesList")) Then _
                       sList = CStr(drLayouts.Item("StylesList"))
                    ' A null or empty StylesList skips the loop and leaves every slot as Nothing
                    ' from the ReDim above.
                    If sList <> "" Then
                        ' The list is comma-terminated with one entry per style, and each search
                        ' starts just after the previous comma. With "S1,S2,S3," and StyleCount 3,
                        ' the commas at 3, 6 and 9 give "S1", "S2" and "S3". Every entry, the last
                        ' included, needs its trailing comma to be read.
                        For i = 0 To udtLayout.StyleCount - 1
                            ' InStr and Mid are 1-based, so the first entry of a list starts at
                            ' position 1.
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            ' InStr returns 0 when no comma remains at or after iStartPos. sValue
                            ' then keeps the previous entry's text ("" for the first entry), and
                            ' the next iStartPos becomes 0 + 1, so the search starts again from
                            ' the front.
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                ' The length iPosition - iStartPos leaves out the comma. In
                                ' "S1,S2," the second entry starts at 4 and the comma is at 6, so
                                ' Mid returns 2 characters, "S2".
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' Two adjacent commas yield an empty string for that style.
                            udtLayout.StylesList(i) = sValue
                        Next i
                    End If

                    'load the layout.modulelist
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    ' ModulesList uses the same comma-terminated layout as StylesList, but each
                    ' entry is converted to an Integer.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("ModulesList")) Then _
                       sList = CStr(drLayouts.Item("ModulesList"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' A blank or non-numeric entry makes CInt throw. The row's Catch then
                            ' skips it, so this layout is left unsaved and the loop moves on.
                            ' The other CInt and CBool parses below behave the same way.
                            udtLayout.ModuleList(i) = CInt(sValue)
                        Next i
                    End If

                    'load the giclientcount()
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    ' ClientCount holds one count per style. An index past the declared bounds of
                    ' the global arrays throws IndexOutOfRangeException, which the row Catch
                    ' reports before moving to the next row.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("ClientCount")) Then _
                       sList = CStr(drLayouts.Item("ClientCount"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' Per-style counts are kept on the diagonal (i, i) of the
                            ' two-dimensional array. The nested loops below read them back from
                            ' the same cells.
                            giClientCount(i, i) = CInt(sValue)
                        Next i
                    End If

                    'load the giclientlist(x, x)
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    If Not System.DBNull.Value.Equals(drLayouts.Item("ClientsList")) Then _
                       sList = CStr(drLayouts.Item("ClientsList"))
                    If sList <> "" Then
                        ' iStartPos and iPosition are not reset between styles, so the flat
                        ' ClientsList is consumed in one continuous pass across all i and j.
                        For i = 0 To udtLayout.StyleCount - 1
                            ' ClientCount must be parsed before this loop, because
                            ' giClientCount(i, i) says how many entries of the flat list belong to
                            ' style i. With ClientCount "2,1," and ClientsList "A,B,C," the result
                            ' is gsClientList(0,0)="A", (0,1)="B" and (1,0)="C".
                            For j = 0 To giClientCount(i, i) - 1
                                If iStartPos = 0 Then
                                    iStartPos = 1
                                Else
                                    iStartPos = iPosition + 1
                                End If
                                iPosition = InStr(iStartPos, sList, ",")
                                If iPosition > 0 Then
                                    sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                                End If

                                ' When a style's count is zero or negative, the j loop does not
                                ' run and that row of gsClientList stays Nothing from the
                                ' Array.Clear above.
                                gsClientList(i, j) = sValue
                            Next j
                        Next i
                    End If

                    'load the udtlayout.sizeslist()
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    ' SizesList holds one string per style and is stored unconverted in
                    ' udtLayout.SizesList.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("SizesList")) Then _
                       sList = CStr(drLayouts.Item("SizesList"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' The index runs to StyleCount - 1, which stays within the StyleCount
                            ' + 1 slots created by the ReDim.
                            udtLayout.SizesList(i) = sValue
                        Next i
                    End If

                    'load the giPatternCount(,)
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    ' PatternCount must stay ahead of the PatternList block, because its diagonal
                    ' values give the nested loop below its bounds.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("PatternCount")) Then _
                       sList = CStr(drLayouts.Item("PatternCount"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' A count list with fewer comma-terminated entries than StyleCount
                            ' reuses the last parsed text for the remaining styles, as described
                            ' for InStr above.
                            giPatternCount(i, i) = CInt(sValue)
                        Next i
                    End If

                    'load the gbPatternList(,)
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    If Not System.DBNull.Value.Equals(drLayouts.Item("PatternList")) Then _
                       sList = CStr(drLayouts.Item("PatternList"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            ' PatternCount, read just above, splits the flat PatternList per style
                            ' in the same way as the clients. CBool accepts "True"/"False" or a
                            ' number, and any non-zero number is True.
                            For j = 0 To giPatternCount(i, i) - 1
                                If iStartPos = 0 Then
                                    iStartPos = 1
                                Else
                                    iStartPos = iPosition + 1
                                End If
                                iPosition = InStr(iStartPos, sList, ",")
                                If iPosition > 0 Then
                                    sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                                End If

                                ' CBool("") throws, so a blank pattern entry sends the row to its
                                ' Catch and the layout is not saved.
                                gbPatternList(i, j) = CBool(sValue)
                            Next j
                        Next i
                    End If

                    'load the giSizesCount(,)
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    ' SizesCount uses the same diagonal storage as the client and pattern counts.
                    If Not System.DBNull.Value.Equals(drLayouts.Item("SizesCount")) Then _
                       sList = CStr(drLayouts.Item("SizesCount"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            If iStartPos = 0 Then
                                iStartPos = 1
                            Else
                                iStartPos = iPosition + 1
                            End If
                            iPosition = InStr(iStartPos, sList, ",")
                            If iPosition > 0 Then
                                sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                            End If

                            ' For example, SizesCount "3,2," with StyleCount 2 gives
                            ' giSizesCount(0,0)=3 and (1,1)=2, so SizesQty must hold five
                            ' comma-terminated numbers.
                            giSizesCount(i, i) = CInt(sValue)
                        Next i
                    End If

                    'load the giSizesQty(,)
                    sList = ""
                    sValue = ""
                    iPosition = 0
                    iStartPos = 0
                    If Not System.DBNull.Value.Equals(drLayouts.Item("SizesQty")) Then _
                       sList = CStr(drLayouts.Item("SizesQty"))
                    If sList <> "" Then
                        For i = 0 To udtLayout.StyleCount - 1
                            ' SizesCount, read just above, splits the flat SizesQty list per
                            ' style, so that block must stay ahead of this one.
                            For j = 0 To giSizesCount(i, i) - 1
                                If iStartPos = 0 Then
                                    iStartPos = 1
                                Else
                                    iStartPos = iPosition + 1
                                End If
                                iPosition = InStr(iStartPos, sList, ",")
                                If iPosition > 0 Then
                                    sValue = Mid(sList, iStartPos, iPosition - iStartPos)
                                End If

                                ' Sizes stay consumed in order. With the counts above and SizesQty
                                ' "1,2,3,4,5,", style 0 gets 1, 2, 3 and style 1 gets 4, 5.
                                giSizesQty(i, j) = CInt(sValue)
                            Next j
                        Next i
                    End If

                    ' This runs after every list of the row is parsed, because only at this point
                    ' do the layout and the global arrays hold this row's data alone. A row is
                    ' saved only when CheckforLayoutRecord returns False.
                    If CheckforLayoutRecord() = False Then
                        ' Both calls take no arguments. The only data this method prepares for
                        ' them is the shared state filled in above.
                        SaveLayoutRecord()
                    End If

                    i += 1

                End With
                Catch exRow As Exception
                    ' GetCurrentMethod returns LoadLayouts here as well, so row failures and
                    ' whole-table failures are reported under the same method name. After the
                    ' report, For Each continues with the next row.
                    Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                    GeneralError(ThisMethod, exRow)
                End Try
            Next drLayouts

        Catch ex As Exception
            ' The method name is looked up at run time and passed to GeneralError with the
            ' exception, and the error is not rethrown.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        Finally
            ' The adapter is disposed only when it was created, since its constructor may fail
            ' before daSettings or daLayouts is assigned. The table and the connection are always
            ' disposed.
            dtLayouts.Dispose()
            If daLayouts IsNot Nothing Then daLayouts.Dispose()
            cnnDB.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Reads global settings from the first row of LayoutSettings in sSourceDB and hands them to
    ''' UpdateLayoutSettings.
    ''' </summary>
    Friend Sub LoadLayoutSettings(ByVal sSourceDB As String)
        'this table holds global settings
        Dim cnnDB As New SqlServerCe.SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim drSettings As DataRow = Nothing
        Dim daSettings As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim dtSettings As New DataTable
        Try
            sSQL = "SELECT * FROM LayoutSettings"
            daSettings = New SqlServerCe.SqlCeDataAdapter(sSQL, cnnDB)
            ' Fill opens and closes the connection around the query, just as in LoadLayouts.
            daSettings.Fill(dtSettings)
            ' An empty table leaves every setting unchanged and skips UpdateLayoutSettings, and
            ' any rows after the first are ignored.
            If dtSettings.Rows.Count <> 0 Then
                ' Only row 0 is read, so the table is treated as holding a single settings record.
                drSettings = dtSettings.Rows(0)
                With drSettings
                    'load up the makerprofile
                    If Not System.DBNull.Value.Equals(drSettings.Item("FontName")) Then _
                       udtText.FontName = CStr(drSettings.Item("FontName"))
                    ' FromArgb with one Int32 unpacks a 32-bit ARGB value, with alpha in the high
                    ' byte. A stored value whose alpha byte is zero gives a fully transparent
                    ' colour.
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextColor")) Then _
                       udtText.TextColor = Color.FromArgb(CInt(drSettings.Item("TextColor")))
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextHeight")) Then _
                       udtText.TextHeight = CDbl(drSettings.Item("TextHeight"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextAngle")) Then _
                       udtText.TextAngle = CDbl(drSettings.Item("TextAngle"))
                    ' CShort throws OverflowException for values outside -32768 to 32767, which
                    ' sends control to the Catch before the remaining settings are read.
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextJustify")) Then _
                       udtText.Justify = CShort(drSettings.Item("TextJustify"))
                    ' The Allow flags go to udtConstraint. CBool maps any non-zero number to True
                    ' and accepts the strings "True" and "False".
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowCopy")) Then _
                       udtConstraint.AllowCopy = CBool(drSettings.Item("AllowCopy"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlip")) Then _
                       udtConstraint.AllowFlip = CBool(drSettings.Item("AllowFlip"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlipH")) Then _
                       udtConstraint.AllowHFlip = CBool(drSettings.Item("AllowFlipH"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlipV")) Then _
                       udtConstraint.AllowVFlip = CBool(drSettings.Item("AllowFlipV"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowMirror")) Then _
                       udtConstraint.AllowMirror = CBool(drSettings.Item("AllowMirror"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowMove")) Then _
                       udtConstraint.AllowMove = CBool(drSettings.Item("AllowMove"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowRotate")) Then _
                       udtConstraint.AllowRotate = CBool(drSettings.Item("AllowRotate"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowScale")) Then _
                       udtConstraint.AllowScale = CBool(drSettings.Item("AllowScale"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowTilt")) Then _
                       udtConstraint.AllowTilt = CBool(drSettings.Item("AllowTilt"))
                    ' MaxTilt, RotateAngle, ScaleX and ScaleY are converted with CInt, which
                    ' rounds fractions to the nearest even integer, so 2.5 becomes 2 and 3.5
                    ' becomes 4.
                    If Not System.DBNull.Value.Equals(drSettings.Item("MaxTilt")) Then _
                       udtConstraint.MaxTilt = CInt(drSettings.Item("MaxTilt"))
                    ' MoveIncrement uses CDbl and keeps its fractional part.
                    If Not System.DBNull.Value.Equals(drSettings.Item("MoveIncrement")) Then _
                       udtConstraint.MoveIncrement = CDbl(drSettings.Item("MoveIncrement"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateAngle")) Then _
                       udtConstraint.RotateAngle = CInt(drSettings.Item("RotateAngle"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("ScaleX")) Then _
                       udtConstraint.HorzScale = CInt(drSettings.Item("ScaleX"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("ScaleY")) Then _
                       udtConstraint.VertScale = CInt(drSettings.Item("ScaleY"))
                    ' The Print columns map one to one onto Boolean fields of udtPrintInfo, even
                    ' where the column and field names differ (PrintRect goes to Rectangle,
                    ' PrintStyles to StyleNums).
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintRect")) Then _
                       udtPrintInfo.Rectangle = CBool(drSettings.Item("PrintRect"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintData")) Then _
                       udtPrintInfo.PrintData = CBool(drSettings.Item("PrintData"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintName")) Then _
                       udtPrintInfo.LayoutName = CBool(drSettings.Item("PrintName"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintDate")) Then _
                       udtPrintInfo.LayoutDate = CBool(drSettings.Item("PrintDate"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintWidth")) Then _
                       udtPrintInfo.Width = CBool(drSettings.Item("PrintWidth"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintLength")) Then _
                       udtPrintInfo.Length = CBool(drSettings.Item("PrintLength"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintFoldline")) Then _
                       udtPrintInfo.Foldline = CBool(drSettings.Item("PrintFoldline"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintSpread")) Then _
                       udtPrintInfo.SpreadType = CBool(drSettings.Item("PrintSpread"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintTop")) Then _
                       udtPrintInfo.TopSelvage = CBool(drSettings.Item("PrintTop"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintBottom")) Then _
                       udtPrintInfo.BottomSelvage = CBool(drSettings.Item("PrintBottom"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintStyles")) Then _
                       udtPrintInfo.StyleNums = CBool(drSettings.Item("PrintStyles"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintSizes")) Then _
                       udtPrintInfo.SizeRanges = CBool(drSettings.Item("PrintSizes"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintClients")) Then _
                       udtPrintInfo.Clients = CBool(drSettings.Item("PrintClients"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintTotal")) Then _
                       udtPrintInfo.TotalPlaced = CBool(drSettings.Item("PrintTotal"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintMaterial")) Then _
                       udtPrintInfo.MaterialName = CBool(drSettings.Item("PrintMaterial"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintGroup")) Then _
                       udtPrintInfo.MaterialGroup = CBool(drSettings.Item("PrintGroup"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintStripe")) Then _
                       udtPrintInfo.StripePlaid = CBool(drSettings.Item("PrintStripe"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintEfficiency")) Then _
                       udtPrintInfo.Efficiency = CBool(drSettings.Item("PrintEfficiency"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintNotes")) Then _
                       udtPrintInfo.Notes = CBool(drSettings.Item("PrintNotes"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintCompany")) Then _
                       udtPrintInfo.CompanyInfo = CBool(drSettings.Item("PrintCompany"))
                    ' PrintMarks is written to udtPrint, a separate structure from udtPrintInfo.
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintMarks")) Then _
                       udtPrint.PrintMarks = CBool(drSettings.Item("PrintMarks"))
                    ' This is the same packed ARGB decoding used for TextColor.
                    If Not System.DBNull.Value.Equals(drSettings.Item("GuideColor")) Then _
                       udtGlobal.GuideColor = Color.FromArgb(CInt(drSettings.Item("GuideColor")))
                    If Not System.DBNull.Value.Equals(drSettings.Item("GuideWidth")) Then _
                       udtGlobal.GuideWidth = CInt(drSettings.Item("GuideWidth"))
                    ' These three values are written to module-level Boolean globals rather than
                    ' to structure fields.
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateOnPlaceFlag")) Then _
                       gbRotateOnPlace = CBool(drSettings.Item("RotateOnPlaceFlag"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateAll")) Then _
                       gbRotateAllPatterns = CBool(drSettings.Item("RotateAll"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("LayAll")) Then _
                       gbLayAllPatterns = CBool(drSettings.Item("LayAll"))

                    ' This is called only after every column has been read, so it sees the full
                    ' set, and any exception above skips it.
                    UpdateLayoutSettings()

                End With
            End If

        Catch ex As Exception
            ' Assignments already made before an exception stay in effect while later columns keep
            ' their old values, so settings can end up partly loaded.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        Finally
            ' Cleanup runs on both the success path and the error path. daSettings is Nothing only
            ' when its constructor failed.
            dtSettings.Dispose()
            If daSettings IsNot Nothing Then daSettings.Dispose()
            cnnDB.Dispose()
        End Try

    End Sub

End Module
