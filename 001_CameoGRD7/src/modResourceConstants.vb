''' <summary>
''' Command identifiers for the drawing tools, grouped under the menu headings they are listed with.
''' Every number in this module is used once. A new tool needs a number not taken anywhere below, or
''' two tools compare equal wherever an identifier is tested.
''' </summary>
Module modResourceConstants
    'Begin Text Menu items
    Friend Const TEChangeTool As Integer = 1048
    ''' <summary>
    ''' The text tools use the 4000 block, which BFTool on the Line menu shares at 4004.
    ''' </summary>
    Friend Const TFTool As Integer = 4000 'Text Field
    Friend Const WFTool As Integer = 4002
    Friend Const YFTool As Integer = 4001
    'End Text Menu items

    'Begin Object Menu items
    Public Const OVTool As Integer = 1057
    Friend Const SymSelectTool As Integer = 1067
    Friend Const ShowPlaid As Integer = 1082
    Friend Const TiltPlusTool As Integer = 1083
    Friend Const TiltMinusTool As Integer = 1084
    Friend Const ScaleUpTool As Integer = 1085
    Friend Const ScaleUDownTool As Integer = 1086
    Friend Const MarryTool As Integer = 1087
    Friend Const UnMarryTool As Integer = 1088
    Friend Const ERObjects As Integer = 1071 'Erase Remaining Objects
    'End Object Menu items

    'Begin Copy Menu items
    Friend Const CHQTool As Integer = 1089
    Friend Const ClientSelectTool As Integer = 1081
    Friend Const CalcScaleTool As Integer = 1072
    Friend Const NGTool As Integer = 1056
    Friend Const PVTool As Integer = 1055
    Friend Const CSTool As Integer = 1069
    Friend Const RePrintTool As Integer = 1068
    Friend Const SizeMgrTool As Integer = 1073
    Friend Const SizeSelectTool As Integer = 1079
    Friend Const ResetObjectsTool As Integer = 1078
    Friend Const StyleSelectTool As Integer = 1080
    Friend Const RSTool As Integer = 1066

    'End Copy Menu items

    'Begin Damage Menu items
    Friend Const DCTool As Integer = 2050 'Chip
    Friend Const DSTool As Integer = 2052 'Stain
    Friend Const DTTool As Integer = 2053 'Tenting
    Friend Const DXTool As Integer = 2054 'Scratch
    Friend Const ERTool As Integer = 2070 'Erasure
    Friend Const FATool As Integer = 2080 'Fading Heavy
    Friend Const FCTool As Integer = 2081 'Fading Light
    Friend Const FDTool As Integer = 2082 'Fading Lite
    Friend Const FHTool As Integer = 2083 'Fading Medium
    Friend Const FMTool As Integer = 2084 'Fading White Spot
    Friend Const FOTool As Integer = 2086 'Fading Wrinkle
    Friend Const FPTool As Integer = 2087 'Fading Gritty
    Friend Const FSTool As Integer = 2088 'Fibers Msc
    Friend Const FVTool As Integer = 2089 'Fib Cot Tie Dye
    Friend Const FXTool As Integer = 2090 'Fib Cot Wont Wash
    Friend Const FTTool As Integer = 2091 'Fading Trapped Color
    Friend Const GPTool As Integer = 2100 'Gluing A
    Friend Const GXTool As Integer = 2101 'Gluing B
    'End Damage Menu items

    'Begin Dry Clean Menu items
    Friend Const MATool As Integer = 2130
    ''' <summary>
    ''' Several Dry Clean tools take numbers from the 1000 block while the rest of the group uses
    ''' 2100 and up, so a number's range does not tell which menu the tool is under.
    ''' </summary>
    Friend Const FITool As Integer = 1062 'Fnsh Improperly
    Friend Const GVTool As Integer = 1076 'Gown Versus Tux
    Friend Const GDTool As Integer = 1077 'Gown Tux Diff
    Friend Const GRTool As Integer = 1063 'Gown Tux Rest
    Friend Const INTool As Integer = 2110 'Incomplete Process
    Friend Const LPTool As Integer = 2121 'Light Perspiration
    Friend Const LMTool As Integer = 2124 'Lt Mildew
    Friend Const MV2Tool As Integer = 2111 'Mech Varifade
    Friend Const SYTool As Integer = 2228 'Sys Startup During
    ''' <summary>
    ''' STTool is Long while its neighbours are Integer. Comparing it with an Integer widens the
    ''' Integer to Long, so matching still works.
    ''' </summary>
    Friend Const STTool As Long = 2224 'Space Vignette
    'End Dry Clean Menu items

    'Begin Zipper Menu Items
    Friend Const ZATool = 2270
    Friend Const ZITool = 2271 'Damaged Teeth
    Friend Const ZOTool = 2272 'Off Track
    Friend Const ZPTool = 2274 'Pinch Off Track
    Friend Const ZSTool = 2277 'Seperating
    Friend Const ZWTool = 2273 'Wrong Size
    'End Zipper Menu Items

    'Begin Line Menu Items
    Friend Const ALTool As Integer = 2001 'Arrow line
    Friend Const AHTool As Integer = 2002 'Arrowed horiz line
    Friend Const AVTool As Integer = 2003 'Arrowed vert line
    Friend Const ARTool As Integer = 2004 'Arrowed reed line
    Friend Const BFTool As Integer = 4004 'Big brace
    Friend Const LITool As Integer = 2120 'Line
    Friend Const MVTool As Integer = 2139 'Movable Vert line
    Friend Const MXTool As Integer = 2138 'Movable Horiz line
    Friend Const NTTool As Integer = 2150 'Notes tool
    Friend Const SATool As Integer = 2210 'Small down arrow
    Friend Const SBTool As Integer = 2211 'Small up arrow
    Friend Const SCTool As Integer = 2212 'Small right arrow
    Friend Const SETool As Integer = 2213 'Small left arrow
    Friend Const PATool As Integer = 2005
    'End Line Menu Items

    Friend Const BRTool As Integer = 2020
    Friend Const CITool As Integer = 2033
    Friend Const CLTool As Integer = 2040
    Friend Const CATool As Integer = 2030
    Friend Const COTool As Integer = 2035
    Friend Const CPTool As Integer = 2034
    Friend Const CHTool As Integer = 2032
    Friend Const CCTool As Integer = 2031
    Friend Const CVTool As Integer = 2039
    Friend Const MDTool As Integer = 2131
    Friend Const MITool As Integer = 2133
    Friend Const MOTool As Integer = 2134
    Friend Const MPTool As Integer = 2135
    Friend Const MSTool As Integer = 2136
    Friend Const MTTool As Integer = 2137
    Friend Const OPTool As Integer = 2164
    Friend Const OFTool As Integer = 2160
    Friend Const OITool As Integer = 2161
    Friend Const OMTool As Integer = 2162
    Friend Const OOTool As Integer = 2163
    Friend Const POTool As Integer = 2181
    Friend Const PSTool As Integer = 2182
    Friend Const RATool As Integer = 2190
    ''' <summary>
    ''' RCTool is Short, which holds values only up to 32767.
    ''' </summary>
    Friend Const RCTool As Short = 2041
    Friend Const RDTool As Integer = 2191
    Friend Const RETool As Integer = 2192
    Friend Const RLTool As Integer = 2193
    Friend Const ROTool As Integer = 2194
    Friend Const RNTool As Integer = 2195
    Friend Const RUTool As Integer = 2198
    Friend Const SFTool As Integer = 2214
    Friend Const SGTool As Integer = 2215
    Friend Const SJTool As Integer = 2217
    Friend Const SKTool As Integer = 2218
    Friend Const SLTool As Integer = 2219
    ''' <summary>
    ''' Entries are not kept in numeric order, as S2Tool shows. Scan the whole module for a free
    ''' number rather than taking the next one in a group.
    ''' </summary>
    Friend Const S2Tool As Integer = 2231
    Friend Const SMTool As Integer = 2220
    Friend Const SOTool As Integer = 2221
    Friend Const SPTool As Integer = 2222
    Friend Const SSTool As Integer = 2223
    Friend Const SVTool As Integer = 2226
    Friend Const SQTool As Integer = 2230
    Friend Const SZTool As Integer = 2229
    Friend Const TDTool As Integer = 2240
    Friend Const TETool As Integer = 2241
    Friend Const TMTool As Integer = 2242
    Friend Const TPTool As Integer = 2243
    Friend Const TRTool As Integer = 2244
    Friend Const TSTool As Integer = 1074
    Friend Const UATool As Integer = 2260
    Friend Const UXTool As Integer = 1075

End Module
