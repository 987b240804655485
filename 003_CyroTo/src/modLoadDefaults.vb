Module modLoadDefaults
    ''' <summary>
    ''' Copies the fit defaults (FitDefaults, one row per ChartName, GarmentType and ProgramFlag) of
    ''' the v6 library that the v7 library does not hold yet.
    ''' </summary>
    Friend Sub LoadFitDefaultsRecord(ByVal sSourceDB As String)
        CopyMissingRows(sSourceDB, gsLibStylesData, "FitDefaults", {"ChartName", "GarmentType", "ProgramFlag"})
    End Sub

    ''' <summary>
    ''' Copies the design defaults (Defaults, one row per ChartName, GarmentType and ProgramFlag) of
    ''' the v6 library that the v7 library does not hold yet.
    ''' </summary>
    Friend Sub LoadDesignDefaultsRecord(ByVal sSourceDB As String)
        CopyMissingRows(sSourceDB, gsLibStylesData, "Defaults", {"ChartName", "GarmentType", "ProgramFlag"})
    End Sub
End Module
