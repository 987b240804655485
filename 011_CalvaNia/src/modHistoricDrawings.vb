''' <summary>
''' Builds the front view of historic garment patterns by choosing named drawing symbols from the
''' selected style, armhole, neckline, closure, hem and sleeve settings, and passing each name with
''' the point dpP0 to PlaceDrawingSymbolBP. The routines GetPMB01Drawing through GetPMB04Drawing
''' each hide and clear gsDrawFrontCAD, place their symbols, deselect, show and zoom the surface,
''' and the first three then call the matching routine in modHistoricDrawingsBack. Shared helpers
''' draw the neckline or collar, the front extension pieces, the side and hem, and the sleeves with
''' their cuffs. They read udtStyle and udtStyleText, and several take a length code where 1, 2 and
''' 3 pick the short, knee and long symbol sets. That code is kept in the module field iLength,
''' which GetDrawingLength fills from the garment type and settings and individual style cases then
''' overwrite, so module fields carry state from one call to the next.
''' </summary>
Module modHistoricDrawings

    ''' <summary>
    ''' Insertion point passed to every PlaceDrawingSymbolBP call in the module. Nothing here
    ''' assigns it, so every symbol in every drawing receives this same point.
    ''' </summary>
    Private dpP0 As Point2d
    ''' <summary>
    ''' Holds the value returned by gsDrawFrontCAD.DeSelectAll at the end of each front drawing.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch name of the next symbol to place. Every placement assigns it immediately before the
    ''' call, so no routine depends on its value on entry, and after a routine returns it holds only
    ''' the last name used.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' Length code shared by GetPMB01Drawing and GetPMB02Drawing: 1 short, 2 knee, 3 long, matching
    ''' the Short, Knee and Long words GetDrawingLength derives from it. GetPMB01Drawing refreshes
    ''' it through GetDrawingLength before its style cases overwrite it. GetPMB03Drawing declares a
    ''' local of the same name, so it neither reads nor changes this field.
    ''' </summary>
    Private iLength As Integer = 0
    ''' <summary>
    ''' Length word written by GetDrawingLength: a pant length for garment types 5 and 6, otherwise
    ''' Long, Knee or Short from iLength. It is passed ByRef, so a type 5 or 6 call with a
    ''' PantLenOption outside 1 to 5 keeps the word left by an earlier call.
    ''' </summary>
    Private sLength As String = ""
    ''' <summary>
    ''' Leg-style word taken from udtStyle.PantLegStyle values 1 to 5. GetDrawingLength assigns it
    ''' only on a matching case, so any other value keeps the previous word.
    ''' </summary>
    Private sPantLeg As String = ""
    ''' <summary>
    ''' Closure prefix derived from udtStyle.UClosure, using the same Sng, Zip and Back prefixes
    ''' that appear in the symbol names chosen elsewhere in the module. Codes with no case keep the
    ''' previous prefix.
    ''' </summary>
    Private sClosure As String = ""
    ''' <summary>
    ''' Secondary closure prefix, read from LClosure for garment types 6 and 8 and from BClosure for
    ''' all other types. Only Zip and Sng are ever written, and any other code leaves the previous
    ''' value.
    ''' </summary>
    Private sBClosure As String = ""

    ''' <summary>
    ''' Draws the front of the earlier gowns, tunics and over-garments in a fixed sequence: an
    ''' optional armhole symbol, the style's own body symbols, the neckline or collar, the front
    ''' extension, the generic side and hem, and the sleeves. Each later stage has an exclusion list
    ''' for styles whose own case already supplied that part or that have no such part. The routine
    ''' ends by requesting the PMB01 back view.
    ''' </summary>
    Friend Sub GetPMB01Drawing()

        ' The surface stays hidden while it is cleared and every symbol is placed, and is shown
        ' and zoomed only after the selection has been cleared.
        gsDrawFrontCAD.Visible = False

        '== Clear Everything
        gsDrawFrontCAD.ClearDrawing()

        '== Intialize Length Closure Variable
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' GetDrawingLength has now set iLength from the garment type and measurements. The styles
        ' listed here have no armhole, so the jump to NoArmhole bypasses the ArmholeType select
        ' and no Classic, Casual, Sleeveless or StraightArm symbol is added to them, whatever the
        ' armhole setting holds.
        Select Case udtStyleText.UStyle
            Case "14th Sideless Gown 1", "14th Sideless Gown 2", "Kalasiris", "Mantle 1", "Mantle 2", "Surcote 1", "Surcote 2"
                GoTo NoArmhole
        End Select

        ' ArmholeType picks a single armhole symbol. Codes 2 and 3 share the Casual symbol, and a
        ' code outside 1 to 5 places no armhole symbol at all.
        Select Case udtStyle.ArmholeType

            Case 1 'Classic
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 2, 3 'Casual, Extreme
                SymbolName = "Casual"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 4 'Sleeveless
                SymbolName = "Sleeveless"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 5 'Straight Arm
                SymbolName = "StraightArm"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

