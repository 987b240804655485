Partial Module modSkirtNavigation

    ''' <summary>
    ''' The waist fit of the style decides which skirt closures may be chosen.
    ''' </summary>
    Friend Sub EnableSkirtWaistFitByStyle()
        SetSkirtWaistFitOptions()
    End Sub

End Module
