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

End Module
