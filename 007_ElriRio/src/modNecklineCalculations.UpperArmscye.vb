

' Derives the upper armscye intersection points from the shoulder points, gdpFArmDepth and the
' chest width and level settings, and stores them in gdpBArmscyeInt and gdpFArmscyeInt. It also
' returns the neck reference point at the same height, with an X of -gdBodyWidth for the back and
' 0 for the front.
Partial Module modNecklineCalculations

    Friend Sub CalcBackUpperArmscyeInt(ByRef CbNeckPt As Point2d)
        Dim udpBArmProtract As New Point2d
        Dim udpBArmscyeInt As New Point2d
        Dim Btmrulelngth As Double = gdpFArmDepth.Y

        udpBArmProtract.X = gdpBShldPt.X - 0.125
        udpBArmProtract.Y = gdpBShldPt.Y - 0.75

        udpBArmscyeInt.X = udpBArmProtract.X - 0.25 + udtSetting.BChestWidth
        ' Y is the midpoint between the shoulder and the front arm depth, plus the level setting.
        ' For example, a shoulder at (-3, 16), an arm depth of 8, a BChestWidth of 5 and a
        ' BChestLevel of 0.5 give (1.625, 12.5).
        udpBArmscyeInt.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - Btmrulelngth) / 2) + udtSetting.BChestLevel
        gdpBArmscyeInt.X = udpBArmscyeInt.X
        gdpBArmscyeInt.Y = udpBArmscyeInt.Y
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udpBArmscyeInt.Y

    End Sub

    Friend Sub CalcFrontUpperArmscyeInt(ByRef CfNeckPt As Point2d)
        Dim udpFArmscyeInt As New Point2d
        Dim udpFArmProtract As New Point2d
        Dim Btmrulelngth As Double = 0.0#

        Btmrulelngth = gdpFArmDepth.Y
        udpFArmProtract.X = gdpFShldPt.X + 0.125
        udpFArmProtract.Y = gdpFShldPt.Y - 0.75
        udpFArmscyeInt.X = udpFArmProtract.X + 0.25 - udtSetting.FChestWidth
        udpFArmscyeInt.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - Btmrulelngth) / 2) + udtSetting.FChestLevel
        gdpFArmscyeInt.X = udpFArmscyeInt.X
        gdpFArmscyeInt.Y = udpFArmscyeInt.Y
        CfNeckPt.X = 0.0#
        CfNeckPt.Y = udpFArmscyeInt.Y

    End Sub

End Module