' Every style reaches this point, either after its armhole symbol or directly through the jump.
' Most cases overwrite iLength, which the extension and side-and-hem stages read later, and place
' the style's body symbols. A style with no case here keeps the GetDrawingLength value and adds no
' body symbol.
NoArmhole:

        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath"
                ' Fixed at knee length, whatever FinLength says. GetSideAndHemShape later reads
                ' this value, while the Egyptian Sheath case of the extension routine ignores
                ' length altogether.
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Roman Dalmatic"
                ' Forced to long, so the extension stage adds Knee and Long pieces and the generic
                ' side and hem uses its long symbols.
                iLength = 3
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Romanesque Gown"
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Byzantine Stola"
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "11th Tunic"
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "11th Gown"
                iLength = 3
                ' For 11th Gown, 12th Early Gown and Pellison 2, a SleeveSeam of 8 or 9 adds the
                ' Classic armhole beneath the Kimono body. Any other seam value gives the Kimono
                ' alone.
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "12th Early Gown"
                iLength = 3
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "12th Bliaut 1"
                ' The Bliauts are short. Their case in the extension routine ignores length, and
                ' GetSideAndHemShape gives Bliaut 2 and 3 a fixed short side and hem when the hem
                ' is flared and the waist fitted.
                iLength = 1
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "GatheredYokeLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "12th Bliaut 2"
                iLength = 1
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Bliaut 2 differs from Bliauts 1 and 3 only by this empire waist, placed between
                ' the Kimono body and the gathered yoke.
                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "GatheredYokeLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "12th Bliaut 3"
                iLength = 1
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "GatheredYokeLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "12th Bliaut Corsage"
                ' Only the length is set for this style. Its whole outline comes from the
                ' neckline, extension, side-and-hem and sleeve stages that follow.
                iLength = 1

            Case "12th Late Gown"
                iLength = 3
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "13th Gown"
                iLength = 3
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "14th Side Lace Gown"
                iLength = 3
                ' Side lacing is placed here. The sides, hem and sleeves still come from the
                ' generic stages further down.
                SymbolName = "SideLacingLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "14th Sideless Gown 1"
                ' The sideless gowns skipped the armhole select. With a flared sweep and an
                ' unfitted waist, GetSideAndHemShape gives them only FlaredLongHem, with no
                ' length-based side.
                iLength = 3
                SymbolName = "SidelessGown1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "14th Sideless Gown 2"
                iLength = 3
                SymbolName = "SidelessGown2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "14th Cotehardie"
                iLength = 3
                ' The Cotehardie adds only the fitchets here. Its body, sides and sleeves come
                ' from the later stages with length 3.
                SymbolName = "Fitchets"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "14th Kirtle"
                ' Like the Corsage, the 14th Kirtle and the 15th Houppelande only set length here
                ' and rely on the later stages for every symbol.
                iLength = 3

            Case "15th Houppelande"
                iLength = 3

            Case "15th Gown"
                iLength = 3
                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireCircleLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "15th Kirtle"
                iLength = 3
                ' When no collar is set, the neckline stage gives the 15th Kirtle the
                ' 15KirtleFront symbol instead of an FNeckline shape.
                SymbolName = "FlaredPrincessLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "15th Late Gown"
                iLength = 3
                SymbolName = "SideDart"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kalasiris"
                iLength = 2
                ' iLength is set to 2 on the line above, so this select places CaftanKnee.
                Select Case iLength
                    Case 2
                        SymbolName = "CaftanKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CaftanLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Mantle 1"
                ' The mantles and Surcote 1 leave iLength as GetDrawingLength set it. Every later
                ' stage excludes these three styles, so that value selects nothing for them.
                SymbolName = "Mantle1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Mantle 2"
                SymbolName = "Mantle2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Cyclas"
                ' The Cyclas was not in the armhole exclusion list, so it keeps the ArmholeType
                ' symbol and adds Sleeveless on top of it, then draws its side and hem with the
                ' long length.
                iLength = 3
                SymbolName = "Sleeveless"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

            Case "Surcote 1"
                SymbolName = "Surcote1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Surcote 2"
                ' The side and hem are placed before the Kimono body and the dedicated
                ' Surcote2Sleeve symbol. GetSleeveDrawing is never called for this style.
                iLength = 3
                GetSideAndHemShape(iLength)

                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Surcote2Sleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pellison 1"
                ' The Pellisons draw side, hem and sleeves inside their own case, before the
                ' neckline stages run, and both generic stages below exclude them.
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetSleeveDrawing()

            Case "Pellison 2"
                iLength = 2
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Unlike Pellison 1, Pellison 2 applies the same SleeveSeam 8 or 9 rule as the
                ' 11th and 12th Early Gowns and adds the Classic armhole over the Kimono.
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                GetSideAndHemShape(iLength)

                GetSleeveDrawing()
        End Select

        '======= Get Historical Necklines
        '== Necklines are always on CF
        '============================================================
        Select Case udtStyleText.UStyle
            ' The mantles and Surcote 1 get no neckline and no collar. For every other style
            ' GetHistoricNecklineDrawing runs, and when CollarStyle is positive its collar branch
            ' replaces the neckline entirely.
            Case "Mantle 1", "Mantle 2", "Surcote 1"
            Case Else
                GetHistoricNecklineDrawing(iLength)
        End Select

        '== Get Historical Neckline Extensions
        Select Case udtStyleText.UStyle
            ' The exclusions match the neckline stage. The extension routine receives the iLength
            ' settled above, which decides whether Knee and Long extension pieces are added.
            Case "Mantle 1", "Mantle 2", "Surcote 1"
            Case Else
                GetHistoricNecklineExtensionDrawing(iLength)
        End Select

        Select Case udtStyleText.UStyle
            ' 15th Gown already places its empire waist and skirt symbols, Kalasiris its caftan,
            ' and the mantles and Surcote 1 their whole outline; Cyclas, Surcote 2 and both
            ' Pellisons drew their side and hem in their own case. The generic side and hem would
            ' draw over them.
            Case "15th Gown", "Kalasiris", "Mantle 1", "Mantle 2", "Surcote 1", "Cyclas", "Surcote 2", "Pellison 1", "Pellison 2"
            Case Else
                ' Example: a 13th Gown with HemlineSweep 1, an unfitted waist and length 3 gets
                ' StraightSideStraightShort, StraightKnee, StraightLong and StraightLongHem.
                GetSideAndHemShape(iLength)
        End Select

        Select Case udtStyleText.UStyle
            ' The listed styles either get no sleeve drawing in this routine (Kalasiris, Cyclas,
            ' both mantles, Surcote 1) or placed their sleeves in their own case (Surcote 2, both
            ' Pellisons).
            Case "Kalasiris", "Cyclas", "Mantle 1", "Mantle 2", "Surcote 1", "Surcote 2", "Pellison 1", "Pellison 2"
            Case Else
                GetSleeveDrawing()
        End Select

        ' Everything is deselected before the surface becomes visible again.
        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.Visible = True

        ' The zoom to fit runs after the surface is visible and the full front is in place. Only
        ' then is the back view requested.
        gsDrawFrontCAD.ZoomAllTool()

        '=== Get the Back Drawing
        modHistoricDrawingsBack.GetPMB01BackDrawing()

    End Sub

    ''' <summary>
    ''' This routine never calls GetDrawingLength, so the module-level iLength keeps whatever the
    ''' previous drawing left in it unless the style case below assigns a new value. Both
    ''' 17th Early Gowns and 18th Chemise Reine never assign it.
    ''' </summary>
    Friend Sub GetPMB02Drawing()

        gsDrawFrontCAD.Visible = False

        '== Clear Everything
        gsDrawFrontCAD.ClearDrawing()

        ' These styles skip the ArmholeType select and jump straight to NoArmhole. Each supplies
        ' its own upper body or none; 17th Mid Gown, for example, places OffShoulderArmscye
        ' itself.
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown", "Cloak", "Cape1", "Cape2", "18th Chemise Reine"
                GoTo NoArmhole
        End Select

        ' This is the same armhole mapping as in GetPMB01Drawing: codes 2 and 3 share Casual, and
        ' a code outside 1 to 5 places nothing.
        Select Case udtStyle.ArmholeType

            Case 1 'Classic
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 2, 3 'Casual, Extreme
                SymbolName = "Casual"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 4 'Sleeveless
                SymbolName = "Sleeveless"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 5 'Straight Arm
                SymbolName = "StraightArm"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

' Each case below places the style's body symbols and most also set the length. Surcote 3 and
' Surcote 4 have no body symbol of their own; their cases call GetSideAndHemShape and
' GetSleeveDrawing directly, ahead of the neckline stages.
NoArmhole:

        Select Case udtStyleText.UStyle
            Case "18th Chemise Reine"
                SymbolName = "18Chemise"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Empire Gown"
                ' This uses the same empire bodice, waist and circle-skirt trio as the 15th Gown.
                ' When no collar is set, the neckline stage adds 16EarlyEmpireFront.
                iLength = 3
                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireCircleLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Early Gown"
                ' Only the side dart is placed here. If the sleeve style is Dalmatic,
                ' GetSleeveDrawing turns it into FalseSleeve for this style.
                iLength = 3
                SymbolName = "SideDart"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Mid Gown"
                ' Three symbols make up the bodice seams and skirt. As with the 16th Early Gown, a
                ' Dalmatic sleeve becomes FalseSleeve.
                iLength = 3
                SymbolName = "ArmscyePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "16MidGownSkirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Late Gown"
                ' This uses the 16LateGown1Skirt symbol plus a ruffle. With no collar set, its
                ' neckline is 15KirtleFront, which it shares with the 15th Kirtle.
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "16LateGown1Skirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackRuffleJeweledVee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Ruffle"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Mid Gown"
                ' The bodice is off the shoulder. With no collar, the neckline stage gives it
                ' OffShoulderBackScoop, and Puff or Gathered sleeves become the OffShoulderPuff
                ' set.
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "OffShoulderArmscye"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "GatheredPointWaistLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Early Gown 1"
                ' This single outline symbol is the whole body. The neckline, side-and-hem and
                ' sleeve stages all exclude this style, so only the extension stage adds anything
                ' to it.
                SymbolName = "17EarlyGown1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Early Gown 2"
                ' This is drawn like Early Gown 1, except that GetSleeveDrawing is still called
                ' for it below.
                SymbolName = "17EarlyGown2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Mantua"
                ' Bodice, belt, pleats and skirt are all placed here. With no collar the neckline
                ' stage adds MantuaNeck, and the extension stage excludes this style.
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "MantuaBelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "MantuaPleats"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "MantuaSkirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "18th Early Gown"
                ' Only the pleats are placed here. With no collar the neckline stage adds
                ' 18EarlyGownNeck, and the extension stage excludes this style.
                iLength = 3
                SymbolName = "18EarlyGown1Pleats"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "18th Late Gown"
                ' This reuses the 16th Late Gown skirt symbol and, with no collar, shares
                ' 18EarlyGownNeck with the 18th Early Gown.
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "16LateGown1Skirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "19th Early Gown"
                iLength = 3
                ' Six symbols, including the 16LateGown1Back piece, are placed here, and
                ' GetHistoricNecklineDrawing is excluded for this style further down.
                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "SquareNeckGathers"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireGatheredLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireBelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "16LateGown1Back"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "19th Mid Gown 1"
                ' This is the knee-length gown of the group. With the Scalloped collar text, the
                ' neckline stage gives this style its own scalloped collar and seam symbols.
                iLength = 2
                SymbolName = "UpperWaistDart1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Waistline"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FlaredGatheredKnee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "19th Mid Gown 2"
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ShoulderPrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "19MidGown2Skirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "19th Late Gown"
                ' This is the only case in this routine that sets length 1, so the extension stage
                ' adds no Knee or Long pieces for it.
                iLength = 1
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ShoulderPrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "19LateGown1Skirt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Cloak"
                ' The Cloak is long. When its closure is not 1, 3, 15, 17 or 18, the extension
                ' stage still draws FOpenJewel and the Open pieces for it.
                iLength = 3
                SymbolName = "Cloak"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Surcote 3"
                iLength = 3
                ' Side and hem come first, then the sleeve. With the Surcote sleeve style,
                ' GetSleeveDrawing picks Surcote3Short through Surcote3Long by sleeve length.
                GetSideAndHemShape(iLength)
                GetSleeveDrawing()

            ' Surcote 4 is long, as Surcote 3 and its back drawing.
            Case "Surcote 4"
                iLength = 3
                ' These are the same two calls as Surcote 3, but a Surcote sleeve here takes the
                ' Surcote3Back symbols, and a Stand collar gives Surcote4Collar.
                GetSideAndHemShape(iLength)
                GetSleeveDrawing()
        End Select

        Select Case udtStyleText.UStyle
            ' The neckline stage is skipped for these four styles. For every other style, a
            ' positive CollarStyle draws a collar instead of a neckline.
            Case "17th Early Gown 1", "17th Early Gown 2", "19th Early Gown", "18th Chemise Reine"
            Case Else
                GetHistoricNecklineDrawing(iLength)
        End Select

        Select Case udtStyleText.UStyle
            ' The extension stage is skipped for these four styles. Example for the rest: closure
            ' 1 with length 3 places SngEmpire, SngShort, SngKnee and SngLong.
            Case "17th Mantua", "18th Early Gown", "18th Late Gown", "18th Chemise Reine"
            Case Else
                GetHistoricNecklineExtensionDrawing(iLength)
        End Select

        Select Case udtStyleText.UStyle
            ' Every listed style places its own skirt or lower-body symbol above, and both
            ' Surcotes their side and hem. The generic side and hem is added only for the rest,
            ' including 16th Early Gown and 18th Early Gown.
            Case "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown", "17th Mantua", "18th Late Gown", "19th Early Gown", "19th Mid Gown 1", "19th Mid Gown 2", "19th Late Gown", "Cloak", "18th Chemise Reine", "Surcote 3", "Surcote 4"

            Case Else
                GetSideAndHemShape(iLength)

        End Select

        Select Case udtStyleText.UStyle
            ' Sleeves are skipped for styles that get no sleeve drawing in this routine (17th
            ' Early Gown 1, Cloak, 18th Chemise Reine) and for Surcote 3 and 4, whose cases
            ' already called GetSleeveDrawing.
            Case "17th Early Gown 1", "Cloak", "Surcote 3", "Surcote 4", "18th Chemise Reine"
            Case Else
                GetSleeveDrawing()
        End Select

        ' This is the same closing sequence as GetPMB01Drawing, followed by the PMB02 back view.
        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        '=== Get the Back Drawing
        modHistoricDrawingsBack.GetPMB02BackDrawing()

    End Sub

    ''' <summary>
    ''' Draws the front of chemises, partlets, corsets, supports, petticoats, bustles, stomachers
    ''' and pads. There is no shared armhole or stage sequence here: each style case places its
    ''' symbols and calls exactly the helpers it needs, so a new style must list all of its own
    ''' calls in its case.
    ''' </summary>
    Friend Sub GetPMB03Drawing()

        ' This local shadows the module field for the whole routine. Every helper call and length
        ' select here sees 3, and the shared iLength used by the other drawings keeps its value.
        Dim iLength As Integer = 0
        iLength = 3 'Always CoupleLength

        gsDrawFrontCAD.Visible = False

        '== Clear Everything
        gsDrawFrontCAD.ClearDrawing()

        '===== Draw Historic Garments ====================================================================

        Select Case udtStyleText.UStyle

            ' A chemise follows the full chain: body symbol, side and hem, neckline, extension and
            ' sleeves, each helper using length 3.
            Case "Classic Chemise"
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetHistoricNecklineDrawing(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

                GetSleeveDrawing()

            Case "Dolman Chemise"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetHistoricNecklineDrawing(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

                GetSleeveDrawing()

            Case "Yoked Chemise"
                ' The yoke symbol is placed in place of a neckline, so GetHistoricNecklineDrawing
                ' is not called, while the extension and sleeves still are.
                SymbolName = "YokedChemise"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

                GetSleeveDrawing()

            Case "Raglan Chemise"
                SymbolName = "RaglanJewelNeck"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetHistoricNecklineDrawing(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

                GetSleeveDrawing()

            Case "SleevelessChemise"
                ' This is drawn like Classic Chemise, without GetSleeveDrawing.
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                GetSideAndHemShape(iLength)

                GetHistoricNecklineDrawing(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

            Case "Shift"
                ' The Classic armhole is left out for a Cap sleeve; GetSleeveDrawing then places
                ' Cap and CutOnCap.
                If udtStyleText.SleeveStyle <> "Cap" Then
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                GetSideAndHemShape(iLength)

                GetHistoricNecklineDrawing(iLength)

                GetHistoricNecklineExtensionDrawing(iLength)

                GetSleeveDrawing()

            Case "Chemisette"
                ' Body symbol and neckline only, with no extension, hem or sleeve stage.
                SymbolName = "Chemisette"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                '== Historic Necklines
                GetHistoricNecklineDrawing(iLength)

            Case "Partlet"
                ' Partlets call only the neckline stage, and that routine leaves out its Empire
                ' day/night pieces for the three partlet names, so the waist comes from the
                ' EmpireWaist symbol placed here.
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                '== Historic Necklines
                GetHistoricNecklineDrawing(iLength)

            Case "Sleeveless Partlet"
                ' This is the Partlet set with the Sleeveless armhole instead of Classic.
                SymbolName = "Sleeveless"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                '== Historic Necklines
                GetHistoricNecklineDrawing(iLength)

            Case "Gathered Partlet"
                ' This is the Partlet set plus GatheredNeck.
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "EmpireUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "GatheredNeck"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                '== Historic Necklines
                GetHistoricNecklineDrawing(iLength)

            Case "Bliaut Corset"
                ' UClosure 0 gives the plain front and 17 the laced front. Any other closure
                ' places nothing for this style.
                Select Case udtStyle.UClosure
                    Case 0
                        SymbolName = "BliautCorsetFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 17
                        SymbolName = "BliautCorsetFrontLaced"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "16th Early Corset 1"
                ' Each corset maps to one fixed symbol, with no closure or length variant.
                SymbolName = "Corset1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Early Corset 2"
                SymbolName = "Corset2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Late Corset"
                SymbolName = "Corset3"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Corset 1"
                SymbolName = "Corset4"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Corset 2"
                SymbolName = "Corset5"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "18th Corset"
                SymbolName = "Corset6"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Renaissance Stay"
                ' This is a two-level choice: UClosure 17 picks the FrontLace pair and any other
                ' closure the plain pair, then CorsetTabs 1 or 2 picks within that pair. A
                ' CorsetTabs value other than 1 or 2 places nothing. Example: closure 5 with tabs
                ' 2 gives RenStay2Front.
                Select Case udtStyle.UClosure
                    Case 17
                        Select Case udtStyle.CorsetTabs
                            Case 1
                                SymbolName = "RenStay1FrontLace"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "RenStay2FrontLace"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case Else
                        Select Case udtStyle.CorsetTabs
                            Case 1
                                SymbolName = "RenStay1Front"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "RenStay2Front"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            Case "Waist Cincher"
                ' Codes 18 and 17 choose the Hooks and Lacing variants. Every other closure,
                ' including 0, falls to the plain WaistCincher.
                Select Case udtStyle.UClosure
                    Case 18
                        SymbolName = "WaistCincherHooks"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 17
                        SymbolName = "WaistCincherLacing"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "WaistCincher"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Wheel Farthingale"
                SymbolName = "WheelFarthingale"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Panier"
                SymbolName = "Panier"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Hoop Skirt"
                SymbolName = "HoopSkirt2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pocket Hoop"
                SymbolName = "PocketHoop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Crinoline"
                SymbolName = "CrinolineLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Petticoat"
                ' Nine symbols are placed whatever the length, so this style does not depend on
                ' iLength.
                SymbolName = "PrincessShort"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ZipperWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "SideZipperButton"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PrincessKnee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PrincessLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FlaredKnee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FlaredLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FlaredLongHem"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Dirndl"
                SymbolName = "DirndlLong"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "DrawstringWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Petticoat Bustle"
                SymbolName = "WaistDart1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ZipperWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' With iLength fixed at 3 this select takes its first branch, placing
                ' FittedLowerSide, FlaredLong, FlaredKnee, FlaredLongHem and FlaredRuffleLong
                ' after the dart and the waist zipper.
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "FlaredLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Ruffled Bustle"
                SymbolName = "RuffleBustle"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Ruched Bustle"
                SymbolName = "RuchedBustle"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Half Bustle"
                SymbolName = "HalfBustle"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Ruffled Petticoat"
                SymbolName = "ZipperWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Two length selects run in turn, the first for the skirt and ruffle and the
                ' second for the princess overlay. At length 3 this gives FittedLowerSide,
                ' FlaredLong, FlaredKnee, FlaredLongHem, FlaredRuffleLong and then
                ' FlaredPrincessLong.
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "FlaredLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredRuffleShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case iLength
                    Case 1
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FlaredPrincessKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "FlaredPrincessLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Drawers"
                ' Waist, leg and crotch symbols, with no length variant.
                SymbolName = "ElasticWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Pants"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Combination"
                ' Classic, Cap, SngJewel and JewelforJewel are placed directly instead of through
                ' the neckline and sleeve helpers, so CollarStyle, FNeckline and SleeveStyle do
                ' not change this style.
                SymbolName = "Classic"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Cap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "SngJewel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "JewelforJewel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "SngEmpire"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "SngShort"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Pants"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Triangle Stomacher"
                '== Stomachers
                SymbolName = "TriangleStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Square Stomacher"
                SymbolName = "SquareStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Shaped Stomacher"
                SymbolName = "ShapedStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Tabbed Stomacher"
                SymbolName = "TabbedStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Arrow Stomacher"
                ' The style name and the symbol name differ here: Arrow Stomacher draws
                ' PointedStomacher.
                SymbolName = "PointedStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Butterfly Stomacher"
                SymbolName = "ButterflyStomacher"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 1"
                SymbolName = "Pad1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 2"
                SymbolName = "Pad2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 3"
                SymbolName = "Pad3"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 4"
                SymbolName = "Pad4"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 5"
                SymbolName = "Pad5"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pad 6"
                SymbolName = "Pad6"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Roll Pad"
                SymbolName = "RollPad"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' A style with no case above reaches this point with an empty drawing, which is still
        ' shown and zoomed and is followed by the PMB03 back view.
        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        '=== Get the Back Drawing
        modHistoricDrawingsBack.GetPMB03BackDrawing()

    End Sub

    ''' <summary>
    ''' Draws one headwear symbol chosen by style name. There is no length, closure or helper stage,
    ''' and unlike the other three drawing routines it requests no back view.
    ''' </summary>
    Friend Sub GetPMB04Drawing()

        gsDrawFrontCAD.Visible = False

        '== Clear Everything
        gsDrawFrontCAD.ClearDrawing()

        Select Case udtStyleText.UStyle

            Case "Coif 1"
                SymbolName = "Coif1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Coif 2"
                SymbolName = "Coif2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Coif 3"
                SymbolName = "Coif3"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Coif 4"
                SymbolName = "Coif4"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Tailed Cap"
                SymbolName = "TailedCap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Liripipe Hood"
                SymbolName = "LiripipeHood"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Hennin"
                SymbolName = "Hennin"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Fillet"
                SymbolName = "Fillet"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Templers"
                SymbolName = "Templers"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Bucket Templers"
                SymbolName = "BucketTemplers"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Snood 1"
                SymbolName = "Snood1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Snood 2"
                SymbolName = "Snood2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Barbette"
                '============================================================
                SymbolName = "Barbette"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Wimple and Gorget share the Gorget symbol.
            Case "Wimple", "Gorget"
                '============================================================
                SymbolName = "Gorget"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' An unlisted headwear style leaves the surface empty, but it is still deselected, shown
        ' and zoomed.
        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Chooses either a collar or a neckline for the front. A positive udtStyle.CollarStyle takes
    ''' the collar branch, keyed on the collar text, and then exits, so no neckline is drawn.
    ''' Otherwise a few named styles get fixed neck symbols, and all others combine FNeckline with
    ''' UClosure and then receive the Empire day/night pieces.
    ''' </summary>
    Friend Sub GetHistoricNecklineDrawing(ByVal iLength As Integer)

        ' A CollarStyle of 0 or below falls through to the neckline section. A positive value
        ' whose text matches none of the cases draws nothing at all, because the Exit Sub below
        ' still runs.
        If udtStyle.CollarStyle > 0 Then
            '== Determine Neckline
            '===================================================================================
            Select Case udtStyleText.CollarStyle

                ' Most collars follow one closure pattern: 3 gives the Zip variant, 1 the Sng
                ' variant, 15 and 18 both the Back and FOpen pieces, and any other closure only
                ' the Back piece. The Zip and Sng prefixes match what GetDrawingLength writes into
                ' sClosure for codes 3 and 1.
                Case "Cut On Stand"
                    '== Standing Collars =========================================================
                    Select Case udtStyle.UClosure
                        Case 3
                            SymbolName = "ZipCutOnStand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SngCutOnStand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 15, 18
                            SymbolName = "BackCutOnStand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenCutOnStand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BackCutOnStand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Sewn On Stand draws Mandarin symbols with the same closure pattern, and the
                ' Stand collar further down reuses this mapping.
                Case "Sewn On Stand"
                    Select Case udtStyle.UClosure
                        Case 3
                            SymbolName = "ZipMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SngMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 15, 18
                            SymbolName = "BackMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BackMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case "Peter Pan"
                    Select Case udtStyle.UClosure
                        Case 3
                            SymbolName = "ZipPeterPan"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SngPeterPan"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 15, 18
                            SymbolName = "BackPeterPan"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenPeterPan"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BackPeterPan"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' The Flat and Houppelande collar texts share the Flat symbols.
                Case "Flat", "Houppelande"
                    Select Case udtStyle.UClosure
                        Case 3
                            SymbolName = "ZipFlat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SngFlat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 15, 18
                            SymbolName = "BackFlat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenFlat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BackFlat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Scalloped breaks the usual pattern. For 19th Mid Gown 1 the collar and seam are
                ' always placed, and closure adds Zip, Open or Sng pieces, with other closures
                ' adding none. For every other style, any closure except 3 and 1 draws both
                ' BackFlatScalloped and FOpenFlatScalloped.
                Case "Scalloped"
                    '== Scalloped
                    '=========================================================
                    Select Case udtStyleText.UStyle
                        Case "19th Mid Gown 1"
                            SymbolName = "ScallopedCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SngScallopedCollarSeam"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.UClosure
                                Case 3
                                    SymbolName = "ZipScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 15, 18
                                    SymbolName = "OpenScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SngScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            Select Case udtStyle.UClosure
                                Case 3
                                    SymbolName = "ZipFlatScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SngFlatScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackFlatScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FOpenFlatScalloped"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                Case "Ruffle"
                    Select Case udtStyle.UClosure
                        Case 3
                            SymbolName = "ZipRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SngRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 15, 18
                            SymbolName = "BackRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BackRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case "Stand"
                    '== Stand Collar
                    Select Case udtStyleText.UStyle

                        ' Surcote 4 gets its own collar whatever the closure. Every other style
                        ' uses the Mandarin mapping of Sewn On Stand.
                        Case "Surcote 4"
                            SymbolName = "Surcote4Collar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            Select Case udtStyle.UClosure
                                Case 3
                                    SymbolName = "ZipMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SngMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 15, 18
                                    SymbolName = "BackMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "FOpenMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                Case "Gown"
                    ' The Gown, Pelerine and Egyptian collars ignore the closure entirely.
                    SymbolName = "15GownCollar"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pelerine"
                    SymbolName = "PelerineCollar"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PelerineCollarSeam"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Egyptian"
                    SymbolName = "EgyptianCollar"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
            '== END OF COLLARS
            Exit Sub

        End If

        '== begin necklines
        Select Case udtStyleText.UStyle
            ' The named styles in this select get a fixed neck symbol and skip both the FNeckline
            ' select and the Empire day/night block, which sit only in the Case Else below.
            Case "18th Early Gown", "18th Late Gown"
                '====================================================================================
                SymbolName = "18EarlyGownNeck"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Mantua"
                SymbolName = "MantuaNeck"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "17th Mid Gown"
                SymbolName = "OffShoulderBackScoop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "15th Kirtle", "16th Late Gown"
                SymbolName = "15KirtleFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "16th Empire Gown"
                SymbolName = "16EarlyEmpireFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "19th Early Gown"
                ' UClosure 3 swaps in the back-seam version of the back symbol; every other
                ' closure gets 16LateGown1Back.
                Select Case udtStyle.UClosure
                    Case 3
                        SymbolName = "16LateGown1BackSeam"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "16LateGown1Back"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' FNeckline chooses the shape and UClosure the variant, and each listed shape then
            ' adds its matching JewelFor symbol. Example: FNeckline 3 with UClosure 15 places
            ' BackVNeck, FOpenVNeck and JewelForVNeck, and the day/night block then adds
            ' BackEmpire.
            Case Else
                '==================================================================================== 
                Select Case udtStyle.FNeckline '1 Jewel, 2 Scoop, 6 Square, 3 VNeck, 5 SweetHeart, 28 JeweledVee, 4 Halter
                    ' Codes 1 and 37 share the closure variants and JewelForJewel, and 37 then
                    ' also adds GatheredNeck. For closure 17 the Jewel shape uses the FLaceJewel
                    ' name.
                    Case 1, 37
                        '== Jewels
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "FLaceJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.FNeckline
                            Case 37
                                SymbolName = "GatheredNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2
                        '== Scoops
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "LaceScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForScoop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        '== V-necks
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "LaceVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 6
                        '== Square
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "LaceSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForSquare"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        '== SweetHeart
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "LaceSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForSweetheart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 28
                        '== JeweledVees
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 17
                                SymbolName = "LaceJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "BackJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        SymbolName = "JewelForJeweledVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' FNeckline 4 places nothing of its own, and so does any unlisted FNeckline
                    ' value. The Empire day/night block below still runs for both.
                    Case 4
                        '== Halter

                End Select '== Using FNeckline

                ' The Empire day/night pieces: closure 3 gives ZipEmpire, 1 gives SngEmpire, 15 or
                ' 18 gives BackEmpire, and any other closure adds nothing. The three partlets skip
                ' this block; GetPMB03Drawing places their EmpireWaist and EmpireUpperSide
                ' directly.
                Select Case udtStyleText.UStyle
                    Case "Partlet", "Sleeveless Partlet", "Gathered Partlet"

                    Case Else
                        '== Day/Night Necklines
                        '=========================================================
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "ZipEmpire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1
                                SymbolName = "SngEmpire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 15, 18
                                SymbolName = "BackEmpire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

        End Select 'Using UStyle

    End Sub

    ''' <summary>
    ''' Adds the front opening pieces that run down from the neckline, chosen by UClosure and, for
    ''' most styles, lengthened by iLength. Each closure has its base pieces, length 2 adds Knee
    ''' pieces and length 3 adds Knee and Long pieces, while length 1 or any other value adds none.
    ''' Egyptian Sheath and the three Bliauts use fixed sets that ignore iLength.
    ''' </summary>
    Friend Sub GetHistoricNecklineExtensionDrawing(ByVal iLength As Integer)

        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath"
                ' Closure 3 gives ZipShort and ZipKnee, closure 1 gives SngEgyptian, SngShort and
                ' SngKnee, and any other closure places nothing.
                Select Case udtStyle.UClosure
                    Case 3
                        SymbolName = "ZipShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ZipKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 1
                        SymbolName = "SngEgyptian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
                Exit Sub

            Case "12th Bliaut 1", "12th Bliaut 2", "12th Bliaut 3"
                ' The Bliauts stop at Short pieces whatever the length. Closure 17 has no Empire
                ' piece, and 16 and unlisted closures draw nothing.
                Select Case udtStyle.UClosure
                    Case 3
                        SymbolName = "ZipEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ZipShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 15, 18
                        SymbolName = "OpenEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 1
                        SymbolName = "SngEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 17
                        SymbolName = "LaceShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 16
                        '== Hidden under Cloak

                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 3
                        '== Long Extensions
                        SymbolName = "ZipEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Example: with closure 3, length 2 gives ZipEmpire then ZipKnee, and
                        ' length 3 adds ZipLong after ZipKnee. Length 1 leaves only ZipEmpire,
                        ' with no short zip piece.
                        Select Case iLength
                            Case 2
                                SymbolName = "ZipKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ZipKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ZipLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 15, 18
                        SymbolName = "OpenEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Closures 15 and 18 always place OpenEmpire and OpenShort, then add Open
                        ' knee and long pieces by length.
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "OpenKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "OpenLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 1
                        SymbolName = "SngEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 2
                                SymbolName = "SngKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "SngKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "SngLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Lacing has its own short piece and then continues with the same Open knee
                    ' and long pieces as closures 15 and 18.
                    Case 17 'Lacing
                        SymbolName = "LaceShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "OpenKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "OpenLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Any other closure adds nothing except for the Cloak, which gets FOpenJewel
                    ' and the Open pieces. At the Cloak's length of 3 that is FOpenJewel,
                    ' OpenShort, OpenKnee and OpenLong.
                    Case Else
                        '== Center Front Open Extensions
                        Select Case udtStyleText.UStyle
                            Case "Cloak"
                                '== Under Cloak
                                SymbolName = "FOpenJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "OpenShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength
                                    Case 2
                                        SymbolName = "OpenKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "OpenKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "OpenLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select


                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Places sleeve, sleeve-hem and cuff symbols. It first converts the measured sleeve length
    ''' into udtStyle.SleeveLenOption 1 to 4, which most sleeve styles and every cuff select use to
    ''' pick their Short, Elbow, Med or Long symbol. It then chooses by sleeve style text, adds
    ''' gathered hems, and finally hands over to GetSleeveCuffsDrawing.
    ''' </summary>
    Private Sub GetSleeveDrawing()

        '== sleeve Length Loaded on CL Change
        Select Case udtStyleText.SleeveStyle
            ' Gigot is forced to option 4 whatever the measured length. The value is written back
            ' into udtStyle, so the hem and cuff selects, and any later reader, see the forced
            ' value.
            Case "Gigot"
                '== set Gigot Sleeve to Long
                udtStyle.SleeveLenOption = 4

            Case Else
                ' Upper bounds are inclusive. With SleeveShortLen 10, SleeveElbowLen 18 and
                ' SleeveThreeQtrLen 24, a length of 10 gives 1, 18 gives 2, 20 gives 3 and 25
                ' gives 4.
                If udtSetting.SleeveLength <= udtDefault.SleeveShortLen Then
                    udtStyle.SleeveLenOption = 1
                ElseIf udtSetting.SleeveLength > udtDefault.SleeveShortLen And udtSetting.SleeveLength <= udtDefault.SleeveElbowLen Then
                    udtStyle.SleeveLenOption = 2
                ElseIf udtSetting.SleeveLength > udtDefault.SleeveElbowLen And udtSetting.SleeveLength <= udtDefault.SleeveThreeQtrLen Then
                    udtStyle.SleeveLenOption = 3
                Else
                    udtStyle.SleeveLenOption = 4
                End If
        End Select

        Select Case udtStyleText.SleeveStyle

            ' Sleeves 1 to 5 depend on the gown: each lists its own styles and places nothing for
            ' a style it does not list. Sleeve 6 and higher ignore the style.
            Case "Sleeve 1"
                Select Case udtStyleText.UStyle
                    Case "11th Gown"
                        ' 11th Gown with Sleeve 1 follows the Kimono symbols by length; 12th Early
                        ' Gown and Pellison 2 get one Houppelande sleeve with no length variant.
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "KimonoShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case "12th Early Gown", "Pellison 2"

                        SymbolName = "HouppelandeSleeve"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "16th Empire Gown"
                        SymbolName = "Sleeve1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Sleeve 2"
                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown", "Pellison 2"
                        SymbolName = "HouppelandeSleeve"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "16th Empire Gown"
                        SymbolName = "Sleeve2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Sleeve 3"
                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown", "Pellison 2"
                        SymbolName = "HouppelandeSleeve"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "16th Empire Gown"
                        SymbolName = "Sleeve3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Sleeve 4"
                Select Case udtStyleText.UStyle
                    ' For the 11th and 12th Early Gowns, Sleeve 4 takes the Dalmatic symbols by
                    ' length, while the 16th Empire Gown gets the fixed Sleeve4 symbol.
                    Case "11th Gown", "12th Early Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "DalmaticShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DalmaticElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DalmaticMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "DalmaticLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case "16th Empire Gown"
                        SymbolName = "Sleeve4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Sleeve 5"
                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "ShirredShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirredElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirredMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case "16th Empire Gown"
                        SymbolName = "LanternLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Sleeve 6"
                SymbolName = "Sleeve6"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Sleeve 7"
                SymbolName = "Sleeve7"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Sleeve 8"
                SymbolName = "HouppelandeSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Sleeve 9 places the Houppelande sleeve plus the Sleeve8 symbol, while Sleeve 8
            ' places the Houppelande sleeve alone.
            Case "Sleeve 9"
                SymbolName = "HouppelandeSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Sleeve8"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Sleeve 10"
                ' Sleeve 10 shares the Flared sleeve symbols by length.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FlaredSleeveElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "FlaredSleeveMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "FlaredSleeveLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Cap"
                ' Cap places both Cap and CutOnCap and has no length variant.
                ' GetSleeveCuffsDrawing lists Cap among the styles that get nothing from its first
                ' pass.
                SymbolName = "Cap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "CutOnCap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Surcote"
                '================================================================== 
                Select Case udtStyleText.UStyle

                    Case "Surcote 3"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "Surcote3Short"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Surcote3Elbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Surcote3Med"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "Surcote3Long"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case "Surcote 4"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "Surcote3BackShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Surcote3BackElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Surcote3BackMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "Surcote3BackLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            Case "Period", "Modern", "Set In", "Kirtle", "Gown", "Split", "Cut On Cuff", "Winged", "Straight", "Tapered", "Two Piece", "Raglan"
                ' Twelve sleeve texts share the SetIn symbols by length, and Winged then adds
                ' Ruffle on top. Cut On Cuff also gets a barrel cuff from GetSleeveCuffsDrawing.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SetInElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SetInMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SetInLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case udtStyleText.SleeveStyle
                    Case "Winged"
                        SymbolName = "Ruffle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Bell"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BellShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BellElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BellMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BellLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Dalmatic"
                ' For the 16th Early and Mid Gowns the Dalmatic sleeve becomes FalseSleeve, with
                ' no length variant; every other style takes the Dalmatic symbols by length.
                Select Case udtStyleText.UStyle
                    Case "16th Early Gown", "16th Mid Gown"
                        SymbolName = "FalseSleeve"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "DalmaticShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DalmaticElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DalmaticMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "DalmaticLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Flared"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FlaredSleeveLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Dolman"
                ' Dolman sleeves reuse the Kimono symbols by length.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "KimonoShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "KimonoElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "KimonoMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "KimonoLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Bliaut"
                '--------------------------------------------------------------  
                SymbolName = "BliautSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Lappet"
                SymbolName = "LappetSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Houppelande"
                SymbolName = "HouppelandeSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Juliet"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "JulietShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "JulietElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "JulietMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "JulietLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Shirred"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "ShirredShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "ShirredElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "ShirredMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "ShirredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Puff", "Gathered"
                ' The 17th Mid Gown uses the OffShoulderPuff set, and every other style the plain
                ' Puff set, both chosen by length.
                Select Case udtStyleText.UStyle
                    Case "17th Mid Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "OffShoulderPuffShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "OffShoulderPuffElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "OffShoulderPuffMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "OffShoulderPuffLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case Else
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "PuffShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "PuffElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "PuffMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "PuffLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            Case "Gigot"
                ' One symbol whatever the length; the forced option 4 set above is what the hem
                ' and cuff selects then see.
                SymbolName = "GigotSleeve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' A gathered sleeve hem adds Gathers symbols by length on top of any sleeve style,
        ' including one that placed no sleeve symbol above.
        Select Case udtStyleText.SleeveHemShape
            Case "Gathered"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "GathersShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GathersElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "GathersMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "GathersLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        '== Cuffs
        GetSleeveCuffsDrawing()

    End Sub

    ''' <summary>
    ''' Places sleeve hem and cuff symbols in two independent passes. The first runs only when
    ''' udtStyle.SleeveStyle is positive and picks a hem finish from the sleeve style text and
    ''' SleeveCuff. The second always runs and adds a cuff for specific SleeveCuff codes, so both
    ''' passes can contribute to one sleeve. Both read the SleeveLenOption that GetSleeveDrawing
    ''' sets just before calling this.
    ''' </summary>
    Private Sub GetSleeveCuffsDrawing()

        '== Sleeve Cuffs (Historic)

        If udtStyle.SleeveStyle > 0 Then
            Select Case udtStyleText.SleeveStyle

                ' The listed sleeve styles get nothing from the first pass; the second pass can
                ' still add a cuff to them.
                Case "FacingSlv", "Flared", "Dalmatic", "Bliaut", "Lappet", "Houppelande", "Sleeve 6", "Sleeve 7", "Sleeve 8", "Sleeve 9", "Sleeve 10", "Shirred", "Pellison 2", "Cap"
                    '== Style Item
                Case "Cut On Cuff"
                    ' Cut On Cuff always gets a barrel cuff from the first pass, whatever
                    ' SleeveCuff holds.
                    Select Case udtStyle.SleeveLenOption
                        Case 1
                            SymbolName = "BarrelCuffShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "BarrelCuffElbow"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "BarrelCuffMed"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "BarrelCuffLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else
                    ' A positive SleeveCuff draws a straight hem by length, and the long option
                    ' places both the right and the left piece. Example: a Set In sleeve with
                    ' SleeveCuff 1 at option 2 gives StraightHemElbow here and BarrelCuffElbow in
                    ' the second pass.
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "StraightHemShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "StraightHemElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "StraightHemMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "StraightHemLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightHemLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Else

                        ' With SleeveCuff at 0 or below a NoCuff symbol is drawn by length, except
                        ' for 12th Early Gown and Pellison 2 with Sleeve 1 to 4 and for 11th Gown
                        ' with Sleeve 2 to 4, which get none.
                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown", "Pellison 2"
                                '============================================================
                                Select Case udtStyleText.SleeveStyle
                                    Case "Sleeve 1", "Sleeve 2", "Sleeve 3", "Sleeve 4"

                                    Case Else
                                        Select Case udtStyle.SleeveLenOption
                                            Case 1
                                                SymbolName = "NoCuffShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2
                                                SymbolName = "NoCuffElbow"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3
                                                SymbolName = "NoCuffMed"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 4
                                                SymbolName = "NoCuffLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select

                            Case "11th Gown"
                                Select Case udtStyleText.SleeveStyle
                                    Case "Sleeve 2", "Sleeve 3", "Sleeve 4"

                                    Case Else
                                        Select Case udtStyle.SleeveLenOption
                                            Case 1
                                                SymbolName = "NoCuffShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2
                                                SymbolName = "NoCuffElbow"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3
                                                SymbolName = "NoCuffMed"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 4
                                                SymbolName = "NoCuffLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        End Select
                                End Select
                            Case Else
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "NoCuffShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "NoCuffElbow"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "NoCuffMed"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "NoCuffLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select
                    End If

            End Select
        End If

        ' The second pass runs even when SleeveStyle is 0. Codes 21, 1 or 3, 5, 11 or 22, and 16
        ' add the Binding, Barrel, Flounce, StandOut and Ruffle cuffs by length, and any other
        ' code adds nothing.
        Select Case udtStyle.SleeveCuff

            Case 21
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BindingCuffsShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BindingCuffsElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BindingCuffsMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BindingCuffsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 1, 3
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BarrelCuffShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BarrelCuffElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BarrelCuffMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BarrelCuffLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 5
                '== Flounce
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlounceCuffShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FlounceCuffElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "FlounceCuffMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "FlounceCuffLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 11, 22
                '== StandOut Cuff
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "StandOutCuffShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StandOutCuffElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "StandOutCuffMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "StandOutCuffLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 16
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "RuffleCuffShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "RuffleCuffElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "RuffleCuffMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "RuffleCuffLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select


    End Sub

    '=========================================================================================

    Friend Sub GetSideAndHemShape(ByVal iLength As Integer)

        '== Select Hemline Length and Sweep
        Select Case udtStyle.HemlineSweep

            ' Side and hem are chosen by HemlineSweep first (2 flared, 1 straight, 4 godets; any
            ' other value places nothing), then by WaistFit, then by the iLength argument supplied
            ' by the caller, which shadows the module field. The flared branch with a fitted waist
            ' always starts with FittedUpperSide.
            Case 2 'Flared
                '=====================================================================
                Select Case udtStyle.WaistFit

                    Case 1
                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyleText.UStyle
                            ' Bliaut 2 and 3 get a fixed short side and hem, placing
                            ' FittedUpperSide a second time, and ignore the length.
                            Case "12th Bliaut 2", "12th Bliaut 3"
                                '== Gowns

                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                ' For a fitted, flared hem, length 3 places the lower side, the
                                ' long and knee flares and the long hem, and length 2 the knee
                                ' set. Any other value, including 1, gives a flared lower side
                                ' with a straight short hem.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FittedLowerSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                                    Case 2
                                        SymbolName = "FittedLowerSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredLowerSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "StraightShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select

                    Case Else
                        ' For an unfitted, flared hem the two sideless gowns get only
                        ' FlaredLongHem. Other styles take a straight side with a flared hem by
                        ' length, and a length outside 1 to 3 adds nothing.
                        Select Case udtStyleText.UStyle
                            Case "14th Sideless Gown 1", "14th Sideless Gown 2"
                                SymbolName = "FlaredLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case iLength
                                    Case 1
                                        SymbolName = "StraightShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightSideFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "StraightSideFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select

                End Select

            Case 1 'Straight
                ' For a straight sweep, WaistFit 1 places the fitted lower and upper sides and any
                ' other value the plain straight side. The hem then follows the length: 3 stacks
                ' the knee, long and long-hem pieces, 2 the knee pieces, and anything else gets
                ' the short hem.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightSideStraightShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 4 'Godets
                '=====================================================================
                Select Case udtStyle.WaistFit

                    Case 1 'Fitted
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightSideStraightShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightGodetLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StraightGodetKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightGodetShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Fills the length code and the length, pant-leg, closure and back-closure words through ByRef
    ''' parameters named like the module fields, which GetPMB01Drawing passes in. Each part is
    ''' assigned only on a matching case, so an unmatched code leaves the caller's earlier value in
    ''' place.
    ''' </summary>
    Private Sub GetDrawingLength(ByRef iLength As Integer, ByRef sLength As String, ByRef sPantLeg As String, ByRef sClosure As String, ByRef sBClosure As String)

        '==========================================================================
        Select Case giGarmentType

            ' Garment types 3 and 8 are never short. With InterfaceStyle 0, SkirtLenOption 4 or 5
            ' gives long and anything else knee; any other InterfaceStyle compares FinLength with
            ' KneeDepth plus 5. Example: with KneeDepth 22, a FinLength of 27.5 gives 3 and 27
            ' gives 2.
            Case 3, 8
                If udtGlobal.InterfaceStyle = 0 Then
                    Select Case udtStyle.SkirtLenOption
                        Case 4, 5
                            iLength = 3
                        Case Else
                            iLength = 2
                    End Select
                    '== New Drawing
                Else
                    '== Skirts
                    If udtSetting.FinLength > udtSetting.KneeDepth + 5# Then
                        iLength = 3
                    Else
                        iLength = 2
                    End If
                End If

            Case 4, 7

                ' The long threshold is the midpoint between KneeDepth and gdSideseam. With
                ' gdSideseam 40 and KneeDepth 24 the midpoint is 32: a FinLength of 35 gives 3, 32
                ' or 24 gives 2, and 20 gives 1.
                If udtSetting.FinLength > (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then
                    iLength = 3
                ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then
                    iLength = 2
                Else
                    iLength = 1
                End If

            Case 2, 5
                ' Types 2 and 5 are always short.
                iLength = 1

            Case Else
                '== Body Length
                If udtSetting.FinLength > (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then
                    iLength = 3
                ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then
                    iLength = 2
                Else
                    iLength = 1
                End If

        End Select

        '====================================================
        Select Case giGarmentType
            ' Types 5 and 6 take a pant length word from PantLenOption 1 to 5 instead of the Long,
            ' Knee or Short word. Other option values leave sLength unchanged.
            Case 5, 6
                Select Case udtStyle.PantLenOption
                    Case 1
                        sLength = "Shorts"
                    Case 2
                        sLength = "Bermuda"
                    Case 3
                        sLength = "Knee"
                    Case 4
                        sLength = "Capri"
                    Case 5
                        sLength = "Ankle"

                End Select

            Case Else
                ' Every other type maps length 3 to Long, 2 to Knee and anything else to Short.
                Select Case iLength
                    Case 3
                        sLength = "Long"
                    Case 2
                        sLength = "Knee"
                    Case Else
                        sLength = "Short"
                End Select
        End Select

        '=====================================================
        Select Case udtStyle.PantLegStyle
            ' PantLegStyle values outside 1 to 5 leave sPantLeg unchanged.
            Case 2
                sPantLeg = "Tapered"
            Case 1
                sPantLeg = "Slim"
            Case 4
                sPantLeg = "Straight"
            Case 3
                sPantLeg = "Flared"
            Case 5
                sPantLeg = "BootCut"
        End Select

        '=====================================================
        Select Case udtStyle.UClosure
            ' Codes 15, 0 and 5 all give the Back prefix, and 11 and 14 set it to an empty string.
            ' Codes not listed, such as 17 or 18, keep the previous prefix.
            Case 1
                sClosure = "Sng"
            Case 2
                sClosure = "Dbl"
            Case 3
                sClosure = "Zip"
            Case 15
                sClosure = "Back"
            Case 8
                sClosure = "Bp"
            Case 7
                sClosure = "Hid"
            Case 0, 5
                sClosure = "Back"
            Case 12
                sClosure = "Dia"
            Case 13
                sClosure = "Surplice"
            Case 14
                sClosure = ""
            Case 11
                sClosure = ""
        End Select

        '============================================
        Select Case giGarmentType
            ' Types 6 and 8 read LClosure, where only 4 sets Zip. All other types read BClosure,
            ' where 1 sets Zip and 3 sets Sng; the listed codes 2, 4, 16 and 20 assign nothing,
            ' just like an unlisted code.
            Case 6, 8
                Select Case udtStyle.LClosure
                    Case 4
                        sBClosure = "Zip"
                End Select

            Case Else
                Select Case udtStyle.BClosure
                    Case 1
                        sBClosure = "Zip"

                    Case 3
                        sBClosure = "Sng"

                    Case 4

                    Case 2

                    Case 16

                    Case 20

                End Select

        End Select

    End Sub

End Module
