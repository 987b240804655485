' Stand-in for the CAD engine: the constants and namespaces the programs import.
Namespace CADEngine.NET

    ''' <summary>Print scales for SetPrintScale: PrintScaleNone prints full size.</summary>
    Public Enum ePrintScale
        PrintScaleNone = 0
    End Enum

End Namespace

Namespace CADEngineCameo.NET

    ''' <summary>Line types for SetLineType.</summary>
    Public Module LineTypes
        Public Const ltByLayer As Integer = -1
        Public Const ltCenter As Integer = 5
    End Module

End Namespace
