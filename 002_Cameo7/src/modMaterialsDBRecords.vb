' Handles a Materials table and a MaterialGroups table in a SQL Server Compact database, reached
' through the gsMaterialsData connection string, and fills the materials tree and the group and
' option combo boxes from them. Every query takes its key values from the shared udtMaterial
' structure or the udtShow view settings, so callers set those values before calling. Saving
' inserts a row holding only the name, then an update keyed on that name writes the other columns,
' and both steps add the material's group/type pair to MaterialGroups when it is not there yet.
' Option Strict Off lets row values of type Object convert implicitly to Boolean, String and
' numeric targets.
Option Strict Off
Option Explicit On

Imports DevExpress
Imports System.Data
Imports System.Data.SqlServerCe

Module modMaterialsDBRecords

	''' <summary>
	''' Child node most recently added by SetMaterialsTree; each call overwrites it, so it only
	''' holds state during that call.
	''' </summary>
	Private Nodx As System.Windows.Forms.TreeNode
	''' <summary>
	''' Top-level node for the material being added by SetMaterialsTree; each call replaces it.
	''' </summary>
	Private RootNode As System.Windows.Forms.TreeNode
	
    ''' <summary>
    ''' Rebuilds tvMaterials from every Materials row, adding only rows whose Type and MaterialGroup
    ''' match the udtShow filters. The word "All" in either filter matches any value, and when
    ''' ShowView is 1 inactive rows are also skipped.
    ''' </summary>
    Friend Sub LoadMaterialsListBox()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()
        Dim rowSELRADEX As DataRow
        Dim x As Integer = 0 'This is the counter to add the records

        Try
            'Build the select query
            sDQL = "SELECT * FROM Materials"
            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)
            ' Fill opens the closed connection itself and closes it again afterwards, which is why
            ' this method never calls Open or Close.
            dpSELRADEX.Fill(dtSELRADEX)

            'Now lets load the tree view box first clear it
            tvMaterials.Nodes.Clear()
            For Each rowSELRADEX In dtSELRADEX.Rows
                ' x is raised once per pass, so Rows(x) is the same row the For Each already
                ' supplies, and this assignment changes nothing.
                rowSELRADEX = dtSELRADEX.Rows(x) 'Get the current Row
                'Add all materials that intersect with the showdata
                If udtShow.ShowView = 1 Then
                    ' Active arrives as an Object and is converted to Boolean here. A stored
                    ' string such as "True" also converts, which matters because
                    ' UpdateMaterialsRecord writes it with CStr.
                    If rowSELRADEX("Active") Then
                        ' Example: with ShowMaterialType "All" and ShowMaterialGroup "Lining", a
                        ' row with Type "Knit" and group "Lining" is added, while a row with group
                        ' "Shell" is skipped.
                        If CStr(rowSELRADEX("Type")) = udtShow.ShowMaterialType _
                        Or udtShow.ShowMaterialType = "All" Then
                            If CStr(rowSELRADEX("MaterialGroup")) = udtShow.ShowMaterialGroup _
                            Or udtShow.ShowMaterialGroup = "All" Then
                                SetMaterialsTree(rowSELRADEX("Name"), rowSELRADEX("Active"),
                                                 rowSELRADEX("CodeNum"), rowSELRADEX("Type"), rowSELRADEX("MaterialGroup"))
                            End If
                        End If
                    End If
                Else
                    ' Any ShowView other than 1 applies the same type and group filters but keeps
                    ' inactive rows.
                    If CStr(rowSELRADEX("Type")) = udtShow.ShowMaterialType _
                    Or udtShow.ShowMaterialType = "All" Then
                        If CStr(rowSELRADEX("MaterialGroup")) = udtShow.ShowMaterialGroup _
                        Or udtShow.ShowMaterialGroup = "All" Then
                            SetMaterialsTree(rowSELRADEX("Name"), rowSELRADEX("Active"),
                                             rowSELRADEX("CodeNum"), rowSELRADEX("Type"), rowSELRADEX("MaterialGroup"))
                        End If
                    End If
                End If
                x = x + 1 'Increment X
            Next rowSELRADEX
        Catch exError As Exception
            ' An exception stops the loop, so the tree keeps only the nodes added before the
            ' failing row. A DBNull in Type or MaterialGroup makes CStr throw and ends the load
            ' this way.
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether any Materials row has the name in udtMaterial.Name. The result stays False
    ''' when the query throws, so a database error reads as "no record".
    ''' </summary>
    Friend Function CheckForMaterialsRecord() As Boolean
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()

        'Assume that the record does not exist
        CheckForMaterialsRecord = False

        Try
            'Build the select query
            sDQL = "SELECT * FROM Materials " &
                "WHERE Name = @Name"
            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)
            ' A Nothing name is sent as an empty string, so only rows whose name is empty can
            ' match.
            dpSELRADEX.SelectCommand.Parameters.AddWithValue("@Name", If(udtMaterial.Name, ""))
            dpSELRADEX.Fill(dtSELRADEX)

            If dtSELRADEX.Rows.Count <> 0 Then
                'We have found a record
                CheckForMaterialsRecord = True
            End If

        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Creates a material by inserting a row with only its name, then calls UpdateMaterialsRecord
    ''' to fill every other column from udtMaterial.
    ''' </summary>
    Friend Sub SaveMaterialsRecord()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = Nothing
        Dim cmSELRADEX As SqlCeCommand = New SqlCeCommand

        Try
            cmSELRADEX.Connection = cnSELRADEX
            cnSELRADEX.Open()

            'Write the insert query
            sDQL = "INSERT INTO Materials" &
                "(Name) VALUES " & "(@Name)"
            cmSELRADEX.CommandText = sDQL
            cmSELRADEX.Parameters.AddWithValue("@Name", If(udtMaterial.Name, ""))
            ' If this insert fails, the error is reported but the update below still runs, so a
            ' row already holding that name is overwritten with udtMaterial's values.
            cmSELRADEX.ExecuteNonQuery()
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            cnSELRADEX.Close()
        End Try

        'Update the record
        UpdateMaterialsRecord()

        'Only update the materialgroups if it does not exist
        If CheckForMaterialGroupRecord() = False Then
            ' UpdateMaterialsRecord has already run this same check, so after a successful group
            ' insert there the check finds the row and nothing is inserted twice.
            SaveMaterialGroups()
        End If
    End Sub

    ''' <summary>
    ''' Writes every udtMaterial field to all Materials rows whose Name equals udtMaterial.Name,
    ''' then makes sure its group/type pair exists in MaterialGroups.
    ''' </summary>
    Friend Sub UpdateMaterialsRecord()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = Nothing
        Dim cmSELRADEX As SqlCeCommand = New SqlCeCommand

        Try
            cmSELRADEX.Connection = cnSELRADEX
            cnSELRADEX.Open()

            'Write the update query.
            sDQL = "UPDATE Materials SET " &
                "DatePurchased = @DatePurchased, " &
                "Active = @Active, " &
                "MaterialGroup = @MaterialGroup, " &
                "Type = @Type, " &
                "CodeNum = @CodeNum, " &
                "SpreadType = @SpreadType, " &
                "Description = @Description, " &
                "Colors = @Colors, " &
                "ColorName = @ColorName, " &
                "Width = @Width, " &
                "TSelvage = @TSelvage, " &
                "BSelvage = @BSelvage, " &
                "Direction = @Direction, " &
                "MaterialImage = @MaterialImage, " &
                "Construction = @Construction, " &
                "Fibers = @Fibers, " &
                "StripePlaidName = @StripePlaidName, " &
                "Size = @Size, " &
                "Weight = @Weight, " &
                "Vendor = @Vendor, " &
                "Price = @Price, " &
                "Quantity = @Quantity, " &
                "QuantityUnits = @QuantityUnits, " &
                "QuantityLeft = @QuantityLeft " &
                "WHERE Name = @Name"
            cmSELRADEX.CommandText = sDQL
            cmSELRADEX.Parameters.AddWithValue("@DatePurchased", If(udtMaterial.DatePurchased, ""))
            ' Active is stored as the text of the Boolean, for example "True" or "False".
            cmSELRADEX.Parameters.AddWithValue("@Active", CStr(udtMaterial.Active))
            cmSELRADEX.Parameters.AddWithValue("@MaterialGroup", If(udtMaterial.Group, ""))
            cmSELRADEX.Parameters.AddWithValue("@Type", If(udtMaterial.Type, ""))
            cmSELRADEX.Parameters.AddWithValue("@CodeNum", If(udtMaterial.Code, ""))
            cmSELRADEX.Parameters.AddWithValue("@SpreadType", If(udtMaterial.SpreadType, ""))
            cmSELRADEX.Parameters.AddWithValue("@Description", If(udtMaterial.Description, ""))
            cmSELRADEX.Parameters.AddWithValue("@Colors", If(udtMaterial.Colors, ""))
            cmSELRADEX.Parameters.AddWithValue("@ColorName", If(udtMaterial.ColorName, ""))
            ' Numeric fields go in unchanged, so AddWithValue takes each parameter's type from the
            ' field's type.
            cmSELRADEX.Parameters.AddWithValue("@Width", udtMaterial.Width)
            cmSELRADEX.Parameters.AddWithValue("@TSelvage", udtMaterial.TopSelvage)
            cmSELRADEX.Parameters.AddWithValue("@BSelvage", udtMaterial.BottomSelvage)
            cmSELRADEX.Parameters.AddWithValue("@Direction", If(udtMaterial.Direction, ""))
            cmSELRADEX.Parameters.AddWithValue("@MaterialImage", If(udtMaterial.ImageName, ""))
            cmSELRADEX.Parameters.AddWithValue("@Construction", If(udtMaterial.Construction, ""))
            cmSELRADEX.Parameters.AddWithValue("@Fibers", If(udtMaterial.Fibers, ""))
            cmSELRADEX.Parameters.AddWithValue("@StripePlaidName", If(udtMaterial.StripePlaidName, ""))
            cmSELRADEX.Parameters.AddWithValue("@Size", udtMaterial.Size)
            cmSELRADEX.Parameters.AddWithValue("@Weight", udtMaterial.Weight)
            cmSELRADEX.Parameters.AddWithValue("@Vendor", If(udtMaterial.VendorName, ""))
            cmSELRADEX.Parameters.AddWithValue("@Price", udtMaterial.Price)
            cmSELRADEX.Parameters.AddWithValue("@Quantity", udtMaterial.Quantity)
            cmSELRADEX.Parameters.AddWithValue("@QuantityUnits", If(udtMaterial.Units, ""))
            cmSELRADEX.Parameters.AddWithValue("@QuantityLeft", udtMaterial.QuantityLeft)
            ' Name is only used to find the row and is never changed, so renaming a material is
            ' not possible through this statement.
            cmSELRADEX.Parameters.AddWithValue("@Name", If(udtMaterial.Name, ""))
            ' When no row has this name, the update affects nothing and raises no error, yet the
            ' group check below still runs.
            cmSELRADEX.ExecuteNonQuery()
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            cnSELRADEX.Close()
        End Try

        'If it does not exist add it to the MaterialGroups table
        If CheckForMaterialGroupRecord() = False Then
            ' The group row is added after the material update, even if that update failed.
            SaveMaterialGroups()
        End If
    End Sub

    ''' <summary>
    ''' Copies the first Materials row named udtMaterial.Name into udtMaterial, field by field. When
    ''' no row matches, udtMaterial is left as it was.
    ''' </summary>
    Friend Sub LoadMaterialRecord()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()
        Dim rowSELRADEX As DataRow
        Dim sNewDate As String = ""


        Try
            'Build the select query
            sDQL = "SELECT * FROM Materials " &
                "WHERE Name = @Name"
            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)
            dpSELRADEX.SelectCommand.Parameters.AddWithValue("@Name", If(udtMaterial.Name, ""))

            dpSELRADEX.Fill(dtSELRADEX)

            If dtSELRADEX.Rows.Count <> 0 Then
                ' Only the first match is read, because names are not enforced unique here.
                rowSELRADEX = dtSELRADEX.Rows(0) 'Get the first Row

                'Set the structure udtMaterial with each record
                If Not DBNull.Value.Equals(rowSELRADEX("Name")) Then _
                    udtMaterial.Name = rowSELRADEX("Name")
                ' Each DBNull column is skipped, so that field keeps whatever value udtMaterial
                ' held before the call.
                If Not DBNull.Value.Equals(rowSELRADEX("Active")) Then _
                    udtMaterial.Active = rowSELRADEX("Active")
                If Not DBNull.Value.Equals(rowSELRADEX("CodeNum")) Then _
                    udtMaterial.Code = rowSELRADEX("CodeNum")
                If Not DBNull.Value.Equals(rowSELRADEX("MaterialGroup")) Then _
                    udtMaterial.Group = rowSELRADEX("MaterialGroup")
                If Not DBNull.Value.Equals(rowSELRADEX("Description")) Then _
                    udtMaterial.Description = rowSELRADEX("Description")
                If Not DBNull.Value.Equals(rowSELRADEX("Colors")) Then _
                    udtMaterial.Colors = rowSELRADEX("Colors")
                If Not DBNull.Value.Equals(rowSELRADEX("ColorName")) Then _
                    udtMaterial.ColorName = rowSELRADEX("ColorName")
                If Not DBNull.Value.Equals(rowSELRADEX("Width")) Then _
                    udtMaterial.Width = rowSELRADEX("Width")
                If Not DBNull.Value.Equals(rowSELRADEX("TSelvage")) Then _
                    udtMaterial.TopSelvage = rowSELRADEX("TSelvage")
                If Not DBNull.Value.Equals(rowSELRADEX("BSelvage")) Then _
                    udtMaterial.BottomSelvage = rowSELRADEX("BSelvage")
                If Not DBNull.Value.Equals(rowSELRADEX("Direction")) Then _
                    udtMaterial.Direction = rowSELRADEX("Direction")
                If Not DBNull.Value.Equals(rowSELRADEX("Vendor")) Then _
                    udtMaterial.VendorName = rowSELRADEX("Vendor")
                If Not DBNull.Value.Equals(rowSELRADEX("Price")) Then _
                    udtMaterial.Price = rowSELRADEX("Price")
                If Not DBNull.Value.Equals(rowSELRADEX("Quantity")) Then _
                    udtMaterial.Quantity = rowSELRADEX("Quantity")
                If Not DBNull.Value.Equals(rowSELRADEX("QuantityUnits")) Then _
                    udtMaterial.Units = rowSELRADEX("QuantityUnits")
                If Not DBNull.Value.Equals(rowSELRADEX("MaterialImage")) Then _
                    udtMaterial.ImageName = rowSELRADEX("MaterialImage")
                If Not DBNull.Value.Equals(rowSELRADEX("Construction")) Then _
                    udtMaterial.Construction = rowSELRADEX("Construction")
                If Not DBNull.Value.Equals(rowSELRADEX("Fibers")) Then _
                    udtMaterial.Fibers = rowSELRADEX("Fibers")
                If Not DBNull.Value.Equals(rowSELRADEX("StripePlaidName")) Then _
                    udtMaterial.StripePlaidName = rowSELRADEX("StripePlaidName")
                If Not DBNull.Value.Equals(rowSELRADEX("SpreadType")) Then _
                    udtMaterial.SpreadType = rowSELRADEX("SpreadType")
                If Not DBNull.Value.Equals(rowSELRADEX("Weight")) Then _
                    udtMaterial.Weight = rowSELRADEX("Weight")
                If Not DBNull.Value.Equals(rowSELRADEX("Size")) Then _
                    udtMaterial.Size = rowSELRADEX("Size")
                If Not DBNull.Value.Equals(rowSELRADEX("QuantityLeft")) Then _
                    udtMaterial.QuantityLeft = rowSELRADEX("QuantityLeft")
                If Not DBNull.Value.Equals(rowSELRADEX("Type")) Then _
                    udtMaterial.Type = rowSELRADEX("Type")
                If Not DBNull.Value.Equals(rowSELRADEX("DatePurchased")) Then _
                    udtMaterial.DatePurchased = rowSELRADEX("DatePurchased")
            End If

        Catch exError As Exception
            ' A conversion that throws partway through leaves the fields already copied updated
            ' and the rest unchanged, and the error is reported without the GeneralError route.
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            'Doing this because 99% of the time it is an old SOS file record
            GeneralErrorNoDialog(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Sub
	
    ''' <summary>
    ''' Deletes every Materials row with udtMaterial.Name and then rebuilds the tree. MaterialGroups
    ''' rows are left in place.
    ''' </summary>
    Friend Sub DeleteMaterialsRecord()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = Nothing
        Dim cmSELRADEX As SqlCeCommand = New SqlCeCommand

        Try
            cmSELRADEX.Connection = cnSELRADEX
            cnSELRADEX.Open()

            'Write the delete query
            sDQL = "DELETE FROM Materials " &
                "WHERE Name = @Name"
            cmSELRADEX.CommandText = sDQL
            cmSELRADEX.Parameters.AddWithValue("@Name", If(udtMaterial.Name, ""))
            ' The tree reload after the Finally runs even if this delete failed.
            cmSELRADEX.ExecuteNonQuery()
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            cnSELRADEX.Close()
        End Try

        'Reload the materials List Box
        Call LoadMaterialsListBox()
    End Sub
	
    ''' <summary>
    ''' Fills cboMaterialGroup with the names of groups whose Type equals udtMaterial.Type, so set
    ''' the type before calling. No "All" entry is added.
    ''' </summary>
    Friend Sub LoadMaterialGroups()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()
        Dim rowSELRADEX As DataRow
        Dim x As Integer = 0 'This is the counter to add the records

        Try
            'Build the select query
            sDQL = "SELECT * FROM MaterialGroups"
            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)

            dpSELRADEX.Fill(dtSELRADEX)

            'Now lets load the Combo box
            cboMaterialGroup.Properties.Items.Clear()
            For Each rowSELRADEX In dtSELRADEX.Rows
                rowSELRADEX = dtSELRADEX.Rows(x) 'Get the current row
                ' CStr on a DBNull Type throws, which ends the load through the error handler.
                If udtMaterial.Type = CStr(rowSELRADEX("Type")) Then
                    cboMaterialGroup.Properties.Items.Add(CStr(rowSELRADEX("Name")))
                End If
                x = x + 1 'Increment X
            Next rowSELRADEX
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' A group is identified by its name together with its type, so the same group name under two
    ''' types counts as two records. The result is False when the query throws.
    ''' </summary>
    Friend Function CheckForMaterialGroupRecord() As Boolean
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()

        'Assume that the record does not exist
        CheckForMaterialGroupRecord = False

        Try
            'Build the select query
            sDQL = "SELECT * FROM MaterialGroups " &
                "WHERE Name = @Name " &
                "AND Type = @Type"

            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)
            ' udtMaterial.Group is matched against the Name column of MaterialGroups.
            dpSELRADEX.SelectCommand.Parameters.AddWithValue("@Name", If(udtMaterial.Group, ""))
            dpSELRADEX.SelectCommand.Parameters.AddWithValue("@Type", If(udtMaterial.Type, ""))

            dpSELRADEX.Fill(dtSELRADEX)

            If dtSELRADEX.Rows.Count <> 0 Then
                'We have found a record
                CheckForMaterialGroupRecord = True
            End If
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Function
	
    ''' <summary>
    ''' Inserts the udtMaterial group/type pair into MaterialGroups without checking for it. Callers
    ''' call CheckForMaterialGroupRecord first to avoid duplicates.
    ''' </summary>
    Friend Sub SaveMaterialGroups()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = Nothing
        Dim cmSELRADEX As SqlCeCommand = New SqlCeCommand

        Try
            cmSELRADEX.Connection = cnSELRADEX
            cnSELRADEX.Open()

            'Write the insert query
            sDQL = "INSERT INTO MaterialGroups" &
                "(Name, Type) VALUES " & "(@Name, @Type)"
            cmSELRADEX.CommandText = sDQL
            cmSELRADEX.Parameters.AddWithValue("@Name", If(udtMaterial.Group, ""))
            cmSELRADEX.Parameters.AddWithValue("@Type", If(udtMaterial.Type, ""))
            cmSELRADEX.ExecuteNonQuery()
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            cnSELRADEX.Close()
        End Try
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' Fills the group filter combo on frmMaterials with "All" plus the groups of the type held in
    ''' udtShow.ShowMaterialType, then selects "All".
    ''' </summary>
    Friend Sub LoadShowMaterialGroups()
        Dim cnSELRADEX As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sDQL As String = ""
        Dim dtSELRADEX As DataTable = New DataTable()
        Dim rowSELRADEX As DataRow
        Dim x As Integer = 0 'This is the counter to add the records

        Try
            'Build the select query
            sDQL = "SELECT * FROM MaterialGroups"
            Dim dpSELRADEX As SqlCeDataAdapter = New SqlCeDataAdapter(sDQL, cnSELRADEX)

            dpSELRADEX.Fill(dtSELRADEX)

            'Now lets load the Combo box
            frmMaterials.cboShowGroup.Properties.Items.Clear()
            ' "All" goes first because LoadMaterialsListBox treats it as the wildcard group
            ' filter.
            frmMaterials.cboShowGroup.Properties.Items.Add("All")
            For Each rowSELRADEX In dtSELRADEX.Rows
                rowSELRADEX = dtSELRADEX.Rows(x) 'Get the current row
                If udtShow.ShowMaterialType = CStr(rowSELRADEX("Type")) Then
                    frmMaterials.cboShowGroup.Properties.Items.Add(CStr(rowSELRADEX("Name")))
                End If
                x = x + 1 'Increment X
            Next rowSELRADEX
            ' Resetting the text to "All" means a change of type never leaves a group selected
            ' that belongs to another type.
            frmMaterials.cboShowGroup.Text = "All"
        Catch exError As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, exError)
        Finally
            dtSELRADEX.Dispose()
        End Try
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' Appends the fixed construction choices. Nothing is cleared first, so each call adds another
    ''' copy of the six items.
    ''' </summary>
    Friend Sub LoadConstruction()
        cboConstruction.Properties.Items.Add("Woven")
        cboConstruction.Properties.Items.Add("Knit")
        cboConstruction.Properties.Items.Add("Non Woven")
        cboConstruction.Properties.Items.Add("Metal")
        cboConstruction.Properties.Items.Add("Plastic")
        cboConstruction.Properties.Items.Add("Other")
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' Appends the fixed spread type choices. Each call adds another copy, since the list is not
    ''' cleared.
    ''' </summary>
    Friend Sub LoadSpreadTypes()
        cboSpreadType.Properties.Items.Add("Flat")
        cboSpreadType.Properties.Items.Add("Folded")
        cboSpreadType.Properties.Items.Add("Tube")
        cboSpreadType.Properties.Items.Add("Faced")
        cboSpreadType.Properties.Items.Add("Center Selvage")
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' Appends the three direction choices. Repeated calls duplicate them, since the list is not
    ''' cleared.
    ''' </summary>
    Friend Sub LoadDirectionCombo()
        cboDirection.Properties.Items.Add("Any Way")
        cboDirection.Properties.Items.Add("One Way")
        cboDirection.Properties.Items.Add("Two Way")
    End Sub	'Updated 1/20/2005
	
    ''' <summary>
    ''' Adds one material to tvMaterials as an upper-cased name node with three children: code, type
    ''' and group. The parameters arrive as row Objects that Option Strict Off converts to String
    ''' and Boolean.
    ''' </summary>
    Private Sub SetMaterialsTree(ByVal sMaterialName As String, ByVal bActive As Boolean,
                                 ByVal sCode As String, sMaterialType As String, sGroup As String)
        'Set the material name
        RootNode = tvMaterials.Nodes.Add(sMaterialName.ToUpper)
        ' The root and all three children carry the same upper-cased name in Tag, so whichever
        ' node is selected, its Tag gives the material.
        RootNode.Tag = sMaterialName.ToUpper
        With RootNode
            ' Image 1 marks an active material and image 0 an inactive one; the children use
            ' images 2, 3 and 4.
            Select Case bActive
                Case False
                    .ImageIndex = 0
                    .SelectedImageIndex = 0
                Case True
                    .ImageIndex = 1
                    .SelectedImageIndex = 1
            End Select
        End With

        ' Children are added in the fixed order code, type, group, so their positions under the
        ' root stay the same for every material.
        Nodx = RootNode.Nodes.Add(sCode)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sMaterialName.ToUpper

        Nodx = RootNode.Nodes.Add(sMaterialType)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sMaterialName.ToUpper

        Nodx = RootNode.Nodes.Add(sGroup)
        Nodx.ImageIndex = 4
        Nodx.SelectedImageIndex = 4
        Nodx.Tag = sMaterialName.ToUpper

        'Expand or not based on user setting
        If udtShow.StylesExpand Then
            ' When udtShow.StylesExpand is set, each material is fully expanded, and EnsureVisible
            ' scrolls the tree so the newest root node is in view.
            RootNode.ExpandAll()
            RootNode.EnsureVisible()
        End If
    End Sub	'Updated 1/20/2005
End Module
