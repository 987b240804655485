Imports System.Data.SqlServerCe
Module modDartTypes

    ''' <summary>
    ''' Fills the seven per-piece dart arrays on udtPatterns from comma-terminated lists in the
    ''' matching Styles row. udtPatterns.NumPieces must already be set before this is called,
    ''' because nothing here changes it.
    ''' </summary>
    Friend Sub LoadDartTypesRecord()

        'LOOP CONTROL VARIABLES-------------------------------------------------------------------------------
        'we have the following delimiters that start with a "," and end with a ";"
        'they are:  Dart Types which can be multi-sized for up to 10 pieces
        '               CenterDart	  NeckDart         ShoulderDart	            ArmscyeDart
        '               SideDart	  AboveWaistDart   BelowWaistDart
        'to determine where they are, we use indexof to see if we have a length and then grab
        'the value before the next delimiter
        '		iEndPos At start of loop is the "," and then at the end of loop we look for the
        '           value to make iEndpos equal to the location of the ";" delimiter. Next time through loop
        '           it starts with ";" and then on first pass iStartPos only is set to 1
        '     int iStartPos it is šm_iEndPos + 1 the character pos after the ";" of the last record
        '           OR if first time 1 as the string to search starts with that "," delimiter
        ' iEndPos - iStartPos = length of record
        'we get in a for loop part of arrays and need to get each one

        'since max is 10 pieces, will either find 9 "," and 9 "0" for each entry or 10 "," and 10"0;'s.  
        'Probably can't have record zipped so there are less so a for loop with 
        'number of pieces should be fine.  
        'to find any with one on the LOS or multi-sizes do a series of if statements, 
        ''   is it row1 size 1; row1 size 2...row1 size 10
        ''   then if not found move to row2 size 1...row2 size 10...and so on
        ''                
        'once each line successfully filled, need to fill the appropriate array then we're done
        Dim i As Integer
        Dim q As Integer

        '-----LOCAL VARIABLES-------------------------------------------------------------------------------------	

        'we need to use a variable as Ado is case sensitive and upper case will fail on a lower case variable
        'declaration
        Dim cnMTM As New SqlCeConnection(gsStylesData)

        'trap for errors
        Dim sSql As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim sDarts As String = ""
        Dim sNext As String = ""
        Dim iNext As Integer

        Try

            sSql = "SELECT * FROM Styles WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            Using da As New SqlCeDataAdapter(sSql, cnMTM)
                da.SelectCommand.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum)
                da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                da.Fill(dt)
            End Using

            If dt.Rows.Count Then

                ' When no row matches, none of the arrays are redimmed, so they keep whatever they
                ' held before.
                dr = dt.Rows(0)
                ' A null column leaves sDarts empty, so every piece gets 0. The ReDim below to
                ' NumPieces gives NumPieces + 1 slots, all cleared to 0. The loop only fills slots
                ' 0 to NumPieces - 1, so the top slot always stays 0.
                If Not DBNull.Value.Equals(dr.Item("NumDarts")) Then sDarts = dr.Item("NumDarts").ToString

                'redim the udtPatterns arrays based on the number of pieces
                ReDim udtPatterns.NumDarts(udtPatterns.NumPieces)

                'all of the other mpm things are redimmed in load patternparts 
                'based on the num pieces.  We set that is section 1 and set these here so we know 
                'how many to fill and the loop for fill is done in this section, but the pieces were set
                'in section 1 since those do not change in this section
                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        ' q is 1-based because InStr and Mid are. A value of 0 only marks the
                        ' first pass through the loop.
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    ' Running past the end of the string means the list has fewer entries than
                    ' there are pieces, so the remaining pieces get 0.
                    If q > Len(sDarts) Then
                        udtPatterns.NumDarts(i) = 0
                    Else

                        ' Each entry must be followed by a comma to be read. Example: "2,0,1,"
                        ' with three pieces. With q=1 the comma is found at 2 and "2" is read.
                        ' Then q=3 reads "0", and q=5 reads "1".
                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            ' CInt throws on non-numeric text. The Catch then reports the error,
                            ' and arrays not yet reached keep their earlier contents.
                            udtPatterns.NumDarts(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                ' q, sDarts and sNext must be cleared before each column. Otherwise the next loop
                ' would start at the old offset and could reuse the last value read.
                sDarts = ""
                sNext = ""


                'and now, the other parts dart types
                ReDim udtPatterns.CenterDart(udtPatterns.NumPieces)

                ' This and the five dart-type columns after it use the same layout, defaults and
                ' parsing as NumDarts.
                If Not DBNull.Value.Equals(dr.Item("CenterDart")) Then sDarts = dr.Item("CenterDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.CenterDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.CenterDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.NeckDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("NeckDart")) Then sDarts = dr.Item("NeckDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.NeckDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.NeckDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.ShoulderDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("ShoulderDart")) Then sDarts = dr.Item("ShoulderDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.ShoulderDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.ShoulderDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.ArmscyeDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("ArmscyeDart")) Then sDarts = dr.Item("ArmscyeDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.ArmscyeDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.ArmscyeDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.SideDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("SideDart")) Then sDarts = dr.Item("SideDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.SideDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.SideDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.AboveWaistDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("AboveWaistDart")) Then sDarts = dr.Item("AboveWaistDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.AboveWaistDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.AboveWaistDart(i) = CInt(sNext)
                        End If

                    End If

                Next i

                'reset these to zero so we can run the next part
                q = 0
                sDarts = ""
                sNext = ""

                ReDim udtPatterns.BelowWaistDart(udtPatterns.NumPieces)

                If Not DBNull.Value.Equals(dr.Item("BelowWaistDart")) Then sDarts = dr.Item("BelowWaistDart").ToString

                For i = 0 To udtPatterns.NumPieces - 1

                    'if no entry, default to 0
                    If q = 0 Then
                        q = 1
                    Else
                        'we need to set it to iEndPos from last time and add 1 to get to the beginning
                        ' of the next size or the ;
                        q = iNext + 1
                    End If

                    If q > Len(sDarts) Then
                        udtPatterns.BelowWaistDart(i) = 0
                    Else

                        iNext = InStr(q, sDarts, ",")
                        If iNext > 0 Then
                            sNext = Mid(sDarts, q, iNext - q)
                        End If

                        If sNext <> "" Then
                            udtPatterns.BelowWaistDart(i) = CInt(sNext)
                        End If

                    End If

                Next i


            End If

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        Finally
            ' dt is released whether or not the read succeeded.
            dt.Dispose()
            cnMTM.Dispose()

        End Try

    End Sub

End Module
