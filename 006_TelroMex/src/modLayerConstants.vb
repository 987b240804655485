' Holds the program's shared numbering and default colors: Integer layer numbers that the CAD
' routines pass to SetLayer and SetSelectionFilter, a few small index codes, and
' System.Drawing.Color fields giving a color for each kind of line and each garment layer. Being a
' Friend module, every name is reachable unqualified anywhere in the assembly, and nothing here
' runs apart from the field initializers.
Option Strict Off
Option Explicit On

Module modLayerConstants
	''' <summary>
	''' Layer numbers for line and marking categories. modLayers selects entities by layer number
	''' alone, so changing one of these values changes which entities any routine given that
	''' constant will select.
	''' </summary>
	Friend Const lyBoundary As Integer = 1
	Friend Const lyNotches As Integer = 4
	Friend Const lyMirrorLine As Integer = 6
	Friend Const lyGrainline As Integer = 7
	Friend Const lyInternalLine As Integer = 8
	Friend Const lySewLine As Integer = 14
	Friend Const lyText As Integer = 15
	Friend Const lyDartLeg As Integer = 40
	Friend Const lySymbols As Integer = 16
	
	''' <summary>
	''' Front and back codes numbered from 1, unlike the piece layers below, where the first front
	''' is 0.
	''' </summary>
	Friend Const giFront As Integer = 1
	Friend Const giBack As Integer = 2
	
	
	''' <summary>
	''' Index names whose values equal their digits, so replacing one with its literal leaves
	''' behavior unchanged.
	''' </summary>
	Friend Const INDEX0 As Integer = 0
	Friend Const INDEX1 As Integer = 1
	Friend Const INDEX2 As Integer = 2
	
	''' <summary>
	''' Piece layers from lyUFront to lyLSSBack come in front/back pairs: each front is even and its
	''' back is the next number, e.g. lyUFront 0 with lyUBack 1 and lyLFront 8 with lyLBack 9.
	''' modLayers.SeparatePieces compares its layer argument with lyUBack and lyLBack, so those two
	''' values decide when the sloper offset is stored.
	''' </summary>
	Friend Const lyUFront As Integer = 0
	Friend Const lyUBack As Integer = 1
	Friend Const lyUSFront As Integer = 2
	Friend Const lyUSBack As Integer = 3
	Friend Const lyUSSFront As Integer = 4
	Friend Const lyUSSBack As Integer = 5
	Friend Const lyUCFront As Integer = 6
	Friend Const lyUCBack As Integer = 7
	Friend Const lyLFront As Integer = 8
	Friend Const lyLBack As Integer = 9
	Friend Const lyLSFront As Integer = 10
	Friend Const lyLSBack As Integer = 11
	Friend Const lyLSSFront As Integer = 12
	Friend Const lyLSSBack As Integer = 13
	Friend Const lyLCFront As Integer = 14
	Friend Const lyLCBack As Integer = 42
	Friend Const lyUCollar As Integer = 16
	Friend Const lyLCollar As Integer = 17
	Friend Const lyCollarPlacket As Integer = 18
    Friend Const lyFacingFront As Integer = 19
    Friend Const lyFacingBack As Integer = 20
	Friend Const lyYFront As Integer = 21
	Friend Const lyYBack As Integer = 22
	Friend Const lyYSFront As Integer = 23
	Friend Const lyYSBack As Integer = 24
	Friend Const lyUPocket As Integer = 25
	Friend Const lyUSPocket As Integer = 26
	Friend Const lyUFlap As Integer = 27
	Friend Const lyLFlap As Integer = 28
	Friend Const lyLPocket As Integer = 29
	Friend Const lyLSPocket As Integer = 30
	Friend Const lyPocketBag As Integer = 31
	Friend Const lyWaistband As Integer = 32
	Friend Const lyBWaistband As Integer = 33
	Friend Const lySleeve As Integer = 34
	Friend Const lyUSleeve As Integer = 35
    Friend Const lyCuff As Integer = 36
    Friend Const lyPlacket As Integer = 37
    Friend Const lyRuffle As Integer = 38
    Friend Const lyStraps As Integer = 39
    Friend Const lyFBelt As Integer = 40
    Friend Const lyBBelt As Integer = 41

    'global colors
    Friend colBoundary As System.Drawing.Color = System.Drawing.Color.Green
    ''' <summary>
    ''' With colBoundary above, this group colors the line categories and pairs by name with the ly
    ''' constants (colSewLine with lySewLine). These are Friend fields rather than Const because
    ''' Visual Basic allows no constant of a structure type such as System.Drawing.Color; as fields,
    ''' any code in the assembly can reassign them at runtime.
    ''' </summary>
    Friend colSewLine As System.Drawing.Color = System.Drawing.Color.DarkBlue
    Friend colInternalLine As System.Drawing.Color = System.Drawing.Color.MediumSlateBlue
    Friend colText As System.Drawing.Color = System.Drawing.Color.Black
    Friend colGrainline As System.Drawing.Color = System.Drawing.Color.Black
    Friend colDartLeg As System.Drawing.Color = System.Drawing.Color.Chocolate
    Friend colNotches As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colSymbols As System.Drawing.Color = System.Drawing.Color.MediumVioletRed
    Friend colMirrorLine As System.Drawing.Color = System.Drawing.Color.Gray

    'trueLayer default colors
    Friend colSeams As System.Drawing.Color = System.Drawing.Color.DimGray
    ''' <summary>
    ''' Second set of defaults, starting with colSeams above; their names differ from the first set
    ''' (colNotch against colNotches, colGrain against colGrainline), so check which spelling a
    ''' caller reads before changing one.
    ''' </summary>
    Friend colGrain As System.Drawing.Color = System.Drawing.Color.Brown
    Friend colDart As System.Drawing.Color = System.Drawing.Color.DarkOliveGreen
    Friend colNotch As System.Drawing.Color = System.Drawing.Color.DarkKhaki
    Friend colCenters As System.Drawing.Color = System.Drawing.Color.Purple
    Friend colSymbol As System.Drawing.Color = System.Drawing.Color.MediumAquamarine
    Friend colHemline As System.Drawing.Color = System.Drawing.Color.DarkGray

    ' Layer colors
    Friend colUFront As System.Drawing.Color = System.Drawing.Color.DarkBlue
    ''' <summary>
    ''' Per-layer colors, each named after a piece ly constant, starting with colUFront above. The
    ''' same color is reused across many layers (DarkOrchid, DarkRed, DarkGoldenrod), so a color
    ''' cannot tell pieces apart; only the layer number can.
    ''' </summary>
    Friend colUBack As System.Drawing.Color = System.Drawing.Color.DarkGreen
    Friend colUSFront As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colUSBack As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colUSSFront As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colUSSBack As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colUCFront As System.Drawing.Color = System.Drawing.Color.DarkGoldenrod
    Friend colUCBack As System.Drawing.Color = System.Drawing.Color.CornflowerBlue

    ''' <summary>
    ''' Same pair of colors as colUCFront and colUCBack.
    ''' </summary>
    Friend colLCFront As System.Drawing.Color = System.Drawing.Color.DarkGoldenrod
    Friend colLCBack As System.Drawing.Color = System.Drawing.Color.CornflowerBlue

    Friend colLFront As System.Drawing.Color = System.Drawing.Color.DarkBlue
    Friend colLBack As System.Drawing.Color = System.Drawing.Color.DarkGreen
    Friend colLSFront As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colLSBack As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colLSSFront As System.Drawing.Color = System.Drawing.Color.DarkGoldenrod
    Friend colLSSBack As System.Drawing.Color = System.Drawing.Color.CornflowerBlue

    Friend colYFront As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colYBack As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colYSFront As System.Drawing.Color = System.Drawing.Color.DarkGoldenrod
    Friend colYSBack As System.Drawing.Color = System.Drawing.Color.CornflowerBlue

    Friend colUSleeve As System.Drawing.Color = System.Drawing.Color.DarkBlue
    Friend colSleeve As System.Drawing.Color = System.Drawing.Color.DarkGreen
    Friend colCuff As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colPlacket As System.Drawing.Color = System.Drawing.Color.DarkOrchid

    Friend colFacingFront As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colFacingBack As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colUCollar As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colLCollar As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colCollarPlacket As System.Drawing.Color = System.Drawing.Color.DarkGreen

    Friend colUPocket As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colLPocket As System.Drawing.Color = System.Drawing.Color.DarkRed
    Friend colUSPocket As System.Drawing.Color = System.Drawing.Color.DarkGoldenrod
    Friend colLSPocket As System.Drawing.Color = System.Drawing.Color.LightBlue

    Friend colUFlap As System.Drawing.Color = System.Drawing.Color.DarkBlue
    Friend colLFlap As System.Drawing.Color = System.Drawing.Color.DarkGreen

    Friend colPocketBag As System.Drawing.Color = System.Drawing.Color.DarkOrchid

    Friend colWaistband As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colBWaistband As System.Drawing.Color = System.Drawing.Color.DarkRed

    Friend colRuffle As System.Drawing.Color = System.Drawing.Color.DarkCyan

    Friend colStraps As System.Drawing.Color = System.Drawing.Color.CornflowerBlue

    Friend colFBelt As System.Drawing.Color = System.Drawing.Color.DarkRed
    ''' <summary>
    ''' colBPeplum, colSloper and colMarking have no ly constant of the same name in this module.
    ''' </summary>
    Friend colBPeplum As System.Drawing.Color = System.Drawing.Color.DarkOrchid
    Friend colSloper As System.Drawing.Color = System.Drawing.Color.DeepPink
    Friend colMarking As System.Drawing.Color = System.Drawing.Color.Black
End Module
