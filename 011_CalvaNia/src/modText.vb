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

	'    =========================================================
	'    MODULE: modText
	'
	'    This module contains general text callout subroutines
	'    =========================================================
	Friend Sub DrawStyleText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)

		'Purpose: Displays the Pattern Name, Chart Name and Style Name.
		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then

			'process text items
			gActiveCAD.SetLayer(-1, lLayerNum)
			'set color for text
			gActiveCAD.SetColor(-1, colText)
			'set font
			gActiveCAD.SetTextFont(-1, udtText.FontName)
			'set text height
			gActiveCAD.SetTextHeight(-1, udtText.TextHeight)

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
            ' This is set only after the pattern name XData is written. The call above uses the
            ' value set earlier, and the next label drawn gets 207.
            giBodySideXData = 207

            dTextHeight = udtText.TextHeight / 2
            '-------Chart Name------
            If gbIsCameoFabricsVersion Then
                sText = "Chart: " & udtMeas.ChartName
            Else
                sText = "Chart: " & udtMeas.ChartName
            End If
            'subtract font height and move up
            dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
            'draw the text
            AddTextBP(dpP0, sText)

            '-------Style Name------
            If udtStyle.StyleName <> "" Then
                'subtract font height and move up
                dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
                If gbIsCameoFabricsVersion Then
                    sText = "Style: " & udtStyle.StyleName
                Else
                    sText = "Style: " & udtStyle.StyleName
                End If
                ' The style line is skipped when StyleName is empty, so the date line moves up one
                ' step instead of leaving a gap.
                AddTextBP(dpP0, sText)
            End If

            '--------- Date text
            sText = "Date: " & CStr(Today)
            'subtract font height and move up
            dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
            AddTextBP(dpP0, sText)

            '--------Program Name item
            sText = "Program: " & udtGlobal.Program
            'subtract font height and move up
            dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
            AddTextBP(dpP0, sText)

            'leave some room after group text (.5 inch)
            dpP0.Y = dpP0.Y - 0.5

            '----------Copyright Name item----------
            DrawCopyrightText(dpP0, lLayerNum)
        End If
    End Sub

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

    ''' <summary>
    ''' dAngle goes to SetTextAngle unconverted, unlike AddText, which converts from degrees.
    ''' </summary>
    Friend Sub DrawPlaceOnFoldText(ByVal dpP0 As Point2d, ByVal dAngle As Double)

		Dim sText As String = ""
		'check to see if user wants text printed
		If udtText.PrintText Then
			'process text items
			gActiveCAD.SetTextAngle(-1, dAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)

			sText = "Place On Fold"

			AddTextBP(dpP0, sText)

			' Angle and height are restored so later text is drawn level at the user's height.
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

    Friend Sub DrawFoldlineTextWithNumbers(ByVal dpP0 As Point2d, ByVal PieceText As String, ByVal dAngle As Double)

		'check to see if user wants text printed
		If udtText.PrintText Then
			'process text items
			gActiveCAD.SetTextAngle(-1, dAngle)
			gActiveCAD.SetTextHeight(-1, 0.125)


			AddTextBP(dpP0, PieceText)

			gActiveCAD.SetTextAngle(-1, 0#)
			' Like DrawFoldlineText, this leaves the height at 0.125.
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

    Friend Sub DrawCopyrightText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)

		Dim sText As String = ""

		'check to see if user wants text printed
		If udtText.PrintText Then

			' The layer and colour are set again here because this routine can be called on its
			' own, not only from DrawStyleText.
			gActiveCAD.SetLayer(-1, lLayerNum)
			'set color for text
			gActiveCAD.SetColor(-1, colText)

			'set text height
			gActiveCAD.SetTextHeight(-1, 0.125)
			'----------Copyright----------
			sText = "Example Pattern Co."
			'subtract font height and move up
			dpP0.Y = dpP0.Y - 0.5
			' When called from DrawStyleText, the caller has already moved down 0.5. This first
			' line sits 1.0 below the program line, and the next line sits 0.125 below it.
			AddTextBP(dpP0, sText)

			sText = "Copyright 1995-Present"
			'subtract font height and move up
			dpP0.Y = dpP0.Y - 0.125
			AddTextBP(dpP0, sText)

			gActiveCAD.SetTextHeight(-1, udtText.TextHeight)

		End If

	End Sub

    Friend Sub DrawSingleText(ByRef dpP0 As Point2d, ByVal lLayerNum As Integer)
        Dim EHandle As Long = -1

        gActiveCAD.SetLayer(-1, lLayerNum)
        'draw the text
        AddText(dpP0, gsPieceName, 0.0#, udtText.TextHeight)
		' The colour is applied to the entity just drawn rather than set beforehand.
		gActiveCAD.Last(EHandle)
		gActiveCAD.SetCurrentEntity(EHandle)
		gActiveCAD.SetColor(EHandle, colText)
	End Sub

	''' <summary>
	''' dAngle is in degrees. The angle is reset to 0 afterwards, but the height stays at dHeight.
	''' </summary>
	Friend Sub AddText(ByVal dpP0 As Point2d, ByVal sText As String, ByVal dAngle As Double, ByVal dHeight As Double)
		gActiveCAD.SetTextAngle(-1, DEG2RAD(dAngle))
		gActiveCAD.SetTextHeight(-1, dHeight)

		AddTextBP(dpP0, sText)

		gActiveCAD.SetTextAngle(-1, 0#)
	End Sub
End Module
