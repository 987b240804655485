' Maps each toolbar tool name to a fixed numeric identifier, grouped under comments for the main,
' pattern and draw toolbars. The values fall in three ranges, 1048 to 1078, 2001 to 2277 and 4000
' to 4004, and the groups do not follow those ranges: the draw group also holds values from the
' 1000s and the 4000s. No value repeats, so each identifier picks out exactly one tool.
Option Explicit On

Module modResourceConstants
    'Main Toolbar
    Friend Const ERObjects = 1071
    Friend Const SymSelectTool = 1067


    'Patterns toolbar:
    Friend Const NGTool = 1056
    Friend Const CalcScaleTool = 1072
    Friend Const ResetObjectsTool = 1078
    Friend Const PVTool = 1055
    Friend Const SizeMgrTool = 1073
    Friend Const RePrintTool = 1068

    'Draw toolbar
    Friend Const ALTool = 2001
    Friend Const AHTool = 2002
    Friend Const AVTool = 2003
    Friend Const ARTool = 2004
    Friend Const BFTool = 4004
    Friend Const BRTool = 2020
    Friend Const CITool = 2033
    Friend Const CLTool = 2040
    Friend Const CATool = 2030
    Friend Const COTool = 2035
    Friend Const CPTool = 2034
    Friend Const CHTool = 2032
    Friend Const CSTool = 1069
    Friend Const CCTool = 2031
    Friend Const CVTool = 2039
    Friend Const DCTool = 2050
    Friend Const DSTool = 2052
    Friend Const DTTool = 2053
    Friend Const DXTool = 2054
    Friend Const ERTool = 2070
    Friend Const FATool = 2080
    Friend Const FCTool = 2081
    Friend Const FDTool = 2082
    Friend Const FHTool = 2083
    Friend Const FITool = 1062
    Friend Const FMTool = 2084
    Friend Const FOTool = 2086
    Friend Const FPTool = 2087
    Friend Const FSTool = 2088
    Friend Const FTTool = 2091
    Friend Const FVTool = 2089
    Friend Const FXTool = 2090
    Friend Const GPTool = 2100
    Friend Const GXTool = 2101
    Friend Const GRTool = 1063
    Friend Const GVTool = 1076
    Friend Const GDTool = 1077
    Friend Const INTool = 2110
    Friend Const LITool = 2120
    Friend Const LMTool = 2124
    Friend Const LPTool = 2121
    Friend Const MATool = 2130
    Friend Const MDTool = 2131
    Friend Const MITool = 2133
    Friend Const MOTool = 2134
    Friend Const MPTool = 2135
    Friend Const MSTool = 2136
    Friend Const MTTool = 2137
    Friend Const MVTool = 2139
    Friend Const MV2Tool = 2111
    Friend Const MXTool = 2138
    Friend Const NTTool = 2150
    Friend Const OPTool = 2164
    Friend Const OFTool = 2160
    Friend Const OITool = 2161
    Friend Const OMTool = 2162
    Friend Const OOTool = 2163
    ''' <summary>
    ''' Declared Public, unlike its neighbours, but a module with no access modifier is Friend, so
    ''' its reach beyond the project stays limited.
    ''' </summary>
    Public Const OVTool = 1057
    Friend Const POTool = 2181
    Friend Const PSTool = 2182
    Friend Const PATool = 2005
    Friend Const RATool = 2190
    ''' <summary>
    ''' Typed Int16, which holds 2041 well within its limit of 32767; most other tools here take
    ''' Integer from their literals.
    ''' </summary>
    Friend Const RCTool As Int16 = 2041
    Friend Const RDTool = 2191
    Friend Const RETool = 2192
    Friend Const RLTool = 2193
    Friend Const ROTool = 2194
    Friend Const RNTool = 2195
    Friend Const RUTool = 2198
    Friend Const SATool = 2210
    Friend Const SBTool = 2211
    Friend Const SCTool = 2212
    Friend Const SETool = 2213
    Friend Const SFTool = 2214
    Friend Const SGTool = 2215
    Friend Const SJTool = 2217
    Friend Const SKTool = 2218
    Friend Const SLTool = 2219
    Friend Const S2Tool = 2231
    Friend Const SMTool = 2220
    Friend Const SOTool = 2221
    Friend Const SPTool = 2222
    Friend Const RSTool = 1066
    Friend Const SSTool = 2223
    Friend Const SYTool = 2228
    Friend Const SVTool = 2226
    Friend Const SQTool = 2230
    Friend Const SZTool = 2229
    ''' <summary>
    ''' Typed Long, so arithmetic with it is done in Long rather than Integer.
    ''' </summary>
    Friend Const STTool As Long = 2224
    Friend Const TDTool = 2240
    Friend Const TETool = 2241
    Friend Const TEChangeTool = 1048
    ''' <summary>
    ''' The 4000 to 4004 identifiers are declared out of numeric order, across the draw group.
    ''' </summary>
    Friend Const TFTool = 4000
    Friend Const TMTool = 2242
    Friend Const TPTool = 2243
    Friend Const TRTool = 2244
    Friend Const TSTool = 1074
    Friend Const UATool = 2260
    Friend Const UXTool = 1075
    Friend Const WFTool = 4002
    Friend Const YFTool = 4001
    Friend Const ZATool = 2270
    Friend Const ZITool = 2271
    Friend Const ZOTool = 2272
    Friend Const ZPTool = 2274
    Friend Const ZSTool = 2277
    Friend Const ZWTool = 2273

End Module
