' Builds the back-view sketch of a garment by choosing named drawing symbols from the current
' style codes and placing each one through PlaceBackDrawingSymbolBP at dpP0. Each Get method reads
' fields of udtStyle and udtStyleText, writes the chosen name into the shared SymbolName and
' places it, so a piece is drawn as a base shape followed by any added symbols, in call order.
' GetSleeveBackDrawing draws the left sleeve, calls GetSleeveRightBackDrawing unless the style
' rules it out, and ends with GetSleeveCuffBackDrawing. GetJumpsuitPantsBackDrawing draws the
' legs, then GetPantsBackHemlineDrawing, then clears the selection. The private iLength is shared,
' so GetPantsBackHemlineDrawing depends on its caller having set it, while GetDrawingLength
' separately maps a finished length to a small length category.
Option Strict Off
Option Explicit On
Imports CADEngineCameo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.Model
Imports CalvaNia.CADEngineCameo
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.API.Layout
Imports System.Data.SqlServerCe
Imports DevExpress.XtraRichEdit
Imports VB = Microsoft.VisualBasic
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraBars.Localization.BarLocalizer_ro
Imports System.Math
Imports PLUSManaged
Imports CADEngineCameo.CadEngine_Interop
Imports DevExpress.XtraRichEdit.Utils
Imports DevExpress.XtraRichEdit.Export.Rtf
Imports CADEngineCameoNET
Imports System.Reflection
Imports CADEngineCameo.NET
Imports CalvaNia.Enumerations

