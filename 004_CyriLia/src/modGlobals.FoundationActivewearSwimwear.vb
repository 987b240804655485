Option Strict Off
Option Explicit On

Partial Module modGlobals

    ' Globals of the foundation, activewear and swimwear drafts, as the sibling libraries declare them.
    Friend gbFBSplit As Boolean 'front, back or both panties
    Friend gbSaveActivewear As Boolean
    Friend gbSaveFoundation As Boolean
    Friend gbSaveSwimwear As Boolean
    Friend gdBLBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdBLTopBand As Double 'Back Left Top of ankle band
    Friend gdBMidBottomBand As Double 'Back Middle Bottom of ankle band
    Friend gdBRBottomBand As Double 'Back Right Bottom of ankle band
    Friend gdBRTopBand As Double 'Back Right Top of ankle band
    Friend gdBottomElastic As Double 'length of bottom elastic
    Friend gdCbIndent As Double 'used to locate cb/hip points
    Friend gdCbl As Double
    Friend gdCfl As Double
    Friend gdFLBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdFLTopBand As Double 'Back Left Top of ankle band
    Friend gdFRBottomBand As Double 'Back Left Bottom of ankle band
    Friend gdNecklineElastic As Double 'length of neckline/V-neckline elastic
    Friend gdSideFrontXOffset As Double
    Friend gdTopElastic As Double 'Top elastic for waist elastic
    Friend gdUBWaistLength As Double 'Waist length of upper back graded pattern
    Friend gdUFWaistLength As Double 'Waist length of upper front graded pattern
    Friend gdpBMidNeck As Point2d
    Friend gdpEmpireBSideWaist As Point2d
    Friend gdpEmpireFSideWaist As Point2d
    Friend gdpFMidNeck As Point2d 'center point for dart intersect length at neck
    Friend gbShelfBra As Boolean

    ' The double-quote character the HTML writers put around attribute values.
    Friend ReadOnly gsQUOTE As String = Chr(34)

End Module
