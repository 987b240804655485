' Fills the garment nav bar from the StyleOptions table of the styles database, ordered by style
' name. A row becomes an item tagged with its style name when it is active or the global show-all
' flag is set; image 1 marks an active item and image 0 an inactive one. Rows of garment type 1
' are linked into the catalog's slopers group, which stays hidden unless one is added. Errors go
' to GeneralError.
Imports DevExpress.XtraNavBar
Imports System.Data.SqlServerCe

Module modNavBars
    Friend Sub LoadOpenStylesNavBar()
        Dim ni As New NavBarItem
        Dim cn As New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0
        Dim bActive As Boolean = False

        Try
            ' The slopers group is hidden here and shown again only when a type 1 row is linked,
            ' so an empty result leaves it hidden.
            navbarGarments.Items.Clear()
            frmCatalog.barSlopers.Visible = False

            ' Load the data table
            sSQL = "SELECT * FROM StyleOptions ORDER BY StyleName"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            ' Fill opens and closes the connection itself, so cn is never opened here.
            da.Fill(dt)
            da.Dispose()
            For Each dr In dt.Rows
                dr = dt.Rows(i)
                bActive = CBool(dr.Item("Active"))

                ' Load Styles From Options Table
                If udtGlobal.ShowAllStyles = True Or bActive = True Then

                    ' Add the style to the style buttons
                    ' If the style is not marked as active,
                    ' add a transparent image in front of it
                    With navbarGarments
                        .BeginUpdate()
                        ' EndUpdate sits in Finally, so a failed cast on StyleName or GarmentType
                        ' still resumes painting before the outer handler reports the error.
                        Try
                        ni = New NavBarItem(CStr(dr.Item("StyleName")))
                        If bActive = False Then
                            ni.SmallImageIndex = 0
                        Else
                            ni.SmallImageIndex = 1
                        End If
                        ni.Tag = CStr(dr.Item("StyleName"))
                        Select Case CInt(dr.Item("GarmentType"))
                            Case 1    'Slopers

                                frmCatalog.barSlopers.ItemLinks.Add(ni)
                                frmCatalog.barSlopers.LargeImageIndex = 1
                                frmCatalog.barSlopers.Visible = True

                        End Select
                        Finally
                            .EndUpdate()
                        End Try
                    End With

                End If
                i = i + 1

            Next dr

        Catch ex As Exception
            Call GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub

End Module
