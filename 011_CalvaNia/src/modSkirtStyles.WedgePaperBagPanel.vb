Option Strict Off
Option Explicit On

Imports CADEngine.CAD
Imports CADEngine.Utility
Imports DevExpress.XtraBars.Docking2010

Partial Module modSkirtStyles
#Region "Simple Wedge - Skirt, etc"
    '==================================================================================
    '   Date          : 3/22/01
    '   Description   : Sets the side wedge
    '==================================================================================
    Friend Sub SideWedge()
        'get layer settings
        GetLayer(iLayerNum, colLayerColor, 9)

        'calculate skirt dimensions
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'draw the front and back yoke line
        'front, vertical
        P0.X = FSideWaist.X + udtSetting.LYokeDepth / 2
        ' P0 and P1 sit half the yoke depth either side of the side waist. With LYokeDepth 4 they
        ' are 2 to the right and 2 to the left.
        P0.Y = FSideWaist.Y
        P1.X = FSideWaist.X - udtSetting.LYokeDepth / 2
        P1.Y = FSideWaist.Y
        Call DrawMarkings(P0, P1)
        'back, vertical
        dpP0.X = FSideWaist.X
        ' The wedge apex is the yoke depth plus two waistband widths below the side waist. With
        ' LYokeDepth 4 and WaistbandWidth 1 it is 6 down.
        dpP0.Y = FSideWaist.Y - (udtSetting.LYokeDepth + udtSetting.WaistbandWidth * 2)
        Call AddLineBP(P0, dpP0)
        Call AddLineBP(P1, dpP0)
        'front, horizontal
        P0.X = FSideWaist.X + udtSetting.LYokeDepth / 2
        ' The top edge is two waistband widths above the side waist, closing the wedge with the
        ' two side lines below.
        P0.Y = FSideWaist.Y + udtSetting.WaistbandWidth * 2
        P1.X = FSideWaist.X - udtSetting.LYokeDepth / 2
        P1.Y = FSideWaist.Y + udtSetting.WaistbandWidth * 2
        Call AddLineBP(P0, P1)

        'connect
        P0.X = FSideWaist.X + udtSetting.LYokeDepth / 2
        P0.Y = FSideWaist.Y + udtSetting.WaistbandWidth * 2
        P1.X = FSideWaist.X + udtSetting.LYokeDepth / 2
        P1.Y = FSideWaist.Y
        Call AddLineBP(P0, P1)

        P0.X = FSideWaist.X - udtSetting.LYokeDepth / 2
        P0.Y = FSideWaist.Y
        P1.X = FSideWaist.X - udtSetting.LYokeDepth / 2
        P1.Y = FSideWaist.Y + udtSetting.WaistbandWidth * 2
        Call AddLineBP(P0, P1)

        'first seam allowances on the upper body pieces
        Call AddSeams(SeamCode.YFront, colYFront, True)

        ' Only these garment types separate piece 131. For the rest it stays where it was drawn.
        Select Case giGarmentType
            Case 6  'peplum
                ' The peplum piece moves 5 to the left.
                dpP0.X = -5: dpP0.Y = 0
                Call SeparatePieces(131, dpP0) 'move seam allowance over

            Case 8, 18  'Dress Side Panel, Tunic Side Panel
                Select Case udtStyle.LStyle
                    Case 3 'straight
                        ' A straight side panel moves further left, by 9 plus twice the pleat
                        ' width. For example, a PleatWidth of 1.5 gives 12.
                        dpP0.X = -(9 + udtSetting.PleatWidth * 2): dpP0.Y = 0
                        Call SeparatePieces(131, dpP0) 'move seam allowance over
                    Case Else
                        dpP0.X = -5: dpP0.Y = 0
                        Call SeparatePieces(131, dpP0) 'move seam allowance over
                End Select
        End Select
    End Sub
#End Region

