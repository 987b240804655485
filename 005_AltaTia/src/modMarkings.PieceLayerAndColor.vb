' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modMarkings

    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim HemAllowance As Double = 0.0#

    '*******************************************************************************
    '*******************************************************************************
    Friend Sub GetLayer(ByRef iLayerNum As Integer, ByRef LayerColor As Drawing.Color, ByVal iPattern As Integer)
        ' Picks the layer and color for a piece from iPattern, garment type, style text and
        ' component flag, then makes them current. Cases are tested in order, so a value equal to
        ' an earlier case's value is taken by that earlier case. A combination with no assignment
        ' leaves the caller's iLayerNum and LayerColor as passed, and those are made current
        ' unchanged.
        ' A dress's skirt (component flag 5) takes a skirt's lower layers, as the skirt
        ' drafts of a dress put it; the dress's bodice keeps the dress's upper layers.
        Dim iGarmentType As Integer = If(giGarmentType = eGarmentType.Dress And giComponentFlag = 5, eGarmentType.Skirt, giGarmentType)
        Select Case iPattern
            Case Sloper.Front
                Select Case iGarmentType
                    Case eGarmentType.Dress
                        Select Case udtStyleText.UStyle
                            ' The fitting skirt and pants styles of a dress go on the lower
                            ' layers.
                            Case "Fitting Skirt", "Fitting Pants"  'Muslin
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                            Case Else
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                        End Select
                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        ' A full-lining front of these garments goes on the front facing layer.
                        ' The back of the same garments always goes on U_BACK.
                        Select Case giComponentFlag
                            Case eComponentFlag.FullLining
                                iLayerNum = eaLayers.FACING_FRONT
                                LayerColor = colFacingFront
                            Case Else
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                        End Select
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                            Case Else
                                Select Case giComponentFlag
                                    ' Lining, full lining and fleece go on upper layers, and
                                    ' fabric on lower. Other flags leave both outputs untouched.
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT
                                        LayerColor = colUFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT
                                        LayerColor = colLFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan, eGarmentType.Toddlers
                        iLayerNum = eaLayers.L_FRONT
                        LayerColor = colLFront
                End Select
            Case Sloper.Back
                Select Case iGarmentType
                    Case eGarmentType.Dress
                        Select Case udtStyleText.UStyle
                            Case "Fitting Skirt", "Fitting Pants"  'Muslin
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                            Case Else
                                iLayerNum = eaLayers.U_BACK
                                LayerColor = colUBack
                        End Select
                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        iLayerNum = eaLayers.U_BACK
                        LayerColor = colUBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK
                                        LayerColor = colUBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK
                                        LayerColor = colLBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK
                                LayerColor = colUBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan, eGarmentType.Toddlers
                        iLayerNum = eaLayers.L_BACK
                        LayerColor = colLBack
                End Select

            Case Sloper.FrontSide
                Select Case iGarmentType
                    ' Tops, Jackets, Dresses and Jumpsuits draw their pieces with component flag 1, FullLining's number, so
                    ' their side front takes the upper layer whatever the flag, as their back side does; a dress's
                    ' skirt is taken as a skirt above.
                    Case enumGarmentHalf.Blouses, enumGarmentHalf.Jackets, eGarmentType.Dress, eGarmentType.Jumpsuit
                        iLayerNum = eaLayers.U_FRONT_SIDE
                        LayerColor = colUSFront
                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Cowl, eGarmentType.Petticoat
                        Select Case giComponentFlag
                            Case eComponentFlag.FullLining
                                ' A strapless full lining stays on the upper front side layer
                                ' instead of the facing side layer.
                                Select Case udtStyleText.UStyle
                                    Case "Strapless"
                                        iLayerNum = eaLayers.U_FRONT_SIDE
                                        LayerColor = colUSFront
                                    Case Else
                                        iLayerNum = eaLayers.FACING_SIDE_FRONT
                                        LayerColor = colFacingSideFront
                                End Select
                            Case Else
                                iLayerNum = eaLayers.U_FRONT_SIDE
                                LayerColor = colUSFront
                        End Select
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_SIDE
                                LayerColor = colLSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_SIDE
                                        LayerColor = colUSFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_SIDE
                                        LayerColor = colLSFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_SIDE
                                LayerColor = colUSFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_SIDE
                                LayerColor = colLSFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_SIDE
                        LayerColor = colLSFront
                End Select
            Case Sloper.BackSide
                Select Case iGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        iLayerNum = eaLayers.U_BACK_SIDE
                        LayerColor = colUSBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_SIDE
                                LayerColor = colLSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_SIDE
                                        LayerColor = colUSBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_SIDE
                                        LayerColor = colLSBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_SIDE
                                LayerColor = colUSBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_SIDE
                                LayerColor = colLSBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_SIDE
                        LayerColor = colLSBack
                End Select

            Case Sloper.FrontCenter
                Select Case iGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        iLayerNum = eaLayers.U_FRONT_CENTER
                        LayerColor = colUCFront
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_CENTER
                                LayerColor = colLCFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_CENTER
                                        LayerColor = colUCFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_CENTER
                                        LayerColor = colLCFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_CENTER
                                LayerColor = colUCFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_CENTER
                                LayerColor = colLCFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_CENTER
                        LayerColor = colLCFront
                End Select
            Case Sloper.BackCenter
                Select Case iGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        iLayerNum = eaLayers.U_BACK_CENTER
                        LayerColor = colUCBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_CENTER
                                LayerColor = colLCBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_CENTER
                                        LayerColor = colUCBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_CENTER
                                        LayerColor = colLCBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_CENTER
                                LayerColor = colUCBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_CENTER
                                LayerColor = colLCBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_CENTER
                        LayerColor = colLCBack
                End Select
            Case Sloper.FrontSubSide
                Select Case iGarmentType
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                LayerColor = colLSSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_SUBSIDE
                                        LayerColor = colUSSFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                        LayerColor = colLSSFront
                                End Select
                        End Select
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.Pants, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, eGarmentType.Romper, eGarmentType.Coveralls, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_SUBSIDE
                                LayerColor = colUSSFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                LayerColor = colLSSFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_SUBSIDE
                        LayerColor = colLSSFront
                End Select
            Case Sloper.BackSubSide
                Select Case iGarmentType
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_SUBSIDE
                                LayerColor = colLSSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_SUBSIDE
                                        LayerColor = colUSSBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_SUBSIDE
                                        LayerColor = colLSSBack
                                End Select
                        End Select
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.Pants, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, eGarmentType.Romper, eGarmentType.Coveralls, enumGarmentHalf.Blouses, enumGarmentHalf.Jackets
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_SUBSIDE
                                LayerColor = colUSSBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_SUBSIDE
                                LayerColor = colLSSBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_SUBSIDE
                        LayerColor = colLSSBack
                End Select

            Case 9  'Front Yoke
                iLayerNum = eaLayers.U_YOKE_FRONT
                LayerColor = colYFront
            Case 10 'Back Yoke
                iLayerNum = eaLayers.U_YOKE_BACK
                LayerColor = colYBack
            Case 11 'Front Side Yoke
                iLayerNum = eaLayers.U_YOKE_FSIDE
                LayerColor = colYSFront
            Case 12 'Back Side Yoke
                iLayerNum = eaLayers.U_YOKE_BSIDE
                LayerColor = colYSBack
            Case ePieceType.FacingFront
                iLayerNum = eaLayers.FACING_FRONT
                LayerColor = colFacingFront
            Case ePieceType.FacingBack
                iLayerNum = eaLayers.FACING_BACK
                LayerColor = colFacingBack
            Case 14 'FacingSideFront
                iLayerNum = eaLayers.FACING_SIDE_FRONT
                LayerColor = colFacingSideFront
            Case 16 'FacingSideBack
                iLayerNum = eaLayers.FACING_SIDE_BACK
                LayerColor = colFacingSideBack
        End Select

        ' With -1 as the entity, these set the current layer and color that subsequent drawing
        ' uses.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
    End Sub

End Module
