' Works out sleeve cap measurements from the armhole lengths and the current style settings.
' GetSleeveCapline adds the cap ease to the front and back armhole lengths. It also picks a cap
' height fraction from the stretch type, garment type, armhole type and style name, minus a shared
' increment. SetShirtSleeve calls it and, from the averaged capline scaled by that fraction,
' decides whether the sleeve counts as a shirt sleeve. CalcSleeveCapDiff stores cap-minus-armhole
' differences, the sloper offset and the bicep width in module-level globals for later drafting
' code.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports System.Math

Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Module modSleeves

    Friend Sub GetSleeveCapline(ByRef FCapline As Double, ByRef BCapline As Double, ByRef CapHeight As Double)
        ' This writes to the shared style, so once the shoulder length exceeds 0.375, armhole type
        ' 1 stays type 2 for every later reader, not just this call.
        If udtSetting.ShoulderLength > 0.375 And udtStyle.ArmholeType = 1 Then
            udtStyle.ArmholeType = 2
        End If
        ' Stretch fabrics get equal or lower fractions than non-stretch for each armhole type, for
        ' example 1/2 instead of 7/10 for type 1.
        If udtSetting.StretchType > 0 Then
            Select Case udtStyle.ArmholeType
                Case 1
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 1 / 2 - gdCapIncrement
                Case 2
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 2 / 5 - gdCapIncrement
                    Select Case udtStyleText.UStyle
                        Case "Side Placket"
                            CapHeight = 3 / 10 - gdCapIncrement
                    End Select
                Case 3
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 3 / 10 - gdCapIncrement
                Case Else
                    FCapline = gdFArmLength + udtSetting.SleeveCapEase
                    BCapline = gdBArmLength + udtSetting.SleeveCapEase
                    CapHeight = 1 / 2 - gdCapIncrement
            End Select
        Else
            Select Case giGarmentType
                Case Is = 14 ' Halter
                    Select Case udtStyle.ArmholeType
                        Case Is = 2
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 3 / 10 - gdCapIncrement
                        Case Is = 3
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 10 - gdCapIncrement
                        Case Else
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 2 - gdCapIncrement
                    End Select
                    ' Only halters get this fallback, used when armhole length plus ease comes out
                    ' exactly zero.
                    If FCapline = 0 Then FCapline = 8
                    If BCapline = 0 Then BCapline = 9
                Case Else
                    Select Case udtStyle.ArmholeType
                        Case Is = 1
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 7 / 10 - gdCapIncrement
                        Case Is = 2
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 1 / 2 - gdCapIncrement
                            Select Case udtStyleText.UStyle
                                Case Is = "Side Placket"
                                    CapHeight = 2 / 5 - gdCapIncrement
                            End Select
                        Case Is = 3
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 3 / 10 - gdCapIncrement
                        Case Else
                            FCapline = gdFArmLength + udtSetting.SleeveCapEase
                            BCapline = gdBArmLength + udtSetting.SleeveCapEase
                            CapHeight = 7 / 10 - gdCapIncrement
                    End Select
            End Select
        End If
    End Sub

    Friend Sub CalcSleeveCapDiff(ByVal FUarmPt As Point2d, _
            ByVal BUarmPt As Point2d, ByVal SlvLength As Double, ByRef CapDiff As Double)

        ' The differences are scaled by the units factor, so they are in display units rather than
        ' raw lengths.
        gdFCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
        gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
        gdCapDiff = Round(gdFCapDiff + gdBCapDiff, 2)
        ' This is roughly the front difference halved, taken from the rounded total. For example,
        ' front 0.5 and back 0.3 give gdCapDiff 0.8 and CapDiff 0.25.
        CapDiff = Round((gdCapDiff - gdBCapDiff) / 2, 3)
        ' This zeroes only the global total after CapDiff has been computed, so the returned
        ' CapDiff is unaffected.
        If udtStyle.ArmholeType = 3 Then
            gdCapDiff = 0
        End If
        gdSleeveSloperYOffset = SlvLength
        ' The bicep width is the straight distance between the back and front underarm points.
        gdBicepWidth = LINELENGTH(BUarmPt, FUarmPt)

    End Sub

    Friend Sub SetShirtSleeve(ByRef bShirtSleeve As Boolean)
        ' The outputs go into variables declared outside this method, so the capline values
        ' persist for later callers.
        GetSleeveCapline(FCapline, BCapline, CapHeight)
        ' Evaluated as ((B+F)/2)*CapHeight plus the setting. For example, 10 and 9 with a fraction
        ' of 0.5 and a zero setting give 4.75, which is above 4, so this is not a shirt sleeve.
        Cap = (BCapline + FCapline) / 2 * CapHeight + udtSetting.SleeveCapHeight
        If Cap <= 4 Then
            bShirtSleeve = True
        Else
            bShirtSleeve = False
        End If
    End Sub

End Module
