' Builds the back view of a pants pattern on the gsDrawBackCAD canvas by placing named drawing
' symbols, all anchored at the same point dpP0. Which symbols are placed depends on the style,
' length, leg shape, hemline, waist and closure codes held in udtStyle and udtStyleText. The work
' runs in fixed stages. The canvas is hidden and cleared, then style outlines and length overlays
' are placed, then the shared hemline, dart, waistband, closure and pocket steps run, and finally
' the canvas is shown and zoomed. Every symbol name passes through the shared SymbolName variable
' into PlaceBackDrawingSymbolBP. Failures are logged without a dialog, and the canvas is made
' visible again.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no parameters and returns nothing; it reads the current style selections, so udtStyle
    ''' and udtStyleText must be filled before the call. Its effects are what ends up on
    ''' gsDrawBackCAD, plus the last values left in SymbolName, iLength and ReturnVal, which are not
    ''' locals and so keep those values after it returns.
    ''' </summary>
    Friend Sub GetPantsBackDrawing()
        'draws a default bodice back sketch then overlays
        '   style features onto the bodice back
        Try

            ' The length code drives most length-specific choices below, and 1 to 5 are the only
            ' values handled. By the symbol names these are shorts, bermuda, knee, capri and
            ' ankle. Any other value places no length symbol wherever a Select Case iLength has no
            ' Case Else; only the Tiered branch has one.
            iLength = udtStyle.PantLenOption

            ' The canvas stays hidden while symbols are added and is shown again only at the end
            ' or in the Catch block. Any new exit path added to this method must also set Visible
            ' back to True, or the sketch stays hidden.
            gsDrawBackCAD.Visible = False
            ' Clearing first matters because every placement below adds to the existing drawing
            ' rather than replacing it. Without this, symbols from the previously selected style
            ' would remain under the new sketch.
            gsDrawBackCAD.ClearDrawing()

            'rename to match View PieceS dropdown
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' For a side placket, the fitted placket and the crotch outlines come first.
                    ' After them, each length adds two symbols: a plain hem symbol and a placket
                    ' symbol sized to that length. For example, iLength 4 places StraightCapri and
                    ' then SsPlacketCapri.
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    'SS Placket Cases
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacket"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Culottes"
                    ' Culottes share the fitted side and crotch outline with most styles, then add
                    ' one culotte leg symbol chosen by length. For example, iLength 2 gives
                    ' CulottesBermuda.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    'Culottes Cases
                    Select Case iLength
                        Case 1
                            SymbolName = "CulottesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "Culottes"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Box pleats add a second, pleated symbol for the same length rather than
                    ' replacing the plain culotte leg. For example, iLength 2 with "Box Pleats"
                    ' places CulottesBermuda and then PleatedCulottesBermuda.
                    If udtStyleText.LDarts = "Box Pleats" Then
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCulottesShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCulottesBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCulottesKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCulottesCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "PleatedCulottes"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    'culottes with placket closure
                    If udtStyle.LClosure = 15 Then
                        SymbolName = "SsPlacketFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                ' Twelve styles share this one path, which is built in layers. First the crotch
                ' outline is placed, then optional trouser-length, yoke, princess and hem symbols,
                ' and finally extra symbols for the Bike Pants, Chevron and Puzzle styles.
                Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Puzzle", "Chevron", "Bike Pants", "Boyfriend"
                    'method 2
                    'used for most pants styles:elastic and drawstring waistlines are
                    ' drawn in overlay
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerHipCurve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HipHuggerPantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' BackCrotch is placed for every style in this group, whichever of the two
                    ' outlines was chosen above.
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    'No sideseam pant with Ssplacket
                    If udtStyle.LClosure = 15 Then
                        SymbolName = "SsPlacketFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Only CrotchCut 2 adds a trouser-length symbol; any other value leaves the
                    ' default long outline alone. At full length (5), the leg shape picks the
                    ' symbol: codes 2 and 4 both map to Trousers, and a PantLegStyle outside 1 to
                    ' 5 places nothing.
                    Select Case udtStyle.CrotchCut
                        Case 2 'place shorts
                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4 'tapered & straight
                                            SymbolName = "Trousers"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'slim
                                            SymbolName = "TrouserSlim"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'flared
                                            SymbolName = "TrouserFlared"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'boot
                                            SymbolName = "TrouserBootCut"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select 'legstyle
                            End Select 'length
                        Case Else 'place long pants, default
                    End Select 'crotch cut

                    Select Case udtStyleText.LStyle
                        ' Among the twelve styles in this group, only Classic Jeans receives the
                        ' back yoke symbol.
                        Case "Classic Jeans" 'add yoke for jeans
                            SymbolName = "JeansYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                    End Select 'style

                    Select Case udtStyleText.LDarts
                        ' Princess darts add a seam symbol at the waist, or at the lowered hip for
                        ' jeans and hip huggers. They then repeat the same trouser-length table
                        ' used for CrotchCut 2, chosen independently of CrotchCut.
                        Case "Princess"
                            If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                                SymbolName = "PrincessHipHugger"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "PrincessWaist"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' The mapping follows the crotch-cut table above. For example, iLength
                            ' 3 gives TrousersKnee, and iLength 5 with PantLegStyle 5 gives
                            ' TrouserBootCut.
                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4 'tapered & straight
                                            SymbolName = "Trousers"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'slim
                                            SymbolName = "TrouserSlim"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'flared
                                            SymbolName = "TrouserFlared"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'bootcut
                                            SymbolName = "TrouserBootCut"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select 'legstyle
                            End Select 'length
                        Case Else 'place long pants, default
                    End Select 'darts

                    'get hemline options
                    If udtStyle.PantsHemline = 5 Then 'no hemline
                    Else
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.PantLegStyle 'capris
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle  'ankle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If

                    'additional pant style symbols
                    If udtStyleText.LStyle = "Bike Pants" Then
                        SymbolName = "BikePants"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Chevron symbols exist only for slim, flared and bootcut legs (codes 1, 3 and
                    ' 5). Tapered or straight chevron pants get no chevron symbol.
                    If udtStyleText.LStyle = "Chevron" Then
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "ChevronSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ChevronFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "ChevronBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    ' Puzzle pieces are placed only for capri and ankle lengths; puzzle shorts,
                    ' bermuda and knee lengths show the plain outline.
                    If udtStyleText.LStyle = "Puzzle" Then
                        Select Case iLength
                            Case 4
                                SymbolName = "PuzzleCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "Puzzle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' Sweat Pants use a different hemline rule from the Classic group. Here
                ' PantsHemline 0 is the only value that adds a hem symbol, and every other code
                ' leaves the outline already placed.
                Case "Sweat Pants"
                    '** Method 2 DRAWING GROUPS
                    'In this method the pattern pieces use two style drawing groups for each style
                    '   PiecesBp...Body and PiecesBp...waistControl
                    '   the waistControl groups are Hide/Displayed to check for compatibility

                    'overlay points
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' With hemline code 0 the hem symbol follows the length using straight-leg
                    ' shapes. For example, iLength 4 gives StraightCapri.
                    Select Case udtStyle.PantsHemline
                        Case 0
                            Select Case iLength
                                Case 1
                                    SymbolName = "Shorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "Bermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "Knee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else 'no hemline = long pants
                            'do nothing, pants style outline already drawn
                    End Select
                    'sweat pants with placket
                    If udtStyle.LClosure = 15 Then
                        SymbolName = "SsPlacketFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case "Contoured"
                    'this Secondary seam is called "center center", but is really a Fold line
                    'the drawing is two pieces which will be drawn as one piece and cut on the fold

                    SymbolName = "FittedLowerSide"
                    ' Contoured pants add the ContouredBack symbol between the crotch symbols and
                    ' place no length symbol. The style is also absent from the later hemline and
                    ' dart lists, so its sketch does not vary with iLength.
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ContouredBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Pegged"
                    ' Pegged pants skip FittedLowerSide and place only the crotch symbols. The
                    ' PegTop symbol chosen by length then supplies the side shape.
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    'Pegged Cases
                    Select Case iLength
                        Case 1
                            SymbolName = "PegTopShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PegTopBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PegTopKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PegTopCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PegTop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Convertible"
                    ' Convertible pants are not in this style test's list, so the Else path with
                    ' FittedLowerSide and PantCrotch is the one that runs for this branch.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerHipCurve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HipHuggerPantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The leg symbol depends only on PantLegStyle, not on iLength. The Case Else
                    ' covers slim (1) and any unexpected code, so a convertible back always gets
                    ' exactly one leg symbol.
                    Select Case udtStyle.PantLegStyle 'convertible with legs
                        Case 5 'bootcut
                            SymbolName = "BootCutConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'tapered
                            SymbolName = "TaperedConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'straight
                            SymbolName = "StraightConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'flared
                            SymbolName = "FlaredConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'slim or unspecified
                            SymbolName = "SlimConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Briefs"
                    ' Briefs use a fixed set of four symbols, including a single waist dart. There
                    ' is no length choice here, and Briefs are absent from the later hemline and
                    ' dart lists.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Briefs"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Work Out"
                    ' Work Out pants place their waist facing inside this branch, before the
                    ' waistband stage. They then add a straight-leg hem symbol chosen by length.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    'pant with front waist placket
                    If udtStyle.LClosure = 15 Then
                        SymbolName = "SsPlacketFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case "Panel"
                    ' Panel is not in this style test's list, so the FittedLowerSide path with
                    ' PanelHipCurve is the one that runs for this branch.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerHipCurve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HipHuggerPantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PanelHipHugger"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PanelHipCurve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Each length pairs a panel symbol with a hem symbol, but the leg shape of the
                    ' hem is not uniform. For example, iLength 4 gives PanelPantCapri with
                    ' TaperedCapri, while iLength 5 gives PanelPant with StraightAnkle.
                    Select Case iLength
                        Case 1
                            SymbolName = "PanelPantShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelPantBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelPantKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PanelPantCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TaperedCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PanelPant"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tap Shorts"
                    ' For Tap Shorts only the waist code matters. Codes 3, 4 and 10 are the same
                    ' elastic and drawstring waist codes that the waistband stage later skips for
                    ' Tap Shorts, so the elastic look comes only from TapPantsElastic.
                    Select Case udtStyle.LWaist
                        Case 3, 4, 10
                            SymbolName = "TapPantsElastic"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TapPants"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Wrap Pants"
                    ' Wrap Pants reuse the culotte length symbols on top of their own back waist
                    ' symbol. The fitted-waistband stage below places no waistband for this style.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WrapPantsWaistBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 1
                            SymbolName = "CulottesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "Culottes"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tiered"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The Case Else makes any length other than capri, including codes outside 1
                    ' to 5, draw the full Tiered symbol.
                    Select Case iLength
                        Case 4
                            SymbolName = "TieredCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Tiered"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tights"
                    ' Tights use leggings symbols that change with each length. For example,
                    ' iLength 1 gives LeggingsShorts.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 1
                            SymbolName = "LeggingsShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "LeggingsBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "LeggingsKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "LeggingsCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "Leggings"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Boxers"
                    ' Boxers place their elastic waist and gathers here. For waist codes 3, 4 and
                    ' 10 the waistband stage excludes Boxers, so ElasticWaist is not requested a
                    ' second time for those codes.
                    SymbolName = "BoxersBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Bloomers"
                    ' Bloomers are drawn from a single symbol, and no length, hemline or dart step
                    ' below applies to them.
                    SymbolName = "Bloomers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Running Shorts" 'also includes boxers front and boy shorts
                    'overlay points
                    SymbolName = "FittedLowerSide"
                    ' This branch places no BackCrotch, unlike most other styles; BootyShortsBack
                    ' completes the back outline.
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BootyShortsBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' The shared full-length hemline routine runs only for the listed styles. For example,
            ' Tights get it, while Tiered, Wrap Pants, Chevron and Bike Pants do not. Add a style
            ' here if its hem should come from GetPantsBackHemlineDrawing.
            Select Case udtStyleText.LStyle
                Case "Convertible", "Sweat Pants", "Culottes", "Side Placket", "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "Pegged", "Work Out", "Panel", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Tights", "Puzzle", "Boyfriend"
                    GetPantsBackHemlineDrawing()
                Case Else
                    'get no full length hemlines in other pant styles
            End Select
            Select Case udtStyleText.LStyle
                ' Darts are added only for these styles. Tiered appears in this list even though
                ' it is not in the hemline list above.
                Case "Tiered", "Classic", "Culottes", "No Sideseam", "Inset Panel", "Sailor", "Puzzle", "Boyfriend" 'unique pant closures with dart override
                    ' Waist code 9 is the yoked waist, which gets no darts. The waistband stage
                    ' later places YokedWaist for the same code.
                    If udtStyle.LWaist = 9 Then
                        'no darts for yoked waist
                    Else
                        GetPantBackDarts()
                    End If
                Case Else
                    'do nothing
            End Select

            ' The waistband stage runs for every style and comes after the outline and dart
            ' stages, so waistband symbols are placed after the body outline. Waist codes not
            ' listed below, such as 0, add no waist symbol.
            Select Case udtStyle.LWaist 'get pants back style waistband
                Case 1, 6, 7, 8 'fitted waistband
                    ' Waist codes 1, 6, 7 and 8 all place a fitted waistband. Jeans and hip
                    ' huggers use the hip-hugger variants. Wrap Pants fall into the empty ElseIf
                    ' and get neither a waistband, belt loops nor a zipper button.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops = True Then
                            SymbolName = "HipHuggerBeltLoops"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Closure code 4 adds the zipper button in its hip-hugger form, matching
                        ' the lowered waistband.
                        If udtStyle.LClosure = 4 Then
                            SymbolName = "HipZipperButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ElseIf udtStyleText.LStyle = "Wrap Pants" Then
                    Else
                        SymbolName = "Waistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Belt loops and the zipper button are independent extras on the standard
                        ' waistband; either, both or neither may be placed.
                        If udtStyle.BeltLoops = True Then
                            SymbolName = "BeltLoops"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        'zipper button
                        If udtStyle.LClosure = 4 Then
                            SymbolName = "ZipperButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                Case 2 'facing waist
                    ' A facing waist (code 2) places only a facing symbol, choosing the lowered
                    ' hip-hugger version for jeans and hip huggers.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerFacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 3, 4, 10 'contoured drawstring facing waists
                    ' For elastic and drawstring waist codes, the symbol depends on the style.
                    ' Stretch Yoke gets its own yoke. Tap Shorts, Bloomers and Boxers get nothing
                    ' here, because their style branch already drew the waist. Jeans get a
                    ' stretch-stitched facing, and all other styles get ElasticWaist.
                    Select Case udtStyleText.LStyle
                        Case "Stretch Yoke"
                            SymbolName = "StretchYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Tap Shorts", "Bloomers", "Boxers"
                            'does not draw elastic waist inside waistband
                        Case "Classic Jeans", "Hip Huggers"
                            'stretch stitch the waist facing
                            SymbolName = "HipHuggerElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'Elastic facing waistline
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Pegged pants get the elastic waist without UnfittedGathers; every
                            ' other style reaching this Case Else also gets the gathers symbol.
                            If udtStyleText.LStyle = "Pegged" Then
                            Else
                                SymbolName = "UnfittedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select

                Case 12 'ribbing waistband
                    ' A ribbing waistband places the ribbing symbol together with gathers,
                    ' regardless of style.
                    SymbolName = "RibbingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 5 'high waist with facing
                    ' A high waist places both the raised waist and its facing.
                    SymbolName = "HighWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 9 'yoked waist line
                    ' For the yoked waist, jeans and hip huggers get only the hip-hugger facing.
                    ' Other styles get a facing plus YokedWaist, which pairs with the dart
                    ' suppression for code 9 above.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerFacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "YokedWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 11 'french waistband
                    ' A French waistband is drawn with the same facing symbols as waist code 2.
                    If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                        SymbolName = "HipHuggerFacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FacingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case Else
            End Select

            'get waistline closure
            Select Case udtStyle.LClosure
                ' Closure code 16 always adds the side gusset. It adds the side zipper button only
                ' when the waist code is 1 or 6, so for example LWaist 7 with closure 16 gets the
                ' gusset alone.
                Case 16 'no center front or zipper
                    SymbolName = "SideGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then 'side zipper
                        SymbolName = "SideZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 5 'side zipper
                    ' Closure code 5 uses the same waist test but adds no gusset. Any other
                    ' closure code, including 15, which the style branches handle, adds nothing in
                    ' this stage.
                    If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then 'side zipper
                        SymbolName = "SideZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select

            ' Pockets are placed after all outline, waist and closure symbols have been placed.
            GetPantsPocketBackDrawing()

            ' DeSelectAll clears any selection left by the placements. Its result is kept in the
            ' shared ReturnVal but is not checked here.
            ReturnVal = gsDrawBackCAD.DeSelectAll
            gsDrawBackCAD.Visible = True

            ' Zooming after the canvas is visible fits the view to everything placed, so the whole
            ' back sketch is on screen.
            gsDrawBackCAD.ZoomAllTool()

            Exit Sub

        Catch ex As Exception
            ' The current method's name is passed as the error context, so logged failures point
            ' to this routine without a hard-coded string.
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ErrorString, ex)
            ' Restores visibility that was turned off at the start. Symbols placed before the
            ' failure stay on the canvas, so the user sees a partial sketch rather than an empty
            ' or hidden one.
            gsDrawBackCAD.Visible = True
        End Try

    End Sub

End Module
