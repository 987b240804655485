Module modNavBars

	Friend Sub LoadOpenStylesNavBar()
		Dim iIndex As Integer = 0
		Dim navbarItem As New DevExpress.XtraNavBar.NavBarItem
		' Fill opens and closes the connection itself when it is closed, so no explicit Open is
		' needed.
		Dim sqlCon As New SqlServerCe.SqlCeConnection(gsLibStylesData)
		Dim sSql As String = ""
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
			Dim sqlAdapt As New SqlServerCe.SqlCeDataAdapter(sSql, sqlCon)
			sqlAdapt.Fill(dt)


			For Each rowCurrent In dt.Rows
				rowCurrent = dt.Rows(iIndex)
				' A null Active value makes CBool throw, and the catch then ends the load with
				' only the groups filled so far.
				bActive = CBool(rowCurrent("Active"))
				' Inactive styles are listed only when ShowAllStyles is set. They get image 0 and
				' active ones get image 1.
				If udtGlobal.ShowAllStyles Or bActive Then
					navbarGarments.BeginUpdate()
					navbarItem = New DevExpress.XtraNavBar.NavBarItem(CStr(rowCurrent("StyleName")))
					If bActive = False Then
						navbarItem.SmallImageIndex = 0
					Else
						navbarItem.SmallImageIndex = 1
					End If
					navbarItem.Tag = CStr(rowCurrent("StyleName"))
					' GarmentType values other than 1 to 9 and 14 match no case, so the row is not
					' listed in any group.
					Select Case CInt(rowCurrent("GarmentType"))
						Case 1
							frmCatalog.barSlopers.ItemLinks.Add(navbarItem)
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
						Case 14
							frmCatalog.barHistoric.ItemLinks.Add(navbarItem)
							frmCatalog.barHistoric.LargeImageIndex = 1
							frmCatalog.barHistoric.Visible = True
					End Select
					navbarGarments.EndUpdate()
				End If
				iIndex = iIndex + 1
			Next rowCurrent

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
			Exit Sub
		Finally
			' This also runs after the Exit Sub in the catch, so the table is disposed on every
			' path.
			dt.Dispose()
		End Try
	End Sub
End Module
