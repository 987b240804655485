' Turns the style choices held in udtStyleText into pattern drawings on the shared gActiveCAD
' canvas. Each entry point hides and clears the canvas, then picks drawing routines through nested
' Select Case blocks on the style strings. A style string that matches no Case adds nothing, which
' leaves the canvas empty. Swimwear may add a second pass for the lower garment after the top,
' while accessories call one routine per style.
Partial Friend Module modPatterns

	Friend Sub DrawSwimwear()
		gActiveCAD.Visible = False

		gActiveCAD.ClearDrawing()

		'Draw FRONT
		Select Case udtStyleText.UStyle
			Case "Maillot"
				' Some bodices draw more than one piece: a halter adds its tie, and a flounced
				' maillot reuses the empire front and adds a circle skirt.
				Select Case udtStyleText.BodiceStyle
					Case "Tank"
						' Styleline is read only for tank maillots.
						Select Case udtStyleText.Styleline
							Case "None"
								Call MaillotTankFront()
							Case "Princess"
								Call MaillotPrincessTankFront()
							Case "Empire"
								Call MaillotEmpireFront()
						End Select
					Case "Bandeau"
						Call MaillotBandeauFront()
					Case "Halter"
						Call MaillotHalterFront()
						Call HalterTie()
					Case "Flounced"
						Call MaillotEmpireFront()
						Call CircleSkirt()
				End Select
			Case "Bikini"
				Select Case udtStyleText.BodiceStyle
					Case "Tank"
						Call BikiniTankFront()
					Case "Bandeau"
						' A bandeau bikini reuses the tankini bandeau front.
						Call TankiniBandeauFront()
				End Select
			Case "Tankini"
				Select Case udtStyleText.BodiceStyle
					Case "Tank"
						Call TankiniTankFront()
					Case "Bandeau"
						Call TankiniBandeauFront()
					Case "Halter"
						Call TankiniHalterFront()
						Call HalterTie()
				End Select
		End Select
		'Panties
		If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
			Select Case udtStyleText.LStyle
				Case "Briefs", "Hip Huggers", "Bikinis"
					Call PantiesFront()
				Case "Shorty"
					Call BriefsFront()
					Call BriefsBack()
				Case "String Bikini"
					Call StringBikiniPanties()
			End Select
		End If
		' The canvas is shown only when InterfaceStyle is 1 or outside release mode; zoom-to-fit
		' still runs while it stays hidden.
		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
			gActiveCAD.Visible = True
		End If
		Call gActiveCAD.ZoomAllTool()
	End Sub

	Friend Sub DrawAccessories()
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Sun Hat"
				Call SunHat()
			Case "Bonnet"
				Call Bonnet()
			Case "Winter Hat"
				Call WinterHat()
			Case "Bow Tie"
				Call BowTie()
			Case "Tied Bow Tie"
				Call TiedBowTie()
			Case "Cummerbund"
				Call Cummerbund()
			Case "Scalloped Purse"
				Call TieredScallopsPurse()
			Case "Bow Top Bag"
				Call TieTopBag()
			Case "Ruffle Tie"
				Call RuffleTie()
			Case "Thumbed Mitts"
				Call ThumbedMitts()
			Case "Hand Warmer"
				Call MuffReticule()
			Case "Gadget Case"
				Call CameraCase()
			Case "Bottle Carrier"
				Call BottleCarrier()
			Case "Locker Caddy"
				Call LockerCaddy()
			Case "Bib"
				Call Bib1()
			Case "Booties"
				Call Booties()
			Case "Nursing Pillow"
				Call NursingPillow()
			Case "Laundry Bag"
				Call DrawstringBag()
			Case "Diaper Stacker"
				Call DiaperStacker()
			Case "Disposal Cover"
				Call DisposalCover()
			Case "Table Organizer"
				Call TableOrganizer()
			Case "Changing Pad"
				Call ChangingPad()
			Case "Stroller Organizer"
				Call StrollerOrganizer()
			Case "Car Seat Cover"
				Call CarSeatCover()
			Case "Sling"
				Call Sling()
			Case "Swaddling"
				Call Swaddling()
			Case "Head Neck Support"
				Call HeadNeckSupport()
			Case "Portable High Chair"
				Call PortableHighChair()
			Case "Diaper/Diaper Cover"
				Call Diaper()
			Case "Crib Sheet"
				Call CribSheet()
			Case "Diaper Bag"
				Call DiaperBag()
			Case "Blanket Wrap"
				Call BlanketWrap()
		End Select
		' Here the canvas is always shown, and no zoom-to-fit follows.
		gActiveCAD.Visible = True
	End Sub

End Module
