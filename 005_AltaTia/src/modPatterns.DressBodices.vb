' Draws the bodice pattern pieces for the selected dress style on the shared CAD canvas by
' choosing among many front, back, yoke and accessory drawing routines. DrawDressBodice branches
' first on the style name, then on ULength, then on neckline, yoke and dart codes, and in most
' branches calls a front routine followed by a back routine. After the bodice pieces it may add a
' hemline treatment, a center-back gusset and a sloper armhole change, depending on the settings.
' All input comes from the shared udtStyleText, udtStyle, udtSetting and udtGlobal structures, and
' some of those fields are written back during the call.
Partial Module modPatterns
    ''' <summary>
    ''' Takes no arguments and returns nothing, so callers must fill udtStyleText, udtStyle,
    ''' udtSetting and udtGlobal before calling. The canvas is hidden and cleared before anything is
    ''' drawn, so each call starts from an empty drawing. At the end the canvas is shown again only
    ''' when InterfaceStyle is 1 or gbReleaseMode is False; otherwise it stays hidden. The method
    ''' also leaves values in udtStyle, udtStyleText and gdRuffleLength that outlast the call.
    ''' </summary>
    Friend Sub DrawDressBodice()
        ' bInitArray is never reassigned, so every "= bInitArray" test below compares a yoke flag
        ' with True; the Sundress branch tests the same flags directly instead.
        Dim bInitArray As Boolean = True

        ' *************************************************
        '       PURPOSE: To draw the bodice of dresses
        ' *************************************************
        
        'Hide the Drawing Area
        gActiveCAD.Visible = False
        
        'Clear the drawing area
        gActiveCAD.ClearDrawing
        
        ' A style text that matches no Case draws no bodice pieces, but the hemline, gusset,
        ' sloper and visibility steps after this Select still run on the cleared canvas.
        Select Case udtStyleText.UStyle
        
            ' These four styles share one routing tree with three branches: ULength 1 or 3,
            ' ULength 2 (peplum) and ULength 0 or 4. Any other ULength matches no Case, so no
            ' pieces are drawn for these styles.
            Case "Classic", "Tee Shirt", "Sleeveless", "Jumper"
            
                Select Case udtStyle.ULength
        
                    ' Both belt flags are cleared before any piece is drawn, so these lengths are
                    ' always drawn unbelted, whatever the flags held on entry.
                    Case 1, 3
                
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                
                        'Draw the Front Style
                        Select Case udtStyle.FNeckline
                            ' Neckline 20 is tested before the yoke flags, so in this length a
                            ' cowl front replaces any yoked or darted front. The back then follows
                            ' the dart codes even when BYoke is set.
                            Case 20     'cTURNLAPEL
                                Call DressCowlFront
                                'Draw Back Styles
                                Select Case udtStyle.BDarts
                                    ' The dart codes follow the same scheme in every dart Select
                                    ' in this method: 1 is shoulder princess, 2 is armscye
                                    ' princess, and any other value draws the plain piece.
                                    Case 1         'cSHOULDER_PRINCESS
                                        Call DressShoulderPrincessBack
                                    Case 2          'cARMSCYE_PRINCESS
                                        Call DressArmscyePrincessBack
                                    Case Else
                                        Call DressBack
                                End Select
                            Case Else
                                ' With a yoked front, YokeSeam alone picks the front routine. A
                                ' seam code outside 1 to 5 has no Case, so no front piece is
                                ' drawn.
                                If udtStyle.FYoke = bInitArray Then
                                    Select Case udtStyle.YokeSeam
                                        Case 5          'cTUXEDO_YOKE
                                            Call DressTuxedoYoke
                                        Case 3           'cCHEST_YOKE
                                            Call DressChestYokeFront
                                        Case 2        'cSHOULDER_YOKE
                                            Call DressShoulderYokeFront
                                        Case 1        'cARMSCYE_YOKE
                                            Call DressArmscyeYokeFront
                                        Case 4       'cNECKLINE_YOKE
                                            Call DressNecklineYokeFront
                                    End Select
                                    
                                    ' The same YokeSeam drives both the front and the back, so
                                    ' yoked fronts and backs always share one seam position.
                                    If udtStyle.BYoke = bInitArray Then
                                        Select Case udtStyle.YokeSeam
                                            Case 3      'cCHEST_YOKE
                                                Call DressChestYokeBack
                                            Case 2    'cSHOULDER_YOKE
                                                Call DressShoulderYokeBack
                                            Case 1    'cARMSCYE_YOKE
                                                Call DressArmscyeYokeBack
                                            Case 4    'cNECKLINE_YOKE
                                                Call DressNecklineYokeBack
                                            ' Tuxedo (YokeSeam 5) has a front routine but no
                                            ' back-yoke routine. With both yokes set it reaches
                                            ' this Case Else and gets the plain dress back.
                                            Case Else
                                                Call DressBack
                                        End Select
                                    Else
                                        'Draw Back Styles
                                        Select Case udtStyle.BDarts
                                            Case 1         'cSHOULDER_PRINCESS
                                                Call DressShoulderPrincessBack
                                            Case 2          'cARMSCYE_PRINCESS
                                                Call DressArmscyePrincessBack
                                            Case Else
                                                Call DressBack
                                        End Select
                                    End If
                                Else        'If the Front is non-yoked - 6/29/2015
                                    ' With only the back yoked, the front is chosen by FDarts and
                                    ' the back by YokeSeam.
                                    If udtStyle.BYoke = bInitArray Then
                                        Select Case udtStyle.FDarts
                                           Case 1          'cSHOULDER_PRINCESS
                                                Call DressShoulderPrincessFront
                                            Case 2          'cARMSCYE_PRINCESS
                                                Call DressArmscyePrincessFront
                                            Case Else
                                                Call DressFront
                                        End Select
                                        ' This back Select has no Case Else. A seam code outside 1
                                        ' to 4, including tuxedo 5, therefore draws no back piece.
                                        Select Case udtStyle.YokeSeam
                                            Case 3              'cCHEST_YOKE
                                                Call DressChestYokeBack
                                            Case 2            'cSHOULDER_YOKE
                                                Call DressShoulderYokeBack
                                            Case 1            'cARMSCYE_YOKE
                                                Call DressArmscyeYokeBack
                                            Case 4            'cNECKLINE_YOKE
                                                Call DressNecklineYokeBack
                                        
                                        End Select
                                    Else
                                        ' When neither side is yoked, the front is chosen by
                                        ' FDarts and the back by BDarts, independently of each
                                        ' other.
                                        Select Case udtStyle.FDarts
                                           Case 1          'cSHOULDER_PRINCESS
                                                Call DressShoulderPrincessFront
                                            Case 2          'cARMSCYE_PRINCESS
                                                Call DressArmscyePrincessFront
                                            Case Else
                                                Call DressFront
                                        End Select
                                        'Draw Back Styles
                                        Select Case udtStyle.BDarts
                                           Case 1          'cSHOULDER_PRINCESS
                                               Call DressShoulderPrincessBack
                                           Case 2          'cARMSCYE_PRINCESS
                                               Call DressArmscyePrincessBack
                                           Case Else
                                               Call DressBack
                                        End Select
                                    End If
                                End If
                        End Select
                    
                    ' The peplum branch sets the belt flags and an empty PeplumStyle before
                    ' drawing and overwrites them at the end of the branch. Only the routines
                    ' called between those two points see the belted, empty-style values.
                    Case 2  'Peplum Length
                    
                        udtStyleText.PeplumStyle = ""
                        udtStyle.BeltedFront = True
                        udtStyle.BeltedBack = True
                    
                        'Draw the Front Styles
                        Select Case udtStyle.FNeckline
                    
                            ' As in lengths 1 and 3, the cowl neckline takes precedence over the
                            ' yoke flags and pairs with a back chosen by the dart codes.
                            Case 20     'cTURNLAPEL
                                Call DressCowlFront
                                'Draw Back Styles
                                Select Case udtStyle.BDarts
                                    Case 1  'cSHOULDER_PRINCESS
                                        Call DressShoulderPrincessBack
                                    Case 2    'cARMSCYE_PRINCESS
                                        Call DressArmscyePrincessBack
                                    Case Else
                                        Call DressBack
                                End Select
                                    
                            Case Else
                                If udtStyle.FYoke = bInitArray Then
                                    ' Unlike lengths 1 and 3, this front yoke Select has no tuxedo
                                    ' case, so YokeSeam 5 draws no front in the peplum length.
                                    Select Case udtStyle.YokeSeam
                                        Case 3          'cCHEST_YOKE
                                            Call DressChestYokeFront
                                        Case 2          'cSHOULDER_YOKE
                                            Call DressShoulderYokeFront
                                        Case 1          'cARMSCYE_YOKE
                                            Call DressArmscyeYokeFront
                                        Case 4          'cNECKLINE_YOKE
                                            Call DressNecklineYokeFront
                                    End Select
                                    If udtStyle.BYoke = bInitArray Then
                                        ' This back Select has no Case Else, unlike its
                                        ' counterpart in lengths 1 and 3. A seam code it does not
                                        ' list leaves the bodice without a back piece.
                                        Select Case udtStyle.YokeSeam
                                            Case 3          'cCHEST_YOKE
                                                Call DressChestYokeBack
                                            Case 2        'cSHOULDER_YOKE
                                                Call DressShoulderYokeBack
                                            Case 1          'cARMSCYE_YOKE
                                                Call DressArmscyeYokeBack
                                            Case 4          'cNECKLINE_YOKE
                                                Call DressNecklineYokeBack
                                        End Select
                                    Else
                                        Select Case udtStyle.BDarts
                                            Case 1     'cSHOULDER_PRINCESS
                                                Call DressShoulderPrincessBack
                                            Case 2  'cARMSCYE_PRINCESS
                                                Call DressArmscyePrincessBack
                                            Case Else
                                                Call DressBack
                                        End Select
                                    End If
                                Else        'If the Front is non-yoked - 6/29/2015
                                    ' The back-yoke-only routing matches lengths 1 and 3: the
                                    ' front comes from FDarts and the back from YokeSeam, with no
                                    ' fallback back routine.
                                    If udtStyle.BYoke = bInitArray Then
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                Call DressShoulderPrincessFront
                                            Case 2
                                                Call DressArmscyePrincessFront
                                            Case Else
                                                Call DressFront
                                        End Select
                                        Select Case udtStyle.YokeSeam
                                            Case 3
                                            Call DressChestYokeBack
                                            Case 2
                                                Call DressShoulderYokeBack
                                            Case 1
                                                Call DressArmscyeYokeBack
                                            Case 4
                                                Call DressNecklineYokeBack
                                        End Select
                                    Else
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                Call DressShoulderPrincessFront
                                            Case 2
                                                Call DressArmscyePrincessFront
                                            Case Else
                                                Call DressFront
                                        End Select
                                        'Draw Back Styles
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                Call DressShoulderPrincessBack
                                            Case 2
                                                Call DressArmscyePrincessBack
                                            Case Else
                                                Call DressBack
                                        End Select
                                    End If
                                End If
                    
                        End Select
                    
                        ' After drawing, PeplumStyle is left as "Straight" and both belt flags as
                        ' False in the shared style, whatever their values on entry.
                        udtStyleText.PeplumStyle = "Straight"
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                
                    ' ULength 0 and 4 call Sheath- and Blouse-named routines instead of Dress
                    ' ones. Here the front yoke flag is tested before the neckline, the reverse of
                    ' the other lengths, so a yoked front ignores neckline 20.
                    Case 0, 4
                
                        'Draw the Front Style
                        If udtStyle.FYoke = bInitArray Then
                    
                            ' Tuxedo (5) has a front case but no matching back-yoke case below.
                            ' Neither Select has a Case Else, so an unlisted seam code skips that
                            ' piece.
                            Select Case udtStyle.YokeSeam
                                Case 5         'Tuxedo
                                    Call SheathTuxedoYoke
                                Case 3         'Chest
                                    Call SheathChestYokeFront
                                Case 2         'Shoulder
                                    Call SheathShoulderYokeFront
                                Case 1         'Armscye
                                    Call SheathArmscyeYokeFront
                                Case 4          'Neckline
                                    Call SheathNecklineYokeFront
                            End Select
                            
                            'Draw the Back Style
                            If udtStyle.BYoke = bInitArray Then       ' Y-Y
                        
                                Select Case udtStyle.YokeSeam
                                    Case 3  'cCHEST_YOKE
                                        Call SheathChestYokeBack
                                    Case 2  'cSHOULDER_YOKE
                                        Call SheathShoulderYokeBack
                                    Case 1  'cARMSCYE_YOKE
                                        Call SheathArmscyeYokeBack
                                    Case 4  'cNECKLINE_YOKE
                                        Call SheathNecklineYokeBack
                                End Select
                        
                            Else            'Y - N
                                ' With the front yoked and the back not, the back is chosen by
                                ' BDarts, using the Blouse back routines.
                                Select Case udtStyle.BDarts
                                   Case 1  'cSHOULDER_PRINCESS
                                       Call BlouseShoulderPrincessBack
                                   Case 2  'cARMSCYE_PRINCESS
                                       Call BlouseArmscyePrincessBack
                                   Case Else
                                       Call BlouseBack
                                End Select
                            
                            End If
                
                        Else  'N-Y,  N-N
                    
                            ' Neckline 20 is consulted only when the front is not yoked. The cowl
                            ' front is then paired with a back chosen by the dart codes, and BYoke
                            ' is not checked.
                            Select Case udtStyle.FNeckline
                                Case 20     'cTURNLAPEL
                                    Call SheathCowlFront
                                    Select Case udtStyle.BDarts
                                        Case 1  'cSHOULDER_PRINCESS
                                            Call BlouseShoulderPrincessBack
                                        Case 2  'cARMSCYE_PRINCESS
                                            Call BlouseArmscyePrincessBack
                                        Case Else
                                            Call BlouseBack
                                    End Select
                            
                                Case Else
                                    ' In this branch the back yoke routine is called before the
                                    ' front routine, the reverse of the order used in every other
                                    ' two-piece branch of this method.
                                    If udtStyle.BYoke = bInitArray Then       'N-Y
                                        Select Case udtStyle.YokeSeam
                                            Case 3  'cCHEST_YOKE
                                                Call SheathChestYokeBack
                                            Case 2  'cSHOULDER_YOKE
                                                Call SheathShoulderYokeBack
                                            Case 1  'cARMSCYE_YOKE
                                                Call SheathArmscyeYokeBack
                                            Case 4  'cNECKLINE_YOKE
                                                Call SheathNecklineYokeBack
                                        End Select
                                                            
                                        Select Case udtStyle.FDarts
                                            Case 1  'cSHOULDER_PRINCESS
                                                Call BlouseShoulderPrincessFront
                                            Case 2  'cARMSCYE_PRINCESS
                                                Call BlouseArmscyePrincessFront
                                            Case Else
                                                Call BlouseFront
                                        End Select
                                    
                                    Else
                                
                                        Select Case udtStyle.FDarts
                                            Case 1  'cSHOULDER_PRINCESS
                                                Call BlouseShoulderPrincessFront
                                            Case 2  'cARMSCYE_PRINCESS
                                                Call BlouseArmscyePrincessFront
                                            Case Else
                                                Call BlouseFront
                                        End Select
                                        ' With neither side yoked, the front and back come from
                                        ' their own dart codes, as in the dress lengths but with
                                        ' the Blouse routines.
                                        Select Case udtStyle.BDarts
                                          Case 1            'Shoulder Princess
                                               Call BlouseShoulderPrincessBack
                                          Case 2            'Armscye princess
                                               Call BlouseArmscyePrincessBack
                                          Case Else
                                               Call BlouseBack
                                        End Select
                                    End If
                            End Select
                    
                        End If
                
                End Select
    
            ' Pinafore calls one routine and ignores ULength and the yoke and dart codes. Peasant
            ' and Chemise below do the same.
            Case "Pinafore"
                Call PinaforeFront
        
            Case "Sundress"
            
                ' Sundress has only two length groups, 0 or 4 and everything else, so it always
                ' draws a front.
                Select Case udtStyle.ULength
                
                    Case 0, 4
                    
                        'Draw the Yokes
                        If udtStyle.FYoke Or udtStyle.BYoke Then
                           Call SundressYokedFront
                        Else
                            Call SundressSheathFront
                        End If
                    Case Else
                        If udtStyle.FYoke Or udtStyle.BYoke Then
                            'Draw the Yokes
                            Call DressSundressYokedFront
                        Else
                            Call DressSundressFront
                        End If
                
                End Select
            
                ' StrapStyle is set to 2 for every sundress before the strap test, so the shared
                ' style records straight straps even when neckline 22 skips drawing them.
                udtStyle.StrapStyle = 2     'cSTRAIGHTSTRAPS
        
                'Draw the Straps
                If udtStyle.FNeckline <> 22 Then Call StraightStraps
            
            Case "Halter"
                Select Case udtStyle.ULength
            
                    Case 0, 4
                
                        ' For halters, only FDarts 2 selects the armscye princess front. Any other
                        ' value, including 1, draws the plain halter front.
                        If udtStyle.FDarts = 2 Then
                            Call HalterSheathArmscyePrincessFront
                        Else
                            Call HalterSheathFront
                        End If
                                 
                        ' The halter tie is drawn for every neckline except 11 and 12. The same
                        ' test appears in both length branches.
                        If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then Call HalterTie
                        
                    Case Else   'Draw the Dress Style
                        If udtStyle.FDarts = 2 Then
                            Call DressHalterArmscyePrincessFront
                        Else
                            Call DressHalterFront
                        End If
                        
                        If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then Call HalterTie
        
                End Select
            
        
            ' In the Dolman branch the front and back are decided separately, each first by its
            ' own yoke flag and then by its dart code.
            Case "Dolman"
            
                Select Case udtStyle.ULength
                
                    Case 0, 4
                    
                        ' Determine whether the front is yoked
                        If udtStyle.FYoke = bInitArray Then
                            ' Here only dart code 1 selects a princess variant. Code 2, which
                            ' means armscye princess elsewhere, draws the plain dolman piece.
                            If udtStyle.FDarts = 1 Then
                                Call SheathYokedDolmanPrincessFront
                            Else
                                Call SheathYokedDolmanFront
                            End If
                        Else
                            If udtStyle.FDarts = 1 Then
                                Call SheathDolmanShoulderPrincessFront
                            Else
                                Call SheathDolmanFront
                            End If
                        End If
                            
                        ' Now, cope with the back
                        If udtStyle.BYoke = bInitArray Then
                            If udtStyle.BDarts = 1 Then
                                Call SheathYokedDolmanPrincessBack
                            Else
                                Call SheathYokedDolmanBack
                            End If
                        Else
                            If udtStyle.BDarts = 1 Then
                                Call SheathDolmanShoulderPrincessBack
                            Else
                                Call SheathDolmanBack
                            End If
                        End If
                
                    Case Else
                    
                        ' Determine whether the front is yoked
                        If udtStyle.FYoke = bInitArray Then
                            If udtStyle.FDarts = 1 Then
                                Call DressYokedDolmanPrincessFront
                            Else
                                Call DressYokedDolmanFront
                            End If
                        Else
                            If udtStyle.FDarts = 1 Then
                                Call DressDolmanShoulderPrincessFront
                            Else
                                Call DressDolmanFront
                            End If
                        End If
                            
                        ' Now, cope with the back
                        If udtStyle.BYoke = bInitArray Then
                            If udtStyle.BDarts = 1 Then
                                Call DressYokedDolmanPrincessBack
                            Else
                                Call DressYokedDolmanBack
                            End If
                        Else
                            If udtStyle.BDarts = 1 Then
                                Call DressDolmanShoulderPrincessBack
                            Else
                                Call DressDolmanBack
                            End If
                        End If
                
                End Select
                
                
            Case "Raglan"
            
                ' Raglan calls one front routine per length group and no back routine from this
                ' method.
                Select Case udtStyle.ULength
                
                    Case 0, 4
                
                        Call SheathRaglanFront
            
                    Case Else
            
                        Call DressRaglanFront
            
                End Select
            
            Case "Kimono"
            
                Select Case udtStyle.ULength
            
                    Case 0, 4
                
                        ' Kimono has no yoke variants. Dart code 1 selects the shoulder princess
                        ' piece for the front and the back separately, and any other code draws
                        ' the plain piece.
                        If udtStyle.FDarts = 1 Then
                            Call SheathKimonoShoulderPrincessFront
                        Else
                            Call SheathKimonoFront
                        End If
                        
                        If udtStyle.BDarts = 1 Then
                            Call SheathKimonoShoulderPrincessBack
                        Else
                            Call SheathKimonoBack
                        End If
        
                    Case Else
                        
                        If udtStyle.FDarts = 1 Then
                            Call DressKimonoShoulderPrincessFront
                        Else
                            Call DressKimonoFront
                        End If
                        
                        If udtStyle.BDarts = 1 Then
                            Call DressKimonoShoulderPrincessBack
                        Else
                            Call DressKimonoBack
                        End If
            
                End Select
            
            Case "Tie Top"
            
                ' Tie Top, like Bib Top below, uses the sheath routine for ULength 0 or 4 and the
                ' dress routine for every other length.
                Select Case udtStyle.ULength
                
                    Case 0, 4
                        Call TieTopSheathFront
            
                    Case Else
                        Call DressTieTopFront
                
                End Select
            
            Case "Bib Top"
        
                Select Case udtStyle.ULength
        
                    Case 0, 4
                        Call SheathBibTopFront
            
                    Case Else
                        Call DressBibTopFront
        
                End Select
        
            Case "Ballerina"
        
                Select Case udtStyle.ULength
        
                    ' Ballerina is the only style in which ULength 0 goes to the dress routine.
                    ' Only ULength 4 selects the sheath front.
                    Case 4
                        Call SheathBallerinaFront
            
                    Case Else   'If it is used in any other length it is a BallerinaDress
                        Call DressBallerinaFront
            
                End Select
        
            Case "Peasant"
                'Sheath only
                Call SheathPeasantFront
            
            Case "Chemise"
        
                Call ChemiseReine
        
        End Select
        
        ' Now, draw any HemlineTreatments.
        If udtStyle.ULength = 0 Then
            ' A hemline treatment is drawn only for ULength 0 with a positive treatment code. The
            ' numeric code gates the step, but the text field chooses the routine, so a positive
            ' code with unlisted text draws nothing.
            If udtStyle.HemlineTreatment > 0 Then
                ' gdRuffleLength is set to the combined front and back hemline lengths before any
                ' treatment is chosen. For example, a front hemline of 20 and a back of 22 gives
                ' 42. It is assigned even for treatments whose routines take no arguments.
                gdRuffleLength = gdFHemline + gdBHemline
                Select Case udtStyleText.HemlineTreatment
                    Case "Ruffle"
                        ' The ruffle width from udtSetting is passed only to the ruffle, flounce,
                        ' handkerchief and pleat routines; the other treatments receive no width
                        ' argument.
                        Call StraightRuffles(udtSetting.RuffleWidth)
                    Case "Flounce"
                        Call CircularRuffles(udtSetting.RuffleWidth)
                    Case "Graduated"
                        ' The graduated, scallop and point treatments are called without
                        ' arguments, so they have only the shared state to work from, including
                        ' the gdRuffleLength just set.
                        Call OffsetFlounceHemline
                    Case "Scallops"
                        Call ScallopedTemplate
                    Case "Points"
                        Call PointedTemplate
                    Case "Godets"
                        ' GodetStyle 1, 2 and 3 select triangle, semicircle and circular godets.
                        ' Any other value draws no godet, although the hemline step is still
                        ' entered.
                        Select Case udtStyle.GodetStyle
                            Case 1: Call TriangleGodet
                            Case 2: Call SemiCircleGodet
                            Case 3: Call CircularGodet
                        End Select
                    Case "Handkerchief"
                        Call HandkerchiefFlounce(udtSetting.RuffleWidth)
                    Case "Ribbing"
                        ' The ribbing hem takes no width argument, unlike the pleated hem below,
                        ' which receives the same ruffle width setting as the ruffle routines.
                        Call RibbingHem
                    Case "Pleats"
                        Call KnifePleatedHem(udtSetting.RuffleWidth)
                End Select
            End If
        End If
        
        ' Now, add any required bound button holes to the center back
        If udtStyle.BClosure = 2 Then Call CenterBackGusset
        
        ' Now, if the sloper is displayed, call the GetSloperArmDrop to change the armhole shape.
        If udtGlobal.ShowSloper Then Call GetSloperArmDrop
        
        ' Now, show the drawing area.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True
        
    End Sub
End Module
