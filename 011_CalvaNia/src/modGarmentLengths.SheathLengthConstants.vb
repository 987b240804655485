Option Strict Off
Option Explicit On

Partial Module modGarmentLengths

    ' The udtStyle.ULength codes that the princess sheaths test for.
    Friend Const cCropped As Integer = 1
    Friend Const cMinidress As Integer = 2

End Module
