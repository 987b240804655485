Option Strict Off
Option Explicit On

''' <summary>
''' Values are not sorted and fall in three bands: 1048 to 1078, 2001 to 2277, and 4000 to 4004.
''' Every value here is distinct. A new constant must be checked against the whole list, not just
''' its neighbours.
''' </summary>
Module modResourceConstants
    ' Tool icon File constants
    Friend Const SymSelectTool As Integer = 1067 ' Done (3D)
    Friend Const NGTool As Integer = 1056 ' Cardinality (3D)
    Friend Const CalcScaleTool As Integer = 1072 ' (3D) Test Tool
    Friend Const ResetObjectsTool As Integer = 1078
    Friend Const PVTool As Integer = 1055 ' For testing purposes DVH; DVV (3D)
    Friend Const SizeMgrTool As Integer = 1073 ' Sizing (3D) OBSOLETE
    Friend Const RePrintTool As Integer = 1068 ' part of spline object; PT; 3D
    Friend Const ERObjects As Integer = 1071 ' MR; drawing tool enable
    Friend Const ALTool As Integer = 2001 ' (3D)
    Friend Const AHTool As Integer = 2002 ' (3D)
    Friend Const AVTool As Integer = 2003 ' (3D)
    Friend Const ARTool As Integer = 2004 ' (3D)
    ''' <summary>
    ''' The value is in the 4000 band even though the line sits among the 2000-band chamfer and
    ''' frame tools. Position in this list says nothing about the value.
    ''' </summary>
    Friend Const BFTool As Integer = 4004 ' Basic Frame (3D)
    Friend Const BRTool As Integer = 2020 ' (3D)
    Friend Const CITool As Integer = 2033 ' Change to CI (PC)
    Friend Const CLTool As Integer = 2040 ' Chamfer Lines (3D)
    Friend Const CATool As Integer = 2030 ' Chamfer (3D)
    Friend Const COTool As Integer = 2035 ' Chamfer at one corner (3D)
    Friend Const CPTool As Integer = 2034 ' Chamfer at all corners (3D)
    Friend Const CHTool As Integer = 2032 ' Chamfered Corners (3D)
    Friend Const CSTool As Integer = 1069 ' (3D)
    Friend Const CCTool As Integer = 2031 ' Chamfer Cylinder (3D)
    Friend Const CVTool As Integer = 2039 ' Chamfer Corners Vert (3D)
    Friend Const DCTool As Integer = 2050 ' (3D)
    Friend Const DSTool As Integer = 2052 ' (3D)
    Friend Const DTTool As Integer = 2053 ' (3D)
    Friend Const DXTool As Integer = 2054 ' Inactive
    Friend Const ERTool As Integer = 2070 ' (3D)
    Friend Const FATool As Integer = 2080 ' (3D)
    Friend Const FCTool As Integer = 2081 ' (3D)
    Friend Const FDTool As Integer = 2082 ' (3D)
    Friend Const FHTool As Integer = 2083 ' (3D)
    Friend Const FITool As Integer = 1062 ' (3D)
    Friend Const FMTool As Integer = 2084 ' (3D)
    Friend Const FOTool As Integer = 2086 ' (3D)
    Friend Const FPTool As Integer = 2087 ' (3D)
    Friend Const FSTool As Integer = 2088 ' (3D)
    Friend Const FTTool As Integer = 2091 ' (3D)
    Friend Const FVTool As Integer = 2089 ' (3D)
    Friend Const FXTool As Integer = 2090 ' (3D)
    Friend Const GPTool As Integer = 2100 ' (3D)
    Friend Const GXTool As Integer = 2101 ' Inactive
    Friend Const GRTool As Integer = 1063 ' (3D)
    Friend Const GVTool As Integer = 1076 ' Framing
    Friend Const GDTool As Integer = 1077 ' Framing
    Friend Const INTool As Integer = 2110 ' INactive outline
    Friend Const LITool As Integer = 2120 ' (3D)
    Friend Const LMTool As Integer = 2124 ' Line Morph Tool
    Friend Const LPTool As Integer = 2121 ' (3D)
    Friend Const MATool As Integer = 2130 ' (3D)
    Friend Const MDTool As Integer = 2131 ' (3D)
    Friend Const MITool As Integer = 2133 ' (3D)
    Friend Const MOTool As Integer = 2134 ' (3D)
    Friend Const MPTool As Integer = 2135 ' (3D)
    Friend Const MSTool As Integer = 2136 ' (3D)
    Friend Const MTTool As Integer = 2137 ' (3D)
    Friend Const MVTool As Integer = 2139
    Friend Const MV2Tool As Integer = 2111 ' Modified
    Friend Const MXTool As Integer = 2138 ' Inactive
    Friend Const NTTool As Integer = 2150 ' (3D)
    Friend Const OPTool As Integer = 2164 ' Turns off the OP tool only
    Friend Const OFTool As Integer = 2160 ' (3D)
    Friend Const OITool As Integer = 2161 ' (3D)
    Friend Const OMTool As Integer = 2162 ' (3D)
    Friend Const OOTool As Integer = 2163 ' (3D)
    ''' <summary>
    ''' This is the only Public member. The module itself has no access modifier, so it is Friend,
    ''' and this constant is still reachable only inside this assembly.
    ''' </summary>
    Public Const OVTool As Integer = 1057 'PC overview icon
    Friend Const POTool As Integer = 2181 ' Probably not used yet (3D)
    Friend Const PSTool As Integer = 2182 ' Probably not used yet (3D)
    Friend Const PATool As Integer = 2005 ' Pinch Anchor (3D)
    Friend Const RATool As Integer = 2190 ' (3D)
    ''' <summary>
    ''' This is declared Short while the others are Integer. With Option Strict Off it widens to
    ''' Integer wherever it is compared or passed, so the value 2041 is kept.
    ''' </summary>
    Friend Const RCTool As Short = 2041 ' (3D) Now R3
    Friend Const RDTool As Integer = 2191 ' (3D)
    Friend Const RETool As Integer = 2192 ' (3D)
    Friend Const RLTool As Integer = 2193 ' (3D)
    Friend Const ROTool As Integer = 2194 ' Round N Objects (3D)
    Friend Const RNTool As Integer = 2195 ' (3D)
    Friend Const RUTool As Integer = 2198 ' (3D)
    Friend Const SATool As Integer = 2210 ' (3D)
    Friend Const SBTool As Integer = 2211 ' (3D)
    Friend Const SCTool As Integer = 2212 ' (3D)
    Friend Const SETool As Integer = 2213 ' (3D)
    Friend Const SFTool As Integer = 2214 ' (3D)
    Friend Const SGTool As Integer = 2215 ' Square a C
    Friend Const SJTool As Integer = 2217 ' (3D)
    Friend Const SKTool As Integer = 2218 ' (3D)
    Friend Const SLTool As Integer = 2219
    Friend Const S2Tool As Integer = 2231 ' Scale Line2 Obj (3D)
    Friend Const SMTool As Integer = 2220 ' (3D)
    Friend Const SOTool As Integer = 2221 ' (3D) Sizeline Only No Tex
    Friend Const SPTool As Integer = 2222 ' (3D)
    ''' <summary>
    ''' The value is in the 1000 band although the line sits among the 2200-band sizing tools. Check
    ''' the band before choosing a nearby number.
    ''' </summary>
    Friend Const RSTool As Integer = 1066 ' (3D)
    Friend Const SSTool As Integer = 2223 ' Stop Stretch
    Friend Const SYTool As Integer = 2228 ' (3D)
    Friend Const SVTool As Integer = 2226 ' Scale Horizontally and Vertically Together
    Friend Const SQTool As Integer = 2230 ' Square Selection Tool
    Friend Const SZTool As Integer = 2229 ' New Tool to take place of StopZoom
    ''' <summary>
    ''' This is declared Long. Passing it where an Integer is expected needs an implicit narrowing,
    ''' which Option Strict Off allows. That call would stop compiling if Option Strict were turned
    ''' On.
    ''' </summary>
    Friend Const STTool As Long = 2224 ' Stop Time
    Friend Const TDTool As Integer = 2240 ' Text Direction
    Friend Const TETool As Integer = 2241 ' Text Edit Paragraph
    Friend Const TEChangeTool As Integer = 1048 ' Change Text PC
    Friend Const TFTool As Integer = 4000 ' Access to FF
    Friend Const TMTool As Integer = 2242 ' Text on Multi Lines
    Friend Const TPTool As Integer = 2243 ' Trim Points On Z Orders
    Friend Const TRTool As Integer = 2244 ' Text Rotation
    Friend Const TSTool As Integer = 1074 ' Test Sizing
    Friend Const UATool As Integer = 2260 ' Use Absolute Sizing
    Friend Const UXTool As Integer = 1075 ' Inactive
    Friend Const WFTool As Integer = 4002 ' Will remain until the new network WF is activated
    Friend Const YFTool As Integer = 4001 ' Previously Test Tool
    Friend Const ZATool As Integer = 2270 ' (3D)
    Friend Const ZITool As Integer = 2271 ' (3D)
    Friend Const ZOTool As Integer = 2272 ' (3D)
    Friend Const ZPTool As Integer = 2274 ' (3D)
    Friend Const ZSTool As Integer = 2277 ' (3D)
    Friend Const ZWTool As Integer = 2273 ' (3D)
End Module
