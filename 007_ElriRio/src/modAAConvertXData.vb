

''' <summary>
''' Marks CAD entities, by handle, with values in numbered extended-data slots through gActiveCAD.
''' </summary>
Module modAAConvertXData

    Friend Sub SetMirrorLineXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 5, 202)
        ' Recoloured after slot 5 is written, so mirror lines also show colMirror.
        gActiveCAD.SetColor(lEHandle, colMirror)

    End Sub

    ''' <summary>
    ''' Slot 2 stores the value as given; GetBodySideXData reads it back.
    ''' </summary>
    Friend Sub SetBodySideXData(ByVal lEHandle As Long, ByVal iBodySide As Integer)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 2, iBodySide)

    End Sub

    Friend Sub SetPatternNameXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        ' Slot 1 receives a fixed code, not a caller value.
        bCheck = gActiveCAD.SetXData(lEHandle, 1, 206)
    End Sub

End Module
