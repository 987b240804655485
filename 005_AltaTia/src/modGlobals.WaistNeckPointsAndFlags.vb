' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modGlobals

    Friend gdUFWaistLength As Double 'Waist length of upper front graded pattern

    Friend gdUBWaistLength As Double 'Waist length of upper back graded pattern

    Friend gbToddlerStyleChanged As Boolean = False

    Friend gbSaveSwimwear As Boolean

    Friend gdpFMidNeck As Point2d 'center point for dart intersect length at neck

    Friend gdpBMidNeck As Point2d

    Friend gdFBottomBand As Double 'Back Left Bottom of ankle band







End Module
