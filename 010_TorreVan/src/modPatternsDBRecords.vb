' Reads one Styles row from the SQL Server CE database at gsStylesData into udtPatterns, matched
' by udtStyle.StyleNum and udtGlobal.BodyType. It writes the TagsDone flag back under the same
' key. LoadPatternRecord copies NumPieces and TagsDone, then splits three comma-separated columns
' into the PieceNames, PieceTypes and BodySide arrays. NumPieces must therefore be loaded before
' those arrays are sized. UpdateTagsDone changes only TagsDone and depends on the same key values
' still being set.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports CadEngineCOM

Module modPatternsDBRecords

    ''' <summary>
    ''' If no row matches, udtPatterns keeps what it held before; errors are reported through
    ''' GeneralError and not rethrown.
    ''' </summary>
    Friend Sub LoadPatternRecord()

        Dim i As Integer
        Dim n As Integer
        Dim tempS As String = ""
        Dim tempT As String = ""
        Dim oldN As Integer
        Dim objDBC As SqlCeConnection = New SqlCeConnection(modGlobals.gsStylesData)
        Dim SQLstring As String = ""

        'First, create and fill a table.
        Dim table As New DataTable
        Using table
            Try

                SQLstring = "SELECT * FROM Styles" & " WHERE " _
                        & "StyleNum = @StyleNum" & " AND " & "BodyType = @BodyType"

                ' Fill opens and closes the connection itself, so no explicit Open is needed here.
                Dim adapter As New SqlCeDataAdapter(SQLstring, objDBC)
                ' A Nothing style number is sent as an empty string.
                adapter.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
                adapter.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                Dim row As DataRow
                adapter.Fill(table)

                If table.Rows.Count() = 0 Then

                Else

                    row = table.Rows(0)

                    ' DBNull columns are skipped, so NumPieces then keeps its earlier value and
                    ' that value sizes the arrays below.
                    If Not DBNull.Value.Equals(row.Item("NumPieces")) Then udtPatterns.NumPieces = row.Item("NumPieces")
                    If Not DBNull.Value.Equals(row.Item("TagsDone")) Then udtPatterns.TagsDone = row.Item("TagsDone")

                    ' ReDim with NumPieces gives NumPieces + 1 slots (0 to NumPieces); the loop
                    ' fills only 0 to NumPieces - 1.
                    ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                    If Not DBNull.Value.Equals(row.Item("PieceNames")) Then tempS = row.Item("PieceNames")

                    ' n is where the next item starts and oldN is the comma that ends it. With
                    ' "Front,Back," and NumPieces 2, the first pass has n=1 and the comma at 6,
                    ' taking "Front". The second has n=7 and the comma at 11, taking "Back".
                    For i = 0 To udtPatterns.NumPieces - 1
                        If n = 0 Then
                            n = 1
                        Else
                            n = oldN + 1
                        End If
                        oldN = InStr(n, tempS, ",")
                        ' When no further comma is found, tempT keeps its previous value and oldN
                        ' is moved past the end of the string.
                        If oldN > 0 Then tempT = Mid(tempS, n, oldN - n) Else oldN = Len(tempS) + 1
                        udtPatterns.PieceNames(i) = tempT
                    Next i

                    ' Resetting n to 0 makes the next list start at position 1, and clearing tempS
                    ' and tempT makes a DBNull column yield empty strings for every piece.
                    tempS = ""
                    tempT = ""
                    oldN = Nothing
                    n = Nothing

                    ReDim udtPatterns.PieceTypes(udtPatterns.NumPieces)
                    If Not DBNull.Value.Equals(row.Item("PieceTypes")) Then tempS = row.Item("PieceTypes")

                    For i = 0 To udtPatterns.NumPieces - 1
                        If n = 0 Then
                            n = 1
                        Else
                            n = oldN + 1
                        End If
                        oldN = InStr(n, tempS, ",")
                        If oldN > 0 Then tempT = Mid(tempS, n, oldN - n) Else oldN = Len(tempS) + 1
                        udtPatterns.PieceTypes(i) = tempT
                    Next i

                    tempS = ""
                    tempT = ""
                    oldN = Nothing
                    n = Nothing

                    ReDim udtPatterns.BodySide(udtPatterns.NumPieces)
                    If Not DBNull.Value.Equals(row.Item("BodySide")) Then tempS = row.Item("BodySide")

                    For i = 0 To udtPatterns.NumPieces - 1
                        If n = 0 Then
                            n = 1
                        Else
                            n = oldN + 1
                        End If
                        oldN = InStr(n, tempS, ",")
                        If oldN > 0 Then tempT = Mid(tempS, n, oldN - n) Else oldN = Len(tempS) + 1
                        udtPatterns.BodySide(i) = tempT
                    Next i

                End If

            Catch ex As Exception

                Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(strModName, ex)

            End Try
        End Using

    End Sub

    Friend Sub UpdateTagsDone()

        Dim objDBC As New SqlCeConnection(modGlobals.gsStylesData)
        Dim stCmd As New SqlCeCommand
        Dim SQLstring As String = Nothing

        Try

            stCmd.Connection = objDBC

            objDBC.Open()

            SQLstring = "UPDATE Styles SET TagsDone = @TagsDone" & " WHERE StyleNum = @StyleNum" & " AND BodyType = @BodyType"
            stCmd.CommandText = SQLstring
            ' TagsDone is written in its string form.
            stCmd.Parameters.AddWithValue("@TagsDone", CStr(udtPatterns.TagsDone))
            stCmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            stCmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            stCmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        Finally
            ' Finally closes the connection whether or not the update succeeded.
            objDBC.Close()
        End Try

    End Sub

End Module
