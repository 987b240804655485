''' <summary>
''' Declares two parameterless, assembly-visible procedures with empty bodies, so calling either
''' returns immediately.
''' </summary>
Module modDrawingsKnits

    Friend Sub GetKnitSloperDrawing()
    End Sub

    Friend Sub GetKnitTopsDrawing()
    End Sub
End Module
