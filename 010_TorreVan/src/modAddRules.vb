' Gathers the current CAD selection into shared arrays, flags point slots for each entity, then
' redraws a circle at the first entity. GetCALRAFENCounter walks the selection twice. The first
' walk tallies giNumPoints by entity kind. The second records handles in glTempHandle, and a
' sorted order may then replace them. AddTagIndexes then marks giPointsDone by kind for each
' recorded handle.
Imports CADEngineCameo.NET
Imports System.Diagnostics.Debug

Module modAddRules
    ''' <summary>
    ''' Order matters: GetCALRAFENCounter fills glTempHandle and the count, giPointsDone is sized and
    ''' cleared from that count, and AddTagIndexes reads both. With nothing selected the count is 0
    ''' and glTempHandle(0) is 0.
    ''' </summary>
    Friend Sub StartRules()
        Try
            giEntityCount = GetCALRAFENCounter()
            ReDim giPointsDone(0 To giEntityCount, 0 To 3)
            AddTagIndexes()
            EraseCircle()
            ' CInt throws OverflowException for a handle outside the Integer range, and the Catch
            ' below passes that to GeneralError.
            DrawCircle(CInt(glTempHandle(0)))
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            Dim strProcName As String = st.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    Friend Function GetCALRAFENCounter() As Integer
        Try
            Dim gotit As Boolean, ssort As ArrayList, handle&, noofents&, entkind&, i%, ndx&, noofsels&
            noofents = 0 : giNumPoints = 0 : giNumTextObjects = 0
            gotit = gActiveCAD.First(handle)
            gotit = gActiveCAD.FirstSelected(handle)
            noofsels = gActiveCAD.GetSelectionCount()
            While gotit
                entkind = gActiveCAD.GetKind(handle)
                ' Kind 8 adds three, kinds 1 and 3 add two, kinds 14, 2 and 7 add one, and other
                ' kinds add nothing; e.g. one kind 8 and two kind 1 entities give 7.
                If entkind = 1 Then
                    giNumPoints += 2
                ElseIf entkind = 8 Then
                    giNumPoints += 3
                ElseIf entkind = 3 Then
                    giNumPoints += 2
                ElseIf entkind = 14 Then
                    giNumPoints += 1
                ElseIf entkind = 2 Then
                    giNumPoints += 1
                ElseIf entkind = 7 Then
                    giNumPoints += 1
                End If
                gotit = gActiveCAD.NextSelected(handle)
            End While
            ' The array is sized one past the selection count, so its last slot keeps 0; with no
            ' selection it holds a single zero entry.
            ReDim glTempHandle(0 To noofsels)
            gotit = gActiveCAD.First(handle)
            gotit = gActiveCAD.FirstSelected(handle)
            For noofents& = 0 To noofsels - 1
                gActiveCAD.GetCurrentEntity(handle)
                glTempHandle(noofents&) = handle
                gotit = gActiveCAD.NextSelected(handle)
            Next noofents&
            ReDim glTempEHandles(0 To noofsels)
            ssort = gActiveCAD.SortSelected(ndx&)
            ' When SortSelected reports ndx items, the first ndx slots are replaced by the sorted
            ' handles; with ndx 0 the walk order stays.
            If ndx& > 0 Then
                For i = 0 To ndx& - 1
                    glTempHandle(i) = CLng(ssort(i))
                Next i
            End If
            ' Returns the selection count, not giNumPoints; after a caught exception the function
            ' falls through and returns 0.
            GetCALRAFENCounter = noofsels
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            Dim strProcName As String = st.Name
            GeneralError(strProcName, ex)
        End Try
    End Function
    Friend Sub AddTagIndexes()
        Dim AddTagEntKind As Long, x As Integer, SavedHandle As Long
        ' Row x pairs with glTempHandle(x) and only columns 1 and 2 are set; kind 8 and unlisted
        ' kinds leave their row at zero, and the spare last row is never touched.
        For x = 0 To giEntityCount - 1
            SavedHandle = glTempHandle(x)
            AddTagEntKind = gActiveCAD.GetKind(SavedHandle)
            Select Case AddTagEntKind
                Case 1
                    giPointsDone(x, 2) = 1
                Case 2
                    giPointsDone(x, 1) = 1
                    giPointsDone(x, 2) = 1
                Case 3
                    giPointsDone(x, 2) = 1
                Case 7
                    giPointsDone(x, 1) = 1
                    giPointsDone(x, 2) = 1
                Case 8
                Case 14
                    giPointsDone(x, 1) = 1
                    giPointsDone(x, 2) = 1
            End Select
        Next x
    End Sub
End Module
