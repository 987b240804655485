' Adds the foundation fields to the partial structures Shell and Defaults: the bra band and bra
' heights and widths, crotch and strap widths, and front and back strap offsets, all Double. Shell
' also carries the back neck height and width and an Integer waist fit.
Option Strict Off
Option Explicit On

Partial Module modDefaultsStructures

    ' Foundation (bra, panty, strap) settings only this program uses.
    Partial Friend Structure Shell
        Dim BNeckHeight As Double
        Dim BNeckWidth As Double
        Dim WaistFit As Integer
        Dim CrotchWidth As Double
        Dim StrapWidth As Double
        Dim FStrapOffset As Double
        Dim BStrapOffset As Double
        Dim BraBand As Double
        Dim BraCbHeight As Double
        Dim BraCfHeight As Double
        Dim BraCfWidth As Double
        Dim BraHeight As Double
        Dim BraUnderarmHeight As Double
    End Structure

    Partial Friend Structure Defaults
        Dim BraBand As Double
        Dim BraCbHeight As Double
        Dim BraCfHeight As Double
        Dim BraCfWidth As Double
        Dim BraHeight As Double
        Dim BraUnderarmHeight As Double
        ''' <summary>
        ''' The one Integer that this file adds to Defaults; Shell has no counterpart for it.
        ''' </summary>
        Dim BraCupShape As Integer
        Dim CrotchWidth As Double
        Dim FStrapOffset As Double
        Dim BStrapOffset As Double
        Dim StrapWidth As Double
    End Structure

End Module
