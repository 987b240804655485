Imports CalvaNia.modGlobals
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modArmholeCalculations
Imports CalvaNia.modMeasures
Imports CalvaNia.modStructures
Imports CalvaNia.modPatterns
Imports CalvaNia.modDrawings
Imports CalvaNia.modControlArrays
Imports CalvaNia.modAAConvert
Imports CalvaNia.modStartUp
Imports CalvaNia.modDesignSettingsHTML
Imports CalvaNia.modGarmentMeasurementsHTML
Imports CalvaNia.modDefaultsStructures

Module modDraw

    ''' <summary>
    ''' Sets both the default and the current tummy adjustment, overwriting any user setting. When
    ''' waist exceeds chest, it is half the difference; for example, 40 and 36 give 2. Otherwise it
    ''' is 0.
    ''' </summary>
    Friend Sub GetTummyAdjustment()

        If udtMeas.WaistCir > udtMeas.ChestCir Then
            udtDefault.TummyAdj = (udtMeas.WaistCir - udtMeas.ChestCir) / 2
            udtSetting.TummyAdj = udtDefault.TummyAdj
        Else
            udtDefault.TummyAdj = 0
            udtSetting.TummyAdj = udtDefault.TummyAdj
        End If


    End Sub

End Module
