''' <summary>
''' Builds the back view of a costume pattern on gsDrawBackCAD by placing named symbols chosen from
''' the current style, closure, collar, neckline, sleeve, cuff and hemline settings. Three entry
''' points (GetPMB01BackDrawing, GetPMB02BackDrawing, GetPMB03BackDrawing), one per group of styles,
''' each hide and clear the canvas, place body symbols, call the shared neckline, closure-extension,
''' side-and-hem and sleeve routines, then deselect, show and zoom. Each style picks a length code
''' (1, 2 or 3, or 0 where none is set), and that code is passed down so later routines choose
''' short, Knee or Long symbols. Every routine shares the module-level SymbolName and dpP0 and reads
''' the global udtStyle, udtStyleText, udtSetting and udtDefault records. The sleeve routine also
''' writes udtStyle.SleeveLenOption, which the cuff routine reads after it.
''' </summary>
Module modHistoricDrawingsBack
    ''' <summary>
    ''' Receives the Boolean result of gsDrawBackCAD.DeSelectAll from whichever entry point ran
    ''' last.
    ''' </summary>
    Dim ReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch name shared by every routine. Each placement assigns it just before passing it to
    ''' PlaceBackDrawingSymbolBP, so whatever value it holds between calls carries no meaning and no
    ''' routine depends on what another left in it.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Declared as Nothing and never assigned in this module, so every PlaceBackDrawingSymbolBP
    ''' call here passes the same unset Point2d as its second argument.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing

    Dim sLength As String = ""
    Dim sPantLeg As String = ""
    Dim sClosure As String = ""
    Dim sBClosure As String = ""

    ''' <summary>
    ''' Draws the back view for the styles in its middle Select. The order is fixed: armscye symbol,
    ''' then the style's body symbols (which also set iLength), then neckline and closure extension,
    ''' then the shared side and hem shape, then the sleeve. Some style cases already call
    ''' GetBackSideAndHemShape or GetSleeveBackDrawing themselves, so those styles appear in the
    ''' later skip lists to keep each routine to one call. Adding such a call to a case means adding
    ''' the style to the matching list.
    ''' </summary>
    Friend Sub GetPMB01BackDrawing()
        ' Length code handed to every later routine. It stays 0 for Mantle 1, Mantle 2, Surcote 1
        ' and any style not listed below. A 0 falls outside the Case 2 and Case 3 branches
        ' downstream, so no Knee or Long symbol is chosen from it.
        Dim iLength As Integer = 0

        ' The canvas stays hidden while symbols are placed and is shown again only after the whole
        ' set is in place and deselected at the end of the routine.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        GetDrawingLength()

        'Draw Armscye
        Select Case udtStyleText.UStyle
            ' These four styles get no armscye symbol because each places its own body symbol
            ' below (CaftanKnee, Mantle2Back or Surcote1Back).
            Case "Kalasiris", "Mantle 1", "Mantle 2", "Surcote 1"

            Case Else
                ' ArmholeType picks one armscye symbol. Codes 2 and 3 both map to Casual, and any
                ' value outside 1 to 5, including 0, places none.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Casual" 'Half
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Casual" 'High
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "Sleeveless" 'High
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "StraightArm" 'High
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Each case sets the style's length code and places its body symbols after the armscye. A
        ' style missing from this Select keeps iLength 0 and gets only the armscye, neckline,
        ' extension, hem and sleeve from the shared routines.
        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Roman Dalmatic"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Romanesque Gown"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Byzantine Stola"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "11th Tunic"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "11th Gown"
                iLength = 3
                ' For 11th Gown, SleeveSeam 8 or 9 places Classic before Kimono, so both symbols
                ' end up in the drawing. Any other SleeveSeam value places only Kimono.
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "12th Bliaut 1"
                iLength = 1
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Bliaut 1 pairs Kimono with GatheredYokeLong while setting iLength 1, so the
                ' shared hem routine later picks only its short-hem symbols for this style.
                SymbolName = "GatheredYokeLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "12th Bliaut 2"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "GatheredYokeLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "12th Bliaut 3"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "GatheredYokeLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' The corsage sets only its length code here. Apart from the armscye, its drawing
            ' comes entirely from the shared neckline, extension, hem and sleeve routines.
            Case "12th Bliaut Corsage"
                iLength = 1
            Case "12th Early Gown"
                iLength = 3
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "12th Late Gown"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "13th Gown"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "14th Side Lace Gown"
                iLength = 3
                ' The side-lacing symbol is placed in addition to the shared side and hem shape,
                ' which still runs for this style further down.
                SymbolName = "SideLacingLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' These gown cases (through 15th Houppelande, and 15th Late Gown below) set only
            ' iLength 3. Their whole body comes from the armscye above and the shared routines
            ' below.
            Case "14th Sideless Gown 1"
                iLength = 3
            Case "14th Sideless Gown 2"
                iLength = 3
            Case "14th Cotehardie"
                iLength = 3
            Case "14th Kirtle"
                iLength = 3
            Case "15th Houppelande"
                iLength = 3
            Case "15th Gown"
                iLength = 3
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireCircleLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "15th Kirtle"
                iLength = 3
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FlaredPrincessLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The train symbol is added only when a train length is set. With TrainLength 0,
                ' only the two princess symbols are placed here.
                If udtSetting.TrainLength > 0 Then
                    SymbolName = "FlaredPrincessTrain"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "15th Late Gown"
                iLength = 3
            Case "Kalasiris"
                iLength = 2
                ' Because iLength is set to 2 on the line above, this Select always takes the
                ' CaftanKnee branch. Changing the Kalasiris length means changing that assignment.
                Select Case iLength
                    Case 2
                        SymbolName = "CaftanKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CaftanLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Both mantles place the same Mantle2Back symbol and leave iLength 0. The
            ' closure-extension routine still runs for them, but it adds no knee or long pieces.
            Case "Mantle 1"
                SymbolName = "Mantle2Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Mantle 2"
                SymbolName = "Mantle2Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Cyclas calls GetBackSideAndHemShape here, before its neckline. It is listed in both
            ' later skip lists, so neither the hem routine nor the sleeve routine runs again for
            ' it, and it gets no sleeve symbols.
            Case "Cyclas"
                iLength = 3
                SymbolName = "Sleeveless"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
            ' Surcote 1 is drawn by this one symbol alone. It is excluded from the armscye Select,
            ' both neckline calls below are guarded against it, and both later skip lists include
            ' it.
            Case "Surcote 1"
                SymbolName = "Surcote1Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Surcote 2 places DalmaticBackMed directly instead of going through
            ' GetSleeveBackDrawing, which the later sleeve list skips for it. Its hem shape is
            ' drawn here as well.
            Case "Surcote 2"
                iLength = 3
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "DalmaticBackMed"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
            ' Both pellisons run the hem and sleeve routines inside their case, so their sleeve
            ' symbols are placed before their neckline ones. The later skip lists exclude both
            ' styles to keep each routine to one call.
            Case "Pellison 1"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetSleeveBackDrawing()
            Case "Pellison 2"
                iLength = 2
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Pellison 2 follows the same SleeveSeam 8 or 9 rule as the gowns above, except
                ' that Classic is placed after Kimono rather than before it.
                Select Case udtStyle.SleeveSeam
                    Case 8, 9
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                GetBackSideAndHemShape(iLength)
                GetSleeveBackDrawing()
        End Select


        ' Every style except Surcote 1 gets its neckline and closure extension here, driven by
        ' whatever iLength its case set, including 0.
        If udtStyleText.UStyle <> "Surcote 1" Then GetHistoricNecklineBackDrawing(iLength)
        If udtStyleText.UStyle <> "Surcote 1" Then GetHistoricNecklineBackExtensionDrawing(iLength)

        Select Case udtStyleText.UStyle
            ' These styles skip the shared side and hem shape. 15th Gown placed its own empire
            ' skirt above, Cyclas, Surcote 2 and both Pellisons drew theirs in their own case,
            ' and the rest draw their body through their own symbols.
            Case "15th Gown", "Kalasiris", "Mantle 1", "Mantle 2", "Surcote 1", "Cyclas", "Surcote 2", "Pellison 1", "Pellison 2"

            Case Else
                GetBackSideAndHemShape(iLength)
        End Select

        ' Sleeve symbols come last for the remaining styles. The listed styles either get no
        ' sleeve symbols from this routine (Kalasiris, Cyclas, the mantles, Surcote 1), place
        ' their own (Surcote 2), or already called GetSleeveBackDrawing in their case (the
        ' pellisons).
        Select Case udtStyleText.UStyle
            Case "Kalasiris", "Cyclas", "Mantle 1", "Mantle 2", "Surcote 1", "Surcote 2", "Pellison 1", "Pellison 2"

            Case Else
                GetSleeveBackDrawing()
        End Select

        ReturnVal = gsDrawBackCAD.DeSelectAll()

        ' Shown again and zoomed once, after every symbol is in place and nothing is selected.
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()
    End Sub
    ''' <summary>
    ''' Draws the back view for the 16th to 19th century gown styles, Cloak, the capes and Surcotes
    ''' 3 and 4. It follows the same order as GetPMB01BackDrawing: armscye, style body symbols,
    ''' neckline, closure extension, side and hem shape, sleeve. Surcotes 3 and 4 call the hem and
    ''' sleeve routines inside their case, so they appear in the later hem and sleeve skip lists.
    ''' </summary>
    Friend Sub GetPMB02BackDrawing()
        ' Stays 0 for 18th Chemise Reine and for styles with no case below, such as Cape1 and
        ' Cape2. Those capes still reach the neckline, hem and sleeve routines, and Cape1 also
        ' reaches the closure extension.
        Dim iLength As Integer = 0

        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            ' None of these styles receives an ArmholeType symbol. The 17th and 18th century
            ' styles and Cloak place their own body symbols below (17th Mid Gown its
            ' OffShoulderArmscye), while Cape1 and Cape2 have no style case at all.
            Case "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown", "18th Chemise Reine", "Cloak", "Cape1", "Cape2"

            Case Else
                ' Same ArmholeType mapping as in GetPMB01BackDrawing: 2 and 3 share Casual, and
                ' values outside 1 to 5 place nothing.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Casual"  'Half
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Casual"  'High
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "Sleeveless"  'High
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "StraightArm"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        Select Case udtStyleText.UStyle
            ' Uses the same three empire symbols as 15th Gown in GetPMB01BackDrawing. 16th Empire
            ' Gown then takes its neckline from a dedicated closure branch in
            ' GetHistoricNecklineBackDrawing and its Sleeve 1 to 5 symbols from style-specific
            ' cases.
            Case "16th Empire Gown"
                iLength = 3
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireCircleLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "16th Early Gown"
                iLength = 3
            Case "16th Mid Gown"
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Waistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FlaredGatheredLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Of all the cases in this Select, only 16th Late Gown adds BackRuffleJeweledVee and
            ' Ruffle on top of its princess, waistline and gathered-skirt symbols.
            Case "16th Late Gown"
                iLength = 3
                SymbolName = "ArmscyePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Waistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FlaredGatheredLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackRuffleJeweledVee"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Ruffle"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Each 17th Early Gown is drawn by one body symbol and skips both neckline routines
            ' and the shared hem shape. The second gown still receives sleeve symbols, but the
            ' first does not.
            Case "17th Early Gown 1"
                iLength = 3
                SymbolName = "17EarlyGown1Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "17th Early Gown 2"
                iLength = 3
                SymbolName = "17EarlyGown2Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "17th Mid Gown"
                iLength = 3
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "OffShoulderArmscye"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Waistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' With a train, the gathered skirt is swapped for its train variant plus an
                ' extension chosen by back closure: BClosure 3 takes the Sng version, and every
                ' other value takes FlaredTrainExtension. For example, TrainLength 10 with
                ' BClosure 3 places FlaredGatheredLongTrain, then SngFlaredTrainExtension. Without
                ' a train, only FlaredGatheredLong is placed.
                If udtSetting.TrainLength > 0 Then
                    SymbolName = "FlaredGatheredLongTrain"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BClosure
                        Case 3
                            SymbolName = "SngFlaredTrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredTrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    SymbolName = "FlaredGatheredLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End If
            ' 17th Mantua, 18th Early Gown and 18th Late Gown share the 18EarlyGown1Back body, and
            ' the mantua places MantuaBelt first. All three skip both neckline routines below but
            ' still get the shared hem shape and sleeves.
            Case "17th Mantua"
                iLength = 3
                SymbolName = "MantuaBelt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "18EarlyGown1Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "18th Early Gown"
                iLength = 3
                SymbolName = "18EarlyGown1Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "18th Late Gown"
                iLength = 3
                SymbolName = "18EarlyGown1Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "19th Early Gown"
                iLength = 3
                SymbolName = "SquareNeckGathers"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireGatheredTrain"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireBelt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' 19th Early Gown is excluded from the neckline routine below, so it places its
                ' closure-specific neckline here: BClosure 1 takes Zip, 5 or 20 takes BackSeam, 3
                ' takes Sng, 16 takes BLace, and any other value, including 0, takes the plain
                ' 16LateGown1Back. The closure extension still runs for this style.
                Select Case udtStyle.BClosure
                    Case 1
                        SymbolName = "16LateGown1Zip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5, 20
                        SymbolName = "16LateGown1BackSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "16LateGown1Sng"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "16LateGown1BLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "16LateGown1Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' iLength 2 makes the extension routine choose knee-length closure pieces. The skirt
            ' itself comes from FlaredGatheredKnee, because this style skips the shared hem shape.
            Case "19th Mid Gown 1"
                iLength = 2
                SymbolName = "ArmscyePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Waistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FlaredGatheredKnee"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "19th Mid Gown 2"
                iLength = 3
                SymbolName = "ArmscyePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "19MidGown2Skirt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' iLength 1 matches neither the knee nor the long branch in the extension routine.
            ' Only the closure's top pieces and, with a train, its train extension come from there
            ' for this gown.
            Case "19th Late Gown"
                iLength = 1
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanelShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "19LateGown1SkirtBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Drawn by 18ChemiseBack alone. This style appears in every skip list for armscye,
            ' neckline, extension, hem and sleeve, and its iLength stays 0.
            Case "18th Chemise Reine"
                SymbolName = "18ChemiseBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Cloak skips the armscye and the shared hem shape but still receives neckline,
            ' closure extension and sleeve symbols.
            Case "Cloak"
                iLength = 3
                SymbolName = "CloakBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Surcotes 3 and 4 place pleats and call the hem and sleeve routines inside the case,
            ' so their sleeve comes before their neckline. Both are in the later hem and sleeve
            ' skip lists so neither routine runs a second time.
            Case "Surcote 3"
                iLength = 3
                SymbolName = "18EarlyGown1Pleats"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetSleeveBackDrawing()
            Case "Surcote 4"
                iLength = 3
                SymbolName = "Surcote4BackPleats"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetSleeveBackDrawing()
        End Select

        ' Styles listed here skip the shared neckline routine. 19th Early Gown places its closure
        ' neckline in its own case above, and the others rely on their body symbols.
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1", "17th Early Gown 2", "17th Mantua", "18th Early Gown", "18th Late Gown", "18th Chemise Reine", "19th Early Gown", "Surcote 1"
                '_____________________________________________________________ Draw Back Neckline \\
            Case Else
                GetHistoricNecklineBackDrawing(iLength)
        End Select

        ' This list differs from the one above in two places: Cape2 skips only this extension, and
        ' 19th Early Gown skips only the neckline. The other entries match.
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1", "17th Early Gown 2", "17th Mantua", "18th Early Gown", "18th Late Gown", "18th Chemise Reine", "Cape2", "Surcote 1"
                '_____________________________________________________________ Draw Back Neckline Extension \\
            Case Else
                GetHistoricNecklineBackExtensionDrawing(iLength)
        End Select

        Select Case udtStyleText.UStyle
            ' The shared side and hem shape does not run for these styles; each relies on the
            ' symbols or shape its case placed above.
            Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown", "18th Chemise Reine", "19th Early Gown", "19th Early Gown", "19th Mid Gown 1", "19th Mid Gown 2", "19th Late Gown", "Cloak", "Surcote 3", "Surcote 4"
                '__________________________________________________________ Draw Side, Princess, and Hemline shape \\
            Case Else
                GetBackSideAndHemShape(iLength)
        End Select

        ' 17th Early Gown 1 and 18th Chemise Reine get no sleeve symbols, and the two surcotes
        ' already placed theirs in their case.
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1", "18th Chemise Reine", "Surcote 4", "Surcote 3"
                '_____________________________________________________________ Draw Sleeve \\
            Case Else
                GetSleeveBackDrawing()
        End Select
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()
    End Sub
    ''' <summary>
    ''' Draws the back view for chemises, partlets, corsets, stays, hoops, petticoats, bustles,
    ''' drawers and the combination. Unlike the other two entry points, there is no ArmholeType
    ''' lookup. Each case calls only the shared routines it needs, in its own order, so a style with
    ''' no case places nothing.
    ''' </summary>
    Friend Sub GetPMB03BackDrawing()
        Dim iLength As Integer = 0

        ' Every style here uses length code 3, so whenever a shared routine is called it takes its
        ' Case 3 branches and stacks both knee and long pieces.
        iLength = 3

        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            ' Each chemise runs its first symbol, then hem, neckline, extension and sleeve, and
            ' the chemises differ mainly in that first symbol. Hem comes before the neckline here,
            ' the reverse of the other entry points.
            Case "Classic Chemise"
                '_____________________________________________________________ Draw Chemise - Classic Back \\
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetHistoricNecklineBackDrawing(iLength)
                GetHistoricNecklineBackExtensionDrawing(iLength)
                GetSleeveBackDrawing()
            Case "Dolman Chemise"
                '_____________________________________________________________ Draw Chemise - Dolman Back \\
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetHistoricNecklineBackDrawing(iLength)
                GetHistoricNecklineBackExtensionDrawing(iLength)
                GetSleeveBackDrawing()
            ' Yoked Chemise skips GetHistoricNecklineBackDrawing. For BClosure 1, 5 or 20 it adds
            ' OpenYokedChemise after the hem shape; other closures get no neckline overlay.
            Case "Yoked Chemise"
                '_____________________________________________________________ Draw Chemise - Yoked Back \\
                SymbolName = "YokedChemise"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                Select Case udtStyle.BClosure
                    Case 1, 5, 20
                        SymbolName = "OpenYokedChemise"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                GetHistoricNecklineBackExtensionDrawing(iLength)
                GetSleeveBackDrawing()
            ' RaglanBJewelNeck takes the place of an armscye symbol. After it, the raglan chemise
            ' follows the same sequence as the other chemises.
            Case "Raglan Chemise"
                SymbolName = "RaglanBJewelNeck"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetHistoricNecklineBackDrawing(iLength)
                GetHistoricNecklineBackExtensionDrawing(iLength)
                GetSleeveBackDrawing()
            ' This label matches only the exact text SleevelessChemise. It is the only chemise
            ' case that never calls GetSleeveBackDrawing.
            Case "SleevelessChemise"
                '_____________________________________________________________ Draw Chemise - Sleeveless Back \\
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetBackSideAndHemShape(iLength)
                GetHistoricNecklineBackDrawing(iLength)
                GetHistoricNecklineBackExtensionDrawing(iLength)
            Case "Shift"
                ' With a Cap sleeve, the Classic armscye is left out. GetSleeveBackDrawing then
                ' places Cap and CutOnCap instead.
                If udtStyleText.SleeveStyle <> "Cap" Then
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                GetBackSideAndHemShape(iLength)
                GetHistoricNecklineBackDrawing(iLength)
                GetHistoricNecklineBackExtensionDrawing(iLength)
                GetSleeveBackDrawing()
            ' Chemisette gets only its own symbol and the neckline. No hem, extension or sleeve
            ' routine runs for it.
            Case "Chemisette"
                SymbolName = "Chemisette"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetHistoricNecklineBackDrawing(iLength)
            ' The three partlets place armscye and empire symbols but no hem or sleeve. Partlet
            ' and Sleeveless Partlet take their neckline from the shared routine, while Gathered
            ' Partlet places BJewel and BGatheredNeck directly.
            Case "Partlet"
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetHistoricNecklineBackDrawing(iLength)
            Case "Sleeveless Partlet"
                SymbolName = "Sleeveless"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                GetHistoricNecklineBackDrawing(iLength)
            Case "Gathered Partlet"
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BGatheredNeck"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpireUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Only BClosure 0 or 16 places a symbol, so any other closure code leaves the corset
            ' back undrawn.
            Case "Bliaut Corset"
                '_____________________________________________________________ Draw Bliaut Corset Back \\
                Select Case udtStyle.BClosure
                    Case 0
                        SymbolName = "BliautCorsetBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "BliautCorsetBackLaced"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The corset cases pick one symbol by back closure: 20 takes Hooks, 1 takes Zip, 16
            ' takes Lace, and anything else takes the plain back. 16th Early Corset 1 and 17th
            ' Corset 1 share the Corset1 set.
            Case "16th Early Corset 1"
                '_____________________________________________________________ Draw 16th Early Corset 1 Back \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset1BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset1BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset1BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset1Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "16th Early Corset 2"
                '_____________________________________________________________ Draw 16th Early Corset 2 Back \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset2BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset2BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset2BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset2Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "16th Late Corset"
                '_____________________________________________________________ Draw 16th Late Corset Back \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset3BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset3BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset3BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset3Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "17th Corset 1"
                '_____________________________________________________________ Draw 17th Corset 1 Back \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset1BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset1BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset1BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset1Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' 17th Corset 2 is the only corset case with a Sng variant, used for BClosure 3.
            Case "17th Corset 2"
                '_____________________________________________________________ Draw 17th Corset 2 Back \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset5BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset5BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset5BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Corset5BackSng"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset5Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "18th Corset"
                '_____________________________________________________________ Draw Eighteenth Corset \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "Corset6BackHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "Corset6BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset6BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset6Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Two codes pick the symbol. BClosure 16 selects the laced pair and any other closure
            ' the plain pair, then CorsetTabs 1 or 2 picks within that pair. For example, BClosure
            ' 16 with CorsetTabs 2 gives RenStay2BackLace. A CorsetTabs value outside 1 and 2
            ' places nothing.
            Case "Renaissance Stay"
                '_____________________________________________________________ Draw Renaissance Stay \\
                Select Case udtStyle.BClosure
                    Case 16
                        Select Case udtStyle.CorsetTabs
                            Case 1
                                SymbolName = "RenStay1BackLace"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RenStay2BackLace"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.CorsetTabs
                            Case 1
                                SymbolName = "RenStay1Back"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RenStay2Back"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Hooks for BClosure 20, lacing for 16, and the plain symbol otherwise. Closure 1 has
            ' no case here, so it also takes the plain symbol.
            Case "Waist Cincher"
                '_____________________________________________________________ Draw Waist Cincher \\
                Select Case udtStyle.BClosure
                    Case 20
                        SymbolName = "WaistCincherHooks"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "WaistCincherLacing"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "WaistCincher"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' These four styles each place one fixed symbol, independent of closure, length or any
            ' other setting.
            Case "Wheel Farthingale"
                SymbolName = "WheelFarthingaleBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Panier"
                SymbolName = "PanierBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Hoop Skirt"
                SymbolName = "HoopSkirt2Back"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Crinoline"
                SymbolName = "CrinolineBackLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' The waist finish is fixed per style rather than chosen from BClosure. Petticoat,
            ' Petticoat Bustle and Ruffled Petticoat get ZipperWaist, while Dirndl and Drawers get
            ' ElasticWaist.
            Case "Petticoat"
                SymbolName = "PetticoatBackLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ZipperWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Dirndl"
                SymbolName = "DirndlLong"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ElasticWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Pocket Hoop"
                SymbolName = "PocketHoopBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Petticoat Bustle"
                SymbolName = "ZipperWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SideZipperButton"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PetticoatBustleBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Visual Basic Select Case does not fall through, so these three bustle labels run no
            ' statements and place nothing. Only Ruffled Petticoat uses the block that follows.
            Case "Ruffled Bustle"
            Case "Ruched Bustle"
            Case "Half Bustle"
            Case "Ruffled Petticoat"
                SymbolName = "RuffledPetticoatBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ZipperWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SideZipperButton"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Drawers"
                SymbolName = "ElasticWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Pants"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Combination stacks bodice and pants symbols in one case. It places both BJewel and
            ' FOpenBJewel regardless of BClosure, and shares Pants and PantCrotch with Drawers.
            Case "Combination"
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Cap"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FOpenBJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Pants"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantsBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Runs after the style Select even when a style placed nothing, so the canvas is always
        ' deselected, shown and zoomed.
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' Places the back neckline or collar. A nonzero CollarStyle code selects a collar by its text
    ''' name; otherwise the neckline comes from the style (17th Mid Gown, 16th Empire Gown) or from
    ''' the BNeckline code. Most branches then choose by BClosure in the same pattern: 1 takes a Zip
    ''' symbol, 5 or 20 take a back symbol plus its FOpen partner, 3 takes a Sng symbol, 16 takes a
    ''' Lace symbol, and other values take the plain back symbol.
    ''' </summary>
    Private Sub GetHistoricNecklineBackDrawing(iLength As Integer)
        ' The numeric code decides whether a collar exists, but the text name decides which branch
        ' runs. A nonzero code whose text matches no case places nothing at all, not even a plain
        ' neckline.
        If udtStyle.CollarStyle > 0 Then
            Select Case udtStyleText.CollarStyle
                Case "Cut On Stand", "Sewn On Stand", "Stand"
                    Select Case udtStyleText.CollarStyle
                        Case "Cut On Stand"
                            SymbolName = "BCutOnStand"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Sewn On Stand", "Stand"
                            ' Surcote 4 uses its own collar symbol for every back closure.
                            Select Case udtStyleText.UStyle
                                Case "Surcote 4"
                                    SymbolName = "Surcote4BackCollar"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.BClosure
                                        Case 1
                                            SymbolName = "ZipBStand" 'Open
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        ' BClosure 5 or 20 places three symbols: the plain stand,
                                        ' its FOpen counterpart and StandCollarSeam.
                                        Case 5, 20
                                            SymbolName = "BackBStand"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FOpenBStand"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StandCollarSeam"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngBStand" 'Sng
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackBStand"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                ' The ruffle collar follows the same closure pattern as the stand, but without a
                ' seam symbol for 5 or 20.
                Case "Ruffle"
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "ZipRuffle" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 20
                            SymbolName = "BackRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SngRuffle" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BackRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' 19th Mid Gown 1 always gets the collar and its seam, then an overlay only for
                ' BClosure 1, 5 or 3, so 20 and 16 add nothing. Other styles use BackBScalloped
                ' for every closure except 1 and 3.
                Case "Scalloped"
                    Select Case udtStyleText.UStyle
                        Case "19th Mid Gown 1"
                            SymbolName = "ScallopedCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScallopedCollarSeam"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BClosure
                                Case 1
                                    SymbolName = "ZipScalloped" 'Open
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "OpenScalloped"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngScalloped" 'Sng
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case udtStyle.BClosure
                                Case 1
                                    SymbolName = "ZipBScalloped" 'Open
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngBScalloped" 'Sng
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackBScalloped"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' PelerineCollar is placed for every closure. Only BClosure 1, 5 and 3 add an
                ' overlay, so 20, 16 or 0 leave the collar on its own.
                Case "Pelerine"
                    SymbolName = "PelerineCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "ZipPelerine" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "OpenPelerine"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SngPelerine" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' BClosure 5 and 20 use 15GownCollarBack without an FOpen partner. Codes 2 and 4,
                ' and any unlisted value such as 0, place no collar symbol here.
                Case "Gown"
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "15GownCollarBackZip" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 20
                            SymbolName = "15GownCollarBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "15GownCollarBackButton" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "15GownCollarBLace"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2, 4

                    End Select

                ' EgyptianCollarBack is always placed, and BClosure 1 or 5 adds EgyptianOpen on
                ' top.
                Case "Egyptian"
                    SymbolName = "EgyptianCollarBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BClosure
                        Case 1, 5
                            SymbolName = "EgyptianOpen"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Houppelande, Flat and Peter Pan collars share one symbol set, so from the back
                ' they are drawn with the same symbols.
                Case "Houppelande", "Flat", "Peter Pan"
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "ZipBFlat" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 20
                            SymbolName = "BackBFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenBFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BFlatCollarSeam"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SngBFlat" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "BLaceFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BackBFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select
        Else
            ' With no collar, two styles use dedicated neckline sets, and every other style is
            ' drawn from BNeckline.
            Select Case udtStyleText.UStyle
                ' The off-shoulder scoop variants follow the standard closure pattern and pair
                ' with the OffShoulderArmscye that GetPMB02BackDrawing places for this gown.
                Case "17th Mid Gown"
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "OffShoulderZipScoop" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 20
                            SymbolName = "OffShoulderBackScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenOffShoulderScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderSngScoop" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "OffShoulderLaceScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "OffShoulderBackScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "16th Empire Gown"
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "16EarlyEmpireBackZip" 'Open
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 20
                            SymbolName = "16EarlyEmpireBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenEmpire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "16EarlyEmpireBackButton" 'Sng
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "16EarlyEmpireBackLace"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Closures 2 and 4 have an empty case, and there is no Case Else, so those
                        ' codes and any unlisted one such as 0 place no neckline for 16th Empire
                        ' Gown.
                        Case 2, 4

                    End Select

                Case Else
                    ' Only BNeckline codes 1, 2 and 6 have symbols, so any other value leaves the
                    ' neckline undrawn. For example, BNeckline 2 with BClosure 20 places
                    ' BackScoop, then FOpenScoop.
                    Select Case udtStyle.BNeckline
                        Case 1
                            Select Case udtStyle.BClosure
                                Case 1
                                    SymbolName = "ZipJewel" 'Open
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 20
                                    SymbolName = "BJewel"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FOpenBJewel"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngJewel" 'Sng
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 16
                                    SymbolName = "LaceBJewel"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BJewel"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.BClosure
                                Case 1
                                    SymbolName = "ZipScoop" 'Open
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 20
                                    SymbolName = "BackScoop"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FOpenScoop"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngScoop" 'Sng
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 16
                                    SymbolName = "LaceScoop"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackScoop"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyleText.UStyle
                                ' This is the same closure mapping the 19th Early Gown case uses
                                ' in GetPMB02BackDrawing, where that style places these symbols
                                ' itself because it skips this routine.
                                Case "16th Late Gown", "19th Early Gown"
                                    Select Case udtStyle.BClosure
                                        Case 1
                                            SymbolName = "16LateGown1Zip" 'Open
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5, 20
                                            SymbolName = "16LateGown1BackSeam"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "16LateGown1Sng" 'Sng
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 16
                                            SymbolName = "16LateGown1BLace"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "16LateGown1Back"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.BClosure
                                        Case 1
                                            SymbolName = "ZipSquare" 'Open
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5, 20
                                            SymbolName = "BackSquare"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FOpenSquare"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngSquare" 'Sng
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 16
                                            SymbolName = "LaceSquare"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackSquare"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select
                    End Select
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Adds the back-closure pieces that run down from the neckline, chosen by BClosure and stacked
    ''' as iLength grows: 2 adds a knee piece, 3 adds a knee and a long piece, and 0 or 1 add
    ''' neither. Each closure branch then lets the style add a special piece, or a train extension
    ''' when TrainLength is above 0; styles in a branch's empty list get neither. BClosure 2, 4 and
    ''' any unlisted code place nothing.
    ''' </summary>
    Private Sub GetHistoricNecklineBackExtensionDrawing(iLength As Integer)
        Select Case udtStyle.BClosure
            Case 1
                SymbolName = "ZipEmpire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' iLength 2 stops at ZipKnee, and iLength 3 adds ZipLong below it.
                Select Case iLength
                    Case 2
                        SymbolName = "ZipKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ZipKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ZipLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Egyptian Sheath gets its own zip and open pieces in place of a train extension.
                Select Case udtStyleText.UStyle
                    Case "Egyptian Sheath"
                        SymbolName = "ZipEgyptian"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EgyptianOpen"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' These styles get no train extension from this branch even when a train is
                    ' set. 17th Mid Gown places its own train extension in its style case instead.
                    Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Mid Gown", "19th Early Gown", "12th Bliaut 2", "12th Bliaut 3", "Cloak"
                    Case Else
                        ' For example, 13th Gown with BClosure 1, iLength 3 and TrainLength 20
                        ' ends with ZipEmpire, ZipKnee, ZipLong and TrainExtension. With
                        ' TrainLength 0, the last piece is left out.
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "TrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' Unlike the zip branch, closures 5 and 20 also place OpenShort, so even iLength 0 or
            ' 1 yields two pieces.
            Case 5, 20
                SymbolName = "OpenEmpire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "OpenShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "OpenLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyleText.UStyle
                    Case "Egyptian Sheath"
                        SymbolName = "EgyptianOpen"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Mid Gown", "12th Bliaut 2", "12th Bliaut 3", "Cloak"

                    ' 19th Early Gown uses FlaredTrainExtension instead of the generic
                    ' TrainExtension, placed only when TrainLength is above 0.
                    Case "19th Early Gown"
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "FlaredTrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OpenKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "OpenLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "TrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select

            ' The Sng branch follows the same layout with Sng pieces, and its train piece is
            ' SngTrain rather than TrainExtension.
            Case 3
                SymbolName = "SngEmpire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SngShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "SngKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SngKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SngLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyleText.UStyle
                    Case "Egyptian Sheath"
                        SymbolName = "SngEgyptian"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Mid Gown", "12th Bliaut 2", "12th Bliaut 3"
                    Case "19th Early Gown"
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "SngFlaredTrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "SngTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' BClosure 16 places LaceExtension, then the same OpenKnee and OpenLong pieces as
            ' closures 5 and 20. Egyptian Sheath gets EgyptianLacing instead of a train piece.
            Case 16
                SymbolName = "LaceExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "OpenLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyleText.UStyle
                    Case "Egyptian Sheath"
                        SymbolName = "EgyptianLacing"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Mid Gown", "12th Bliaut 2", "12th Bliaut 3"
                    Case "19th Early Gown"
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "FlaredTrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        If udtSetting.TrainLength > 0 Then
                            SymbolName = "TrainExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' Closures 2 and 4 have empty cases, so they place no extension. An unlisted code such
            ' as 0 also places none.
            Case 2

            Case 4
        End Select
    End Sub
    ''' <summary>
    ''' Places the back sleeve symbols. It first turns udtSetting.SleeveLength into a length option
    ''' from 1 to 4 and stores it in udtStyle.SleeveLenOption. It then picks the sleeve symbol by
    ''' SleeveStyle text (some also by UStyle), adds gathers for a Gathered sleeve hem, and finally
    ''' calls GetSleeveBackCuffsDrawing, which reads the stored option. Because the option is
    ''' written here, the cuff routine must not run before this one.
    ''' </summary>
    Private Sub GetSleeveBackDrawing()

        ' Gigot always takes option 4, whatever the measured length.
        Select Case udtStyleText.SleeveStyle
            Case "Gigot"
                udtStyle.SleeveLenOption = 4
            Case Else
                ' Each threshold is inclusive at its top. With SleeveShortLen 8, SleeveElbowLen 12
                ' and SleeveThreeQtrLen 18, a length of 0 or 8 gives 1, 12 gives 2, 12.5 gives 3
                ' and 20 gives 4.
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


        ' Selects on the SleeveStyle text. A name with no case, or a style-dependent sleeve on a
        ' UStyle not listed under it, places no sleeve symbol, though the gathers and cuffs below
        ' still run.
        Select Case udtStyleText.SleeveStyle
            ' Sleeves 1 to 5 depend on the garment: each UStyle listed under a case maps that
            ' sleeve to its own symbol, and unlisted styles get nothing.
            Case "Sleeve 1"
                Select Case udtStyleText.UStyle
                    Case "11th Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "KimonoShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' 12th Early Gown and Pellison 2 take HouppelandeBackSleeve for Sleeves 1 to
                    ' 3. 11th Gown takes it only for Sleeves 2 and 3 and uses Kimono length
                    ' symbols for Sleeve 1.
                    Case "12th Early Gown", "Pellison 2"
                        SymbolName = "HouppelandeBackSleeve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "16th Empire Gown"
                        SymbolName = "Sleeve1Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Sleeve 2"
                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown", "Pellison 2"
                        SymbolName = "HouppelandeBackSleeve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "16th Empire Gown"
                        SymbolName = "Sleeve2Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Sleeve 3"

                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown", "Pellison 2"
                        SymbolName = "HouppelandeBackSleeve"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "16th Empire Gown"
                        SymbolName = "Sleeve3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Sleeves 4 and 5 vary by length option for 11th and 12th Early Gowns but are one
            ' fixed symbol for 16th Empire Gown. Pellison 2 has no case here and gets no sleeve
            ' symbol.
            Case "Sleeve 4"

                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "DalmaticBackShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DalmaticBackElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DalmaticBackMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "DalmaticBackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "16th Empire Gown"
                        SymbolName = "Sleeve4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Sleeve 5"
                Select Case udtStyleText.UStyle
                    Case "11th Gown", "12th Early Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "ShirredShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirredElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirredMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "16th Empire Gown"
                        SymbolName = "LanternLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Sleeves 6 to 9 are fixed symbols for any style and ignore the length option. Sleeve
            ' 9 places HouppelandeBackSleeve plus Sleeve8.
            Case "Sleeve 6"
                SymbolName = "Sleeve6"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Sleeve 7"
                SymbolName = "Sleeve7"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Sleeve 8"
                SymbolName = "HouppelandeBackSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Sleeve 9"
                SymbolName = "HouppelandeBackSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Sleeve8"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Sleeve 10 uses the same four flared symbols as the Flared style further down.
            Case "Sleeve 10"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FlaredSleeveLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Cap places both Cap and CutOnCap. Shift in GetPMB03BackDrawing omits its Classic
            ' armscye when this sleeve is chosen.
            Case "Cap"
                SymbolName = "Cap"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCap"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Surcote"
                Select Case udtStyleText.UStyle
                    Case "Surcote 4"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "Surcote3Short"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Surcote3Elbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Surcote3Med"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "Surcote3Long"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Surcote 3"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "Surcote3BackShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Surcote3BackElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Surcote3BackMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "Surcote3BackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' All these names share the SetIn length symbols. Period and Kirtle first add
            ' ClassicSplitLong, and Winged first adds Ruffle. For example, Kirtle at option 2
            ' places ClassicSplitLong, then SetInElbow.
            Case "Period", "Modern", "Set In", "Kirtle", "Gown", "Split", "Cut On Cuff", "Winged", "Straight", "Tapered", "Two Piece", "Raglan"
                If udtStyleText.SleeveStyle = "Period" Or udtStyleText.SleeveStyle = "Kirtle" Then
                    SymbolName = "ClassicSplitLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ElseIf udtStyleText.SleeveStyle = "Winged" Then
                    SymbolName = "Ruffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' 16th Early Gown and 16th Mid Gown always use the long dalmatic with Sleeve8,
            ' ignoring the length option; other styles follow it.
            Case "Dalmatic"
                Select Case udtStyleText.UStyle
                    Case "16th Early Gown", "16th Mid Gown"
                        SymbolName = "DalmaticBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Sleeve8"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "DalmaticBackShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DalmaticBackElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DalmaticBackMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "DalmaticBackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Flared"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FlaredSleeveLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Dolman"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "KimonoShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KimonoElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KimonoMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "KimonoLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bliaut, Lappet and Houppelande sleeves each place one fixed symbol and ignore the
            ' length option.
            Case "Bliaut"
                SymbolName = "BliautBackSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Lappet"
                SymbolName = "LappetBackSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Houppelande"
                SymbolName = "HouppelandeBackSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Juliet"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "JulietShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "JulietElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "JulietMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "JulietLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Shirred"
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "ShirredShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirredElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirredMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' GigotSleeve is a single fixed symbol. The option forced to 4 above affects only the
            ' gathers and cuff symbols that follow.
            Case "Gigot"

                SymbolName = "GigotSleeve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' 17th Mid Gown gets the off-shoulder puff set, in line with its off-shoulder neckline
            ' and armscye. Every other style gets the standard puff set at the same length option.
            Case "Puff", "Gathered"
                '******************* Puff , off shoulder puff , if different it needs its own menu items.
                Select Case udtStyleText.UStyle
                    Case "17th Mid Gown"
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "OffShoulderPuffShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderPuffElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderPuffMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderPuffLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "PuffShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PuffElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuffMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PuffLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else

        End Select

        ' Sleeve hem gathers do not depend on the sleeve symbol above. A SleeveHemShape text of
        ' Gathered adds the Gathers piece for the current option, even when no sleeve symbol was
        ' placed.
        Select Case udtStyleText.SleeveHemShape

            Case "Gathered"
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "GathersShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GathersElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "GathersMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "GathersLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else

        End Select

        ' Must stay after the length option is computed above, since the cuff routine reads
        ' udtStyle.SleeveLenOption.
        GetSleeveBackCuffsDrawing()

    End Sub
    ''' <summary>
    ''' Adds the sleeve end in two independent passes. The first runs only when the numeric
    ''' SleeveStyle is above 0 and picks a hem finish by sleeve text: listed names get none, Cut On
    ''' Cuff gets barrel cuffs, and the rest get a straight hem when SleeveCuff is above 0 or a
    ''' no-cuff hem otherwise. The second pass always runs and adds a cuff symbol for SleeveCuff
    ''' codes 21, 1, 3, 5, 11, 22 and 16, so a cuff can sit on top of the straight hem from the
    ''' first pass.
    ''' </summary>
    Private Sub GetSleeveBackCuffsDrawing()
        If udtStyle.SleeveStyle > 0 Then
            Select Case udtStyleText.SleeveStyle
                ' These sleeve names get no hem finish from this pass, though the SleeveCuff pass
                ' below can still add a cuff to them.
                Case "FacingSlv", "Flared", "Dalmatic", "Bliaut", "Lappet", "Houppelande", "Sleeve 6", "Sleeve 7", "Sleeve 8", "Sleeve 9", "Sleeve 10", "Shirred", "Pellison 2", "Cap"

                Case "Cut On Cuff"
                    Select Case udtStyle.SleeveLenOption
                        Case 1
                            SymbolName = "BarrelCuffShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BarrelCuffElbow"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BarrelCuffMed"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "BarrelCuffLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Else
                    ' Option 4 is the only length that places a right and a left symbol; each
                    ' shorter option places one straight hem.
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                SymbolName = "StraightHemShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHemElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightHemMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightHemLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' With no cuff, most styles get a NoCuff hem at the current option. 12th
                        ' Early Gown and Pellison 2 with Sleeves 1 to 4, and 11th Gown with
                        ' Sleeves 2 to 4, get none, while 11th Gown with Sleeve 1 still gets it.
                        Select Case udtStyleText.UStyle

                            Case "12th Early Gown", "Pellison 2"
                                Select Case udtStyleText.SleeveStyle
                                    Case "Sleeve 1", "Sleeve 2", "Sleeve 3", "Sleeve 4"

                                    Case Else
                                        Select Case udtStyle.SleeveLenOption
                                            Case 1
                                                SymbolName = "NoCuffShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "NoCuffElbow"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "NoCuffMed"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "NoCuffLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            Case "11th Gown"
                                Select Case udtStyleText.SleeveStyle
                                    Case "Sleeve 2", "Sleeve 3", "Sleeve 4"

                                    Case Else
                                        Select Case udtStyle.SleeveLenOption
                                            Case 1
                                                SymbolName = "NoCuffShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "NoCuffElbow"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "NoCuffMed"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "NoCuffLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            Case Else
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "NoCuffShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If

            End Select
        End If

        ' Runs whatever SleeveStyle is, so a cuff code is drawn even for sleeves the pass above
        ' left without a hem. For example, a Set In sleeve with a nonzero SleeveStyle code, option
        ' 2 and SleeveCuff 5 places StraightHemElbow above, then FlounceCuffElbow here. Codes not
        ' listed, including 0, add nothing.
        Select Case udtStyle.SleeveCuff
            '_____________________________________________________________ Binding Cuff \\
            Case 21
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BindingCuffsShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BindingCuffsElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BindingCuffsMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BindingCuffsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' Codes 1 and 3 share the barrel cuff set, which is the same set Cut On Cuff receives
            ' in the first pass.
            Case 1, 3
                '_____________________________________________________________ Barrel Cuff , Surcote Short \\
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BarrelCuffShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BarrelCuffElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BarrelCuffMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BarrelCuffLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 5
                '_____________________________________________________________ Flounce Cuff \\
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlounceCuffShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlounceCuffElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlounceCuffMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FlounceCuffLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Codes 11 and 22 both select the stand-out cuff set.
            Case 11, 22
                '_____________________________________________________________ Standout Cuff \\
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "StandOutCuffShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StandOutCuffElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StandOutCuffMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StandOutCuffLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 16
                '_____________________________________________________________ Ruffle Cuff \\
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "RuffleCuffShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuffleCuffElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuffleCuffMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuffleCuffLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Places the body's side seams and hem, chosen by HemlineSweep, then by WaistFit and iLength.
    ''' Sweeps 1 and 4 match except that 4 adds a godet symbol at the matching length, and
    ''' HemlineSweep values other than 1, 2 and 4 place nothing. Because style cases also call it
    ''' directly, the entry points list those styles in their later skip lists so it runs once per
    ''' drawing.
    ''' </summary>
    Friend Sub GetBackSideAndHemShape(iLength As Integer)

        Select Case udtStyle.HemlineSweep
            Case 2
                ' WaistFit 1 takes the Fitted side symbols; any other value takes the StraightSide
                ' flared symbols.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.UStyle
                            ' The two Bliauts get a short straight hem whatever iLength is, even
                            ' though their style cases set 3.
                            Case "12th Bliaut 2", "12th Bliaut 3"
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FittedLowerSide"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        ' A train replaces the flared long hem rather than adding
                                        ' to it: TrainLength above 0 places Train, otherwise
                                        ' FlaredLongHem.
                                        If udtSetting.TrainLength > 0 Then
                                            SymbolName = "Train"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Else
                                            SymbolName = "FlaredLongHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case 2
                                        SymbolName = "FittedLowerSide"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' iLength 1 and 0 both land here, so a fitted flared body with
                                    ' no set length still gets FlaredLowerSide and
                                    ' StraightShortHem.
                                    Case Else
                                        SymbolName = "FlaredLowerSide"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Else
                        ' Unlike the fitted branch, this Select has no Case Else, so iLength 0
                        ' places no side or hem symbol at all.
                        Select Case iLength
                            Case 1
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightSideFlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightSideFlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.TrainLength > 0 Then
                                    SymbolName = "Train"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredLongHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
            ' Sweeps 1 and 4 first place the side pair (fitted or straight), then the straight
            ' knee and long pieces stacked by iLength, with the hem last. For example, iLength 3
            ' places StraightKnee, StraightLong and StraightLongHem.
            Case 1
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightSideStraightShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Same as sweep 1, plus a godet piece at the end. For example, WaistFit 0 with iLength
            ' 2 gives StraightSideStraightShort, StraightKnee, StraightKneeHem and
            ' StraightGodetKnee, while iLength 0 gives StraightSideStraightShort, StraightShortHem
            ' and StraightGodetShort.
            Case 4
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightSideStraightShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "StraightGodetLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightGodetKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightGodetShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                End Select

        End Select

    End Sub

End Module
