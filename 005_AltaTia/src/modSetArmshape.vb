''' <summary>
''' Maps the current garment style to an armhole type for four garment families: blouses, dresses,
''' jackets and jumpsuits. Each routine reads modStructures.udtStyle.UStyle and writes
''' udtStyle.ArmholeType back into that same shared structure. For some fixed shapes it also writes
''' udtStyle.SleeveStyle. It then calls EnableArmShape with True or False. Each routine reads UStyle
''' through a single family's enum, so the same number selects a different case in each routine, and
''' the caller must pick the routine for the family of the current style. Errors are reported
''' without a dialog and are not rethrown.
''' </summary>
Module modSetArmshape
    'Check if armshape can be changed per style
    Friend Sub EnableBlouseArmShape()
        ' Any exception from the assignments or from EnableArmShape goes to the Catch below, so
        ' the routine still returns normally and udtStyle can keep an ArmholeType that was already
        ' written before the failure.
        Try
            With frmBlouses
                ' The first matching Case wins. A UStyle value with no Case does nothing, so
                ' ArmholeType, SleeveStyle and the arm shape state keep whatever an earlier
                ' selection set.
                Select Case  modStructures.udtStyle.UStyle
                    Case BlouStyle.MadrasBl
                         ' Styles that get a named ArmType value or the literal 2 keep the arm
                         ' shape enabled and leave SleeveStyle untouched. ArmholeType is written
                         ' before EnableArmShape is called, so the new value is already in
                         ' udtStyle when that call runs.
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case BlouStyle.PolyJerseyBlouse
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case BlouStyle.CCBlouse
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case BlouStyle.TradBlouse
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case BlouStyle.ElastBackBl
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case BlouStyle.WaistLinkBl
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case BlouStyle.ShadowVest
                        ' Fixed-shape styles set a SleeveStyle together with the armhole type. In
                        ' every case of this module, 5 goes with 41, 6 with 30, 7 with 31, 8 with
                        ' 32 and 9 with 33, while 0 and 3 set no sleeve style. Example: UStyle =
                        ' BlouStyle.ShadowVest gives ArmholeType 5 and SleeveStyle 41, then
                        ' EnableArmShape(False).
                        modStructures.udtStyle.ArmholeType = 5
                        modStructures.udtStyle.SleeveStyle = 41
                        Call EnableArmShape(False)
                    Case BlouStyle.VestShadow
                        modStructures.udtStyle.ArmholeType = 5
                        modStructures.udtStyle.SleeveStyle = 41
                        Call EnableArmShape(False)
                    Case BlouStyle.ButtonBackBl
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case BlouStyle.ShirtTypeKW
                        modStructures.udtStyle.ArmholeType = 5
                        modStructures.udtStyle.SleeveStyle = 41
                        Call EnableArmShape(False)
                    Case BlouStyle.NearUAug98
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case BlouStyle.NearUNov98
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case BlouStyle.NearUFeb99
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case BlouStyle.ElastSHBl1
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case BlouStyle.QuiltJacket
                        ' Type 0 disables the arm shape without touching SleeveStyle, so the
                        ' sleeve style left from an earlier selection stays in udtStyle.
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case BlouStyle.ElastTopBl
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case BlouStyle.BlouseJVC
                        ' This blouse case is the only place in the module that uses armhole type
                        ' 9 with sleeve style 33.
                        modStructures.udtStyle.ArmholeType = 9
                        modStructures.udtStyle.SleeveStyle = 33
                        Call EnableArmShape(False)
                    Case BlouStyle.ShirtTypeCWLam
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case BlouStyle.ShirtTypeLam
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case BlouStyle.ElastSHBl2
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case BlouStyle.CamiscoleVELSANIA
                        modStructures.udtStyle.ArmholeType = 6
                        modStructures.udtStyle.SleeveStyle = 30
                        Call EnableArmShape(False)
                    Case BlouStyle.TradCamisole
                        modStructures.udtStyle.ArmholeType = 8
                        modStructures.udtStyle.SleeveStyle = 32
                        Call EnableArmShape(False)
                    Case BlouStyle.BlouseCowl
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    ' Cases 24 to 27 match raw UStyle numbers rather than BlouStyle names. If a
                    ' BlouStyle member above has one of these values, that earlier Case is the one
                    ' taken and this one is skipped.
                    Case 24
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case 25
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case 26
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    ' These numeric cases alternate between type 0 with the arm shape disabled and
                    ' SetProximity with it enabled. If a number is replaced by an enum member,
                    ' that member must carry the same value for the same style to land here.
                    Case 27
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                End Select
            End With
        Catch ex As Exception
            ' GetCurrentMethod().Name yields this routine's own name at run time, so the report
            ' names EnableBlouseArmShape without a hard-coded string.
            Dim routine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralErrorNoDialog receives the routine name and the exception. Nothing is
            ' rethrown, so callers see a normal return and cannot tell that the mapping failed.
            modErrorCodes.GeneralErrorNoDialog(routine, ex)
        End Try
    End Sub
    'Check if armshape can be changed per dresses
    Friend Sub EnableDressArmshape()
        Try
            With frmDresses
                ' This follows the same pattern as the blouse routine, but UStyle is read through
                ' DressStyle, so a given number picks a dress style here.
                Select Case  modStructures.udtStyle.UStyle
                    Case DressStyle.CorsetDress
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case DressStyle.ChemiseBasic
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case DressStyle.ChemiseMadras
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case DressStyle.Sundress
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case DressStyle.Peignoir2pc
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case DressStyle.PrincessSlip
                        ' PrincessSlip and GownSuit both disable the arm shape with type 0 and
                        ' keep the previous SleeveStyle.
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case DressStyle.GownSuit
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case DressStyle.ShadowPrincess
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case DressStyle.GownSmock
                        modStructures.udtStyle.ArmholeType = 6
                        modStructures.udtStyle.SleeveStyle = 30
                        Call EnableArmShape(False)
                    ' Case 10 is a raw number. It pairs armhole type 8 with sleeve style 32,
                    ' exactly as the TradCamisole blouse and the DoubleBreastFantasy jacket do.
                    Case 10
                        modStructures.udtStyle.ArmholeType = 8
                        modStructures.udtStyle.SleeveStyle = 32
                        Call EnableArmShape(False)
                End Select
            End With
        Catch ex As Exception
            ' The routine name is resolved at run time, as in the blouse handler, so the report
            ' carries EnableDressArmshape.
            Dim routine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCodes.GeneralErrorNoDialog(routine, ex)
        End Try
    End Sub
    'Check if armshape can be changed per jackets
    Friend Sub EnableJacketArmshape()
        Try
            With frmJackets
                ' Jackets are read through JacStyle. Jacket styles that are not listed leave the
                ' previous armhole and sleeve settings unchanged.
                Select Case  modStructures.udtStyle.UStyle
                    Case JacStyle.SingleBJk
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.TwoPJkScooped
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case JacStyle.VectonBasic
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.CameoJrJk
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.TradJamaicanJk
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.KimonoStyleJk
                        ' KimonoStyleJk is the only jacket case with type 0. It disables the arm
                        ' shape without setting a sleeve style.
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case JacStyle.LongJacket
                        modStructures.udtStyle.ArmholeType = 5
                        modStructures.udtStyle.SleeveStyle = 41
                        Call EnableArmShape(False)
                    Case JacStyle.Blazer
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.Torero
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.JNApr98
                        ' JNApr98 uses the literal 2 and stays enabled, while JNNov98 and JNFeb99
                        ' further down fix type 7 with sleeve 31 and disable it.
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case JacStyle.JNMay98
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.JNAug98
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JacStyle.JNNov98
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case JacStyle.JNFeb99
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case JacStyle.SingBreastFantasy
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case JacStyle.SingBreastFantasyRev
                        ' Example: UStyle = JacStyle.SingBreastFantasyRev gives ArmholeType 6 and
                        ' SleeveStyle 30, then EnableArmShape(False). GownSmock and GownWestern
                        ' get the same pair.
                        modStructures.udtStyle.ArmholeType = 6
                        modStructures.udtStyle.SleeveStyle = 30
                        Call EnableArmShape(False)
                    Case JacStyle.DoubleBreastFantasy
                        modStructures.udtStyle.ArmholeType = 8
                        modStructures.udtStyle.SleeveStyle = 32
                        Call EnableArmShape(False)
                End Select
            End With
        Catch ex As Exception
            ' Error handling matches the other routines: the name comes from reflection, and the
            ' exception is swallowed after it is reported.
            Dim routine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCodes.GeneralErrorNoDialog(routine, ex)
        End Try
    End Sub
    'Check if armshape can be changed per jumpsuits
    Friend Sub EnableJumpsuitArmshape()
        Try
            With frmJumpsuits
                ' Jumpsuits are read through JumpsuitStyle, with the raw numbers 14 to 16 checked
                ' last.
                Select Case  modStructures.udtStyle.UStyle
                    Case JumpsuitStyle.MadrasJumpsuit
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.JoggerHood
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.FullJumpsuit
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.TradJumpsuit
                         modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.Sare
                        ' Sare, Palazza and BaggyPants disable the arm shape with type 0 and leave
                        ' SleeveStyle as it was.
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.Palazza
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.GownWestern
                        modStructures.udtStyle.ArmholeType = 6
                        modStructures.udtStyle.SleeveStyle = 30
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.ArmsInVest
                        modStructures.udtStyle.ArmholeType = 7
                        modStructures.udtStyle.SleeveStyle = 31
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.MarBelleJPS
                        modStructures.udtStyle.ArmholeType = 8
                        modStructures.udtStyle.SleeveStyle = 32
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.BaggyPants
                        modStructures.udtStyle.ArmholeType = 0
                        Call EnableArmShape(False)
                    Case JumpsuitStyle.JacketJP
                        ' Besides JoggerHood, JacketJP is the only jumpsuit that stays enabled
                        ' with the literal 2.
                        modStructures.udtStyle.ArmholeType = 2
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.JumpsuitCowl
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case JumpsuitStyle.JPSCowl
                        ' JumpsuitCowl and JPSCowl are handled identically. If both names carry
                        ' the same value, only the first Case runs, and the result is the same
                        ' either way.
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                    Case 14
                        ' Case 14 is the only place in this module that uses armhole type 3. It
                        ' disables the arm shape and sets no SleeveStyle.
                        modStructures.udtStyle.ArmholeType = 3
                        Call EnableArmShape(False)
                    Case 15
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.SetProximity
                        Call EnableArmShape(True)
                    Case 16
                        ' Case 16 enables the arm shape with FromSnipStraps, like the cowl styles
                        ' above.
                        modStructures.udtStyle.ArmholeType = modArmholeTypes.ArmType.FromSnipStraps
                        Call EnableArmShape(True)
                End Select
            End With
        Catch ex As Exception
            Dim routine As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported without a dialog. EnableJumpsuitArmshape returns normally
            ' after a failure, possibly with ArmholeType already changed.
            modErrorCodes.GeneralErrorNoDialog(routine, ex)
        End Try
    End Sub
End Module
