' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modConstantsNEW

    Friend gsGreenDividerSM As String = "<div class=""style-green-dashed"">===================================</div>"

End Module
