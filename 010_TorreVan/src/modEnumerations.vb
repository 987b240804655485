Module modEnumerations

    ''' <summary>
    ''' The values of udtGlobal.BodyType, as the Styles and Charts tables store them.
    ''' </summary>
    Friend Enum BodyTypes
        Women = 0
        Men = 1
        Children = 2
    End Enum

    ''' <summary>
    ''' The values of udtGlobal.ModuleType that GetPatternFilePath turns into a folder and file type
    ''' (the same numbers as the module tab constants in modConstants).
    ''' </summary>
    Friend Enum ModuleTypes
        BaseModule = 1
        Tags = 2
        Rules = 3
        Ordering = 4
        Users = 5
        Documents = 7
    End Enum

    ''' <summary>
    ''' The button styles of CustomBox: 1 shows OK alone.
    ''' </summary>
    Friend Enum CustomBoxTypes
        cbcExclamation = 1
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    ''' <summary>
    ''' The values of udtGlobal.iUnits and of the Units column: 0 = inches, 1 = centimeters.
    ''' </summary>
    Friend Enum GarmentChartsUnitsMeasure
        Standard = 0
        Metric = 1
    End Enum

    ''' <summary>
    ''' The indexes of ClientValues() and BaseValues(), in the order of the measurement constants
    ''' mChest ... mBustRadius.
    ''' </summary>
    Friend Enum MainIdx
        ConstChest = 1
        ConstCB = 2
        ConstBWidth = 3
        ConstBSlope = 4
        ConstNeck = 5
        ConstWaist = 6
        ConstHip = 7
        ConstCrotchLth = 8
        ConstShWristLth = 9
        ConstBicepCir = 10
        ConstHt = 11
        ConstBustDepth = 12
        ConstBustPt = 13
        ConstBraBustCir = 14
        ConstBraBustPt = 15
        ConstBustMound = 16
        ConstBustCurve = 17
        ConstBustRadius = 18
    End Enum

End Module
