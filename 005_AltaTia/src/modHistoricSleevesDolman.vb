' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting.Native
Imports System.Math

Partial Module modHistoricSleevesDolman

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim Int1 As Point2d
    Dim dAngle As Double
    Dim Int2 As Point2d
    Dim DartPoint As Point2d
    Dim FWristPt As Point2d
    Dim BWristPt As Point2d
    Dim TopGrainPt As Point2d
    Dim BotGrainPt As Point2d
    Dim T0, T1, T2, T3, B0, B1, B2, B3 As Point2d
    Dim MidWrist As Point2d
    Dim FMidWrist As Point2d
    Dim MidElbow As Point2d
    Dim BMidWrist As Point2d
    Dim FCapInt As Point2d
    Dim BCapInt As Point2d
    Dim FCapUnderInt As Point2d
    Dim BCapUnderInt As Point2d
    Dim FElbowUnderInt As Point2d
    Dim BElbowUnderInt As Point2d
    Dim FWristUnderInt As Point2d
    Dim BWristUnderInt As Point2d
    Dim MidBBicep As Point2d
    Dim MidFBicep As Point2d
    Dim MidBElbow As Point2d
    Dim MidFElbow As Point2d
    Dim TopCap As Point2d
    Dim dpEasePt As Point2d
    Dim Pivot1 As Point2d
    Dim Pivot2 As Point2d
    Dim Pivot3 As Point2d
    Dim DartBottom As Point2d
    Dim FUarmPt As Point2d
    Dim BUArmPt As Point2d
    Dim FElbowPt As Point2d
    Dim BElbowPt As Point2d
    Dim MidHem As Point2d
    Dim Cap0 As Point2d
    Dim BCap1, BCap2, BCap3 As Double
    Dim FCap1, FCap2, FCap3 As Double
    Dim UArmLength As Double
    Dim CapDiff As Double
    Dim SlvLength As Double
    Dim Distance As Double
    Dim BCapline As Double
    Dim FCapline As Double
    Dim FBicep As Double
    Dim BBicep As Double
    Dim Bicep As Double
    Dim Cap As Double
    Dim BElbow As Double
    Dim FElbow As Double
    Dim Elbow As Double
    Dim Wrist As Double
    Dim ShldElbow As Double
    Dim CenterBicep As Double
    Dim PtA As Point2d
    Dim PtB As Point2d
    Dim PtD As Point2d
    Dim PtC As Point2d
    Dim Cap1 As Point2d
    Dim Cap2 As Point2d
    Dim Cap3 As Point2d
    Dim Cap4 As Point2d
    Dim Cap5 As Point2d
    Dim Cap6 As Point2d
    Dim CapHeight As Double


End Module