''' <summary>
''' The module-level fields used by these methods are declared at the end of the module. A module's
''' fields are visible to every member wherever they are declared, so their placement after the
''' methods does not change what the methods see.
''' </summary>
Module modDrawingsBack

    ''' <summary>
    ''' Places the right-hand back sleeve body (symbol names ending in R) for the code in
    ''' udtStyle.SleeveStyle. Most codes choose one base shape per length option, swap the set-in
    ''' base for a flared one when SleeveSeam is 6, and then add extra symbols such as split seams,
    ''' pleats or flanges. It is called from GetSleeveBackDrawing after the left sleeve, and only
    ''' when the upper style is neither One Shoulder nor Peasant and the sleeve is not detachable.
    ''' Codes without a Case, such as 45, place nothing here apart from a gusset.
    ''' </summary>
    Friend Sub GetSleeveRightBackDrawing()

        ' iLength is reloaded here from SleeveLenOption rather than taken from whatever the caller
        ' left. The length selects below map 1, 2, 3 and 4 to the Short, Elbow, Med and Long
        ' suffixes; any other value matches no Case, so the length-dependent styles then place no
        ' body at all.
        iLength = udtStyle.SleeveLenOption

        ' The gusset is placed before any style symbol and for every style code, whenever the
        ' gusset flag is set or KimonoStyle is 2. Or evaluates both sides, which costs nothing
        ' here because both are plain field reads.
        If (udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2) Then
            SymbolName = "SleeveGussetR"
            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' Each Case below places its symbols directly. A style code with no Case here leaves the
        ' right sleeve without a body symbol, and there is no fallback shape.
        Select Case udtStyle.SleeveStyle
            Case 46  'One PC
                SymbolName = "ShapedTwoPcR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Codes 39 and 1 place no right sleeve body; only the gusset above can appear for
            ' them. Case Is = 1 tests exactly the same as Case 1.
            Case 39  'Circular

            Case Is = 1 'Set Circular
            ' Draped sleeves use a separate shape only when the upper style text is exactly Off
            ' Shoulder. Every other upper style gets DrapedSleeveR, and the length option is not
            ' read for either.
            Case 40  'Draped
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        SymbolName = "OffShoulderDrapedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "DrapedSleeveR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Codes 38 and 42 share the body shapes below, and 42 first places a gathers symbol.
            ' Example: code 42, upper style Off Shoulder, SleeveSeam 6 and length 2 place
            ' OffShoulderGathersR and then OffShoulderFlaredKnitElbowR. Code 38 with the same
            ' settings places only the second.
            Case 38, 42  'Off Shoulder with gathers   Off the shoulder  can't be flared?
                If udtStyle.SleeveStyle = 42 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FullOffShoulderR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        ' Inside Off Shoulder the seam code picks between the flared and plain
                        ' members of the Knit family. Seam 6 is the value that selects flared
                        ' shapes throughout this module.
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredKnitShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredKnitElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredKnitMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredKnitLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderKnitShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderKnitElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderKnitMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderKnitLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' For any other upper style the same choice is made from the names without
                    ' Knit. A length outside 1 to 4 leaves code 42 with only its gathers symbol
                    ' and code 38 with nothing.
                    Case Else
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            ' Code 2 draws a single body: the set-in shape for the length, or the flared shape
            ' when SleeveSeam is 6. Codes 3, 6, 9, 16, 47, 11 and 44 repeat this same base choice
            ' before adding their own symbols. Example: length 3 with seam 6 places
            ' FlaredSleeveMedR, and with seam 0 places SetInMedR.
            Case 2
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The darted-cap symbol is placed before the base here, the reverse of the split,
            ' pleat, flange and two-piece cases, which place the base first. The base choice that
            ' follows is identical to code 2's.
            Case 3  'Darted Cap
                SymbolName = "DartedCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ruched shapes depend on the length only. The seam code is not read, so SleeveSeam 6
            ' gives no flared variant for this code.
            Case 41 'Ruching removed from Sleeve Style selection
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Back petal is one shape for every length, so neither iLength nor the seam code
            ' affects it.
            Case 4  'Back Petal
                SymbolName = "BackPetalR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Bell shapes vary by length only and ignore the seam code; a length outside 1 to 4
            ' places nothing.
            Case 5 'Bell
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Bishop shapes vary by length only, in the same way as bell.
            Case 26  'Bishop
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' These four codes place the base for the length and then a split symbol chosen by
            ' ArmholeType: 1 gives the Classic name and 2 the Casual one. Any other armhole type
            ' keeps the base alone. Example: code 16, length 3, seam 0 and armhole 2 place
            ' SetInMedR and then CasualSplitMedR.
            Case 6, 9, 16, 47  'Set in  Double Cap?   Set-In (Sport)
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Codes 31, 7 and 43 are single cap shapes with no length, seam or armhole variants.
            Case 31  'Short Cap (Sport)
                SymbolName = "ShortCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7  'Cap
                SymbolName = "CapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 43  'Puffed Cap
                SymbolName = "PuffedCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Code 27 places CutOnCapR after the same CapR that code 7 uses, so a change to the
            ' CapR symbol shows in both styles.
            Case 27  'Cut on
                SymbolName = "CapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Puff shapes vary by length only.
            Case 8  'Puff
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Cowl uses its own shape at every length except Long with SleeveSeam 6. There the
            ' shared FlaredSleeveLongR replaces CowlLongR.
            Case 10  'Cowl
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 11, 44  'Pleated
                ' pleats only cause the front piece to be smaller
                ' back piece is same as back
                Select Case udtStyle.ArmholeType
                    ' Unlike codes 6, 9, 16 and 47, these codes test the armhole type first, and
                    ' only armhole 1, or armholes 2 and 3, lead to a drawing. Any other armhole
                    ' type places neither the base nor the pleat symbol.
                    Case 1
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' After the base the ClassicPleated symbol for the same length is
                                ' added. Every branch of this case places the pleat symbol after
                                ' the base.
                                SymbolName = "ClassicPleatedShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Armhole types 2 and 3 share the Casual pleat names. Example: armhole 3,
                    ' length 1, seam 6 place FlaredSleeveShortR and then CasualPleatedShortR.
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Slit shapes vary by length only and ignore the seam code.
            Case 36  'Slit
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 12 draws the Circle family of names. They vary by length only.
            Case 12 'Wide Set In
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Half circle shapes vary by length only, with no seam or armhole variant.
            Case 28  'Half Circle
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 13 uses the OffsetSlv names, one per length.
            Case 13 'Offset
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Juliet, plain here and pointed under code 35, is a single shape with no length
            ' variant.
            Case 14  'Juliet
                SymbolName = "JulietR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 35  'Juliet Pointed
                SymbolName = "JulietPointedR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Code 15 places the plain set-in base for its length, never the flared one, and then
            ' a shirring symbol for Med and Long only. Example: length 2 places SetInElbowR alone,
            ' and length 4 places SetInLongR and then ShirredLongR.
            Case 15  'Set-In w/Shirring All Lengths
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Overarm seam shapes vary by length only.
            Case 17 'Overarm Seam
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Leg O Mutton, like Ruffle and Flange below, is one shape for every length.
            Case 18  'Leg O Mutton
                SymbolName = "LegOMuttonR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Lantern shapes vary by length only.
            Case 19  'Lantern
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 25 'Ruffle
                SymbolName = "RuffleR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 37  'Flange
                SymbolName = "ShortFlangeR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Codes 20 and 21 draw identical symbols here: the plain set-in base for lengths 1 to
            ' 3, and for Long either the flared or the set-in long body, depending on the seam
            ' code. Only the Long length consults SleeveSeam for these two codes.
            Case 20  'Set-In w/Shirring
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Repeats the code 20 choices exactly. In GetSleeveBackDrawing both codes share one
            ' Case with codes 2 and 3.
            Case 21  'Set-In w/o Shirring
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Codes 22 and 23 draw a set-in body when the upper style text is Shrug, and a kimono
            ' body for every other upper style. The shoulder placket test after this Select
            ' applies to both.
            Case 22, 23  'Kimono     'Shrug
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        Select Case iLength
                            Case 1
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "KimonoShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' The placket symbols are keyed on SleeveLenOption, the same field iLength was
                ' copied from at the start of this method. The cases run from Long down to Short,
                ' which does not change the result.
                If udtStyle.ShoulderPlacket = True Then
                    Select Case udtStyle.SleeveLenOption
                        Case 4
                            SymbolName = "SpLongR"      ' Shoulder Placket
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SpMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SpElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SpShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Peasant sleeve shapes vary by length only. The upper style text Peasant is a
            ' separate setting: when it is selected, GetSleeveBackDrawing does not call this
            ' method at all.
            Case 24 'Peasant
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 29 places the plain set-in base and then a flange symbol of the same length.
            ' The seam code is not read, so there is no flared base here.
            Case 29  ' 'Flange Cirular'
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 30 always uses the flared base. Short and Elbow stop there, while Med and Long
            ' add a FitFlare symbol and, when SleeveHemShape is 3, a FitGathers symbol. Example:
            ' length 4 with hem shape 3 places FlaredSleeveLongR, FitFlareLongR and
            ' FitGathersLongR. The cuff routine leaves out its Gathered symbols for this code.
            Case 30  '"Fitted Flared Sleeve"'
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredSleeveShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "FlaredSleeveLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Codes 32 and 33 place the long set-in base whatever the length option, then a
            ' two-piece symbol for armhole 1 or 2. Armhole 3, or any other value, keeps the base
            ' alone.
            Case 32 '2 pc Circular ADDED
                SymbolName = "SetInLongR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Same symbols as code 32, including the long base for every length.
            Case 33 '2 pc Straight ADDED
                SymbolName = "SetInLongR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 34 'Flared Full Length ADDED
                ' Flared front legs attach here
                Select Case udtStyle.ArmholeType
                    ' Code 34 has no separate base: the gored shape is the whole body. Armhole 1
                    ' picks the Classic names, 2 and 3 the Casual ones, and any other armhole type
                    ' places nothing.
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Adds the wrist-end details of the back sleeves: seam darts, placket, hem shape and cuff,
    ''' first on the left sleeve and then on the right. GetSleeveBackDrawing calls it last, so these
    ''' details are placed after both sleeve bodies. The right half is skipped for a One Shoulder
    ''' style or a detachable sleeve. Unlike the right sleeve body, it is not skipped for a Peasant
    ''' upper style, so that style gets right-side wrist details without a right body.
    ''' </summary>
    Private Sub GetSleeveCuffBackDrawing()
        ' Every length Select below keys on iLength: 1 picks Short, 2 Elbow, 3 Med and 4 Long. Any
        ' other value matches no Case, so no length-dependent symbol is placed for either side.
        ' The wing tip hem still draws, because it does not read iLength.
        iLength = udtStyle.SleeveLenOption
        ' Only seam codes 4 and 5 draw a dart on the left back. All other seam codes, including 6,
        ' draw none here. As on the right, a dart is drawn only for lengths 3 and 4.
        Select Case udtStyle.SleeveSeam
            Case 4
                'long wrist dart
                Select Case iLength
                    Case 3
                        SymbolName = "WristDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WristDartLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5
                'elbow dart
                Select Case iLength
                    Case 3
                        SymbolName = "ElbowDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveStyle
                            ' Styles 38 and 42 take the off-shoulder elbow dart instead of the plain one.
                            Case 38, 42
                                SymbolName = "OffShoulderElbowDartL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ElbowDartLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The placket is chosen by the text of the setting, not by a code. Only the exact texts
        ' Tailored and Bias Bound draw a placket; any other text, including an empty one, draws
        ' none. Plackets come in all four lengths, unlike the seam darts above.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bias-bound plackets use the BiasPlacket names, one per length, in the same way as
            ' the tailored ones.
            Case "Bias Bound"
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BiasPlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BiasPlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BiasPlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Hem shapes 8, 6 and 7 each place one hem symbol and end the left-side work. The straight
        ' hem, gathers, pleats and cuff steps all sit inside the Case Else below, so with one of
        ' these hem shapes no cuff is drawn on the back even when SleeveCuff is set.
        Select Case udtStyle.SleeveHemShape
            Case 8 'Wing Tip - back
                SymbolName = "WingTipHemBackL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Pointed hem: one shape per length. As with the wing tip and godet hems, no cuff
            ' follows it.
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Sleeve godet hem: one shape per length, and no cuff is drawn with it.
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every other hem shape code, including 0, reaches the straight hem, gathers, pleats
            ' and cuff steps in that order.
            Case Else
                Select Case udtStyle.SleeveStyle
                    ' These style codes never get the straight hem or the no-cuff mark. They still
                    ' go on to the gathers, pleats and cuff steps, which sit after this Select.
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 39, 40, 43, 45
                    Case Else
                        ' All three conditions must hold, so a flared seam (6) or cuff code 11 or
                        ' 7 suppresses the straight hem. Example: style 2, seam 0, cuff 1 and
                        ' length 4 pass and place StraightHemLongL. The no-cuff mark is then
                        ' skipped because the cuff code is not 0, and the cuff step later adds
                        ' BarrelCuffBackLongL.
                        If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The no-cuff mark is added only on top of a straight hem. A listed
                            ' style or a flared seam therefore never gets it, even with cuff code
                            ' 0.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' Gathers and pleats are chosen by the hem shape's text, and the two texts are
                ' exclusive. Sleeve style 30 is left out of the gathers; the sleeve body methods
                ' give that style its own FitGathers symbol, keyed on hem shape code 3.
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        If Not udtStyle.SleeveStyle = 30 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Pleated hem symbols by length. Unlike the gathers, they are drawn for sleeve
                    ' style 30 as well.
                    Case "Pleated"
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedHemElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedHemMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The cuff is chosen by code; code 0 and any code without a Case draw no cuff.
                ' Codes 7 and 11 still draw their cuff here although they suppressed the straight
                ' hem above. Codes 1 and 15 draw two different families, BarrelCuffBack and
                ' BarrelCuff.
                Select Case udtStyle.SleeveCuff
                    Case 1 'barrel cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 19 'shirt cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "ShirtCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirtCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirtCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 12 'Angled Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "AngledCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "AngledCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "AngledCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "AngledCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 13 'Tab Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TabCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TabCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TabCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TabCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' French (2) and mock French (14) are separate families of names, and each
                    ' needs a length from 1 to 4 to draw anything.
                    Case 2  'French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 14 'Mock French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3  'Knit Cuff or Kint
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4  'Western Style cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5  'Flounce Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6  'Offset cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The rolled-up cuff suppressed the straight hem above, so this cuff is the
                    ' only hem-end symbol on the left sleeve for code 7.
                    Case 7  'rolled up cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 9  'wing cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10 'handkerchief cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Like code 7, the stand-out cuff suppressed the straight hem, so it stands
                    ' alone at the sleeve end.
                    Case 11
                        'stand-out cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 15 uses the BarrelCuff names without the word Back, the counterpart of
                    ' code 1's BarrelCuffBack names.
                    Case 15
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Rib cuff shapes vary by length only.
                    Case 8
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 16
                        '16cc,16dd, 16gg
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Pleated cuffs (18) are separate from the pleated hem chosen by hem shape
                    ' text above, and both can be placed on the same sleeve.
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 17 'tie cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Everything after this point draws the right sleeve's details. A One Shoulder style or a
        ' detachable sleeve ends here with only the left side drawn. The right side repeats the
        ' left side's steps with R names, in the same order.
        If udtStyleText.UStyle = "One Shoulder" Or (udtStyle.SleeveDetachable = True) Then Exit Sub
        ' On the right, as on the left, a dart is drawn only for lengths 3 and 4. Length 3 uses the
        ' "ThreeQtr" symbol names rather than the "Med" word used elsewhere.
        Select Case udtStyle.SleeveSeam
            Case 4
                'long wrist dart
                Select Case iLength
                    Case 3
                        SymbolName = "WristDartThreeQtrR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WristDartLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5
                'elbow dart
                Select Case iLength
                    Case 3
                        SymbolName = "ElbowDartThreeQtrR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveStyle
                            Case 38, 42
                                SymbolName = "OffShoulderElbowDartR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ElbowDartLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Right-side placket: same texts and lengths as on the left.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PlacketElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PlacketMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PlacketLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Bias Bound"
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BiasPlacketElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BiasPlacketMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BiasPlacketLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Hem shapes are tested in the order 8, 7, 6 here and 8, 6, 7 on the left. The Cases are
        ' exclusive, so the order does not change what is drawn, and as on the left these three
        ' shapes skip the right cuff.
        Select Case udtStyle.SleeveHemShape
            Case 8
                SymbolName = "WingTipHemBackR"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                ' The no-straight-hem style list is identical to the left side's, so both sleeves
                ' get matching hems.
                Select Case udtStyle.SleeveStyle
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 39, 40, 43, 45
                    Case Else
                        ' Same three-part test as on the left: seam 6, cuff 11 or cuff 7
                        ' suppresses the right straight hem.
                        If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The right no-cuff mark follows the same rule as the left: straight
                            ' hem drawn and cuff code 0.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' Right gathers and pleats use the same texts and the same exclusion of sleeve
                ' style 30.
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        If Not udtStyle.SleeveStyle = 30 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case "Pleated"
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedHemElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedHemMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedHemLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The right cuff codes and names mirror the left list one for one. A cuff code
                ' needs a Case in both lists to appear on both sleeves.
                Select Case udtStyle.SleeveCuff
                    Case 1 'barrel cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffBackShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffBackElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffBackMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffBackLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 19 'shirt cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "ShirtCuffBackShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtCuffBackElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirtCuffBackMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirtCuffBackLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 12 'Angled Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "AngledCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "AngledCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "AngledCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "AngledCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 13 'Tab Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TabCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TabCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TabCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TabCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2  'french cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 14 'Mock French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3  'Knit Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 'Western Style Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5  'flounce cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6  'Offset cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 7  'rolled up cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 9  'wing cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10 'handkerchief cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 11
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 15
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 16
                        '16CC, 16DD, 16GG
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 17 'tie cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

	''' <summary>
	''' Adds the hem detail at the bottom of the back pant legs. Culottes are handled first, by
	''' hemline code and PantLenOption; other lower styles go through a second Select on the style
	''' text. The sweat-pants ribbing and band hems read the module's iLength, so a caller has to
	''' set iLength first; GetJumpsuitPantsBackDrawing sets it to PantLenOption just before calling.
	''' Lengths 1 to 5 map to the Shorts, Bermuda, Knee, Capri and Ankle shapes, though some
	''' full-length names carry no length word.
	''' </summary>
	Friend Sub GetPantsBackHemlineDrawing()
		
		
		'PANTS
		If udtStyleText.LStyle = "Culottes" Then
			
			' Culottes draw a hem only for hemline codes 3, 6, 8 and 7. Every other code,
			' including 0, falls to the empty Case Else and leaves the culottes without a back hem
			' symbol.
			Select Case udtStyle.PantsHemline
				Case 3
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesGodetsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesGodetsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesGodetsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesGodetsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesGodetsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 6
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesRuffleShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesRuffleBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesRuffleKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesRuffleCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesRuffleAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 8
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesPointsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesPointsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesPointsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesPointsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesPointsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 7
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesScallopsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesScallopsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesScallopsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesScallopsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesScallopsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Case Else
			End Select
			
		Else
			' For everything except culottes the style text picks the branch. Sweat Pants and
			' Convertible have their own rules, and all other texts share the general hemline
			' table.
			Select Case udtStyleText.LStyle
				
				' Sweat pants give ribbing (10) and band (2) hems their own names. Those two read
				' iLength, while the fallback below reads PantLenOption. Example: hemline 10 with
				' iLength 4 places SweatPantsRibbingCapri.
				Case "Sweat Pants"
					Select Case udtStyle.PantsHemline
						Case 10
							Select Case iLength
								Case 1
									SymbolName = "SweatPantsRibbingShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsRibbingBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsRibbingKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsRibbingCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsRibbingAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2
							Select Case iLength
								Case 1
									SymbolName = "SweatPantsBandShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsBandBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsBandKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsBandCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsBandAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' Every other hemline on sweat pants, including codes such as 3 or 6 that
						' have their own shapes for other styles, gets the plain hem names. Capri
						' and ankle here always use the Straight names, while the general table
						' picks those by leg style.
						Case Else
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ShortsHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BermudaHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "KneeHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightHemCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightHemAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
					
				' Convertible pants draw only ankle-length hem shapes, ending in L. PantLenOption
				' is not read; the name comes from the hemline code and the leg style. Only leg
				' styles 1, 2 and 4 have names, so leg styles 3 and 5 get no hem symbol.
				Case "Convertible"
					
					Select Case udtStyle.PantsHemline
						' Example: hemline 2 with leg style 2 places TaperedBandAnkleL.
						Case 2
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 3
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 4
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 6
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 9
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 10
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 8
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 7
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 11
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						' Any other hemline code, including 0, 1 and 5, gets the plain convertible
						' back hem for the leg style.
						Case Else
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				' General table: hemline code first, then length option, and for Capri and Ankle
				' lengths also the leg style.
				Case Else
					Select Case udtStyle.PantsHemline
						
						' Hemline 0 is the plain hem. Lengths 1 to 3 ignore the leg style; Capri
						' and Ankle pick one of five leg-style names, and this is the only hemline
						' in the table that also covers leg styles 3 and 5.
						Case 0
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ShortsHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BermudaHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "KneeHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								' Example: length 4 with leg style 5 places BootCutHemCapri, while
								' a leg style outside 1 to 5 matches nothing and places no hem.
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 3 'Flared
											SymbolName = "FlaredHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 5 'Boot Cut
											SymbolName = "BootCutHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										
										Case 2 'Tapered
											SymbolName = "TaperedHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 3 'Flared
											SymbolName = "FlaredHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 5 'Boot Cut
											SymbolName = "BootCutHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Hemline 1 places stirrups for leg styles 2 and 1 only, and ignores the
						' length option, so stirrups are drawn even at a shorts length.
						Case 1
							Select Case udtStyle.PantLegStyle
								
								Case 2 'Tapered
									SymbolName = "TaperedStirrups"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 1 'slim
									SymbolName = "SlimStirrups"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' Cuffed hems use a single name for lengths 1 to 4, Capri included, and
						' leg-style names only at ankle length, where leg styles 3 and 5 place
						' nothing.
						Case 5
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "CuffsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "CuffsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "CuffsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "CuffsCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
									
							End Select
						' Ruffle hems have one name each for lengths 1 to 3; Capri and Ankle vary
						' by leg style 1, 2 or 4. The ankle names carry no length word, for
						' example SlimRuffles.
						Case 6
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RufflesShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RufflesBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RufflesKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Flounce hems follow the ruffle pattern, and their ankle names also lack
						' a length word, for example TaperedFlounce.
						Case 4
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "FlounceShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlounceBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "FlounceKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Band hems follow the same pattern, but the leg-style names end in Capri
						' or Ankle. Example: length 5 with leg style 4 places StraightBandAnkle.
						Case 2
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "BandShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BandBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "BandKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Godet hems match the band layout. Example: length 5 with leg style 1
						' places SlimGodetAnkle.
						Case 3
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "GodetShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "GodetBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "GodetKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Scallop hems match the band layout; leg styles 3 and 5 place nothing at
						' Capri or Ankle.
						Case 7
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ScallopsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "ScallopsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "ScallopsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Point hems match the band layout. Example: length 2 places PointsBermuda
						' whatever the leg style.
						Case 8
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "PointsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "PointsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "PointsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Handkerchief hems match the band layout.
						Case 9
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "HandkerchiefShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "HandkerchiefBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "HandkerchiefKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Pleat hems match the band layout. Example: length 4 with leg style 2
						' places TaperedPleatsCapri.
						Case 11
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "PleatsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "PleatsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "PleatsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Ribbing hems outside sweat pants use this table and read PantLenOption,
						' not iLength.
						Case 10
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RibbingShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RibbingBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RibbingKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' A hemline code without a Case draws no back hem.
						Case Else
					End Select
			End Select
		End If
	End Sub

    ''' <summary>
    ''' Returns a length category for the current garment type. Some branches read a stored length
    ''' option when the Easy interface is active; the others compare udtSetting.FinLength with
    ''' KneeDepth and gdSideseam. Types 4 and 7 in the Easy interface can also give 0: a
    ''' SheathLenOption with no Case there reaches End Function without a Return, and an Integer
    ''' function then returns 0.
    ''' </summary>
    Friend Function GetDrawingLength() As Integer
        'returns udtStyle.Length from 1(full/Long), 2(knee), 3(short/mini) depending on skirt length as determined by GarmentHandler
        Select Case giGarmentType
            ' Types 3 and 8 return only 2 or 3.
            Case 3, 8
                If udtGlobal.InterfaceStyle = 0 Then  'Easy
                    ' SkirtLenOption 4 or 5 gives 3; every other value, including 0, gives 2.
                    Select Case udtStyle.SkirtLenOption
                        Case 4, 5
                            Return 3
                        Case Else
                            Return 2
                    End Select
                Else
                    ' Otherwise the result is 3 only when the finished length passes KneeDepth by
                    ' more than 5. Example: KneeDepth 23 gives a cut-off of 28, so FinLength 28
                    ' returns 2 and 28.5 returns 3.
                    If udtSetting.FinLength > udtSetting.KneeDepth + 5 Then
                        Return 3
                    Else
                        Return 2
                    End If
                End If
            Case 4, 7
                If udtGlobal.InterfaceStyle = 0 Then  'Easy
                    ' SheathLenOption 1 or 2 gives 1, 3 gives 2, and 4 or 5 gives 3.
                    Select Case udtStyle.SheathLenOption
                        Case 1, 2
                            Return 1
                        Case 3
                            Return 2
                        Case 4, 5
                            Return 3
                        Case Else

                    End Select
                Else
                    ' gdSideseam - (gdSideseam - KneeDepth) / 2 is the midpoint of KneeDepth and
                    ' gdSideseam. Example: gdSideseam 40 and KneeDepth 23 give 31.5, so FinLength
                    ' 32 returns 3, FinLength 31.5 or 23 returns 2, and FinLength 22 returns 1.
                    If udtSetting.FinLength > gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                        Return 3
                    ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                        Return 2
                    Else
                        Return 1
                    End If
                End If
            ' Types 2 and 5 always return 1, whatever the lengths.
            Case 2, 5
                Return 1
            ' All other types use the midpoint rule in both interface styles; InterfaceStyle is
            ' not read on this path.
            Case Else
                If udtSetting.FinLength > gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                    Return 3
                ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                    Return 2
                Else
                    Return 1
                End If
        End Select
    End Function

    ''' <summary>
    ''' Places the back torso darts or pleats. The upper set is drawn when bUpperDarts is True,
    ''' counted by NumBTorsoDarts; the lower waist set follows when bLowerDarts is True, counted by
    ''' NumBWaistDarts. Names are built from a prefix, the word Dart or Pleat, the dart number and
    ''' the side letter, and each set places its right-side symbols before the left ones. Example:
    ''' pleats on, two upper darts, BDarts 3 and not Wrap Dress place UpperWaistPleat1R,
    ''' UpperWaistPleat2R, UpperWaistPleat1L and UpperWaistPleat2L.
    ''' </summary>
    Friend Sub GetBackTorsoDartsDrawing(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)


        Dim strDartLocation As String

        ' One word is chosen for the whole call: every name built below, upper and lower, uses
        ' Pleat when BWaistPleats is True and Dart otherwise.
        strDartLocation = "Dart"
        With udtStyle
            If .BWaistPleats = True Then strDartLocation = "Pleat"
        End With

        If bUpperDarts = True Then

            ' Counts 1 to 4 are handled; a count of 0 or above 4 places no upper symbols on this
            ' side.
            Select Case udtStyle.NumBTorsoDarts
                Case 1

                    Select Case udtStyle.BDarts
                        ' BDarts 5 to 8 suppress only the first upper dart. For counts 3 and 4 the
                        ' later darts are still drawn.
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                ' Wrap Dress uses the shorter Upper…Short names instead of the
                                ' UpperWaist ones, for every dart number.
                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            End Select


                    End Select


                Case 2

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' With two darts the second is skipped only when BDarts is 8. Example: BDarts
                    ' 6 places UpperWaistDart2R without dart 1, while BDarts 8 places neither.
                    If udtStyle.BDarts <> 8 Then

                        Select Case udtStyleText.UStyle

                            Case "Wrap Dress"

                                SymbolName = "Upper" & strDartLocation & "2ShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "UpperWaist" & strDartLocation & "2R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If


                Case 3

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            End Select

                    End Select

                    ' For three and four darts, darts 2 onward are placed without any BDarts test,
                    ' so BDarts 8 still draws them here although it suppresses the second dart of
                    ' a two-dart set.
                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case Else

                            SymbolName = "UpperWaist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

                Case 4

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "4ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "UpperWaist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


            End Select

            ' The left side repeats the same rules with names ending in L, so each count draws
            ' matching darts on both sides.
            Select Case udtStyle.NumBTorsoDarts
                Case 1

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                    End Select


                Case 2

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    If udtStyle.BDarts <> 8 Then

                        Select Case udtStyleText.UStyle

                            Case "Wrap Dress"

                                SymbolName = "Upper" & strDartLocation & "2ShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "UpperWaist" & strDartLocation & "2L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If


                Case 3

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case Else
                            SymbolName = "UpperWaist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

                Case 4

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "4ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case Else
                            SymbolName = "UpperWaist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

            End Select

        End If

        ' A train style of 2 turns the lower darts off unless ULength is 4, overriding the
        ' caller's argument. bLowerDarts is ByVal, so only this call sees the change.
        If udtStyle.TrainStyle = 2 And udtStyle.ULength <> 4 Then bLowerDarts = False


        If bLowerDarts = True Then


            ' The lower darts follow a different suppression rule from the upper ones. A single
            ' dart is skipped for BDarts 5 to 8, but sets of two to four are skipped only for
            ' BDarts 8 and are otherwise all drawn, first dart included. Example: two darts with
            ' BDarts 6 and pleats off place WaistDart1R and WaistDart2R.
            Select Case udtStyle.NumBWaistDarts
                Case 1

                    Select Case udtStyle.BDarts


                        Case 5 To 8 'Ignore

                        Case Else

                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                Case 2

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 4

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

            ' The left lower darts mirror the right ones under the same rules.
            Select Case udtStyle.NumBWaistDarts
                Case 1

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else


                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select


                Case 2

                    Select Case udtStyle.BDarts

                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                Case 4

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


            End Select

        End If

    End Sub

    ''' <summary>
    ''' Draws the back pant legs of a jumpsuit from the lower style text, then the hem through
    ''' GetPantsBackHemlineDrawing, then deselects everything on the back CAD drawing. A lower style
    ''' text not listed below gets only the hem step and the deselect.
    ''' </summary>
    Friend Sub GetJumpsuitPantsBackDrawing()

        ' GetPantsBackHemlineDrawing's sweat-pants branch reads the iLength set here, so this
        ' assignment has to stay before that call.
        iLength = udtStyle.PantLenOption

        Select Case udtStyleText.LStyle
            ' Culottes place the crotch and fitted side lines first, then a length shape; full
            ' length uses the plain Culottes name.
            Case "Culottes"
                SymbolName = "BackCrotch"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                SymbolName = "FittedLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Select Case iLength
                    Case 1
                        SymbolName = "CulottesShorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2
                        SymbolName = "CulottesBermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3
                        SymbolName = "CulottesKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4
                        SymbolName = "CulottesCapri"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 5
                        SymbolName = "Culottes"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

            ' Classic and Princess share the leg drawing; Princess then adds its princess line and
            ' trouser symbols at the end of this case.
            Case "Classic", "Princess"
                ' Overalls, Coveralls and Straight Arm upper styles get the crotch line only;
                ' every other upper style adds FittedLowerSide before it.
                Select Case udtStyleText.UStyle
                    Case "Overalls", "Coveralls", "Straight Arm"
                        SymbolName = "BackCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case Else
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        SymbolName = "BackCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

                ' Lengths 1 to 3 have one shape each. Capri and full length pick from five leg
                ' styles, and an unlisted leg style places no leg shape.
                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2
                        SymbolName = "Bermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3
                        SymbolName = "Knee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 2          'Princess not gathered at the bottom
                                SymbolName = "TaperedCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 1          'Classic not gathered at bottom
                                SymbolName = "SlimCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 3          'Flared
                                SymbolName = "FlaredCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 5          'BootCut
                                SymbolName = "BootCutCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                            Case 4          'Straight
                                SymbolName = "StraightCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        End Select

                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 2          'Princess not gathered at the bottom
                                SymbolName = "TaperedAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                            Case 1          'Classic not gathered at bottom
                                SymbolName = "SlimAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 3          'Flared
                                SymbolName = "FlaredAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 4          'Straight
                                SymbolName = "StraightAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 5          'BootCut
                                SymbolName = "BootCutAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        End Select

                End Select

                ' A crotch cut of 2 adds a trouser symbol for the length. At full length leg
                ' styles 2 and 4 share the plain Trousers name.
                If udtStyle.CrotchCut = 2 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            End Select
                    End Select
                End If

                ' The three blocks that follow are tested independently, so a style meeting more
                ' than one condition gets each block's symbols in turn. This one needs ULength 0
                ' and a back dart code from 5 to 8, and it adds the princess line plus the trouser
                ' symbol for the length.
                If udtStyle.ULength = 0 Then
                    'if low bdarts then Princess line left included under hips
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                            ' Example: SsDrop 0.5 places PrincessHipHugger, while an SsDrop of 0
                            ' or below places PrincessWaist.
                            If udtSetting.SsDrop > 0 Then
                                SymbolName = "PrincessHipHugger"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Else
                                SymbolName = "PrincessWaist"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            End If

                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4
                                            SymbolName = "Trousers"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 1
                                            SymbolName = "TrouserSlim"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 3
                                            SymbolName = "TrouserFlared"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 5
                                            SymbolName = "TrouserBootCut"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                    End Select

                            End Select
                    End Select
                End If

                ' The Princess lower style adds the same princess line and trouser symbol whatever
                ' ULength and BDarts are.
                If udtStyleText.LStyle = "Princess" Then
                    If udtSetting.SsDrop > 0 Then
                        SymbolName = "PrincessHipHugger"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                    Else
                        SymbolName = "PrincessWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                    End If
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                            End Select
                    End Select

                End If

            ' Gathered legs place only the crotch line and an EmpirePegTop shape; there is no
            ' FittedLowerSide and no crotch-cut or princess symbol.
            Case "Gathered"
                SymbolName = "BackCrotch"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Select Case iLength
                    Case 1 'Shorts
                        SymbolName = "EmpirePegTopShorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2 'Bermuda
                        SymbolName = "EmpirePegTopBermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3 'Knee
                        SymbolName = "EmpirePegTopKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4 'Capri
                        SymbolName = "EmpirePegTopCapri"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 5 'Gathered Leg Pant
                        SymbolName = "EmpirePegTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

        End Select

        ' The hem step comes after the legs, so its symbols are placed last, and it reads the
        ' iLength set above.
        Call GetPantsBackHemlineDrawing()

        'DeSelect All for Jumpsuit before calling Jumpsuit Global Notes
        bReturnVal = gsDrawBackCAD.DeSelectAll

    End Sub

    ''' <summary>
    ''' Entry point for the back sleeves. Places the left sleeve body (names ending in L, apart from
    ''' the cape, peasant and convertible names, which carry no side letter), then the right body
    ''' through GetSleeveRightBackDrawing when allowed, and finally GetSleeveCuffBackDrawing for
    ''' both sleeves' wrist details. Most cases key on SleeveLenOption directly; codes 38 and 42 use
    ''' iLength, which is copied from it at entry.
    ''' </summary>
    Friend Sub GetSleeveBackDrawing()

        iLength = udtStyle.SleeveLenOption

        ' Left gusset, placed first and under the same test as the right-side gusset.
        If udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetL"
            'ShapeSymbol: drop position is (0,0)
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        'GET SLEEVENECK DRAW
        Select Case udtStyle.SleeveStyle

            Case 46 'Shaped Two Pc
                SymbolName = "ShapedTwoPcL"
                'shape symbol. drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Codes 39 and 1 place no left sleeve body; the right-body and cuff steps at the end
            ' still run for them.
            Case 39 '39=scottish

            Case 1 'none
                'No drape

            Case 2, 3, 20, 21 'basic, darted cap, fitted
                ' Codes 2, 3, 20 and 21 share one body choice here, and code 3 places the
                ' darted-cap symbol first.
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapL"
                    'ShapeSymbol, drop position is (0,0)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' A detachable sleeve has shapes only for Med and Long, so Short and Elbow place
                ' no left body. The right sleeve body and the right cuff details are also skipped
                ' for detachable sleeves.
                If udtStyle.SleeveDetachable Then

                    Select Case udtStyle.SleeveLenOption

                        Case 3
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Else

                    ' A fixed sleeve takes the set-in shape for its length, or the flared shape
                    ' when SleeveSeam is 6. Example: length 2 with seam 0 places SetInElbowL.
                    Select Case udtStyle.SleeveLenOption

                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

            ' Code 45 draws one cape shape with no side letter, chosen by WaistFit, HemlineSweep
            ' and length option. GetSleeveRightBackDrawing has no Case for 45, so the right side
            ' adds at most a gusset, followed by the cuff details.
            Case 45 'cape
                Select Case udtStyle.WaistFit
                    Case 1 'WaistConform = waist seam line exists
                        ' With a waist seam, sweep 3 and sweep 2 have their own tables, and every
                        ' other sweep value falls to the straight shapes.
                        Select Case udtStyle.HemlineSweep
                            Case 3 'fullness at hem
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' This inner choice reads iLength, which holds the
                                        ' SleeveLenOption value copied at entry.
                                        Select Case iLength
                                            Case 1 'tapered
                                                SymbolName = "CapeBackTaperedMed"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else 'straight line
                                                SymbolName = "CapeBackStraightMed"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 4
                                        Select Case iLength
                                            Case 1 'tapered
                                                SymbolName = "CapeBackTaperedLong"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else 'straight line
                                                SymbolName = "CapeBackStraightLong"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Sweep 2 with a waist seam gives straight shapes for Short and Elbow
                            ' and flared ones for Med and Long.
                            Case 2
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackFlaredMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Without a waist seam, Short and Elbow use the St names. For sweep 2 only
                    ' Long reuses a waist-seam name, CapeBackFlaredLong; for other sweeps Med and
                    ' Long reuse CapeBackStraightMed and CapeBackStraightLong.
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 2 'hemline sweep flared
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStFlaredShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStFlaredElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStFlaredMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' Ruched shapes vary by length only, as on the right.
            Case 41 'ruched
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "RuchedShortL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "RuchedElbowL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "RuchedLongL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Back petal is one shape for every length.
            Case 4 'back petal
                SymbolName = "BackPetalL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Bell shapes vary by length only and ignore the seam code.
            Case 5 'bell
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "BellShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BellElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BellMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BellLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Bishop shapes vary by length only.
            Case 26 'bishop
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "BishopShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BishopElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BishopMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BishopLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 6, 16, 9, 47 'DoubleLayerSleeve,SimpleSleeve,Sleeve: (16="Two Piece Sleeve") ; (47="Felted Double Sleeve")

                ' Same base-and-split pattern as on the right: the set-in or flared base, then a
                ' Classic split for armhole 1 or a Casual split for armhole 2, and the base alone
                ' for any other armhole type.
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Codes 31, 7 and 43 are single cap shapes with no variants.
            Case 31 'cap
                SymbolName = "ShortCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7 'long cap 
                SymbolName = "CapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 43 'puffed cap 
                SymbolName = "PuffedCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Code 27 places CutOnCapL after CapL, the same left cap that code 7 uses.
            Case 27 'cutoncap
                SymbolName = "CapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Puff shapes vary by length only.
            Case 8 'puff sleeves
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "PuffShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PuffElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PuffMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PuffLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Only Long checks the seam, switching to FlaredSleeveLongL when SleeveSeam is 6.
            Case 10 'saddle
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "CowlShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CowlElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "CowlMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
            ' Armhole 1 gives Classic pleats, and 2 and 3 give Casual ones; any other armhole type
            ' places no left body at all for these codes.
            Case 11, 44 'pleated
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Slit shapes vary by length only.
            Case 36 'slit
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "SlitShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SlitElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SlitMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SlitLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Code 12 uses the Circle names, one per length.
            Case 12 'round
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CircleShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CircleElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "CircleMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "CircleLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Code 17 uses the OverarmSeam names, one per length.
            Case 17 'set back
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Half circle shapes vary by length only.
            Case 28 'semi circle
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "HalfCircleShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "HalfCircleMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "HalfCircleLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Code 13 uses the OffsetSlv names, one per length.
            Case 13 'slot
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Juliet and Juliet pointed are single shapes for every length.
            Case 14 'juliet
                SymbolName = "JulietL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 35 'juliet pointed
                SymbolName = "JulietPointedL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Plain set-in base for every length, with the shirring symbol for Med and Long only,
            ' matching the right side.
            Case 15 'petal
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.SleeveLenOption
                    Case 3
                        SymbolName = "ShirredMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Leg O Mutton, Ruffle and Short Flange are single shapes for every length.
            Case 18 'legomutton
                SymbolName = "LegOMuttonL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Lantern shapes vary by length only.
            Case 19 'lantern
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "LanternShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "LanternElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "LanternMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "LanternLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 25 'ruffle
                SymbolName = "RuffleL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 37 'short flange
                SymbolName = "ShortFlangeL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' With the Shrug upper style a detachable sleeve places SetInConvertibleBack for every
            ' length, and a fixed one a set-in base by length. Shrug never gets the shoulder
            ' placket symbol in this method.
            Case 22, 23

                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "SetInShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' For other upper styles a detachable kimono sleeve has shapes only for Med
                    ' and Long, each with its own placket symbol, so Short and Elbow place
                    ' nothing. A fixed kimono sleeve takes a shape for each length and then the
                    ' placket by length.
                    Case Else
                        If udtStyle.SleeveDetachable = True Then
                            Select Case udtStyle.SleeveLenOption

                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvertibleMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                                Case 4
                                    SymbolName = "KimonoConvertibleBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvertibleBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        Else
                            Select Case udtStyle.SleeveLenOption 'sleevelen
                                Case 1
                                    SymbolName = "KimonoShortL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            If udtStyle.ShoulderPlacket = True Then
                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SpMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SpElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SpShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

            ' The peasant names carry no side letter on this side; the right side uses names
            ' ending in R.
            Case 24 'peasant
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "PeasantShort"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PeasantElbow"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PeasantMed"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PeasantLong"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Set-in base, then the flange symbol, both chosen by length.
            Case 29 'flange
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "SetInShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SetInElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SetInMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SetInLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Flared base for every length. Med and Long add the FitFlare symbol and, with hem
            ' shape 3, FitGathers, and the cuff step leaves out its Gathered symbol for this code.
            Case 30 'flared
                Select Case udtStyle.SleeveLenOption 'sleevelen
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' Codes 32 and 33 ignore the length option: the long set-in base is always placed,
            ' then a two-piece symbol for armhole 1 or 2.
            Case 32 'two piece 
                SymbolName = "SetInLongL"
                'ShapeSymbol: drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 33 'leg of mutton
                SymbolName = "SetInLongL"
                'ShapeSymbol: drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' No separate base: armhole 1 takes the Classic gored names, 2 and 3 the Casual ones,
            ' and other armhole types place nothing.
            Case 34 'flared goured
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The draped sleeve is one shape for every length, with a separate Off Shoulder
            ' variant.
            Case 40 'drape
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        SymbolName = "OffShoulderDrapedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "DrapedSleeveL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Code 42 places a gathers symbol first. Both codes then pick knit or plain
            ' off-shoulder shapes by upper style text, flared or not by seam code 6, and the size
            ' by iLength.
            Case 38, 42 '(42 added for principesa gathered sleeve)

                If udtStyle.SleeveStyle = 42 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FullOffShoulderL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredKnitShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderFlaredKnitElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderFlaredKnitMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderFlaredKnitLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderKnitShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderKnitElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderKnitMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderKnitLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case Else
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderFlaredMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderFlaredLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

        End Select

        ' The right sleeve body is drawn only when the upper style is neither One Shoulder nor
        ' Peasant and the sleeve is not detachable. The cuff step's own right-side guard leaves
        ' out the Peasant test.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyleText.UStyle <> "Peasant" And udtStyle.SleeveDetachable = False Then GetSleeveRightBackDrawing()


        ' The wrist details come last, after both bodies, and run for every style code, including
        ' codes that drew no body.
        GetSleeveCuffBackDrawing()

    End Sub

    ''' <summary>
    ''' Drop point passed with every placement. Nothing in this module assigns it, so every symbol
    ''' is placed at the same point.
    ''' </summary>
    Dim dpP0 As Point2d

    ''' <summary>
    ''' Receives the result of DeSelectAll at the end of GetJumpsuitPantsBackDrawing.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Shared length option. GetSleeveRightBackDrawing, GetSleeveCuffBackDrawing,
    ''' GetSleeveBackDrawing and GetJumpsuitPantsBackDrawing set it on entry, and
    ''' GetPantsBackHemlineDrawing only reads it. A Dim at module level is private to the module, so
    ''' only these methods can change it.
    ''' </summary>
    Dim iLength As Integer = 0

    ''' <summary>
    ''' Each placement sets it just before calling PlaceBackDrawingSymbolBP, so between calls it
    ''' holds only the last name placed.
    ''' </summary>
    Dim SymbolName As String = "" 'name of the symbol to be inserted/placed

    Dim sClosure As String = ""

    Dim sNeck As String = ""

    Dim sCollar As String = ""

    Dim sOpenExt As String = ""

End Module
