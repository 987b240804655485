Option Strict Off
Option Explicit On

Partial Module modBags

    ' The bag pieces' layers, by the colours they are drawn and seamed with (as lyUFront... in modLayerConstants).
    Private Const F As Integer = 100
    Private Const C As Integer = 101
    Private Const SF As Integer = 102
    Private Const W As Integer = 104
    Private Const Z As Integer = 105
    Private Const P As Integer = 107
    Private Const LF As Integer = 108
    Private Const S As Integer = 143

End Module
