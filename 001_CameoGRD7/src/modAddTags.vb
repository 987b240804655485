Module modAddTags

    ''' <summary>
    ''' Clears the current selection, so callers must capture the selection before calling it. When
    ''' layer 45 has data, the active layer is left at 45.
    ''' </summary>
    Friend Sub EraseCircle()
        '================================================================
        '   CREATED..........April 9, 2018
        '   SUBROUTINE NAME..EraseCircle
        '   COMMENTS.........Erase any circles currently in the data file
        ' MODIFIED..........August 29, 2023
        ' COMMENTS..........Run as:  x86 configuration
        '================================================================
        With gActiveCAD
            'Check if Layer has Data
            'First check if any circles are there and erase them
            If (.GetLayerHasData(45) = True) Then
                'Set the active Layer to Circle Layer
                .SetLayer(-1, 45)
                .ClearSelectionFilter()
                .DeSelectAll()
                ' The filter limits SelectAll to layer 45, so the erase touches no other layer.
                .SetSelectionFilter(-1, 45, -1, -1, -1)
                .SetSelectionFilterActive(True)

                'Select all Circles on Circle Layer
                .SelectAll()

                If .IsAnythingSelected = True Then

                    'Erase all Circles
                    .EraseTool()
                End If

                .DeSelectAll()
                ' Clearing the filter keeps later selections from being limited to layer 45.
                .ClearSelectionFilter()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Counts the selected entities that are not patterns. It deselects every pattern it meets, so
    ''' later walks of the selection skip them. An exception returns 0.
    ''' </summary>
    Friend Function GetSelectedCount() As Integer
        '================================================================
        '   CREATED..........April 9, 2018
        '   FUNCTION NAME..GetSelectedCount
        '   COMMENTS.........Return a count of all of Entities Selected
        '                    All layers active
        '                    Line and Arc Line Type Entities
        ' MODIFIED..........April 16, 2018
        ' COMMENTS..........Add Kind types:  Pattern Notch and Buttonhole
        '                   November 20, 2023
        '================================================================
        Try

            'Dimension variables
            Dim bFlag As Boolean
            Dim lTempHandle As Long
            Dim iCount As Integer
            Dim lEntityType As Long

            'Reset variables
            bFlag = False
            lTempHandle = -1
            iCount = 0
            lEntityType = -1

            With gActiveCAD
                'Jump to First entity
                bFlag = .First(lTempHandle)
                'Jump to First entity that is selected
                bFlag = .FirstSelected(lTempHandle)

                'Loop through all selected entities to count total number
                'all layers active
                'Line and Arc Line Type Entities
                Do While bFlag
                    'Get kind of entity object
                    lEntityType = .GetKind(lTempHandle)

                    'Check if the Object is a Pattern Piece
                    'NOTE:  Cameo Object Types
                    '       1      -     Line
                    '       2      -     Arc
                    '       4      -     Polygon
                    '       5      -     Curve
                    '       7      -     Pattern
                    '       9      -     Polygon and Vertex
                    '       11     -     Curve and Vertex
                    '       12     -     Curve and Knots
                    '       14     -     Notch

                    If lEntityType = 7 Then

                        'Found a Pattern, Deselect Entity handle
                        .SetSelected(lTempHandle, False)
                    Else

                        'Not a Pattern so increment counter
                        iCount = iCount + 1

                    End If
                    'Jump to next selected entity
                    bFlag = .NextSelected(lTempHandle)
                Loop

                'Return Count
                GetSelectedCount = iCount
            End With

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try
    End Function

End Module
