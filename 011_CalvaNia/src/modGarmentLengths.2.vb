Option Strict Off
Option Explicit On

Partial Module modGarmentLengths

    ' udtStyle.ULength codes the princess sheaths test.
    Friend Const cCropped As Integer = 1
    Friend Const cMinidress As Integer = 2

End Module
