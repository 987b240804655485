' Declares only shared working state for this module, Point2d and Double fields with no methods,
' so each field has one copy for the whole program run.
Imports System.Math
Module modSleeveCalculations
    'Variables
    Dim TopCap, Ph0, Ph1, Ph2, Ph3, Ph4, MidWrist As Point2d
    Dim FCapInt, BCapInt, FCapUnderInt, BCapUnderInt As Point2d
    Dim FElbowUnderInt, BElbowUnderInt, FWristUnderInt, BWristUnderInt As Point2d

    Dim SlvLength, FBicep, BBicep, Bicep As Double
    Dim MidBBicep, MidFBicep, MidBElbow, MidFElbow, TopNotch As Point2d
    Dim dpP0, dpP1, dpP2, dpEasePt, ScalePoint As Point2d
    Dim Pivot1, Pivot2, Pivot3, DartPoint, DartBottom As Point2d
    Dim FUarmPt, BUArmPt, FElbowPt, BElbowPt, FWristPt, BWristPt, MidHem As Point2d
    Dim Cap0 As Point2d
    Dim FVOffset, dAngle, dHalfWrist, CenterBicep As Double
    Dim PtA, PtB, PtD, PtC As Point2d
    Dim Cap1, Cap2, Cap3, Cap4, Cap5, Cap6 As Point2d
    Dim Int1, Int2 As Point2d
    Dim DartAngle, LegLength As Double
    Dim P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Dim UArmLength, ShldElbow, BElbow, FElbow As Double

End Module
