' Builds a jacket pattern by clearing the CAD drawing and calling piece-drawing routines chosen by
' the style name and by the front and back dart settings. It then adds optional hem-treatment,
' centre back gusset and sloper arm drop pieces. Everything is driven by shared module-level
' state: udtStyle, udtStyleText, udtSetting and udtGlobal are read, and a few of their values are
' reset or rewritten before the piece routines run. The CAD view is hidden while drawing and is
' made visible again only under the condition at the end.
Imports CADEngineCameo.NET

Partial Module modPatterns

	Friend Sub DrawJacket()

        ' ULength and both body-side counters are zeroed before any piece routine runs, so values
        ' left over from a previously drawn pattern do not carry into this one.
        udtStyle.ULength = 0
        ' The view stays hidden through all drawing; if neither condition at the end holds, it is
        ' left hidden when the sub returns.
        gActiveCAD.Visible = False

        gActiveCAD.ClearDrawing()
        giFBodySide = 0
        giBBodySide = 0

        ' A style name matching no case draws no body pieces, but the hem, gusset and sloper steps
        ' below still run.
        Select Case udtStyleText.UStyle

            Case "Classic", "Weskit", "Scarf Wrap", "Box"
                ' FDarts 1 gives a shoulder princess front, 2 an armscye princess front and 0 a
                ' plain front. The front select has no Case Else, so any other value draws no
                ' front, whereas the back select falls back to BlouseBack.
                Select Case udtStyle.FDarts
                    Case 1
                        BlouseShoulderPrincessFront()
                    Case 2
                        BlouseArmscyePrincessFront()
                    Case 0
                        BlouseFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        BlouseShoulderPrincessBack()
                    Case 2
                        BlouseArmscyePrincessBack()
                    Case Else
                        BlouseBack()
                End Select

            Case "Side Placket"
                BlouseFront()
                BlouseBack()

            Case "Cape"
                Cape()
                CapeFacingPlacket()

            Case "Oversized"
                OversizedShirtFront()

            Case "Cropped"
                ' PeplumStyle is blanked while the dress front and back are drawn, then set to
                ' "Straight" afterwards. The routines therefore see an empty value, and later code
                ' sees "Straight" whatever was chosen before.
                udtStyleText.PeplumStyle = ""
                Select Case udtStyle.FDarts
                    Case 1
                        DressShoulderPrincessFront()
                    Case 2
                        DressArmscyePrincessFront()
                    Case Else
                        DressFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        DressShoulderPrincessBack()
                    Case 2
                        DressArmscyePrincessBack()
                    Case Else
                        DressBack()
                End Select
                udtStyleText.PeplumStyle = "Straight"

            Case "Jeans"
                JeansJacketFront()

            Case "Bolero"
                BoleroJacketFront()

            Case "Tail Coat"
                Select Case udtStyle.FDarts
                    Case 1
                        DressShoulderPrincessFront()
                    Case 2
                        DressArmscyePrincessFront()
                    Case Else
                        DressFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        DressShoulderPrincessBack()
                    Case 2
                        DressArmscyePrincessBack()
                    Case Else
                        DressBack()
                End Select

            Case "Peplum"
                ' Only an empty PeplumStyle is defaulted to "Straight"; a value the user already
                ' chose is kept.
                If udtStyleText.PeplumStyle = "" Then udtStyleText.PeplumStyle = "Straight"
                Select Case udtStyle.FDarts
                    Case 1
                        DressShoulderPrincessFront()
                    Case 2
                        DressArmscyePrincessFront()
                    Case Else
                        DressFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        DressShoulderPrincessBack()
                    Case 2
                        DressArmscyePrincessBack()
                    Case Else
                        DressBack()
                End Select

            Case "Dolman"
                ' Dolman and Kimono offer only the shoulder princess variant, so FDarts 2 draws
                ' the plain front here.
                Select Case udtStyle.FDarts
                    Case 1
                        SheathDolmanShoulderPrincessFront()
                    Case Else
                        SheathDolmanFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        SheathDolmanShoulderPrincessBack()
                    Case Else
                        SheathDolmanBack()
                End Select

            Case "Raglan"
                SheathRaglanFront()

            Case "Kimono"
                Select Case udtStyle.FDarts
                    Case 1
                        SheathKimonoShoulderPrincessFront()
                    Case Else
                        SheathKimonoFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1
                        SheathKimonoShoulderPrincessBack()
                    Case Else
                        SheathKimonoBack()
                End Select

            Case "Shrug"
                ' UClosure 1 or 2 selects the overlapping shrug front; every other value,
                ' including 0, gives the plain one.
                Select Case udtStyle.UClosure
                    Case 1, 2
                        OverlapShrugFront()
                    Case Else
                        ShrugFront()
                End Select

            Case "Hoodie"
                HoodedCoverupFront()
                OversizedSleeve()

            Case "Warm Up"
                WarmUpFront()

            Case "Hooded Wrap"
                HoodedJacketFront()

            Case "Swing Cape"
                PonchoFront()

            Case "Capelet"
                Capelet()

            Case "Layered Cape"
                LayeredCape()

            Case "Pleated Shrug"
                PleatedShrug()

            Case "Petal Capelet"
                PetalCapelet()

            Case "Cloak"
                GatheredCloak()
                BindingFacing()

        End Select

        ' The numeric HemlineTreatment only gates this step; the text name chooses the routine.
        ' The ruffle length is the front plus back hemline, for example 20 + 22 = 42, and it is
        ' set before any treatment routine is called.
        If udtStyle.HemlineTreatment > 0 Then
            gdRuffleLength = gdFHemline + gdBHemline
            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle"
                    StraightRuffles(udtSetting.RuffleWidth)
                Case "Flounce"
                    CircularRuffles(udtSetting.RuffleWidth)
                Case "Graduated"
                    OffsetFlounceHemline()
                Case "Scallops"
                    ScallopedTemplate()
                Case "Points"
                    PointedTemplate()
                Case "Godets"
                    ' A GodetStyle outside 1 to 3 adds no godet piece.
                    Select Case udtStyle.GodetStyle
                        Case 1
                            TriangleGodet()
                        Case 2
                            SemiCircleGodet()
                        Case 3
                            CircularGodet()
                    End Select
                Case "Handkerchief"
                    HandkerchiefFlounce(udtSetting.RuffleWidth)
                Case "Ribbing"
                    RibbingHem()
                Case "Pleats"
                    KnifePleatedHem(udtSetting.RuffleWidth)
            End Select
        End If

        ' Only a back closure value of 2 adds the centre back gusset.
        Select Case udtStyle.BClosure
            Case 2
                CenterBackGusset()
        End Select

        If udtGlobal.ShowSloper = True Then
            GetSloperArmDrop()
        End If

        ' The view is shown for interface style 1, or whenever release mode is off, regardless of
        ' interface style.
        If (udtGlobal.InterfaceStyle = 1) Or (gbReleaseMode = False) Then
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
