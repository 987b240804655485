''' <summary>
''' Reads the Materials and MaterialGroups tables of a SQL Server Compact database, using the
''' gsMaterialsData connection string, and puts the results into the shared controls in
''' modControlArrays and the shared udtLayout and udtMaterial structures. LoadMaterialsListBox fills
''' the tree through SetMaterialsTree, and LoadMaterialGroups fills the group combo.
''' CheckForMaterialsRecord and LoadMaterialRecord both look up the row whose Name equals
''' udtLayout.MaterialName. LoadMaterialRecord rewrites udtLayout.MaterialGroup and
''' udtMaterial.Type, so it changes what a later LoadMaterialsListBox or LoadMaterialGroups call
''' shows. Each database method reports exceptions to GeneralError with its own method name.
''' </summary>
Module modMaterialsDBRecords
    ''' <summary>
    ''' Module-level node references that SetMaterialsTree reuses each time it adds a material.
    ''' </summary>
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode

    Private sNodeText As String = ""


    ''' <summary>
    ''' Items are appended without clearing first, so each call adds all five entries again.
    ''' </summary>
    Friend Sub LoadSpreadTypes()

        modControlArrays.cboSpreadType.Properties.Items.Add("Flat")
        modControlArrays.cboSpreadType.Properties.Items.Add("Folded")
        modControlArrays.cboSpreadType.Properties.Items.Add("Tube")
        modControlArrays.cboSpreadType.Properties.Items.Add("Faced")
        modControlArrays.cboSpreadType.Properties.Items.Add("Center Selvage")

    End Sub

    ''' <summary>
    ''' Like LoadSpreadTypes, this appends its three entries without clearing the combo first.
    ''' </summary>
    Friend Sub LoadDirectionCombo()

        modControlArrays.cboDirection.Properties.Items.Add("Any Way")
        modControlArrays.cboDirection.Properties.Items.Add("One Way")
        modControlArrays.cboDirection.Properties.Items.Add("Two Way")

    End Sub

    Friend Sub LoadMaterialsListBox()

        ' The connection is never opened here; the adapter's Fill opens a closed connection and
        ' closes it again afterwards.
        Dim dtCN = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dtTable As DataTable = New DataTable
        Dim dtRow As DataRow
        Dim iRows As Integer = 0

        Try

            sSql = "SELECT * FROM Materials"

            Dim Adapter As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter(sSql, dtCN)
            Adapter.Fill(dtTable)

            ' The tree is cleared before the loop, so it holds only the materials from this query.
            modControlArrays.tvMaterials.Nodes.Clear()

            For Each dtRow In dtTable.Rows

                ' The For Each has already set dtRow, and iRows goes up by one each pass, so this
                ' index lookup returns the same row.
                dtRow = dtTable.Rows(iRows)

                ' A null Active value makes CBool throw, which ends the loop in the Catch block
                ' and leaves the nodes already added in place.
                If CBool(dtRow("Active")) Then

                    If CStr(dtRow("MaterialGroup")) = udtLayout.MaterialGroup Then

                        ' CDbl keeps the fractional part of the width, so 58.5 shows as 58.5.
                        Call SetMaterialsTree(CStr(dtRow("Name")), CStr(dtRow("CodeNum")), CStr(dtRow("Type")), CStr(dtRow("MaterialGroup")), CDbl(dtRow("Width")))

                    End If

                End If

                iRows = iRows + 1

            Next

        Catch ex As Exception

            Dim sError As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sError, ex)

        Finally
            dtTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one root node per material, with Code, Type and Width child nodes. Every node is tagged
    ''' with the upper-case material name, so selecting any child still points to its material. For
    ''' example, "denim" with code "D1" and width 58.5 gives root "DENIM" and children "Code: D1",
    ''' "Type: …" and "Width: 58.5".
    ''' </summary>
    Private Sub SetMaterialsTree(sMaterialName As String, sCode As String, sMaterialType As String, sGroup As String, dWidth As Double)

        RootNode = modControlArrays.tvMaterials.Nodes.Add(sMaterialName.ToUpper)
        RootNode.Tag = sMaterialName.ToUpper
        RootNode.ImageIndex = 1
        RootNode.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Code: " & sCode)
        Nodx.ImageIndex = 4
        Nodx.SelectedImageIndex = 4
        Nodx.Tag = sMaterialName.ToUpper

        Nodx = RootNode.Nodes.Add("Type: " & sMaterialType)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sMaterialName.ToUpper

        Nodx = RootNode.Nodes.Add("Width: " & dWidth)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sMaterialName.ToUpper

        ' These run for every material, so after loading, the tree is scrolled to the last one
        ' added.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

    End Sub



    ''' <summary>
    ''' Returns True when at least one Materials row matches the name exactly, and False when no row
    ''' matches or an error occurs.
    ''' </summary>
    Friend Function CheckForMaterialsRecord() As Boolean

        Dim dtCN = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dtTable As DataTable = New DataTable

        ' Setting False first means an exception, caught below, also returns False.
        CheckForMaterialsRecord = False

        Try

            sSql = "SELECT * FROM Materials WHERE Name = @Name"

            Dim Adapter As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter(sSql, dtCN)
            ' A Nothing material name is sent as an empty string instead of a null parameter.
            Adapter.SelectCommand.Parameters.AddWithValue("@Name", If(udtLayout.MaterialName, ""))

            Adapter.Fill(dtTable)

            If dtTable.Rows.Count <> 0 Then

                CheckForMaterialsRecord = True
                Exit Function

            End If

        Catch ex As Exception

            Dim sError As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sError, ex)

        Finally
            dtTable.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Copies the matching material into udtMaterial and udtLayout. A null column leaves the field
    ''' it maps to unchanged, so a value from a previously loaded material can remain.
    ''' </summary>
    Friend Sub LoadMaterialRecord()

        Dim dtCN = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dtTable As DataTable = New DataTable

        Try

            sSql = "SELECT * FROM Materials WHERE Name = @Name"

            Dim Adapter As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter(sSql, dtCN)
            Adapter.SelectCommand.Parameters.AddWithValue("@Name", If(udtLayout.MaterialName, ""))

            Adapter.Fill(dtTable)

            If dtTable.Rows.Count <> 0 Then

                ' If several rows share the name, only the first is used.
                Dim dtRow As DataRow = dtTable.Rows(0)

                If Not DBNull.Value.Equals(dtRow("Active")) Then udtMaterial.Active = CBool(dtRow("Active"))
                If Not DBNull.Value.Equals(dtRow("CodeNum")) Then udtMaterial.Code = CStr(dtRow("CodeNum"))
                If Not DBNull.Value.Equals(dtRow("Type")) Then udtMaterial.Type = CStr(dtRow("Type"))
                If Not DBNull.Value.Equals(dtRow("MaterialGroup")) Then udtLayout.MaterialGroup = CStr(dtRow("MaterialGroup"))
                If Not DBNull.Value.Equals(dtRow("Width")) Then udtLayout.FWidth = CDbl(dtRow("Width"))
                If Not DBNull.Value.Equals(dtRow("TSelvage")) Then udtLayout.TopSelvage = CDbl(dtRow("TSelvage"))
                If Not DBNull.Value.Equals(dtRow("BSelvage")) Then udtLayout.BottomSelvage = CDbl(dtRow("BSelvage"))
                If Not DBNull.Value.Equals(dtRow("Direction")) Then udtLayout.Direction = CStr(dtRow("Direction"))
                If Not DBNull.Value.Equals(dtRow("StripePlaidName")) Then udtLayout.StripePlaid = CStr(dtRow("StripePlaidName"))
                If Not DBNull.Value.Equals(dtRow("SpreadType")) Then udtLayout.SpreadType = CStr(dtRow("SpreadType"))

            End If

        Catch ex As Exception

            Dim sError As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sError, ex)

        Finally
            dtTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Shows only the groups whose Type equals udtMaterial.Type, so it relies on that type already
    ''' being set, for example by LoadMaterialRecord.
    ''' </summary>
    Friend Sub LoadMaterialGroups()

        Dim dtCN = New SqlServerCe.SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dtTable As DataTable = New DataTable
        Dim dtRow As DataRow
        Dim iRows As Integer = 0

        Try

            sSql = "SELECT * FROM MaterialGroups"

            Dim Adapter As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter(sSql, dtCN)

            Adapter.Fill(dtTable)

            ' Unlike the fixed combo loaders, this one clears first, so repeated calls do not
            ' duplicate groups.
            modControlArrays.cboMaterialGroup.Properties.Items.Clear()

            For Each dtRow In dtTable.Rows

                dtRow = dtTable.Rows(iRows)

                If udtMaterial.Type = CStr(dtRow("Type")) Then

                    modControlArrays.cboMaterialGroup.Properties.Items.Add(CStr(dtRow("Name")))

                End If

                iRows = iRows + 1

            Next

        Catch ex As Exception

            Dim sError As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sError, ex)

        Finally
            dtTable.Dispose()
        End Try

    End Sub

End Module
