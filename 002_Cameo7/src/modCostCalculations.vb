' Computes garment costing figures in place on the shared udtCosting record, and a single material
' line subtotal. CalcLaborCost fills DLabor, which CalcTotalMfgCost then reads, so labor must be
' calculated before the total. Both results are rounded to two decimals.
Option Strict Off
Option Explicit On
Module modCostCalculations
	Friend Sub CalcLaborCost()
        ' DLabor is reset first so that repeated calls recompute it rather than add to it. Each
        ' process then adds the product of its two fields. For example, Sewing0 of 0.5 and Sewing1
        ' of 12 add 6.
        udtCosting.DLabor = 0.0#
        'Sum all of the labor costs for each process
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Patterns0 * udtCosting.Patterns1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Fitting0 * udtCosting.Fitting1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Sample0 * udtCosting.Sample1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Fabric0 * udtCosting.Fabric1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Layout0 * udtCosting.Layout1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Cutting0 * udtCosting.Cutting1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Sewing0 * udtCosting.Sewing1)
        udtCosting.DLabor = udtCosting.DLabor + (udtCosting.Finishing0 * udtCosting.Finishing1)

        ' Rounding is done once on the sum, not on each process, so fractions from several
        ' processes still add up before rounding.
        udtCosting.DLabor = Math.Round(udtCosting.DLabor, 2)
    End Sub
    Friend Sub CalcTotalMfgCost()
		 
		Dim ICosts As Double = 0.0#
		Dim ILabor As Double = 0.0#
		
		Try
			'~*** Initialize variables
			udtCosting.TotalMfgCost = 0.0#
			
			'~*** Calculate total manufacturer cost
			ILabor = udtCosting.DLabor * (udtCosting.ILabor / 100)
			' ILabor and ICosts on udtCosting are percentages. Indirect costs apply to materials
			' plus direct labor, not to the indirect labor. Example: DLabor 10, ILabor 20,
			' MaterialsCost 30 and ICosts 10 give 2 and 4, for a total of 46.00.
			ICosts = (udtCosting.MaterialsCost + udtCosting.DLabor) * (udtCosting.ICosts / 100)
			udtCosting.TotalMfgCost = Math.Round(udtCosting.MaterialsCost + udtCosting.DLabor + ILabor + ICosts, 2)
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Returns the cost through dSubTotal; dQuantity is ByRef but is not changed. Doz and Grs
	''' divide the price by 12 or 144, so Doz at price 6 with quantity 30 gives 15.00. When iUnits
	''' is 1, Yds falls to Case Else with the same result. Any other iUnits ignores sUnits.
	''' </summary>
	Friend Sub GetMaterialSubTotal(ByRef dSubTotal As Double, ByRef dQuantity As Double, ByVal sUnits As String, ByVal dPrice As Double)
		
		Try
			Select Case udtGlobal.iUnits
				Case 0
					Select Case sUnits
						Case "Yds"
							dSubTotal = dQuantity * dPrice
						Case "Pc"
							dSubTotal = dQuantity * dPrice
						Case "Doz"
							dSubTotal = (dPrice / 12) * dQuantity
						Case "Grs"
							dSubTotal = (dPrice / 144) * dQuantity
						Case Else
							dSubTotal = dQuantity * dPrice
					End Select
				Case 1
					Select Case sUnits
						Case "Pc"
							dSubTotal = dQuantity * dPrice
						Case "Doz"
							dSubTotal = (dPrice / 12) * dQuantity
						Case "Grs"
							dSubTotal = (dPrice / 144) * dQuantity
						Case Else
							dSubTotal = dQuantity * dPrice
					End Select
				Case Else
					dSubTotal = dQuantity * dPrice
			End Select
			'Round total to 2 decimal places
			dSubTotal = Math.Round(dSubTotal, 2)
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub
End Module
