' Fills the catalogue navigation bar from the StyleOptions table in the styles database at
' gsLibStylesData. LoadOpenStylesNavBar reads all rows in style-name order and turns each shown
' row into a NavBarItem. It links that item into the frmCatalog group that matches the row's
' GarmentType code, and only groups that receive an item are made visible. It then clears the
' garment type in giGarmentType and udtStyle and calls ResetStyleName(True). Any failure goes to
' GeneralError, and the data objects are disposed either way.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports DevExpress.XtraNavBar

Module modNavBars

    ''' <summary>
    ''' Rebuilds the catalogue from StyleOptions. Inactive styles appear only when ShowAllStyles is
    ''' set, and they take image 0 while active styles take image 1.
    ''' </summary>
    Friend Sub LoadOpenStylesNavBar()
        '
        Dim NavBarItem As New NavBarItem
        Dim cn As New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim ctb As New DataTable
        Dim mrc As DataRow
        Dim rCtr As Integer = 0
        Dim bActive As Boolean = False
        Dim da As SqlCeDataAdapter
        '
        Try
            navbarGarments.Items.Clear()
            '
            ' *** make all nav bar children invisible
            '
            frmCatalog.barSlopers.Visible = False
            frmCatalog.barFoundation.Visible = False
            frmCatalog.barActivewear.Visible = False
            frmCatalog.barSwimwear.Visible = False
            frmCatalog.barPants.Visible = False
            frmCatalog.barSkirts.Visible = False
            frmCatalog.barAccessory.Visible = False
            '
            sSQL = "SELECT * FROM StyleOptions " &
            "ORDER BY StyleName"
            ' The adapter opens cn for the Fill and closes it afterwards, so the connection is
            ' never opened explicitly here. An empty table adds no items and leaves every group
            ' hidden.
            da = New SqlCeDataAdapter(sSQL, cn)
            da.Fill(ctb)
            For Each mrc In ctb.Rows
                ' rCtr must advance exactly once per row so that Rows(rCtr) stays the row the loop
                ' is on.
                mrc = ctb.Rows(rCtr)
                ' A null Active value makes CBool throw, which stops the whole load in
                ' GeneralError.
                bActive = CBool(mrc("Active"))
                ' For example, with ShowAllStyles False, a row whose Active is False is skipped,
                ' but rCtr still advances below.
                If udtGlobal.ShowAllStyles = True Or bActive = True Then
                    ' BeginUpdate is paired with EndUpdate in the inner Finally, so a failure
                    ' while adding one item still balances the update before the outer Catch runs.
                    navbarGarments.BeginUpdate()
                    Try
                    ' A null StyleName makes CStr throw here, which ends the load in the same way
                    ' as a null Active.
                    NavBarItem = New DevExpress.XtraNavBar.NavBarItem(CStr(mrc("StyleName")))
                    If Not bActive Then
                        NavBarItem.SmallImageIndex = 0
                    Else
                        NavBarItem.SmallImageIndex = 1
                    End If
                    NavBarItem.Tag = CStr(mrc("StyleName"))
                    '
                    Select Case CInt(mrc("GarmentType"))
                        Case 1
                            frmCatalog.barSlopers.ItemLinks.Add(NavBarItem)
                            frmCatalog.barSlopers.LargeImageIndex = 0
                            frmCatalog.barSlopers.Visible = True
                        Case 10
                            frmCatalog.barFoundation.ItemLinks.Add(NavBarItem)
                            frmCatalog.barFoundation.LargeImageIndex = 1
                            frmCatalog.barFoundation.Visible = True
                        Case 11
                            frmCatalog.barActivewear.ItemLinks.Add(NavBarItem)
                            frmCatalog.barActivewear.LargeImageIndex = 2
                            frmCatalog.barActivewear.Visible = True
                        Case 6
                            frmCatalog.barPants.ItemLinks.Add(NavBarItem)
                            frmCatalog.barPants.LargeImageIndex = 6
                            frmCatalog.barPants.Visible = True
                        Case 8
                            frmCatalog.barSkirts.ItemLinks.Add(NavBarItem)
                            frmCatalog.barSkirts.LargeImageIndex = 8
                            frmCatalog.barSkirts.Visible = True
                        Case 12
                            frmCatalog.barSwimwear.ItemLinks.Add(NavBarItem)
                            frmCatalog.barSwimwear.LargeImageIndex = 5
                            frmCatalog.barSwimwear.Visible = True
                        Case 9
                            frmCatalog.barAccessory.ItemLinks.Add(NavBarItem)
                            frmCatalog.barAccessory.LargeImageIndex = 9
                            frmCatalog.barAccessory.Visible = True
                    End Select
                    Finally
                        navbarGarments.EndUpdate()
                    End Try
                End If
                rCtr += 1
            Next mrc
            ' After loading, no garment type is selected until the user picks a style.
            giGarmentType = 0
            udtStyle.GarmentType = 0
            '
            '
            ' *** reset components
            '
            Call ResetStyleName(True)
            '
            Exit Sub
        Catch ex As Exception
            ' GeneralError receives the method name through reflection. On failure the resets
            ' above are skipped, so giGarmentType and udtStyle keep their previous values.
            Call GeneralError(MethodBase.GetCurrentMethod().Name, ex)
            Exit Sub
        Finally
            ' This Finally runs after both Exit Sub paths, so the table, adapter and connection
            ' are disposed on success and on failure. da is tested because a failure before the
            ' adapter is created leaves it Nothing.
            ctb.Dispose()
            If da IsNot Nothing Then da.Dispose()
            cn.Dispose()
        End Try
        '
    End Sub

End Module
