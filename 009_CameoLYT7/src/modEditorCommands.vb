' Copies the handles of the entities selected in gActiveCAD into gTempEHandles, records how many
' there are in giEntityCount and returns that count; an error is logged without a dialog and the
' function then returns 0.
Option Strict Off
Option Explicit On
Imports System.IO

Module modEditorCommands

    Dim sMsg As String = ""

    Dim iResponse As Integer = 0

    Dim iRotateDirection As Integer = 0

    Dim bReturnVal As Boolean = False

    Dim sUndoFileName As String = ""

    Friend Function GetCounter() As Integer
        Dim i As Integer = 0
        Dim lEHandle As Long = Nothing
        Dim lCount As Integer = 0

        Try

            lCount = CInt(gActiveCAD.GetSelectionCount)
            ' ReDim with lCount gives indices 0 to lCount, one more than the loop fills: with 3
            ' selected, slots 0 to 2 get handles and slot 3 stays 0.
            ReDim gTempEHandles(lCount)
            If gActiveCAD.FirstSelected(lEHandle) Then
                Dim bIsItem As Boolean
                For i = 0 To lCount - 1
                    gTempEHandles(i) = lEHandle
                    bIsItem = gActiveCAD.NextSelected(lEHandle)
                Next i
            End If
            giEntityCount = lCount

            GetCounter = lCount

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Function
        End Try
    End Function

End Module