#Region "Paper Bag Skirt"
    '==================================================================================
    '   Date          : 8/8/2020
    '   Description   : Creates the front for the paper bag skirt
    '==================================================================================
    Friend Sub PaperBagSkirtFront()
        ' Any exception is reported through GeneralError and not rethrown, and pieces already
        ' drawn stay on their layers. PaperBagSkirtBack has no handler of its own, so its failures
        ' are caught here too.
        Try

            'get layer settings
            GetLayer(iLayerNum, colLayerColor, 1)

            'calculate skirt dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            '==================================================================================================
            '==================================================================================================
            '################ applies to Woven and Knit
            'apply the front extension
            FExtension = 0

            Casing = 5

            ' Both dart legs are moved onto the dart point's X. The dart becomes one vertical line
            ' that splits the front from the side front.
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X

            ' With a casing closure, the centre front is drawn as CF markings, plus a second
            ' segment SeamAll long above the casing. Any other closure gets a plain line.
            Select Case udtStyle.LClosure
                Case Closure.CasingAll, Closure.MgtCasing
                    'left vertical casing
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y + Casing
                    Call DrawCF(dpP0, dpP1)

                    'right vertical
                    dpP0.X = FExtension: dpP0.Y = CfWaistPt.Y + Casing + udtSetting.SeamAll
                    dpP1.X = FExtension: dpP1.Y = CfWaistPt.Y + Casing
                    Call DrawCF(dpP0, dpP1)

                Case Else

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y + Casing
                    Call AddLineBP(dpP0, dpP1)

            End Select

            'draw the dart line
            dpP0.X = FExtension
            dpP0.Y = CfWaistPt.Y + Casing
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = RDart1.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            'draw the marking down to the waist line
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y
            Call DrawMarkings(dpP0, RDart1)

            'draw to waist line to the right most dart
            dpP1.X = RDart1.X
            ' Y = 0 is the hem level for every piece in this region.
            dpP1.Y = 0
            Call AddLineBP(RDart1, dpP1)

            'draw the hem line
            dpP1.X = RDart1.X
            dpP1.Y = 0
            If udtStyle.HemlineTreatment > 0 Then
                Call AddLineBP(CfHem, dpP1)
            Else
                Call DrawHemline(CfHem, dpP1)
            End If
            ' gdHemLength must be set before the side front hem is measured, because gdFHemline
            ' adds it in.
            gdHemLength = LINELENGTH(CfHem, dpP1)

            'draw the front kick pleat
            If udtStyle.FKickPleat = True Then Call DrawFrontKickPleat(0)

            dpP0.X = RDart1.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, PieceNameText.SFRONT)

            '==================================================================================================
            '==================================================================================================
            '#################################################################################################
            '############# SIDE FRONT ############# SIDE FRONT ############# SIDE FRONT ############
            'get layer settings
            GetLayer(iLayerNum, colLayerColor, 3)

            'assume the side front and back waist points are the same uless a difference is needed
            FSideWaist.X = FSideHip.X
            FSideHip.Y = FSideWaist.Y - 13

            'draw the casing vertical markings
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + Casing
            dpP1.X = LDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = LDart1.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = LDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 13
            Call AddLineBP(LDart1, dpP1)

            'dart side marker line
            Call DrawMarkings(LDart1, FSideWaist)

            'get the waist length
            gdFWaistLength = Math.Abs(RDart1.X) + LINELENGTH(LDart1, FSideWaist)

            'side marking
            Call AddLineBP(FSideWaist, FSideHip)

            'draw the hip line marking
            dpP0.X = FSideHip.X
            ' The hip marking sits 7 below the waist. The rectangle and circle marks give the
            ' matching points for the lower piece.
            dpP0.Y = FSideWaist.Y - 7
            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 7
            Call DrawMarkings(dpP0, dpP1)

            Call FilledRectangleMarking(dpP0)
            Call FilledCircleMarking(dpP1)

            '#############################
            'draw the foldline between the upper and lower side front
            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 13
            Call AddLineBP(dpP1, FSideHip)

            Call DrawTriangleMarking(dpP1)
            Call DrawTriangleMarking(FSideHip)

            'draw the grainline
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3
            dpP1.Y = FSideHip.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            'draw the piece name
            dpP0.X = FSideHip.X + 3.5
            dpP0.Y = CfWaistPt.Y - 3
            gsPieceName = "Upper Side Front and Pocket"
            Call DrawText(dpP0, 111)
            '#########################################################################################

            '#############################################################################################
            '############# SIDE FRONT ############# SIDE FRONT ############# SIDE FRONT ############
            GetLayer(iLayerNum, colLayerColor, 7)

            'draw the dart fold line
            dpP0.X = LDart1.X
            dpP0.Y = LDart1.Y - 7
            dpP1.X = LDart1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            'draw the fold line between the lower side front and lower side front
            'draw the dart fold line
            If udtStyle.HemlineSweep = 3 Then
                'create a slight angle on the side seam from the hem line
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The lower side front starts at the hip marking, 7 below the waist. It overlaps the
            ' upper piece, which runs to 13.
            FSideHip.Y = FSideWaist.Y - 7
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)

            'draw the hip line marking
            dpP0.X = LDart1.X
            dpP0.Y = LDart1.Y - 7
            Call DrawMarkings(FSideHip, dpP0)
            Call FilledRectangleMarking(FSideHip)
            Call FilledCircleMarking(dpP0)

            'draw the piece name
            dpP0.X = FSideHip.X + 3
            dpP0.Y = LDart1.Y - 7.25
            gsPieceName = "Foldline"
            Call DrawTextToAngle(dpP0, 0#)

            '#####################
            'draw the lockstitch markings
            dpP0.X = LDart1.X
            ' The lockstitch box runs 6 up from the hip line, between the dart line and the side.
            dpP0.Y = FSideHip.Y + 6
            dpP1.X = LDart1.X
            dpP1.Y = FSideHip.Y
            Call AddLineBP(dpP0, dpP1)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 6
            Call AddLineBP(FSideHip, dpP1)

            'further back form the side seam
            dpP0.X = LDart1.X
            dpP0.Y = FSideHip.Y + 6
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 6
            Call AddLineBP(dpP0, dpP1)

            'draw triangle markings
            Call DrawTriangleMarking(dpP1)
            Call DrawTriangleMarking(dpP0)

            'draw the leg length line. Just above the hem line
            dpP1.X = LDart1.X
            dpP1.Y = 0
            If udtStyle.HemlineTreatment > 0 Then
                Call AddLineBP(FSideHem, dpP1)
            Else
                Call DrawHemline(FSideHem, dpP1)
            End If
            ' The front hem total is the side front hem plus the centre front hem plus the
            ' extension. LegLength keeps only the side front part.
            gdFHemline = LINELENGTH(FSideHem, dpP1) + gdHemLength + gdFHemlineExt
            LegLength = LINELENGTH(FSideHem, dpP1)

            'draw the grainline
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 3
            dpP1.X = FSideHip.X + 3
            dpP1.Y = 3
            Call DrawGrainline(dpP0, dpP1)

            'draw the piece name
            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 5
            gsPieceName = "Lower Side Front and Pocket"
            Call DrawText(dpP0, 109)

            'draw the waist tab
            GetLayer(iLayerNum, colLayerColor, 9)
            ' The waist tab is 1.5 deep, with points reaching 1 beyond each end at the 0.75
            ' midline. Its straight length is twice LegLength, so a LegLength of 8 gives 16.
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X + 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X + 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X - (LegLength * 2)
            dpP1.Y = FSideWaist.Y + 1.5
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X - (LegLength * 2)
            dpP1.Y = FSideWaist.Y
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X - (LegLength * 2)
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X - (LegLength * 2) - 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X - (LegLength * 2)
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X - (LegLength * 2) - 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            'the piece name
            dpP0.X = FSideWaist.X - LegLength
            dpP0.Y = FSideWaist.Y + 0.75
            gsPieceName = "Waist Tab"
            Call DrawText(dpP0, PieceNameText.WaistTab)

            '#########################################################################################################
            'handle the seam allowance
            If udtSetting.SeamAll > 0 Then

                'add seam allowance to the main front
                Call AddSeams(SeamCode.SBFRONT, colLFront, True)
                Call DrawStraightSideFrontHemline(RDart1.X, FSideHip, 0)

                'add the seam allowance to the color block and pockets
                Call AddSeams(SeamCode.FSidWHip, colLCFront, True)

                'add the seam allowance to the front side
                Call AddSeams(SeamCode.FSidLHip, colLSFront, True)

                'add the seam allowance to the front long pocket
                Call AddSeams(SeamCode.YFront, colYFront, True)

            End If

            'separate pieces
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(SeamCode.FSidLHip, dpP0)

            ' Each piece gets its own fixed offset, so the pieces do not overlap once moved.
            dpP0.X = -12
            dpP0.Y = 0
            Call SeparatePieces(SeamCode.FSidWHip, dpP0)

            'determine the separate piece location
            dpP0.X = -18: dpP0.Y = 8
            Call SeparatePieces(SeamCode.YFront, dpP0)

            'draw the side back of the paper bag skirt
            Call PaperBagSkirtBack()

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try
    End Sub

    Friend Sub PaperBagSkirtBack()
        'get layer settings
        GetLayer(iLayerNum, colLayerColor, 2)

        'calculate skirt dimensions
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        gdBWaistLength = BWaist + BDart
        Casing = 5

        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X

        ' Here only CasingAll gives a plain centre back line. Every other closure gets CB
        ' markings, with the extra SeamAll segment above the casing.
        Select Case udtStyle.LClosure
            Case Closure.CasingAll
                'CB
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call AddLineBP(CbWaistPt, dpP1)

            Case Else
                'CB
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call DrawCB(CbWaistPt, dpP1)

                dpP0.X = CbWaistPt.X: dpP0.Y = CbWaistPt.Y + Casing + udtSetting.SeamAll
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call DrawCB(dpP0, dpP1)
        End Select

        'draw the dart line
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + Casing
        dpP1.X = LDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        'draw the CF vertical
        dpP0.X = LDart1.X
        dpP0.Y = CfWaistPt.Y
        dpP1.X = LDart1.X
        dpP1.Y = CfWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        Call DrawMarkings(CbWaistPt, LDart1)

        'draw to waist line to the right most dart
        dpP0.X = LDart1.X
        dpP0.Y = 0
        Call AddLineBP(dpP0, LDart1)

        'draw the hem line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(dpP0, CbHem)
        Else
            Call DrawHemline(dpP0, CbHem)
        End If
        gdHemLength = LINELENGTH(dpP0, CbHem)

        'draw the back kick pleat
        If udtStyle.LClosure = Closure.CasingAll And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)

        '==================================================================================================
        '==================================================================================================
        '#################################################################################################
        '############# SIDE BACK ############ SIDE BACK ############ SIDE BACK ############
        'get layer settings
        GetLayer(iLayerNum, colLayerColor, 8)

        'assume the side front and back waist points are the same uless a difference is needed
        BSideWaist.X = BSideHip.X

        'draw the casing vertical markings
        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y + Casing
        dpP1.X = RDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y
        dpP1.X = BSideWaist.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = RDart1.X
        dpP0.Y = CbWaistPt.Y
        dpP1.X = RDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = LDart1.X
        dpP1.Y = 0
        Call AddLineBP(LDart1, dpP1)

        'dart side marker line
        Call DrawMarkings(RDart1, BSideWaist)

        'get the waist length
        gdBWaistLength = Math.Abs(-gdBodyWidth - LDart1.X) + LINELENGTH(RDart1, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        ' With a centre closure the side seam is drawn as markings rather than as a cut line.
        Select Case udtStyle.LClosure
            Case Closure.Centre
                Call DrawMarkings(BSideWaist, BSideHip)
            Case Else
                Call AddLineBP(BSideWaist, BSideHip)
        End Select

        'draw the fold line
        If udtStyle.HemlineSweep = 3 Then
            'create a slight angle on the side seam from the hem line
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0
        Call AddLineBP(BSideHip, BSideHem)

        Call FilledRectangleMarking(BSideHip)

        'draw the leg length line. Just above the hem line
        dpP1.X = LDart1.X
        dpP1.Y = 0
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(BSideHem, dpP1)
        Else
            Call DrawHemline(BSideHem, dpP1)
        End If
        ' The back hem total is built the same way as the front total, using the back extension.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdHemLength + gdBHemlineExt

        '########################################################################################################
        'handle the seam allowance
        If udtSetting.SeamAll > 0 Then
            'add seam allowance to the main front
            Call AddSeams(SeamCode.BBACK, colLBack, True)
            Call DrawStraightSideBackHemline(LDart1.X, BSideHip, 0)

            'add seam allowance to the back side
            Call AddSeams(SeamCode.BSidLHip, colLSBack, True)

        End If

        'draw the piece name
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, PieceNameText.SBACK)

        dpP0.X = -(gdBodyWidth - 5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, PieceNameText.BSidLHip)

        'seperate the side
        dpP0.X = FSideHip.X - 6
        dpP0.Y = 0
        Call SeparatePieces(SeamCode.BSidLHip, dpP0)

        dpP0.X = FSideHip.X - 9
        dpP0.Y = 0
        Call SeparatePieces(SeamCode.BBACK, dpP0)

    End Sub

    Friend Sub PanelSkirtFront()
        Dim LCfDart As Double
        Dim HipPt As New Point2d
        Dim HemPt As New Point2d

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            LCfDart = udtSetting.FinLength + 3

            'calculate skirt dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'the side hip and front hip are assumed to be the same. if not add the logic
            FHip = Math.Abs(FSideHip.X)

            ' For garment types 3 and 16, a WaistFit of 2 or a missing front or back torso dart
            ' averages the stated waist lengths. FHip is set equal to that average, so the panel
            ' has no hip flare. For example, 30 and 34 give 32.
            If giGarmentType = 3 Or giGarmentType = 16 Then 'panel skirt or bustle skirt
                If udtStyle.WaistFit = 2 Then
                    'side front is the average of the stated front and back
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FHip = FWaist
                End If

                If udtStyle.NumFTorsoDarts = 0 Or udtStyle.NumBTorsoDarts = 0 Then
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FHip = FWaist
                End If
            End If

            'style with no shaping
            Select Case udtStyle.LWaist
                ' For these smooth waist styles FWaist ends up equal to FHip, so the waist and hip
                ' widths match.
                Case ShapeConstruction.Smooth, ShapeConstruction.ShearHips, ShapeConstruction.SmoothHipCrv
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FWaist = FHip
            End Select

            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            'adjust the points so the upper front are easier to assign markings to them
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth
            ' With CfWaistPt.X at 0, FWaist 8 and FHip 10, FSideWaist.X is -4, FSideHip.X is -5
            ' and HipPt.X is 1. The hip flare is split evenly, half outside the side and half on
            ' the dart side.
            FSideWaist.X = CfWaistPt.X - FWaist / 2
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X - (FHip - FWaist) / 2
            HipPt.X = (FHip - FWaist) / 2
            ' HipPt.Y has to take FSideHip.Y before the next line moves FSideHip down to the
            ' HipDepth level. Swapping these two lines would change HipPt.
            HipPt.Y = FSideHip.Y
            FSideHip.Y = DartPt1.Y
            ' Both hem points flare 2 further out than their hip points, so the panel widens
            ' toward the hem.
            FSideHem.X = FSideHip.X - 2
            HemPt.X = HipPt.X + 2
            HemPt.Y = FSideHem.Y

            'center front and waist and hip line
            Call AddLineBP(CfWaistPt, FSideWaist)
            ' The handle is read right after the waist line is added, so the copy-count data is
            ' attached to that line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 7)

            Call AddLineBP(FSideWaist, FSideHip)

            Call AddLineBP(HipPt, CfWaistPt)

            'panel side line
            Call AddLineBP(FSideHip, FSideHem)

            'addd the dart
            Call AddLineBP(HipPt, HemPt)

            Call FilledRectangleMarking(FSideHip)

            Call FilledRectangleMarking(HipPt)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2
            dpP1.Y = FSideHem.Y
            Call DrawGrainline(dpP0, dpP1)

            ' The hem comes to a point 3 below the hem line, halfway to the side waist.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FSideHem.Y - 3
            Call AddLineBP(FSideHem, dpP0)
            Call AddLineBP(HemPt, dpP0)

            Call FilledCircleMarking(FSideHem)
            Call FilledCircleMarking(HemPt)

            If udtSetting.SeamAll > 0.0# Then Call AddSeams(SeamCode.FRONT, colLFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Panel"
            Call DrawStyleText(dpP0, PieceNameText.SFRONT)

            'draw the rotated 8-panel skirt facing at the angle of the dart
            Call EightPanelFacing(FSideHip, FSideHem, HipPt, HemPt)

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try

    End Sub

    ''' <summary>
    ''' The parameter names match module fields. Inside this sub, FSideHip and FSideHem are the
    ''' parameters, not the module points.
    ''' </summary>
    Friend Sub EightPanelFacing(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal RFSideHip As Point2d, ByVal RFSideHem As Point2d)
        Try

            GetLayer(iLayerNum, colLayerColor, 13) 'color pocket

            ' The hip points are replaced before any line is drawn, using FacingWidth and the hem
            ' points. Every later step, including the grainline and label positions, therefore
            ' uses the facing's top edge and not the panel hip passed in.
            Locate(FSideHem, FSideHip, udtSetting.FacingWidth, FSideHip)

            Call AddLineBP(FSideHip, FSideHem)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 7)

            Locate(RFSideHem, RFSideHip, udtSetting.FacingWidth, RFSideHip)

            Call AddLineBP(RFSideHip, RFSideHem)

            LocateMid(FSideHem, RFSideHem, dpP0)
            ' The facing hem point sits 3 below the midpoint of the two hem points, to match the
            ' panel's pointed hem.
            dpP0.Y = dpP0.Y - 3
            Call AddLineBP(FSideHem, dpP0)
            Call AddLineBP(RFSideHem, dpP0)

            'connect the two facings by the hip
            Call AddLineBP(FSideHip, RFSideHip)

            Call FilledCircleMarking(FSideHem)
            Call FilledCircleMarking(RFSideHem)

            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y - 0.25
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHem.Y - 1
            Call DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0.0# Then Call AddSeams(SeamCode.FFACING, colFacingFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHip.Y - 1
            gsPieceName = "Panel Facing"
            Call DrawText(dpP0, PieceNameText.FFACING)

            'determine the separate piece location
            Select Case giGarmentType
                ' For type 20 the facing moves down by FinLength plus 4, but only when the style
                ' text is "Anarkali". Every other case shifts only to the left.
                Case 20 '30's and 50's dress
                    dpP0.X = FSideHip.X - 8
                    If udtStyleText.UStyle = "Anarkali" Then
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.Y = 0
                    End If

                Case Else
                    dpP0.X = FSideHip.X - 8
                    dpP0.Y = 0
            End Select

            Call SeparatePieces(SeamCode.FFACING, dpP0)

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try
    End Sub
#End Region

End Module
