Option Strict Off
Option Explicit On
Imports CalvaNia.modCalculations
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modGlobals
Imports CalvaNia.modLayerConstants
Imports CalvaNia.modStructures

Module modText

    ''' <summary>
    ''' Rotates to gdRAngle at 1/8 inch height, then restores angle 0 and udtText.TextHeight so
    ''' later labels print level at normal size.
    ''' </summary>
    Friend Sub DrawPlaceOnFoldText(dpP0 As Point2d)
        Dim sText As String

        If udtText.PrintText Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, gdRAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = "Place On Fold"
            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If
    End Sub

	''' <summary>
	''' Shared by every routine in this module and never written here.
	''' </summary>
	Dim EHandle As Long = -1

	Dim bReturnVal As Boolean = False

	''' <summary>
	''' Half the text height, set again from udtText.TextHeight by each label routine before use.
	''' It follows later changes to udtText.TextHeight. With TextHeight 0.25 it is 0.125, so
	''' each label line steps down 0.375.
	''' </summary>
	Dim dTextHeight As Double = udtText.TextHeight / 2

    Friend Sub DrawText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)

		'Purpose: Displays the Pattern Name, Chart Name and Style Name.
		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then

			'process text items
			gActiveCAD.SetLayer(-1, lLayerNum)
			'set color for text
			gActiveCAD.SetColor(-1, colText)

			'----------Patten Name----------
			sText = "Pattern: " & gsPieceName
			'place text string

			AddTextBP(dpP0, sText)

			'----------XData-----------------
			bReturnVal = gActiveCAD.Last(glEHandle0)
			'Do the X data text item
			SetPatternNameXData(glEHandle0)
			'Set body side xdata
            SetBodySideXData(glEHandle0, giBodySideXData)
            giBodySideXData = 207

            dTextHeight = udtText.TextHeight / 2
            '----------Chart Name------
            If gbIsCameoFabricsVersion Then
                sText = "Chart: " & udtMeas.ChartName
            Else
                sText = "Chart: " & udtMeas.ChartName
            End If
            'subtract font height and move up
            dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
            'draw the text
            AddTextBP(dpP0, sText)


            '--------Style Name------
            If udtStyle.StyleName <> "" Then
                'subtract font height and move up
                dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
                If gbIsCameoFabricsVersion Then
                    sText = "Style: " & udtStyle.StyleName
                Else
                    sText = "Style: " & udtStyle.StyleName
                End If
                AddTextBP(dpP0, sText)
            End If

            '--------- Date text
            sText = "Date: " & CStr(Today)
            'subtract font height and move up
            dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
            AddTextBP(dpP0, sText)
        End If
    End Sub

    Friend Sub DrawCBText(ByVal dpP0 As Point2d)

		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then


			' Negative angle, so the text runs the opposite way to the centre front text.
			gActiveCAD.SetTextAngle(-1, -gdRAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)

			sText = "Center Back"

			AddTextBP(dpP0, sText)

			gActiveCAD.SetTextAngle(-1, 0#)
			gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
		End If

	End Sub

    Friend Sub DrawCFText(ByVal dpP0 As Point2d)

		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then
			'process text items

			gActiveCAD.SetTextAngle(-1, gdRAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)

			'see what kind of closure we have
			Select Case giGarmentType
				Case 6, 8 'pants/combined
					' For garment types 6 and 8 the label depends on the closure. Any closure not
					' listed leaves sText empty, and the empty string is still placed.
					Select Case udtStyleText.LClosure
						Case "Front Zipper", "Zipper Fly", "Button Fly"
							sText = "Center Front"
						Case "Side Zipper", "Side Gusset"
							sText = "Sideseam"
					End Select
				Case Else
					sText = "Center Front"
			End Select

			AddTextBP(dpP0, sText)

			gActiveCAD.SetTextAngle(-1, 0#)
			gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
		End If

	End Sub

    Friend Sub DrawFoldlineText(ByVal dpP0 As Point2d)

		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then
			'process text items
			gActiveCAD.SetTextAngle(-1, gdRAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)

			sText = "Foldline"

			AddTextBP(dpP0, sText)

			gActiveCAD.SetTextAngle(-1, 0#)
			' The height is left at 0.125, not udtText.TextHeight, so later text must set its own
			' height.
			gActiveCAD.SetTextHeight(-1, 0.125)
		End If

	End Sub

	Friend Sub DrawTextToAngle(ByVal dpP0 As Point2d, ByVal dAngle As Double)

		'check to see if user wants text printed
		If udtText.PrintText Then
			'process text item
			gActiveCAD.SetTextAngle(-1, dAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)
			AddTextBP(dpP0, gsPieceName)
			gActiveCAD.SetTextAngle(-1, 0#)
			gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
		End If

	End Sub

End Module
