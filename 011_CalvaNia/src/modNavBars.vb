''' <summary>
''' Fills the catalog's garment nav bar from the StyleOptions table, and loads one style's
''' StyleOptions and StyleText rows into the global udtStyle and udtStyleText records.
''' LoadOpenStylesNavBar reads every style and hides all groups. It then adds an item for each
''' listed row to the group chosen by that row's GarmentType, with the StyleName as its Tag.
''' LoadStyleOptionsRecord needs udtStyle.StyleName set before it is called. It copies each non-null
''' column into its matching field and leaves the fields of null columns as they were. Both methods
''' build their connection from gsLibStylesData and send any exception to GeneralError with the
''' method name instead of passing it on.
''' </summary>
Module modNavBars

	''' <summary>
	''' Returns nothing. After an error the groups keep the items added before the failing row, and
	''' the only report is through GeneralError.
	''' </summary>
	Friend Sub LoadOpenStylesNavBar()
		' Row counter that advances once per row, whether the row is listed or skipped, so
		' dt.Rows(iIndex) is always the row the For Each is on.
		Dim iIndex As Integer = 0
		Dim navbarItem As New DevExpress.XtraNavBar.NavBarItem
		' Fill opens and closes the connection itself when it is closed, so no explicit Open is
		' needed.
		Dim sqlCon As New SqlServerCe.SqlCeConnection(gsLibStylesData)
		Dim sSql As String = ""
		' Holds the whole StyleOptions table in memory, so the loop reads rows after Fill has
		' finished with the connection.
		Dim dt As New DataTable()

		Try
			' All items are cleared and every group hidden first. A group is shown again only when
			' a row is added to it, so categories with no listed styles stay hidden.
			navbarGarments.Items.Clear()
			frmCatalog.barSlopers.Visible = False
			frmCatalog.barBlouses.Visible = False
			frmCatalog.barDresses.Visible = False
			frmCatalog.barJackets.Visible = False
			frmCatalog.barJumpsuits.Visible = False
			frmCatalog.barPants.Visible = False
			frmCatalog.barSkirts.Visible = False
			frmCatalog.barSheaths.Visible = False
			frmCatalog.barAccessory.Visible = False
			frmCatalog.barHistoric.Visible = False

			Dim rowCurrent As DataRow
			Dim bActive As Boolean = False

			' Sorting by StyleName keeps items alphabetical within each group.
			sSql = "SELECT * FROM StyleOptions ORDER BY StyleName"
			' The adapter is needed only for this one Fill, so it is disposed right after; dt
			' keeps the rows.
			Dim sqlAdapt As New SqlServerCe.SqlCeDataAdapter(sSql, sqlCon)
			sqlAdapt.Fill(dt)
			sqlAdapt.Dispose()


			' Example: take rows (A, Active True, GarmentType 3) and (B, Active False, GarmentType
			' 6). With ShowAllStyles False, the result is one item A under barDresses with image
			' 1, and barPants stays hidden. With ShowAllStyles True, B also shows under barPants
			' with image 0.
			For Each rowCurrent In dt.Rows
				rowCurrent = dt.Rows(iIndex)
				' A null Active value makes CBool throw, and the catch then ends the load with
				' only the groups filled so far.
				bActive = CBool(rowCurrent("Active"))
				' Inactive styles are listed only when ShowAllStyles is set. They get image 0 and
				' active ones get image 1.
				If udtGlobal.ShowAllStyles Or bActive Then
					' BeginUpdate and EndUpdate wrap each listed row, and the Finally keeps them
					' paired when a group Add throws. The CBool above runs before BeginUpdate, so
					' its failure never leaves an update open.
					navbarGarments.BeginUpdate()
					Try
					' Each listed row gets its own new item, so no two group links share an item
					' object. CStr on a null StyleName throws here, inside the inner Try, so
					' EndUpdate still runs before the outer catch reports the error.
					navbarItem = New DevExpress.XtraNavBar.NavBarItem(CStr(rowCurrent("StyleName")))
					If bActive = False Then
						navbarItem.SmallImageIndex = 0
					Else
						navbarItem.SmallImageIndex = 1
					End If
					' The Tag holds the StyleName text, which is the same key
					' LoadStyleOptionsRecord matches against udtStyle.StyleName.
					navbarItem.Tag = CStr(rowCurrent("StyleName"))
					' GarmentType values other than 1 to 9 and 14 match no case, so the row is not
					' listed in any group.
					Select Case CInt(rowCurrent("GarmentType"))
						Case 1
							frmCatalog.barSlopers.ItemLinks.Add(navbarItem)
							' Each group's LargeImageIndex is set to the same constant whenever a
							' row lands in it, so every row after the first changes nothing.
							frmCatalog.barSlopers.LargeImageIndex = 1
							frmCatalog.barSlopers.Visible = True
						Case 2
							frmCatalog.barBlouses.ItemLinks.Add(navbarItem)
							frmCatalog.barBlouses.LargeImageIndex = 2
							frmCatalog.barBlouses.Visible = True
						Case 3
							frmCatalog.barDresses.ItemLinks.Add(navbarItem)
							frmCatalog.barDresses.LargeImageIndex = 3
							frmCatalog.barDresses.Visible = True
						Case 4
							frmCatalog.barJackets.ItemLinks.Add(navbarItem)
							frmCatalog.barJackets.LargeImageIndex = 4
							frmCatalog.barJackets.Visible = True
						Case 5
							frmCatalog.barJumpsuits.ItemLinks.Add(navbarItem)
							frmCatalog.barJumpsuits.LargeImageIndex = 5
							frmCatalog.barJumpsuits.Visible = True
						Case 6
							frmCatalog.barPants.ItemLinks.Add(navbarItem)
							frmCatalog.barPants.LargeImageIndex = 6
							frmCatalog.barPants.Visible = True
						' Code 7 goes to barSheaths and code 8 to barSkirts, which is the reverse
						' of the order the two groups are hidden above.
						Case 7
							frmCatalog.barSheaths.ItemLinks.Add(navbarItem)
							frmCatalog.barSheaths.LargeImageIndex = 7
							frmCatalog.barSheaths.Visible = True
						Case 8
							frmCatalog.barSkirts.ItemLinks.Add(navbarItem)
							frmCatalog.barSkirts.LargeImageIndex = 8
							frmCatalog.barSkirts.Visible = True
						Case 9
							frmCatalog.barAccessory.ItemLinks.Add(navbarItem)
							frmCatalog.barAccessory.LargeImageIndex = 9
							frmCatalog.barAccessory.Visible = True
						' Code 14 is the only listed case outside 1 to 9. barHistoric gets
						' LargeImageIndex 1, the same index barSlopers uses.
						Case 14
							frmCatalog.barHistoric.ItemLinks.Add(navbarItem)
							frmCatalog.barHistoric.LargeImageIndex = 1
							frmCatalog.barHistoric.Visible = True
					End Select
					Finally
						navbarGarments.EndUpdate()
					End Try
				End If
				iIndex = iIndex + 1
			Next rowCurrent

		Catch ex As Exception
			' The method's own name is read by reflection and passed to GeneralError with the
			' exception. Nothing is rethrown, so a caller cannot tell a failed load from a
			' complete one.
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
			Exit Sub
		Finally
			' This also runs after the Exit Sub in the catch, so the table is disposed on every
			' path.
			dt.Dispose()
			' The connection is disposed last. Fill already left it closed, so this step only
			' releases it.
			sqlCon.Dispose()
		End Try
	End Sub
	''' <summary>
	''' Reads the StyleOptions row of udtStyle.StyleName (CameoLibStyles.sdf) into udtStyle and its
	''' StyleText row into udtStyleText; the columns written under other names (FrontDarts,
	''' SFBoxPleat, ...LengthOption, Collar, SkirtLength...) go to their fields. Returns False when the style has
	''' no StyleOptions row.
	''' </summary>
	Friend Function LoadStyleOptionsRecord() As Boolean
		' Both queries run through this one connection, and Fill opens and closes it for each
		' query.
		Dim sqlCon As New SqlServerCe.SqlCeConnection(gsLibStylesData)
		' One DataTable serves both queries. It is emptied of rows and columns between them.
		Dim dt As New DataTable()
		Dim oRow As DataRow

		Try
			' The StyleName is sent as a parameter rather than joined into the SQL text, so quotes
			' in a name cannot change the query.
			Dim sqlAdapt As New SqlServerCe.SqlCeDataAdapter("SELECT * FROM StyleOptions WHERE StyleName = @StyleName", sqlCon)
			' udtStyle.StyleName must already hold the wanted style. A name with no match finds no
			' row, and the method returns False.
			sqlAdapt.SelectCommand.Parameters.AddWithValue("@StyleName", udtStyle.StyleName)
			sqlAdapt.Fill(dt)
			' When no row matches, udtStyle and udtStyleText are left untouched. The Finally still
			' disposes dt before False is returned.
			If dt.Rows.Count = 0 Then Return False
			' If several rows share the name, only the first row Fill returns is used. The query
			' has no ORDER BY, so it does not fix which row that is.
			oRow = dt.Rows(0)
			' Each line copies a column only when it is not DBNull. A null column leaves its field
			' with the earlier value, which may belong to a style loaded before, because this
			' method never resets udtStyle.
			If Not DBNull.Value.Equals(oRow("GarmentType")) Then udtStyle.GarmentType = oRow("GarmentType")
			If Not DBNull.Value.Equals(oRow("DateEntered")) Then udtStyle.DateEntered = oRow("DateEntered")
			' A column name missing from the table makes the DataRow indexer throw
			' ArgumentException, and so does a value that cannot go into its field. Either way the
			' catch returns False, and the fields before that line are already overwritten.
			If Not DBNull.Value.Equals(oRow("UStyle")) Then udtStyle.UStyle = oRow("UStyle")
			If Not DBNull.Value.Equals(oRow("LStyle")) Then udtStyle.LStyle = oRow("LStyle")
			' The Active column lands in StyleActive. It is the same flag LoadOpenStylesNavBar
			' reads to choose image 0 or 1.
			If Not DBNull.Value.Equals(oRow("Active")) Then udtStyle.StyleActive = oRow("Active")
			If Not DBNull.Value.Equals(oRow("Description")) Then udtStyle.Description = oRow("Description")
			If Not DBNull.Value.Equals(oRow("FrontView")) Then udtStyle.FrontView = oRow("FrontView")
			If Not DBNull.Value.Equals(oRow("BackView")) Then udtStyle.BackView = oRow("BackView")
			If Not DBNull.Value.Equals(oRow("SideView")) Then udtStyle.SideView = oRow("SideView")
			If Not DBNull.Value.Equals(oRow("Notes")) Then udtStyle.Notes = oRow("Notes")
			If Not DBNull.Value.Equals(oRow("ULength")) Then udtStyle.ULength = oRow("ULength")
			If Not DBNull.Value.Equals(oRow("LWaist")) Then udtStyle.LWaist = oRow("LWaist")
			If Not DBNull.Value.Equals(oRow("FNeckline")) Then udtStyle.FNeckline = oRow("FNeckline")
			If Not DBNull.Value.Equals(oRow("BNeckline")) Then udtStyle.BNeckline = oRow("BNeckline")
			If Not DBNull.Value.Equals(oRow("UClosure")) Then udtStyle.UClosure = oRow("UClosure")
			If Not DBNull.Value.Equals(oRow("LClosure")) Then udtStyle.LClosure = oRow("LClosure")
			If Not DBNull.Value.Equals(oRow("UYoke")) Then udtStyle.UYoke = oRow("UYoke")
			If Not DBNull.Value.Equals(oRow("LYoke")) Then udtStyle.LYoke = oRow("LYoke")
			If Not DBNull.Value.Equals(oRow("FYoke")) Then udtStyle.FYoke = oRow("FYoke")
			If Not DBNull.Value.Equals(oRow("BYoke")) Then udtStyle.BYoke = oRow("BYoke")
			If Not DBNull.Value.Equals(oRow("YokeSeam")) Then udtStyle.YokeSeam = oRow("YokeSeam")
			If Not DBNull.Value.Equals(oRow("YokeStyle")) Then udtStyle.YokeStyle = oRow("YokeStyle")
			If Not DBNull.Value.Equals(oRow("WaistFit")) Then udtStyle.WaistFit = oRow("WaistFit")
			' The four dart counts are copied as stored. No range is checked here, so a zero or
			' negative count reaches udtStyle unchanged.
			If Not DBNull.Value.Equals(oRow("NumFTorsoDarts")) Then udtStyle.NumFTorsoDarts = oRow("NumFTorsoDarts")
			If Not DBNull.Value.Equals(oRow("NumBTorsoDarts")) Then udtStyle.NumBTorsoDarts = oRow("NumBTorsoDarts")
			If Not DBNull.Value.Equals(oRow("NumFWaistDarts")) Then udtStyle.NumFWaistDarts = oRow("NumFWaistDarts")
			If Not DBNull.Value.Equals(oRow("NumBWaistDarts")) Then udtStyle.NumBWaistDarts = oRow("NumBWaistDarts")
			If Not DBNull.Value.Equals(oRow("FWaistPleats")) Then udtStyle.FWaistPleats = oRow("FWaistPleats")
			If Not DBNull.Value.Equals(oRow("BWaistPleats")) Then udtStyle.BWaistPleats = oRow("BWaistPleats")
			If Not DBNull.Value.Equals(oRow("FrontDarts")) Then udtStyle.FDarts = oRow("FrontDarts")
			If Not DBNull.Value.Equals(oRow("BackDarts")) Then udtStyle.BDarts = oRow("BackDarts")
			If Not DBNull.Value.Equals(oRow("LDarts")) Then udtStyle.LDarts = oRow("LDarts")
			If Not DBNull.Value.Equals(oRow("CFBoxPleat")) Then udtStyle.CFBoxPleat = oRow("CFBoxPleat")
			If Not DBNull.Value.Equals(oRow("CbBoxPleat")) Then udtStyle.CbBoxPleat = oRow("CbBoxPleat")
			If Not DBNull.Value.Equals(oRow("SFBoxPleat")) Then udtStyle.SsBoxPleat = oRow("SFBoxPleat")
			If Not DBNull.Value.Equals(oRow("FWaistShape")) Then udtStyle.FWaistStyle = oRow("FWaistShape")
			If Not DBNull.Value.Equals(oRow("BWaistShape")) Then udtStyle.BWaistStyle = oRow("BWaistShape")
			If Not DBNull.Value.Equals(oRow("NumPleats")) Then udtStyle.NumPleats = oRow("NumPleats")
			If Not DBNull.Value.Equals(oRow("CrotchCut")) Then udtStyle.CrotchCut = oRow("CrotchCut")
			If Not DBNull.Value.Equals(oRow("SkortPanel")) Then udtStyle.SkortPanel = oRow("SkortPanel")
			If Not DBNull.Value.Equals(oRow("LapelStyle")) Then udtStyle.LapelStyle = oRow("LapelStyle")
			If Not DBNull.Value.Equals(oRow("LapelShape")) Then udtStyle.LapelShape = oRow("LapelShape")
			If Not DBNull.Value.Equals(oRow("CollarStyle")) Then udtStyle.CollarStyle = oRow("CollarStyle")
			If Not DBNull.Value.Equals(oRow("CollarStyleLine")) Then udtStyle.CollarStyleLine = oRow("CollarStyleLine")
			If Not DBNull.Value.Equals(oRow("CollarRollType")) Then udtStyle.CollarRollType = oRow("CollarRollType")
			' These two collar columns land in ShawlType and NotchShape. The StyleText block below
			' fills the same two fields of udtStyleText from CollarShawl and CollarNotchType.
			If Not DBNull.Value.Equals(oRow("CollarShawlType")) Then udtStyle.ShawlType = oRow("CollarShawlType")
			If Not DBNull.Value.Equals(oRow("CollarNotchType")) Then udtStyle.NotchShape = oRow("CollarNotchType")
			If Not DBNull.Value.Equals(oRow("CollarBand")) Then udtStyle.CollarBand = oRow("CollarBand")
			If Not DBNull.Value.Equals(oRow("SleeveStyle")) Then udtStyle.SleeveStyle = oRow("SleeveStyle")
			If Not DBNull.Value.Equals(oRow("SleeveCuff")) Then udtStyle.SleeveCuff = oRow("SleeveCuff")
			If Not DBNull.Value.Equals(oRow("SleevePlacket")) Then udtStyle.SleevePlacket = oRow("SleevePlacket")
			If Not DBNull.Value.Equals(oRow("SleeveHemShape")) Then udtStyle.SleeveHemShape = oRow("SleeveHemShape")
			If Not DBNull.Value.Equals(oRow("SleeveGodetStyle")) Then udtStyle.SleeveGodetStyle = oRow("SleeveGodetStyle")
			If Not DBNull.Value.Equals(oRow("SleevePleat")) Then udtStyle.SleevePleat = oRow("SleevePleat")
			If Not DBNull.Value.Equals(oRow("SleeveSeam")) Then udtStyle.SleeveSeam = oRow("SleeveSeam")
			If Not DBNull.Value.Equals(oRow("SleeveRaglanStyle")) Then udtStyle.RaglanStyle = oRow("SleeveRaglanStyle")
			If Not DBNull.Value.Equals(oRow("NumTiers")) Then udtStyle.NumTiers = oRow("NumTiers")
			If Not DBNull.Value.Equals(oRow("NumGores")) Then udtStyle.NumGores = oRow("NumGores")
			If Not DBNull.Value.Equals(oRow("SkirtWrapShape")) Then udtStyle.SkirtWrapShape = oRow("SkirtWrapShape")
			If Not DBNull.Value.Equals(oRow("SkirtFlounce")) Then udtStyle.SkirtFlounce = oRow("SkirtFlounce")
			' In udtStyleText the same four LenOption fields are filled from SkirtLength,
			' SleeveLength, PantLength and SheathLength near the end of the method.
			If Not DBNull.Value.Equals(oRow("SkirtLengthOption")) Then udtStyle.SkirtLenOption = oRow("SkirtLengthOption")
			If Not DBNull.Value.Equals(oRow("SleeveLengthOption")) Then udtStyle.SleeveLenOption = oRow("SleeveLengthOption")
			If Not DBNull.Value.Equals(oRow("PantLengthOption")) Then udtStyle.PantLenOption = oRow("PantLengthOption")
			If Not DBNull.Value.Equals(oRow("SheathLengthOption")) Then udtStyle.SheathLenOption = oRow("SheathLengthOption")
			If Not DBNull.Value.Equals(oRow("PeplumStyle")) Then udtStyle.PeplumStyle = oRow("PeplumStyle")
			If Not DBNull.Value.Equals(oRow("BeltFront")) Then udtStyle.BeltedFront = oRow("BeltFront")
			If Not DBNull.Value.Equals(oRow("BeltBack")) Then udtStyle.BeltedBack = oRow("BeltBack")
			If Not DBNull.Value.Equals(oRow("ArmholeType")) Then udtStyle.ArmholeType = oRow("ArmholeType")
			If Not DBNull.Value.Equals(oRow("StyleLine")) Then udtStyle.Styleline = oRow("StyleLine")
			If Not DBNull.Value.Equals(oRow("CbBackStyle")) Then udtStyle.CbBackStyle = oRow("CbBackStyle")
			If Not DBNull.Value.Equals(oRow("InsetPleats")) Then udtStyle.InsetPleats = oRow("InsetPleats")
			If Not DBNull.Value.Equals(oRow("Lining")) Then udtStyle.Lining = oRow("Lining")
			If Not DBNull.Value.Equals(oRow("MidriffStyle")) Then udtStyle.MidriffStyle = oRow("MidriffStyle")
			If Not DBNull.Value.Equals(oRow("BeltLoops")) Then udtStyle.BeltLoops = oRow("BeltLoops")
			If Not DBNull.Value.Equals(oRow("KimonoStyle")) Then udtStyle.KimonoStyle = oRow("KimonoStyle")
			If Not DBNull.Value.Equals(oRow("LPocket")) Then udtStyle.LPocket = oRow("LPocket")
			If Not DBNull.Value.Equals(oRow("FrontHemShape")) Then udtStyle.HemShape = oRow("FrontHemShape")
			If Not DBNull.Value.Equals(oRow("HemlineSweep")) Then udtStyle.HemlineSweep = oRow("HemlineSweep")
			If Not DBNull.Value.Equals(oRow("HemlineTreatment")) Then udtStyle.HemlineTreatment = oRow("HemlineTreatment")
			If Not DBNull.Value.Equals(oRow("GodetStyle")) Then udtStyle.GodetStyle = oRow("GodetStyle")
			If Not DBNull.Value.Equals(oRow("WildCut")) Then udtStyle.WildCut = oRow("WildCut")
			If Not DBNull.Value.Equals(oRow("PantsHemline")) Then udtStyle.PantsHemline = oRow("PantsHemline")
			If Not DBNull.Value.Equals(oRow("TrainStyle")) Then udtStyle.TrainStyle = oRow("TrainStyle")
			If Not DBNull.Value.Equals(oRow("TrainWaist")) Then udtStyle.TrainWaist = oRow("TrainWaist")
			If Not DBNull.Value.Equals(oRow("TrainHemline")) Then udtStyle.TrainHemline = oRow("TrainHemline")
			If Not DBNull.Value.Equals(oRow("Silhouette")) Then udtStyle.Silhouette = oRow("Silhouette")
			If Not DBNull.Value.Equals(oRow("LeotardLegStyle")) Then udtStyle.LeotardLegStyle = oRow("LeotardLegStyle")
			If Not DBNull.Value.Equals(oRow("FKickPleat")) Then udtStyle.FKickPleat = oRow("FKickPleat")
			If Not DBNull.Value.Equals(oRow("BKickPleat")) Then udtStyle.BKickPleat = oRow("BKickPleat")
			If Not DBNull.Value.Equals(oRow("CorsetTabs")) Then udtStyle.CorsetTabs = oRow("CorsetTabs")
			' LayoutSaved is only read back like any other option. This method runs SELECTs only
			' and never writes to the database.
			If Not DBNull.Value.Equals(oRow("LayoutSaved")) Then udtStyle.LayoutSaved = oRow("LayoutSaved")
			If Not DBNull.Value.Equals(oRow("FDartShape")) Then udtStyle.FDartShape = oRow("FDartShape")
			If Not DBNull.Value.Equals(oRow("BDartShape")) Then udtStyle.BDartShape = oRow("BDartShape")
			If Not DBNull.Value.Equals(oRow("CasingStyle")) Then udtStyle.CasingStyle = oRow("CasingStyle")
			If Not DBNull.Value.Equals(oRow("LacingAdj")) Then udtStyle.LacingAdj = oRow("LacingAdj")
			If Not DBNull.Value.Equals(oRow("DolmanSleeveStyle")) Then udtStyle.DolmanSleeveStyle = oRow("DolmanSleeveStyle")
			If Not DBNull.Value.Equals(oRow("GloveStyle")) Then udtStyle.GloveStyle = oRow("GloveStyle")
			If Not DBNull.Value.Equals(oRow("LeotardStyle")) Then udtStyle.LeotardStyle = oRow("LeotardStyle")
			If Not DBNull.Value.Equals(oRow("ShortDesc")) Then udtStyle.ShortDesc = oRow("ShortDesc")
			If Not DBNull.Value.Equals(oRow("Casing")) Then udtStyle.Casing = oRow("Casing")
			If Not DBNull.Value.Equals(oRow("LappedShoulder")) Then udtStyle.LappedShoulder = oRow("LappedShoulder")
			If Not DBNull.Value.Equals(oRow("Footies")) Then udtStyle.Footies = oRow("Footies")
			If Not DBNull.Value.Equals(oRow("SnapCrotch")) Then udtStyle.SnapCrotch = oRow("SnapCrotch")
			If Not DBNull.Value.Equals(oRow("InsetPanel")) Then udtStyle.InsetPanel = oRow("InsetPanel")
			If Not DBNull.Value.Equals(oRow("PanelStyle")) Then udtStyle.PanelStyle = oRow("PanelStyle")
			If Not DBNull.Value.Equals(oRow("Ruching")) Then udtStyle.Ruching = oRow("Ruching")
			If Not DBNull.Value.Equals(oRow("NursingStyle")) Then udtStyle.NursingStyle = oRow("NursingStyle")
			If Not DBNull.Value.Equals(oRow("BraCupCut")) Then udtStyle.BraCupCut = oRow("BraCupCut")
			If Not DBNull.Value.Equals(oRow("NumCupSeams")) Then udtStyle.NumCupSeams = oRow("NumCupSeams")
			If Not DBNull.Value.Equals(oRow("LowerBraBand")) Then udtStyle.LowerBraBand = oRow("LowerBraBand")
			If Not DBNull.Value.Equals(oRow("Mastectomy")) Then udtStyle.Mastectomy = oRow("Mastectomy")
			If Not DBNull.Value.Equals(oRow("BraClosure")) Then udtStyle.BraClosure = oRow("BraClosure")
			If Not DBNull.Value.Equals(oRow("BraCupShape")) Then udtStyle.BraCupShape = oRow("BraCupShape")
			If Not DBNull.Value.Equals(oRow("UCupStyle")) Then udtStyle.UCupStyle = oRow("UCupStyle")
			If Not DBNull.Value.Equals(oRow("BraBackStyle")) Then udtStyle.BraBackStyle = oRow("BraBackStyle")
			If Not DBNull.Value.Equals(oRow("PantyStyle")) Then udtStyle.PantyStyle = oRow("PantyStyle")
			If Not DBNull.Value.Equals(oRow("CrotchPanel")) Then udtStyle.CrotchPanel = oRow("CrotchPanel")
			If Not DBNull.Value.Equals(oRow("StrapStyle")) Then udtStyle.StrapStyle = oRow("StrapStyle")
			' Pocket1 to Pocket8 are eight separate fields. A style with fewer pockets has nulls
			' in the later columns, and those leave the later fields as they were.
			If Not DBNull.Value.Equals(oRow("Pocket1")) Then udtStyle.Pocket1 = oRow("Pocket1")
			If Not DBNull.Value.Equals(oRow("Pocket2")) Then udtStyle.Pocket2 = oRow("Pocket2")
			If Not DBNull.Value.Equals(oRow("Pocket3")) Then udtStyle.Pocket3 = oRow("Pocket3")
			If Not DBNull.Value.Equals(oRow("Pocket4")) Then udtStyle.Pocket4 = oRow("Pocket4")
			If Not DBNull.Value.Equals(oRow("Pocket5")) Then udtStyle.Pocket5 = oRow("Pocket5")
			If Not DBNull.Value.Equals(oRow("Pocket6")) Then udtStyle.Pocket6 = oRow("Pocket6")
			If Not DBNull.Value.Equals(oRow("Pocket7")) Then udtStyle.Pocket7 = oRow("Pocket7")
			If Not DBNull.Value.Equals(oRow("Pocket8")) Then udtStyle.Pocket8 = oRow("Pocket8")
			' The option texts the design screens draft by, from the style's StyleText row.
			dt.Clear()
			dt.Columns.Clear()
			' Only the command text changes. The @StyleName parameter added earlier stays on the
			' command, so both reads use the same name.
			sqlAdapt.SelectCommand.CommandText = "SELECT * FROM StyleText WHERE StyleName = @StyleName"
			sqlAdapt.Fill(dt)
			' A style with no StyleText row still counts as loaded. True is returned, and
			' udtStyleText keeps its earlier values.
			If dt.Rows.Count = 0 Then Return True
			oRow = dt.Rows(0)
			' udtStyleText gets the same null-skipping copy as udtStyle: each non-null column
			' overwrites its field, and each null column leaves its field as it was.
			If Not DBNull.Value.Equals(oRow("UStyle")) Then udtStyleText.UStyle = oRow("UStyle")
			If Not DBNull.Value.Equals(oRow("LStyle")) Then udtStyleText.LStyle = oRow("LStyle")
			If Not DBNull.Value.Equals(oRow("FNeckline")) Then udtStyleText.FNeckline = oRow("FNeckline")
			If Not DBNull.Value.Equals(oRow("BNeckline")) Then udtStyleText.BNeckline = oRow("BNeckline")
			If Not DBNull.Value.Equals(oRow("UClosure")) Then udtStyleText.UClosure = oRow("UClosure")
			If Not DBNull.Value.Equals(oRow("LClosure")) Then udtStyleText.LClosure = oRow("LClosure")
			If Not DBNull.Value.Equals(oRow("FrontDarts")) Then udtStyleText.FDarts = oRow("FrontDarts")
			If Not DBNull.Value.Equals(oRow("BackDarts")) Then udtStyleText.BDarts = oRow("BackDarts")
			If Not DBNull.Value.Equals(oRow("LWaistline")) Then udtStyleText.LWaistline = oRow("LWaistline")
			If Not DBNull.Value.Equals(oRow("LDarts")) Then udtStyleText.LDarts = oRow("LDarts")
			If Not DBNull.Value.Equals(oRow("FDartShape")) Then udtStyleText.FDartShape = oRow("FDartShape")
			If Not DBNull.Value.Equals(oRow("BDartShape")) Then udtStyleText.BDartShape = oRow("BDartShape")
			If Not DBNull.Value.Equals(oRow("LPocket")) Then udtStyleText.LPocket = oRow("LPocket")
			If Not DBNull.Value.Equals(oRow("Pocket1")) Then udtStyleText.Pocket1 = oRow("Pocket1")
			If Not DBNull.Value.Equals(oRow("Pocket2")) Then udtStyleText.Pocket2 = oRow("Pocket2")
			If Not DBNull.Value.Equals(oRow("Pocket3")) Then udtStyleText.Pocket3 = oRow("Pocket3")
			If Not DBNull.Value.Equals(oRow("Pocket4")) Then udtStyleText.Pocket4 = oRow("Pocket4")
			If Not DBNull.Value.Equals(oRow("Pocket5")) Then udtStyleText.Pocket5 = oRow("Pocket5")
			If Not DBNull.Value.Equals(oRow("Pocket6")) Then udtStyleText.Pocket6 = oRow("Pocket6")
			If Not DBNull.Value.Equals(oRow("Pocket7")) Then udtStyleText.Pocket7 = oRow("Pocket7")
			If Not DBNull.Value.Equals(oRow("Pocket8")) Then udtStyleText.Pocket8 = oRow("Pocket8")
			If Not DBNull.Value.Equals(oRow("LapelStyle")) Then udtStyleText.LapelStyle = oRow("LapelStyle")
			If Not DBNull.Value.Equals(oRow("LapelShape")) Then udtStyleText.LapelShape = oRow("LapelShape")
			If Not DBNull.Value.Equals(oRow("Collar")) Then udtStyleText.CollarStyle = oRow("Collar")
			If Not DBNull.Value.Equals(oRow("CollarRollType")) Then udtStyleText.CollarRollType = oRow("CollarRollType")
			If Not DBNull.Value.Equals(oRow("CollarStyleLine")) Then udtStyleText.CollarStyleLine = oRow("CollarStyleLine")
			If Not DBNull.Value.Equals(oRow("CollarNotchType")) Then udtStyleText.NotchShape = oRow("CollarNotchType")
			If Not DBNull.Value.Equals(oRow("CollarShawl")) Then udtStyleText.ShawlType = oRow("CollarShawl")
			If Not DBNull.Value.Equals(oRow("ULength")) Then udtStyleText.ULength = oRow("ULength")
			If Not DBNull.Value.Equals(oRow("HemlineTreatment")) Then udtStyleText.HemlineTreatment = oRow("HemlineTreatment")
			If Not DBNull.Value.Equals(oRow("HemlineSweep")) Then udtStyleText.HemlineSweep = oRow("HemlineSweep")
			If Not DBNull.Value.Equals(oRow("FrontHemShape")) Then udtStyleText.HemShape = oRow("FrontHemShape")
			If Not DBNull.Value.Equals(oRow("GodetStyle")) Then udtStyleText.GodetStyle = oRow("GodetStyle")
			If Not DBNull.Value.Equals(oRow("InsetPleats")) Then udtStyleText.InsetPleats = oRow("InsetPleats")
			If Not DBNull.Value.Equals(oRow("UYoke")) Then udtStyleText.UYoke = oRow("UYoke")
			If Not DBNull.Value.Equals(oRow("LYoke")) Then udtStyleText.LYoke = oRow("LYoke")
			If Not DBNull.Value.Equals(oRow("YokeStyle")) Then udtStyleText.YokeStyle = oRow("YokeStyle")
			If Not DBNull.Value.Equals(oRow("YokeSeam")) Then udtStyleText.YokeSeam = oRow("YokeSeam")
			If Not DBNull.Value.Equals(oRow("SleeveStyle")) Then udtStyleText.SleeveStyle = oRow("SleeveStyle")
			If Not DBNull.Value.Equals(oRow("SleeveCuff")) Then udtStyleText.SleeveCuff = oRow("SleeveCuff")
			If Not DBNull.Value.Equals(oRow("SleeveGodetStyle")) Then udtStyleText.SleeveGodetStyle = oRow("SleeveGodetStyle")
			If Not DBNull.Value.Equals(oRow("SleevePlacket")) Then udtStyleText.SleevePlacket = oRow("SleevePlacket")
			If Not DBNull.Value.Equals(oRow("SleeveRaglanStyle")) Then udtStyleText.RaglanStyle = oRow("SleeveRaglanStyle")
			If Not DBNull.Value.Equals(oRow("SleeveSeam")) Then udtStyleText.SleeveSeam = oRow("SleeveSeam")
			If Not DBNull.Value.Equals(oRow("SleevePleat")) Then udtStyleText.SleevePleat = oRow("SleevePleat")
			If Not DBNull.Value.Equals(oRow("SleeveHemShape")) Then udtStyleText.SleeveHemShape = oRow("SleeveHemShape")
			If Not DBNull.Value.Equals(oRow("NumTiers")) Then udtStyleText.NumTiers = oRow("NumTiers")
			If Not DBNull.Value.Equals(oRow("NumGores")) Then udtStyleText.NumGores = oRow("NumGores")
			If Not DBNull.Value.Equals(oRow("SkirtWrapShape")) Then udtStyleText.SkirtWrapShape = oRow("SkirtWrapShape")
			If Not DBNull.Value.Equals(oRow("SkirtFlounce")) Then udtStyleText.SkirtFlounce = oRow("SkirtFlounce")
			If Not DBNull.Value.Equals(oRow("CbBackStyle")) Then udtStyleText.CbBackStyle = oRow("CbBackStyle")
			If Not DBNull.Value.Equals(oRow("PeplumStyle")) Then udtStyleText.PeplumStyle = oRow("PeplumStyle")
			If Not DBNull.Value.Equals(oRow("Lining")) Then udtStyleText.Lining = oRow("Lining")
			If Not DBNull.Value.Equals(oRow("MidriffStyle")) Then udtStyleText.MidriffStyle = oRow("MidriffStyle")
			If Not DBNull.Value.Equals(oRow("KimonoStyle")) Then udtStyleText.KimonoStyle = oRow("KimonoStyle")
			If Not DBNull.Value.Equals(oRow("CrotchCut")) Then udtStyleText.CrotchCut = oRow("CrotchCut")
			If Not DBNull.Value.Equals(oRow("PantsHemline")) Then udtStyleText.PantsHemline = oRow("PantsHemline")
			If Not DBNull.Value.Equals(oRow("LeotardLegStyle")) Then udtStyleText.LeotardLegStyle = oRow("LeotardLegStyle")
			If Not DBNull.Value.Equals(oRow("Silhouette")) Then udtStyleText.Silhouette = oRow("Silhouette")
			If Not DBNull.Value.Equals(oRow("WaistFit")) Then udtStyleText.WaistFit = oRow("WaistFit")
			If Not DBNull.Value.Equals(oRow("TrainStyle")) Then udtStyleText.TrainStyle = oRow("TrainStyle")
			If Not DBNull.Value.Equals(oRow("TrainWaist")) Then udtStyleText.TrainWaist = oRow("TrainWaist")
			If Not DBNull.Value.Equals(oRow("TrainHemline")) Then udtStyleText.TrainHemline = oRow("TrainHemline")
			' Stretch, PantyStretch and the five BraStretch columns are read only from StyleText.
			' These fields have no counterpart in the udtStyle copy above.
			If Not DBNull.Value.Equals(oRow("Stretch")) Then udtStyleText.StretchFactor = oRow("Stretch")
			If Not DBNull.Value.Equals(oRow("BraCupCut")) Then udtStyleText.BraCupCut = oRow("BraCupCut")
			If Not DBNull.Value.Equals(oRow("NumCupSeams")) Then udtStyleText.NumCupSeams = oRow("NumCupSeams")
			If Not DBNull.Value.Equals(oRow("LowerBraBand")) Then udtStyleText.LowerBraBand = oRow("LowerBraBand")
			If Not DBNull.Value.Equals(oRow("BraClosure")) Then udtStyleText.BraClosure = oRow("BraClosure")
			If Not DBNull.Value.Equals(oRow("BraCupShape")) Then udtStyleText.BraCupShape = oRow("BraCupShape")
			If Not DBNull.Value.Equals(oRow("UCupStyle")) Then udtStyleText.UCupStyle = oRow("UCupStyle")
			If Not DBNull.Value.Equals(oRow("BraBackStyle")) Then udtStyleText.BraBackStyle = oRow("BraBackStyle")
			If Not DBNull.Value.Equals(oRow("StrapStyle")) Then udtStyleText.StrapStyle = oRow("StrapStyle")
			If Not DBNull.Value.Equals(oRow("LeotardStyle")) Then udtStyleText.LeotardStyle = oRow("LeotardStyle")
			If Not DBNull.Value.Equals(oRow("PanelStyle")) Then udtStyleText.PanelStyle = oRow("PanelStyle")
			If Not DBNull.Value.Equals(oRow("InsetPanel")) Then udtStyleText.InsetPanel = oRow("InsetPanel")
			If Not DBNull.Value.Equals(oRow("PantyStretch")) Then udtStyleText.PantyStretch = oRow("PantyStretch")
			If Not DBNull.Value.Equals(oRow("PantyStyle")) Then udtStyleText.PantyStyle = oRow("PantyStyle")
			If Not DBNull.Value.Equals(oRow("CorsetTabs")) Then udtStyleText.CorsetTabs = oRow("CorsetTabs")
			If Not DBNull.Value.Equals(oRow("Styleline")) Then udtStyleText.Styleline = oRow("Styleline")
			If Not DBNull.Value.Equals(oRow("BraStretch0")) Then udtStyleText.BraStretch0 = oRow("BraStretch0")
			If Not DBNull.Value.Equals(oRow("BraStretch1")) Then udtStyleText.BraStretch1 = oRow("BraStretch1")
			If Not DBNull.Value.Equals(oRow("BraStretch2")) Then udtStyleText.BraStretch2 = oRow("BraStretch2")
			If Not DBNull.Value.Equals(oRow("BraStretch3")) Then udtStyleText.BraStretch3 = oRow("BraStretch3")
			If Not DBNull.Value.Equals(oRow("BraStretch4")) Then udtStyleText.BraStretch4 = oRow("BraStretch4")
			If Not DBNull.Value.Equals(oRow("SkirtLength")) Then udtStyleText.SkirtLenOption = oRow("SkirtLength")
			If Not DBNull.Value.Equals(oRow("SheathLength")) Then udtStyleText.SheathLenOption = oRow("SheathLength")
			If Not DBNull.Value.Equals(oRow("PantLength")) Then udtStyleText.PantLenOption = oRow("PantLength")
			If Not DBNull.Value.Equals(oRow("SleeveLength")) Then udtStyleText.SleeveLenOption = oRow("SleeveLength")
			' True means the StyleOptions row was found and both copies ran to the end.
			Return True
		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
			' This False cannot be told apart from the no-row False above. In both cases the
			' caller gets no exception.
			Return False
		Finally
			' dt is disposed on every return path, early or late, normal or from the catch.
			dt.Dispose()
		End Try
	End Function
End Module
