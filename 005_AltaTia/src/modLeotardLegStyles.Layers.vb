Option Strict Off
Option Explicit On

Partial Module modLeotardLegStyles

    ' The leotard pieces' layers, by the colours they are drawn with (as lyUFront... in modLayerConstants).
    Private Const lUFRONT As Integer = 100
    Private Const lUSFRONT As Integer = 102
    Private Const lUBACK As Integer = 104
    Private Const lUSBACK As Integer = 105
    Private Const lLSFRONT As Integer = 109

End Module
