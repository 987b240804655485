' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modDefaultsStructures
Imports AltaTia.modFileIO
Imports AltaTia.modGlobals
Imports AltaTia.modStructures
Imports CC = AltaTia.modCalculations
Imports CDG = AltaTia.modDraw
Imports COAG = AltaTia.modGlobals
Imports CSTY = AltaTia.modSloperStyles
Imports System.Math

Partial Module modSloperStyles

    ''' <summary>
    ''' Each cup size adds 1 to the drop from chest; unlisted or empty sizes fall back to the AA
    ''' value.
    ''' </summary>
    Friend Function GetShellUnderbustMeasurement() As Double
        'new to wl6. Used to adjust bust measurement for the low bust division.

        Select Case udtShell.BraCupSize
            Case "AA"
                Return udtMeas.ChestCir - 3
            Case "A"
                Return udtMeas.ChestCir - 4
            Case "B"
                Return udtMeas.ChestCir - 5
            Case "C"
                Return udtMeas.ChestCir - 6
            Case "D"
                Return udtMeas.ChestCir - 7
            Case "E"
                Return udtMeas.ChestCir - 8
            Case "F"
                Return udtMeas.ChestCir - 9
            Case "G"
                Return udtMeas.ChestCir - 10
            Case "H"
                Return udtMeas.ChestCir - 11
            Case "I"
                Return udtMeas.ChestCir - 12
            Case "J"
                Return udtMeas.ChestCir - 13
            Case "K"
                Return udtMeas.ChestCir - 14
            Case "L"
                Return udtMeas.ChestCir - 15
            Case "M"
                Return udtMeas.ChestCir - 16
            Case "N"
                Return udtMeas.ChestCir - 17
            Case "O"
                Return udtMeas.ChestCir - 18
            Case "P"
                Return udtMeas.ChestCir - 19
            Case "Q"
                Return udtMeas.ChestCir - 20
            Case Else
                Return udtMeas.ChestCir - 3
        End Select
    End Function

End Module
