''' <summary>
''' Draws flat pattern pieces for seven bag accessories into the drawing held by gActiveCAD, with
''' each Friend Sub reading its sizes from udtAccess and its seam allowance from udtSetting.SeamAll.
''' Within a routine each piece gets its own layer number and colour. Its edges are added from the
''' shared module points, it is labelled through gsPieceName and DrawAccessoryText, and it gets
''' seams from AddSeams when SeamAll is above zero. SeparatePieces then shifts some of the pieces.
''' The layer number set for a piece is the same number later passed to DrawAccessoryText, AddSeams
''' and SeparatePieces, so those numbers must stay in step. Where an entity is tagged,
''' gActiveCAD.Last is called with glEHandle0 right after that entity and before the XData helper
''' reads glEHandle0.
''' </summary>
Module modBagAccessories
	''' <summary>
	''' dpP0, dpP1 and dpP2 are scratch points shared by every routine. Each drawing call reads them
	''' when it runs, so every coordinate is set just before the call that uses it, and values left
	''' from an earlier step are overwritten.
	''' </summary>
	Private dpP0   As modStructures.Point2d
	Private dpP1   As modStructures.Point2d
	Private dpP2   As modStructures.Point2d
	''' <summary>
	''' These points are filled by Locate in MuffReticule and then used there as line ends and arc
	''' endpoints. No other routine here reads them.
	''' </summary>
	Private P0     As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d, P3 As modStructures.Point2d, P4 As modStructures.Point2d
	''' <summary>
	''' Receives the Boolean returned by gActiveCAD.Last each time the newest entity's handle is
	''' fetched.
	''' </summary>
	Private bReturnVal        As Boolean = False
	''' <summary>
	''' LegLength is set twice in GarmentBag. Only the second value, taken from the sloped edge of
	''' the upper piece, is left to size the Top and to place the Top and Side labels.
	''' </summary>
	Private LegLength As Double
	''' <summary>
	''' Draws four pieces. The lower piece on layer 100 is half Width by Height - 4. The upper piece
	''' on 104 rises 4 units to a centre line. The Top on 101 takes its height from that slope, and
	''' the Side on 102 is Depth wide. With Width 24 and Height 40, the lower piece is 12 by 36.
	''' </summary>
	Friend Sub GarmentBag()

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height - 4
		dpP1.X = 0
		dpP1.Y = udtAccess.Height - 4
		AddLineBP(dpP0, dpP1)
		' Last must run before SetNumCopiesXData, which reads glEHandle0. The count of 3 is
		' attached to this first edge; the later edges of the piece get no XData.
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetNumCopiesXData(glEHandle0, 3)

		LegLength = LINELENGTH(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = udtAccess.Height - 4
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = 0
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = udtAccess.Height - 4
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' A SeamAll of zero or below skips seam outlines; the same test guards every AddSeams call
		' in this module.
		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, False)
		End If

		dpP0.X = udtAccess.Width / 4
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Garment Bag Lower Front and Back"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		' The upper piece is a sloped edge from (half Width, Height) down to (0, Height - 4). It
		' is closed by the centre line at x = half Width and by a base along y = Height - 4, which
		' matches the lower piece's top.
		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height
		dpP1.X = 0
		dpP1.Y = udtAccess.Height - 4
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetNumCopiesXData(glEHandle0, 1)

		' LegLength becomes the length of the sloped edge. If LINELENGTH is the straight distance,
		' Width 24 and Height 40 give the square root of 12² + 4², about 12.65.
		LegLength = LINELENGTH(dpP0, dpP1)

		' The centre line runs SeamAll past both ends, from Height - 4 - SeamAll to Height +
		' SeamAll. With SeamAll 0.5 and Height 40 it runs from 35.5 to 40.5.
		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height - 4 - udtSetting.SeamAll
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = udtAccess.Height + udtSetting.SeamAll
		DrawCF(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		' This is the one SetMirrorLineXData call in the module, and the AddSeams call for layer
		' 104 below is the one GarmentBag call that passes True.
		SetMirrorLineXData(glEHandle0)

		dpP0.X = 0
		dpP0.Y = udtAccess.Height - 4
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = udtAccess.Height - 4
		AddLineBP(dpP0, dpP1)

		If udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, True)
		End If

		dpP0.X = udtAccess.Width / 4
		dpP0.Y = udtAccess.Height - 3
		gsPieceName = "Garment Bag Upper Front and Back"
		DrawAccessoryText(dpP0, 104)

		gActiveCAD.SetLayer(-1, 101)
		gActiveCAD.SetColor(-1, colUCFront)
		' The Top piece is Depth wide and LegLength - 2 tall, about 10.65 with the example above.
		' Its label at LegLength - 4 goes below zero if LegLength is under 4.
		dpP0.X = udtAccess.Depth
		dpP0.Y = LegLength - 2
		dpP1.X = 0
		dpP1.Y = LegLength - 2
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = LegLength - 2
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Depth
		dpP0.Y = 0
		dpP1.X = udtAccess.Depth
		dpP1.Y = LegLength - 2
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Depth
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		If udtSetting.SeamAll > 0 Then
			AddSeams(101, colUCFront, False)
		End If

		dpP0.X = 1
		dpP0.Y = LegLength - 4
		gsPieceName = "Garment Bag Top"
		DrawAccessoryText(dpP0, 101)

		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(-1, colUSFront)
		' The Side piece is Depth wide and Height - 4 + 2 tall, so 38 when Height is 40. Its label
		' reuses the Top's LegLength - 4 height rather than a height from this piece.
		dpP0.X = udtAccess.Depth
		dpP0.Y = udtAccess.Height - 4 + 2
		dpP1.X = 0
		dpP1.Y = udtAccess.Height - 4 + 2
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = udtAccess.Height - 4 + 2
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Depth
		dpP0.Y = 0
		dpP1.X = udtAccess.Depth
		dpP1.Y = udtAccess.Height - 4 + 2
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Depth
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		If udtSetting.SeamAll > 0 Then
			AddSeams(102, colUSFront, False)
		End If

		dpP0.X = 1
		dpP0.Y = LegLength - 4
		gsPieceName = "Garment Bag Side"
		DrawAccessoryText(dpP0, 102)

		' Each SeparatePieces call gets a layer number and a point: 104 gets (0, 3), 101 gets
		' (0.75 Width, 0) and 102 gets (1.1 Width, 0). With Width 24 the Side's point is x = 26.4.
		' Layer 100 is not passed.
		dpP0.X = 0
		dpP0.Y = 3
		SeparatePieces(104, dpP0)

		dpP0.X = udtAccess.Width * 0.75
		dpP0.Y = 0
		SeparatePieces(101, dpP0)

		dpP0.X = udtAccess.Width * 1.1
		dpP0.Y = 0
		SeparatePieces(102, dpP0)

	End Sub

	''' <summary>
	''' The body on layer 100 runs Height along x and Circum along y, with a 4-unit band added past
	''' x = Height. The round bottom on 104 is sized from Circum, and the strap on 143 lies below
	''' the body.
	''' </summary>
	Friend Sub BottleCarrier()
		Dim dh As Double
		Dim dw As Double = 0

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		' dw is Circum divided by pi, which is the diameter of a circle with that circumference;
		' Circum 12 gives about 3.82.
		dw = udtAccess.Circum / (3.14159265358979)
		dh = udtAccess.Circum
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		' The left edge gets DoNotCopy XData and a circle mark at each end. The first entity of
		' the bottom and of the strap are flagged the same way.
		SetDoNotCopyXData(glEHandle0)
		CircleMarking(dpP0)
		CircleMarking(dpP1)

		dpP0.X = 0
		dpP0.Y = dh
		dpP1.X = udtAccess.Height
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' The band from x = Height to Height + 4 has its own top and bottom lines, and
		' DrawMarkings runs down its middle at Height + 2.
		dpP0.X = udtAccess.Height
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 4
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 4
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 4
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 2
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 2
		dpP1.Y = 0
		DrawMarkings(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 4
		dpP0.Y = 0
		dpP1.X = udtAccess.Height
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = 3
		dpP0.Y = 2
		gsPieceName = "Bottle Carrier"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		' The circle is centred at (-dw, 0), and its second point lies dw / 2 above the centre. dw
		' / 2 is Circum / (2 pi), the radius for a circumference of Circum, so Circum 12 puts the
		' point about 1.91 up.
		dpP0.X = 0 - dw
		dpP0.Y = 0
		dpP1.X = 0 - dw
		dpP1.Y = dw / 2
		AddCircleBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		CircleMarking(dpP1)

		' Layer 104 gets no AddSeams call. Its seam line is this second circle, with the point
		' pushed out by SeamAll, recoloured to colSeams through its handle.
		If udtSetting.SeamAll > 0 Then
			dpP0.X = 0 - dw
			dpP0.Y = 0
			dpP1.X = 0 - dw
			dpP1.Y = dw / 2 + udtSetting.SeamAll
			AddCircleBP(dpP0, dpP1)
			bReturnVal = gActiveCAD.Last(glEHandle0)
			gActiveCAD.SetColor(glEHandle0, colSeams)
		End If

		dpP0.X = 0 - (dw + 1)
		dpP0.Y = 0
		gsPieceName = "Bottle Carrier Bottom"
		DrawAccessoryText(dpP0, 104)

		gActiveCAD.SetLayer(-1, 143)
		gActiveCAD.SetColor(-1, colStraps)
		' The strap is 2 tall, between y = -1 and -3, and Height + 5 long, starting at the body's
		' left edge.
		dpP0.X = 0
		dpP0.Y = 0 - 1
		dpP1.X = 0
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)

		dpP0.X = 0
		dpP0.Y = 0 - 1
		dpP1.X = udtAccess.Height + 5
		dpP1.Y = 0 - 1
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 5
		dpP0.Y = 0 - 1
		dpP1.X = udtAccess.Height + 5
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 5
		dpP0.Y = 0 - 3
		dpP1.X = 0
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height / 2
		dpP0.Y = 0 - 1.5
		gsPieceName = "Strap"
		DrawAccessoryText(dpP0, 143)

		' Seams for the body and the strap are added after all three pieces exist; the bottom's
		' seam is the circle drawn above.
		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, False)
		End If

		If udtSetting.SeamAll > 0 Then
			AddSeams(143, colStraps, False)
		End If

		' Only the strap layer is moved; the body and bottom keep their drawn positions.
		dpP0.X = 0
		dpP0.Y = 0 - 3
		SeparatePieces(143, dpP0)

	End Sub

	''' <summary>
	''' The back on layer 100 is Width by Height, and both pockets share that width. The 104 pocket
	''' is 0.33 of Height tall. The 102 pocket is 0.67 of Height divided by three, less 0.5, and is
	''' flagged for two copies. With Height 30 the pockets are 9.9 and 6.2 tall.
	''' </summary>
	Friend Sub LockerCaddy()

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height

		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = 0

		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 3
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Locker Caddy"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		''Lower Back
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height * 0.33
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		' Only this pocket's first edge carries the DoNotCopy flag; the back on layer 100 gets no
		' XData.
		SetDoNotCopyXData(glEHandle0)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height * 0.33
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height * 0.33
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height * 0.33
		dpP1.X = udtAccess.Width
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 3
		dpP0.Y = udtAccess.Height * 0.33 - 2
		gsPieceName = "Locker Caddy Pocket"
		DrawAccessoryText(dpP0, 104)

		''FRONT and BACK 
		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(-1, colUSFront)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height * 0.67 / 3 - 0.5

		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		' The count of 2 goes on this pocket's first edge, as the count of 3 does in GarmentBag.
		SetNumCopiesXData(glEHandle0, 2)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height * 0.67 / 3 - 0.5
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height * 0.67 / 3 - 0.5
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height * 0.67 / 3 - 0.5
		dpP1.X = udtAccess.Width
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 3
		' The label goes 2 below this pocket's top edge, at y = 4.2 when Height is 30.
		dpP0.Y = udtAccess.Height * 0.67 / 3 - 2
		gsPieceName = "Locker Caddy Pocket"
		DrawAccessoryText(dpP0, 102)

		' Both pockets move Width + 2 to the right. The 102 pocket's point is 0.33 Height + 3 up
		' (12.9 with Height 30), 3 above the 104 pocket's top.
		dpP0.X = udtAccess.Width + 2
		dpP0.Y = 0
		SeparatePieces(104, dpP0)
		dpP0.X = udtAccess.Width + 2
		dpP0.Y = udtAccess.Height * 0.33 + 3
		SeparatePieces(102, dpP0)

		' Here the seams are added after SeparatePieces, whereas GarmentBag adds them before.
		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, False)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, False)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(102, colUSFront, False)
		End If

	End Sub

	''' <summary>
	''' The outer piece on layer 100 and the lining on 104 are both Width by Height. The drawstring
	''' strip on 101 is twice Width long and 0.75 tall.
	''' </summary>
	Friend Sub DrawstringBag()

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' Circle marks go on both side edges at Height - 1 and Height - 1.5, and marking lines run
		' across between each pair. With Height 12 these sit at 11 and 10.5.
		dpP1.X = 0
		dpP1.Y = udtAccess.Height - 1
		CircleMarking(dpP1)
		dpP1.X = 0
		dpP1.Y = udtAccess.Height - 1.5
		CircleMarking(dpP1)
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height - 1
		CircleMarking(dpP1)
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height - 1.5
		CircleMarking(dpP1)

		dpP0.X = 0
		dpP0.Y = udtAccess.Height - 1
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height - 1
		DrawMarkings(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height - 1.5
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height - 1.5
		DrawMarkings(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Drawstring Bag"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Drawstring Bag Lining"
		DrawAccessoryText(dpP0, 104)

		gActiveCAD.SetLayer(-1, 101)
		gActiveCAD.SetColor(-1, colUCFront)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0.75
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = 0.75
		dpP1.X = udtAccess.Width * 2
		dpP1.Y = 0.75
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width * 2
		dpP0.Y = 0.75
		dpP1.X = udtAccess.Width * 2
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Width * 2
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' The label is centred on the strip: x = Width is half of its 2 Width length, and y = 0.5
		' lies within its 0.75 height.
		dpP0.X = udtAccess.Width
		dpP0.Y = 1 / 2
		gsPieceName = "Drawing"
		DrawAccessoryText(dpP0, 101)

		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, False)
		End If

		If udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, False)
		End If

		If udtSetting.SeamAll > 0 Then
			AddSeams(101, colUCFront, False)
		End If

		' The strip is moved with point (0, -3) and the lining with (Width + 4, 0); the outer
		' piece is not moved.
		dpP0.X = 0
		dpP0.Y = 0 - 3
		SeparatePieces(101, dpP0)
		dpP0.X = udtAccess.Width + 4
		dpP0.Y = 0
		SeparatePieces(104, dpP0)

	End Sub

	''' <summary>
	''' On layer 100 there are two Width by Height panels, one from y 0 to Height and one from
	''' Height + Depth to 2 Height + Depth. A band Depth tall joins them and is set in by Depth / 2
	''' on each side. With Width 6, Height 4 and Depth 1, the band spans x 0.5 to 5.5 and y 4 to 5.
	''' </summary>
	Friend Sub ArmbandCase()

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height + udtAccess.Depth
		dpP1.X = 0
		dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Depth / 2
		dpP0.Y = udtAccess.Height
		dpP1.X = 0
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Depth / 2
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Depth / 2
		dpP1.Y = udtAccess.Height + udtAccess.Depth
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height + udtAccess.Depth
		dpP1.X = udtAccess.Depth / 2
		dpP1.Y = udtAccess.Height + udtAccess.Depth
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height + udtAccess.Depth
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width - udtAccess.Depth / 2
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width - udtAccess.Depth / 2
		dpP0.Y = udtAccess.Height
		dpP1.X = udtAccess.Width - udtAccess.Depth / 2
		dpP1.Y = udtAccess.Height + udtAccess.Depth
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width
		dpP0.Y = udtAccess.Height + udtAccess.Depth
		dpP1.X = udtAccess.Width - udtAccess.Depth / 2
		dpP1.Y = udtAccess.Height + udtAccess.Depth
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' The opening is drawn in colMarking as an OpenWidth by OpenHeight rectangle centred at
		' (Width / 2, Height / 2) in the lower panel. With OpenWidth 3, OpenHeight 2 and the sizes
		' above, it spans x 1.5 to 4.5 and y 1 to 3.
		gActiveCAD.SetColor(-1, colMarking)
		gActiveCAD.SetLineType(-1, 0)
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)

		gActiveCAD.SetColor(-1, colUFront)
		gActiveCAD.SetLineType(-1, 0)
		gActiveCAD.SetLineType(-1, 1)
		' Line type 1 is set only for this line across the middle of the band at Height + Depth /
		' 2, between the two inset edges; type 0 is restored before the label.
		dpP0.X = udtAccess.Width - udtAccess.Depth / 2
		dpP0.Y = udtAccess.Height + udtAccess.Depth / 2
		dpP1.X = udtAccess.Depth / 2
		dpP1.Y = udtAccess.Height + udtAccess.Depth / 2
		AddLineBP(dpP0, dpP1)

		gActiveCAD.SetColor(-1, colUFront)
		gActiveCAD.SetLineType(-1, 0)
		dpP0.X = udtAccess.Width / 4
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Armband Case"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		Dim dw As Double
		Dim dgs As Double = 2
		' dw, the armband length, is half of Circum plus the fixed dgs of 2; Circum 12 gives 8.
		dw = udtAccess.Circum / 2 + dgs

		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(-1, colUSFront)
		' The facing on 102 repeats the four sides of the opening rectangle, so it matches the
		' marking on the case. Only its first side carries DoNotCopy.
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)

		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
		dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2
		dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
		AddLineBP(dpP0, dpP1)

		' The facing label is placed at y 1.5 and shifted left of centre by a third of OpenWidth.
		dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 3
		dpP0.Y = 1.5
		gsPieceName = "Facing"
		DrawAccessoryText(dpP0, 102)

		gActiveCAD.SetLayer(-1, 101)
		gActiveCAD.SetColor(-1, colUCFront)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = udtAccess.Height
		dpP1.X = dw
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		dpP0.X = dw
		dpP0.Y = udtAccess.Height
		dpP1.X = dw
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = dw
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' The marking runs the full dw length at half Height, which is the strip's midline.
		dpP0.X = 0
		dpP0.Y = udtAccess.Height / 2
		dpP1.X = dw
		dpP1.Y = udtAccess.Height / 2
		DrawMarkings(dpP0, dpP1)

		' The label x uses half of Width, not half of dw, so it is centred on the case width
		' rather than on this strip.
		dpP0.X = udtAccess.Width / 2
		dpP0.Y = 1.5
		gsPieceName = "Armband"
		DrawAccessoryText(dpP0, 101)

		' The case on 100 is the one layer in this routine seamed with True.
		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, True)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(101, colUCFront, False)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(102, colUSFront, False)
		End If

		' The armband is moved with point (1.5 Width, 1.5 Height) and the facing with (1.5 Width,
		' 0); the case is not moved.
		dpP0.X = udtAccess.Width * 1.5
		dpP0.Y = udtAccess.Height * 1.5
		SeparatePieces(101, dpP0)
		dpP0.X = udtAccess.Width * 1.5
		dpP0.Y = 0
		SeparatePieces(102, dpP0)

	End Sub

	''' <summary>
	''' This follows BottleCarrier's layout and sizes. The body is Height by Circum with a 4-unit
	''' band, the bottom on 104 is a circle of diameter Circum / pi, and the strap on 143 is 2 by
	''' Height + 5.
	''' </summary>
	Friend Sub YogaBag()
		Dim dh As Double
		Dim dw As Double

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		dw = udtAccess.Circum / (3.14159265358979)
		dh = udtAccess.Circum
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		CircleMarking(dpP0)
		CircleMarking(dpP1)

		dpP0.X = 0
		dpP0.Y = dh
		dpP1.X = udtAccess.Height
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Height
		dpP0.Y = dh
		dpP1.X = udtAccess.Height
		dpP1.Y = 0

		dpP0.X = udtAccess.Height
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 4
		dpP1.Y = dh
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 4
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 4
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 2
		dpP0.Y = dh
		dpP1.X = udtAccess.Height + 2
		dpP1.Y = 0
		DrawMarkings(dpP0, dpP1)

		dpP0.X = udtAccess.Height + 4
		dpP0.Y = 0
		dpP1.X = udtAccess.Height
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' dh is Circum, so this label sits at half the circumference along x, whereas
		' BottleCarrier uses a fixed x of 3.
		dpP0.X = dh / 2
		dpP0.Y = 2
		gsPieceName = "Yoga Mat Bag"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		dpP0.X = 0 - dw
		dpP0.Y = 0
		dpP1.X = 0 - dw
		dpP1.Y = dw / 2
		' As in BottleCarrier, the second point lies dw / 2 from the centre, which is the radius
		' for a circumference of Circum.
		AddCircleBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		CircleMarking(dpP1)

		If udtSetting.SeamAll > 0 Then
			dpP0.X = 0 - dw
			dpP0.Y = 0
			dpP1.X = 0 - dw
			dpP1.Y = dw / 2 + udtSetting.SeamAll
			AddCircleBP(dpP0, dpP1)
			bReturnVal = gActiveCAD.Last(glEHandle0)
			gActiveCAD.SetColor(glEHandle0, colSeams)
		End If

		dpP0.X = 0 - (dw + 1)
		dpP0.Y = 0
		gsPieceName = "Yoga Bag Bottom"
		DrawAccessoryText(dpP0, 104)

		gActiveCAD.SetLayer(-1, 143)
		gActiveCAD.SetColor(-1, colStraps)
		dpP0.X = 0
		dpP0.Y = 0 - 1
		dpP1.X = 0
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		dpP0.X = 0
		dpP0.Y = 0 - 1
		dpP1.X = udtAccess.Height + 5
		dpP1.Y = 0 - 1
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Height + 5
		dpP0.Y = 0 - 1
		dpP1.X = udtAccess.Height + 5
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)
		dpP0.X = udtAccess.Height + 5
		dpP0.Y = 0 - 3
		dpP1.X = 0
		dpP1.Y = 0 - 3
		AddLineBP(dpP0, dpP1)

		dpP0.X = udtAccess.Height / 2
		dpP0.Y = 0 - 1.5
		gsPieceName = "Yoga Bag Straps"
		DrawAccessoryText(dpP0, 143)

		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, False)
		End If

		If udtSetting.SeamAll > 0 Then
			AddSeams(143, colStraps, False)
		End If
		' Only the strap is moved; the body and bottom keep their drawn positions.
		dpP0.X = 0
		dpP0.Y = 0 - 3
		SeparatePieces(143, dpP0)

	End Sub

	''' <summary>
	''' All three pieces use one outline: sides slanting in 1.5 from the bottom corners to the top,
	''' a straight top from 1.5 to Width - 1.5 at Height, and a bottom arc dipping to y = -2 at mid
	''' Width. Layer 100 holds the full shape, 102 the part near the top, and 101 the part below a
	''' line a quarter of Height from the top.
	''' </summary>
	Friend Sub MuffReticule()
		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)

		dpP0.X = 1.5
		dpP0.Y = udtAccess.Height
		dpP1.X = 0
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		' Locate is called from each end of the side with 0.125 of Height, and a small circle mark
		' goes at each result; Height 8 gives a distance of 1.
		Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)
		Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
		SmallCircleMarking(P2)
		SmallCircleMarking(P3)

		dpP0.X = udtAccess.Width - 1.5
		dpP0.Y = udtAccess.Height
		dpP1.X = 1.5
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		' Rectangle marks go at both ends of the top edge; the same marks are repeated on layer
		' 102.
		RectangleMarking(dpP0)
		RectangleMarking(dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = udtAccess.Width - 1.5
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)
		Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
		SmallCircleMarking(P2)
		SmallCircleMarking(P3)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = 0 - 2
		dpP2.X = udtAccess.Width
		dpP2.Y = 0
		' The arc runs from (0, 0) through (Width / 2, -2) to (Width, 0), so the bottom bows 2
		' below the side ends.
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = udtAccess.Width / 3
		dpP0.Y = udtAccess.Height - 1
		dpP1.X = udtAccess.Width / 3
		dpP1.Y = 0 - 1
		' The grainline sits at a third of Width, from Height - 1 down to -1, reaching into the
		' arc.
		DrawGrainline(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Muff Reticule"
		DrawAccessoryText(dpP0, 100)
		dpP0.Y = dpP0.Y - 0.625
		DrawCopyrightText(dpP0, 100)

		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(-1, colUSFront)
		dpP0.X = 1.5
		dpP0.Y = udtAccess.Height
		dpP1.X = 0
		dpP1.Y = 0
		' P0 is found from the top end of the left side at 0.33 of Height, and that side is drawn
		' only from the top to P0. P1 does the same on the right, so with Height 8 both are 2.64
		' along their sides.
		Locate(dpP0, dpP1, udtAccess.Height * 0.33, P0)
		AddLineBP(dpP0, P0)

		dpP0.X = udtAccess.Width - 1.5
		dpP0.Y = udtAccess.Height
		dpP1.X = 1.5
		dpP1.Y = udtAccess.Height
		AddLineBP(dpP0, dpP1)
		RectangleMarking(dpP0)
		RectangleMarking(dpP1)

		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = udtAccess.Width - 1.5
		dpP1.Y = udtAccess.Height
		Locate(dpP1, dpP0, udtAccess.Height * 0.33, P1)
		AddLineBP(P1, dpP1)

		dpP1.X = udtAccess.Width / 2
		dpP1.Y = P0.Y - 2
		' This piece's bottom arc runs from P0 to P1 and dips 2 below P0's y at mid Width, with
		' dpP1 reused as the through point.
		AddArcBP(P0, dpP1, P1)

		dpP0.X = udtAccess.Width / 3
		' 1 / 2 is evaluated before the subtraction, so the grainline starts at Height - 0.5 and
		' ends 1 below P0.
		dpP0.Y = udtAccess.Height - 1 / 2
		dpP1.X = udtAccess.Width / 3
		dpP1.Y = P0.Y - 1
		DrawGrainline(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height - 2
		gsPieceName = "Muff Reticule"
		DrawAccessoryText(dpP0, 102)

		'' pocket
		gActiveCAD.SetLayer(-1, 101)
		gActiveCAD.SetColor(-1, colUCFront)
		dpP0.X = 1.5
		dpP0.Y = udtAccess.Height
		dpP1.X = 0
		dpP1.Y = 0
		' P2 lies a quarter of Height from the top of the left side; Height * 1 / 4 equals Height
		' / 4. The pocket's left edge runs from P2 to (0, 0), and its top is the straight line
		' from P2 to P3.
		Locate(dpP0, dpP1, udtAccess.Height * 1 / 4, P2)
		Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
		SmallCircleMarking(P3)

		AddLineBP(P2, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		dpP0.X = udtAccess.Width
		dpP0.Y = 0
		dpP1.X = udtAccess.Width - 1.5
		dpP1.Y = udtAccess.Height
		' P4 is the 0.125 Height mark up from (Width, 0). P3 is reassigned to the point a quarter
		' of Height down from the top of the right side, replacing the left-side value that was
		' already marked.
		Locate(dpP0, dpP1, udtAccess.Height * 0.125, P4)
		Locate(dpP1, dpP0, udtAccess.Height * 1 / 4, P3)
		SmallCircleMarking(P4)
		AddLineBP(dpP0, P3)

		AddLineBP(P2, P3)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = udtAccess.Width / 2
		dpP1.Y = 0 - 2
		dpP2.X = udtAccess.Width
		dpP2.Y = 0
		' The pocket's bottom arc is the same as the main piece's.
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = udtAccess.Width / 3
		dpP0.Y = P2.Y - 1
		dpP1.X = udtAccess.Width / 3
		dpP1.Y = 0 - 1
		DrawGrainline(dpP0, dpP1)

		dpP0.X = udtAccess.Width / 2
		dpP0.Y = udtAccess.Height / 2
		gsPieceName = "Muff Reticule - Pocket"
		DrawAccessoryText(dpP0, 101)

		' All three layers in this routine are seamed with True.
		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, True)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(101, colUCFront, True)
		End If
		If udtSetting.SeamAll > 0 Then
			AddSeams(102, colUSFront, True)
		End If

		' The top piece is moved with (0, Height + 3) and the pocket with (Width + 3, 0); the main
		' piece is not moved.
		dpP0.X = 0
		dpP0.Y = udtAccess.Height + 3
		SeparatePieces(102, dpP0)
		dpP0.X = udtAccess.Width + 3
		dpP0.Y = 0
		SeparatePieces(101, dpP0)

	End Sub

End Module
