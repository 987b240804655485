Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Facings the pattern screens call by name.
''' </summary>
Module modDraftFacings

    Friend Sub BindingFacing()
        DraftBlockPiece("Binding Facing", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

    Friend Sub BindingFacingWithTies()
        DraftBlockPiece("Binding Facing With Ties", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

    Friend Sub BoundArmholeFacing()
        DraftBlockPiece("Bound Armhole Facing", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

    Friend Sub ComboHalterArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Halter Armhole Facing Back", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboHalterArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Halter Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Armhole Facing Back", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Armhole Facing Back Both Sides", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathHalterArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Halter Armhole Facing Back Both Sides", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Square Armhole Facing Back", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Square Armhole Facing Back Both Sides", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBlockPiece("Combo Sheath Square Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, iLayerNum, LayerColor)
    End Sub

    Friend Sub SheathArmholeFacingFront()
        DraftBlockPiece("Sheath Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

    Friend Sub SheathHalterArmholeFacingFront()
        DraftBlockPiece("Sheath Halter Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

    Friend Sub SheathSquareArmholeFacingFront()
        DraftBlockPiece("Sheath Square Armhole Facing Front", Origin(0, 0), 3, NonZero(udtMeas.Cf, 14) / 2, 129, colFacingFront)
    End Sub

End Module
