''' <summary>
''' Builds the front and back pattern views for women's, men's and children's garments in two
''' drawing controls, gsDrawFrontCAD and gsDrawBackCAD, by placing named drawing symbols. The
''' symbols are chosen from the style text udtStyleText.UStyle and the dart counts held in udtStyle.
''' Each front routine clears and fills the front control, then calls its matching back routine, so
''' one call renders both views. Every routine follows the same sequence: hide the control, clear
''' it, place the symbols in a fixed order, deselect everything, show the control again and call
''' ZoomAllTool. The routines share the module-level fields SymbolName, dpP0 and ReturnVal.
''' </summary>
Module modDrawings
    ''' <summary>
    ''' Receives the result of each DeSelectAll call; nothing in this module reads it afterwards.
    ''' </summary>
    Dim ReturnVal As Boolean
	''' <summary>
	''' Shared scratch holder for the symbol name passed to the placement routines. Every routine
	''' except the women's back view overwrites it before each call, so it keeps no meaning between
	''' calls.
	''' </summary>
	Dim SymbolName As String
    ''' <summary>
    ''' Passed as the location argument to every placement call in this module except the women's
    ''' back view, and never assigned here. Every symbol is therefore placed with the same point
    ''' value, whatever it holds.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim iLength As Integer

    ''' <summary>
    ''' Women's front view. Symbols build up in call order: the base sloper comes first, then style
    ''' parts, then darts. A style not listed here leaves the control cleared and empty, but the
    ''' back view is still drawn.
    ''' </summary>
    Friend Sub GetWomenSloperDrawing()
        Dim CAD As CADEngine.NET.CADControl
        CAD = gsDrawFrontCAD
        ' The control stays hidden while it is cleared and filled, and is shown again only after
        ' all placement and deselection are done.
        gsDrawFrontCAD.Visible = False
        CAD.ClearDrawing()

        ' Style names are matched as exact strings under the project's Option Compare setting, so
        ' spelling or spacing that differs from these labels falls through with nothing placed.
        Select Case udtStyleText.UStyle
            Case "Sheath"
                SymbolName = "SheathSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SideBustDarts" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' For Sheath, the torso dart cases add up: 2 places SheathWaistDart1 and then
                ' SheathWaistDart2. A value of 0 or above 2 places only the sloper and the side
                ' bust darts.
                Select Case udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "SheathWaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SheathWaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SheathWaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Princess Sheath"
                SymbolName = "SheathSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessSheath" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SkirtPrincess" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Strapless Sheath"
                SymbolName = "StraplessBodice" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraplessSkirt" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Dress"
                SymbolName = "SheathSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "DressWaist" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Dress handles only one front torso dart; any other count leaves just
                ' SheathSloper and DressWaist.
                Select Case udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "DressWaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Slacks"
                SymbolName = "PantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Here the dart cases pick one symbol rather than adding up. For example,
                ' NumFWaistDarts = 2 places PantSloper and then WaistDart2 only, not WaistDart1.
                ' Counts outside 1 to 3 add no dart symbol.
                Select Case udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Skirt"
                SymbolName = "SkirtSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
			Case "Knit Sheath"
                SymbolName = "KnitTopSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Knit Pants"
                SymbolName = "KnitPantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Knit Skirt"
                SymbolName = "KnitSkirtSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Leotard"
                SymbolName = "LeotardFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bodysuit"
                SymbolName = "BodysuitFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bra"
                SymbolName = "Bra" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' Deselects everything so no placed symbol stays selected when the control is shown.
        ReturnVal = CAD.DeSelectAll()

        CAD = Nothing
        ' Showing the control before ZoomAllTool means the zoom is applied to the finished,
        ' visible drawing.
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()
        ' Chains to the back view, so the back is redrawn whenever the front is. It runs after the
        ' front has been shown and zoomed.
        GetWomenSloperBackDrawing()
    End Sub

    ''' <summary>
    ''' Women's back view. It follows the same steps as the front, but works through a With block on
    ''' gsDrawBackCAD and uses local variables instead of the shared SymbolName and dpP0.
    ''' </summary>
    Friend Sub GetWomenSloperBackDrawing()
        Dim sSymbol As String
        ' Local point that is never assigned. Every back symbol here is placed with its default
        ' value rather than with dpP0.
        Dim dpTextLocation As Point2d

        gsDrawBackCAD.Visible = False
        With gsDrawBackCAD
            .ClearDrawing()
            Select Case udtStyleText.UStyle
                Case "Sheath"
                    sSymbol = "SheathSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    ' The back shoulder darts are added only when BDarts equals exactly 1, and
                    ' only for Sheath and Dress. Princess Sheath never gets them.
                    If udtStyle.BDarts = 1 Then
                        sSymbol = "BShoulderDarts" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End If
                    ' Like the front Sheath, the back torso darts add up: 2 places both
                    ' SheathWaistDart1 and SheathWaistDart2.
                    Select Case udtStyle.NumBTorsoDarts
                        Case 1
                            sSymbol = "SheathWaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                        Case 2
                            sSymbol = "SheathWaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                            sSymbol = "SheathWaistDart2" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End Select
                Case "Princess Sheath"
                    sSymbol = "SheathSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "PrincessSheath" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "SkirtPrincess" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Strapless Sheath"
                    sSymbol = "StraplessBodiceBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "StraplessSkirt" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Dress"
                    sSymbol = "SheathSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "DressWaist" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    If udtStyle.BDarts = 1 Then
                        sSymbol = "BShoulderDarts" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End If
                    Select Case udtStyle.NumBTorsoDarts
                        Case 1
                            sSymbol = "DressWaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                            sSymbol = "WaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End Select
                Case "Slacks"
                    ' For Slacks, the front PantSloper is placed first and PantSloperBack after
                    ' it. A single NumBWaistDarts value then adds at most one of WaistDart1 to
                    ' WaistDart3.
                    sSymbol = "PantSloper" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "PantSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            sSymbol = "WaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                        Case 2
                            sSymbol = "WaistDart2" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                        Case 3
                            sSymbol = "WaistDart3" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End Select
                Case "Skirt"
                    ' Skirt follows the Slacks pattern: SkirtSloper, then SkirtSloperBack, then at
                    ' most one waist dart symbol chosen by NumBWaistDarts.
                    sSymbol = "SkirtSloper" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "SkirtSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            sSymbol = "WaistDart1" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                        Case 2
                            sSymbol = "WaistDart2" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                        Case 3
                            sSymbol = "WaistDart3" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    End Select
                Case "Knit Sheath"
                    sSymbol = "KnitTopSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Knit Pants"
                    sSymbol = "KnitPantSloper" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Knit Skirt"
                    ' The back of Knit Skirt places both the shared KnitSkirtSloper and
                    ' KnitSkirtSloperBack, whereas Knit Pants places only KnitPantSloper.
                    sSymbol = "KnitSkirtSloper" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                    sSymbol = "KnitSkirtSloperBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Leotard"
                    sSymbol = "LeotardBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Bodysuit"
                    sSymbol = "BodysuitBack" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
                Case "Bra"
                    sSymbol = "Bra" : Call PlaceBackDrawingSymbolBP(sSymbol, dpTextLocation)
            End Select
            ReturnVal = .DeSelectAll()
        End With
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()
	End Sub

	''' <summary>
	''' Men's front view, covering Shirt, Slacks, Knit Shirt, Knit Pants, Leotard and Jumpsuit. Any
	''' other style leaves the front empty before the back view is drawn.
	''' </summary>
	Friend Sub GetMenSloperDrawing()
		Dim CAD As CADEngine.NET.CADControl
		CAD = gsDrawFrontCAD
		gsDrawFrontCAD.Visible = False
		CAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Shirt"
				SymbolName = "ShirtFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' A shirt with exactly one front torso dart reuses the SheathWaistDart1 symbol;
				' any other count adds no dart.
				Select Case udtStyle.NumFTorsoDarts
					Case 1
						SymbolName = "SheathWaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Slacks"
				SymbolName = "PantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' NumFWaistDarts selects exactly one of WaistDart1 to WaistDart3. For example, 3
				' places PantSloper followed by WaistDart3 only.
				Select Case udtStyle.NumFWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Knit Shirt"
				SymbolName = "KnitShirtFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Pants"
				SymbolName = "KnitPantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Leotard"
				SymbolName = "LeotardFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Jumpsuit"
				SymbolName = "JumpsuitFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
		' Clears the selection left by placement before the control is shown again.
		ReturnVal = CAD.DeSelectAll()

		CAD = Nothing
		gsDrawFrontCAD.Visible = True
		gsDrawFrontCAD.ZoomAllTool()
		' Chains to the men's back view, so both views come from one call.
		GetMenSloperBackDrawing()
	End Sub
	''' <summary>
	''' Men's back view. It holds the back control in a local reference, uses the shared SymbolName
	''' and dpP0, and does not chain to any other routine.
	''' </summary>
	Friend Sub GetMenSloperBackDrawing()
		Dim CAD As CADEngine.NET.CADControl
		CAD = gsDrawBackCAD
		gsDrawBackCAD.Visible = False
		CAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Shirt"
				SymbolName = "ShirtBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				' One back torso dart adds SheathWaistDart1 on top of ShirtBack; other counts add
				' nothing.
				Select Case udtStyle.NumBTorsoDarts
					Case 1
						SymbolName = "SheathWaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Slacks"
				' As in the women's back view, the front PantSloper is placed before
				' PantSloperBack, and then at most one waist dart chosen by NumBWaistDarts.
				SymbolName = "PantSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case udtStyle.NumBWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Knit Shirt"
				SymbolName = "KnitShirtBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Pants"
				SymbolName = "KnitPantSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Leotard"
				SymbolName = "LeotardBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Jumpsuit"
				SymbolName = "JumpsuitBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
		ReturnVal = CAD.DeSelectAll()

		' Releases only the local reference; gsDrawBackCAD still refers to the control used on the
		' next lines.
		CAD = Nothing
		gsDrawBackCAD.Visible = True
		gsDrawBackCAD.ZoomAllTool()
	End Sub
	''' <summary>
	''' Children's front view. Top and Knit Shirt both place KnitTopSloper, so they produce the same
	''' front drawing.
	''' </summary>
	Friend Sub GetChildrenSloperDrawing()
		Dim CAD As CADEngine.NET.CADControl
		CAD = gsDrawFrontCAD
		gsDrawFrontCAD.Visible = False
		CAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Top"
				SymbolName = "KnitTopSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Dress"
				SymbolName = "SheathSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "DressWaist" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' For a children's dress, one front torso dart places WaistDart1 only, without the
				' DressWaistDart1 that the back view adds for the same case.
				Select Case udtStyle.NumFTorsoDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Slacks"
				SymbolName = "PantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' NumFWaistDarts picks a single dart symbol between 1 and 3; 0 or any larger value
				' leaves only PantSloper.
				Select Case udtStyle.NumFWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Skirt"
				SymbolName = "SkirtSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Skirt uses the same one-symbol dart selection as Slacks, on top of SkirtSloper.
				Select Case udtStyle.NumFWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Knit Shirt"
				SymbolName = "KnitTopSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Pants"
				SymbolName = "KnitPantSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Skirt"
				SymbolName = "KnitSkirtSloper" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Leotard"
				SymbolName = "LeotardFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Bodysuit"
				SymbolName = "BodysuitFront" : Call PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
		' Deselects everything after placement so the view is shown with no active selection.
		ReturnVal = CAD.DeSelectAll()

		CAD = Nothing
		gsDrawFrontCAD.Visible = True
		gsDrawFrontCAD.ZoomAllTool()
		' Chains to the children's back view after the front has been shown and zoomed.
		GetChildrenSloperBackDrawing()
	End Sub
	''' <summary>
	''' Children's back view. Top and Knit Shirt both place KnitTopSloperBack, but only Top can add
	''' a torso dart.
	''' </summary>
	Friend Sub GetChildrenSloperBackDrawing()
		Dim CAD As CADEngine.NET.CADControl
		CAD = gsDrawBackCAD
		gsDrawBackCAD.Visible = False
		CAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Top"
				SymbolName = "KnitTopSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				' One back torso dart on a Top adds SheathWaistDart1, even though the front Top
				' places no dart symbol at all.
				Select Case udtStyle.NumBTorsoDarts
					Case 1
						SymbolName = "SheathWaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Dress"
				SymbolName = "SheathSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "DressWaist" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				' One back torso dart on a Dress places DressWaistDart1 and then WaistDart1; other
				' counts leave only SheathSloperBack and DressWaist.
				Select Case udtStyle.NumBTorsoDarts
					Case 1
						SymbolName = "DressWaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "WaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Slacks"
				' Slacks and Skirt layer the front sloper, then the back sloper, then at most one
				' waist dart chosen by NumBWaistDarts. For example, 1 gives PantSloper,
				' PantSloperBack and WaistDart1.
				SymbolName = "PantSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case udtStyle.NumBWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Skirt"
				SymbolName = "SkirtSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "SkirtSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case udtStyle.NumBWaistDarts
					Case 1
						SymbolName = "WaistDart1" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WaistDart2" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "WaistDart3" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Knit Shirt"
				SymbolName = "KnitTopSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Pants"
				SymbolName = "KnitPantSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Knit Skirt"
				' Knit Skirt places the shared KnitSkirtSloper before KnitSkirtSloperBack, as in
				' the women's back view.
				SymbolName = "KnitSkirtSloper" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "KnitSkirtSloperBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Leotard"
				SymbolName = "LeotardBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Bodysuit"
				SymbolName = "BodysuitBack" : Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
		' Final deselect before the back control is shown again; the result goes into the shared
		' ReturnVal and is not checked.
		ReturnVal = CAD.DeSelectAll()

		CAD = Nothing
		' The back view becomes visible again only here, after all symbols are placed, and is then
		' zoomed by ZoomAllTool.
		gsDrawBackCAD.Visible = True
		gsDrawBackCAD.ZoomAllTool()
	End Sub

End Module
