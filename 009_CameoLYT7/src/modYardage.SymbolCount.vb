Partial Module modYardage

    ''' <summary>
    ''' Counts the pattern pieces (symbol inserts, kind 14) placed on the layout into
    ''' udtLayout.TotalPlaced.
    ''' </summary>
    Friend Sub GetSymbolCount()
        Dim lHandle As Long = -1
        Dim bContinue As Boolean = False
        Dim iCount As Integer = 0

        Try
            bContinue = gActiveCAD.First(lHandle)
            Do While bContinue
                If gActiveCAD.GetKind(lHandle) = 14 Then iCount += 1
                bContinue = gActiveCAD.Next(lHandle)
            Loop
            udtLayout.TotalPlaced = iCount
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
