Option Strict Off
Option Explicit On

Partial Module modStructures

    ' udtStyle.ArmholeType codes the princess sheaths draw in one armhole call.
    Friend Const prnFront As Integer = 1
    Friend Const prnBack As Integer = 2

End Module
