Option Explicit On

Module modEnableGarmentTypes

  '=========================================================
  ' ResetStyles()
  '
  ' This routine calls a lot of other routines to
  ' turn on/off controls to make only those
  ' controls available for selections that fit the
  ' current garment type and style
  ' (the sibling libraries' ResetStyles, with the routines this program has)
  '=========================================================
  Friend Sub ResetStyles()
    Try
      ' A True gbSet flag skips that group, so its controls keep their current state instead of
      ' being reset from the style.
      If gbSetFrontDarts = False Then
        EnableFrontDartsByStyle()
      End If
      If gbSetBackDarts = False Then
        EnableBackDartsByStyle()
      End If
      If gbSetFrontNeck = False Then
        EnableFrontNecklinesByStyle()
      End If
      If gbSetBackNeck = False Then
        EnableBackNecklinesByStyle()
      End If
      If gbSetFrontClosure = False Then
        EnableFrontClosuresByStyle()
      End If
      If gbSetBackClosure = False Then
        EnableBackClosuresByStyle()
      End If
      EnableShoulderPlacketByStyle()

      ' Garment type 5 skips the hem sweep, hem shape, hem treatment and center extension
      ' routines, so those controls keep their previous state.
      If giGarmentType <> 5 Then
        EnableHemSweepByStyle()
        EnableHemShapeByStyle()
        If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
        EnableCenterExtensionByStyle()
      End If

      Select Case giGarmentType
        Case 3  'Dresses
          EnableDressSkirtPleatsByStyle()
        Case 2, 4, 7
          EnablePleatsByStyle()
      End Select

      Select Case giGarmentType
        Case 3, 7  'Dresses and Sheaths
          EnableTrainsByStyle()
      End Select

    Catch ex As Exception
      Dim MethodName As String
      MethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(MethodName, ex)
    End Try
  End Sub

End Module
