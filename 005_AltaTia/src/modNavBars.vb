' Rebuilds the catalog form's garment groups from the StyleOptions table of the styles database.
' All rows are read into a DataTable in name order and every group is hidden. Each row that passes
' the infant/toddler chart flags and the active check then becomes a NavBarItem, linked into the
' group for its garment type, and that group is made visible. Afterwards the current garment type
' is cleared in both giGarmentType and udtStyle, and ResetStyleName(True) is called. Any exception
' goes to GeneralError, and the Finally block disposes the table and connection.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Module modNavBars


    Friend Sub LoadOpenStylesNavBar()

        ' Only a placeholder; each style that is shown gets a fresh NavBarItem at the point where
        ' it is added.
        Dim NavBarItem1 As New NavBarItem
        ' Never opened explicitly: the data adapter's Fill opens the closed connection and closes
        ' it again, and Finally disposes it.
        Dim LibConnect As New SqlCeConnection(gsLibStylesData)
        Dim IDcommand As String = ""
        Dim dtData As New DataTable, drData As DataRow

        Dim iRowCnt As Integer = 0
        Dim bActive As Boolean = False
        Dim iGarmentType As Integer = 0

        Try

            'Clear the pattern selection group box
            navbarGarments.Items.Clear()

            ' Every group starts hidden and is shown only when at least one style is added to it
            ' below, so garment types with no listed style never appear.
            frmCatalog.barSlopers.Visible = False
            frmCatalog.barBlouses.Visible = False
            frmCatalog.barDresses.Visible = False
            frmCatalog.barJackets.Visible = False
            frmCatalog.barJumpsuits.Visible = False
            frmCatalog.barPants.Visible = False
            frmCatalog.barSkirts.Visible = False
            frmCatalog.barSwimwear.Visible = False
            frmCatalog.barInfants.Visible = False
            frmCatalog.barToddlers.Visible = False
            frmCatalog.barAccessory.Visible = False

            'For each garment type load the existing styles
            IDcommand = "SELECT * FROM StyleOptions ORDER BY StyleName"
            ' Items are appended in row order, so sorting by StyleName keeps the styles within
            ' each group alphabetical.
            Dim LibDataAdapter = New SqlCeDataAdapter(IDcommand, LibConnect)
            LibDataAdapter.Fill(dtData)
            LibDataAdapter.Dispose()

            For Each drData In dtData.Rows
                ' iRowCnt advances once per pass at the bottom of the loop, so this fetches the
                ' same row the For Each already holds.
                drData = dtData.Rows(iRowCnt)
                ' These are implicit conversions. A DBNull in GarmentType or Active throws here,
                ' and the load ends in the Catch handler with the groups filled only up to the
                ' failing row.
                iGarmentType = drData.Item("GarmentType")
                bActive = drData.Item("Active")

                'only display the Infant, Toddler, or Big Kids styles
                If gbInfantChart = True And iGarmentType = 13 Then

                    ' Inactive styles are listed only when ShowAllStyles is on.
                    If udtGlobal.ShowAllStyles = True Or bActive Then

                        navbarGarments.BeginUpdate()
                        NavBarItem1 = New NavBarItem(CStr(drData.Item("StyleName")))

                        ' A Boolean is compared with 0 here: an inactive style (False) gets small
                        ' image 0 and an active one gets 1, so the icon shows the style's state.
                        If bActive = 0 Then
                            NavBarItem1.SmallImageIndex = 0
                        Else
                            NavBarItem1.SmallImageIndex = 1
                        End If
                        NavBarItem1.Tag = CStr(drData.Item("StyleName"))

                        frmCatalog.barInfants.ItemLinks.Add(NavBarItem1)
                        ' The infant and toddler groups both use large image 13.
                        frmCatalog.barInfants.LargeImageIndex = 13
                        frmCatalog.barInfants.Visible = True

                        navbarGarments.EndUpdate()

                    End If

                ElseIf gbToddlerChart = True And iGarmentType = 14 Then

                    If udtGlobal.ShowAllStyles = True Or bActive Then

                        navbarGarments.BeginUpdate()
                        NavBarItem1 = New NavBarItem(CStr(drData.Item("StyleName")))

                        If bActive = 0 Then
                            NavBarItem1.SmallImageIndex = 0
                        Else
                            NavBarItem1.SmallImageIndex = 1
                        End If
                        NavBarItem1.Tag = CStr(drData.Item("StyleName"))

                        frmCatalog.barToddlers.ItemLinks.Add(NavBarItem1)
                        frmCatalog.barToddlers.LargeImageIndex = 13
                        frmCatalog.barToddlers.Visible = True

                        navbarGarments.EndUpdate()

                    End If

                ElseIf gbToddlerChart = False And gbInfantChart = False Then

                    If udtGlobal.ShowAllStyles = True Or bActive Then

                        navbarGarments.BeginUpdate()
                        NavBarItem1 = New NavBarItem(CStr(drData.Item("StyleName")))
                        If bActive = 0 Then
                            NavBarItem1.SmallImageIndex = 0
                        Else
                            NavBarItem1.SmallImageIndex = 1
                        End If
                        NavBarItem1.Tag = CStr(drData.Item("StyleName"))
                        ' The group is chosen by type code. For example, a row with GarmentType 6
                        ' lands in barPants with large image 6. Codes with no Case (such as 7, 10,
                        ' 11, 13 or 14) match nothing, so those styles appear in no group in this
                        ' mode.
                        Select Case CInt(drData.Item("GarmentType"))

                            Case 1
                                frmCatalog.barSlopers.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barSlopers.LargeImageIndex = 1
                                frmCatalog.barSlopers.Visible = True

                            Case 2
                                frmCatalog.barBlouses.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barBlouses.LargeImageIndex = 2
                                frmCatalog.barBlouses.Visible = True

                            Case 3
                                frmCatalog.barDresses.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barDresses.LargeImageIndex = 3
                                frmCatalog.barDresses.Visible = True

                            Case 4
                                frmCatalog.barJackets.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barJackets.LargeImageIndex = 4
                                frmCatalog.barJackets.Visible = True

                            Case 5
                                frmCatalog.barJumpsuits.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barJumpsuits.LargeImageIndex = 5
                                frmCatalog.barJumpsuits.Visible = True

                            Case 6
                                frmCatalog.barPants.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barPants.LargeImageIndex = 6
                                frmCatalog.barPants.Visible = True

                            Case 8
                                frmCatalog.barSkirts.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barSkirts.LargeImageIndex = 8
                                frmCatalog.barSkirts.Visible = True

                            Case 9
                                frmCatalog.barAccessory.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barAccessory.LargeImageIndex = 9
                                frmCatalog.barAccessory.Visible = True

                            Case 12
                                frmCatalog.barSwimwear.ItemLinks.Add(NavBarItem1)
                                frmCatalog.barSwimwear.Visible = True

                        End Select

                        navbarGarments.EndUpdate()

                    End If

                End If

                iRowCnt += 1

            Next

            ' After the reload no garment type is selected: both the global and the style record
            ' are zeroed before ResetStyleName runs.
            giGarmentType = 0
            udtStyle.GarmentType = 0
            Call ResetStyleName(True)

        Catch ex As Exception
            ' The running method's name is passed so GeneralError can report where the failure
            ' happened.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)

        Finally
            ' Runs whether or not loading failed, releasing the table and the connection.
            dtData.Dispose()
            LibConnect.Dispose()

        End Try

    End Sub

End Module
