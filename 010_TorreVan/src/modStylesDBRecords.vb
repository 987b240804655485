' Reads and writes the Styles table in the SQL Server Compact database named by gsStylesData, and
' fills the tvStyles tree from it. LoadAlterStylesListBox, LoadTagsSetupListBox and
' LoadViewEditStyles each clear the tree and read the whole table ordered by StyleNum. Each then
' tests every row against the shared udtShow settings and passes the matches to SetStyleTree or
' SetViewEditStyleTree, which add a root node with two child nodes. CheckForStyleRecord,
' LoadStyleRecord and SaveMTFDone work on the single row picked by udtStyle.StyleNum and
' udtGlobal.BodyType, and LoadStyleRecord copies that row into udtStyle. Every routine sends its
' exceptions to GeneralError instead of raising them to the caller.
Imports System.Data.SqlServerCe
Imports System.Windows.Forms.TreeNode
Imports System.IO

Module modStylesDBRecords

    ''' <summary>
    ''' Last child node added by either tree builder; it is shared module state, overwritten on each
    ''' add, and only means something during a build.
    ''' </summary>
    Dim Nodx As TreeNode = Nothing
    ''' <summary>
    ''' Root node of the style being added; both child nodes are hung under it.
    ''' </summary>
    Dim RootNode As TreeNode = Nothing
	Dim sNodeText As String = ""

	''' <summary>
	''' Writes udtStyle.MTFDone back to the Styles row that matches the current style number and
	''' udtGlobal.BodyType.
	''' </summary>
	Friend Sub SaveMTFDone()

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim cmd As New SqlCeCommand
		Dim sSQL As String = Nothing

		Try
			cmd.Connection = sqlConnection
			sqlConnection.Open()

			sSQL = "UPDATE Styles SET MTFDone = '" & udtStyle.MTFDone & "'"
			sSQL &= "WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType
			cmd.CommandText = sSQL
			' If turns a Nothing StyleNum into an empty string, so the parameter always carries a
			' value.
			cmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			cmd.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			' Closing in Finally releases the connection even when Open or the update throws.
			sqlConnection.Close()
		End Try

	End Sub

	''' <summary>
	''' Lists only active styles whose TagsDone equals NumPieces, with neither null, so every node
	''' added here gets the done icon. BodyType must equal udtShow.ShowBodyType, and Season and
	''' GarmentType must each match or their setting must be "All". When ShowView is 1, DateCreated
	''' must also lie between ShowFrom and ShowTo.
	''' </summary>
	Friend Sub LoadAlterStylesListBox()

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim sSQL As String = ""
		Dim DT As New DataTable
		Dim DR As DataRow
		Dim bStyleExist As Boolean = False
		Dim sSeasonGT As String = ""
		Dim iRow As Integer = 0
		Dim iRowCnt As Integer = 0

		Try
			' Clearing first makes each call rebuild the tree rather than append to the previous
			' result.
			tvStyles.Nodes.Clear()
			sSQL = "SELECT * FROM Styles ORDER BY StyleNum"

			Dim sqlAdapter As New SqlCeDataAdapter(sSQL, sqlConnection)
			sqlAdapter.Fill(DT)

			For Each DR In DT.Rows
				' iRowCnt goes up once per pass, so this index reads the same row that For Each
				' has just supplied.
				DR = DT.Rows(iRowCnt)

				' A DBNull in StyleActive, DateCreated, BodyType, Season or GarmentType makes its
				' conversion throw. The Catch then ends the loop, and the nodes added so far stay
				' in the tree.
				If DR.Item("StyleActive") Then
					If udtShow.ShowView = 1 Then
						' Both bounds are inclusive, and both comparisons run because And does not
						' short-circuit.
						If CDate(DR.Item("DateCreated")) >= udtShow.ShowFrom And CDate(DR.Item("DateCreated")) <= udtShow.ShowTo Then
							If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
								If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
									If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
										If CStr(DR.Item("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
											If CStr(DR.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
												bStyleExist = True
												SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
											End If
										End If
									End If
								End If
							End If
						End If
					Else
						If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
							If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
								If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
									If CStr(DR.Item("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
										If CStr(DR.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
											bStyleExist = True
											SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
										End If
									End If
								End If
							End If
						End If
					End If
				End If
				iRowCnt += 1
			Next
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			DT.Dispose()
		End Try
	End Sub

	''' <summary>
	''' Lists active styles that have a pattern sheet, chosen by the udtShow.ShowTagsDone and
	''' ShowNoTagsDone flags. Both flags set lists every match, with an icon that shows whether
	''' tagging is done. Only ShowTagsDone lists finished styles, and only ShowNoTagsDone lists
	''' unfinished ones. With neither flag set, no row passes and the tree stays empty. In every
	''' mode, rows whose PieceTypes contains UPGRADED are left out.
	''' </summary>
	Friend Sub LoadTagsSetupListBox()

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim sSQL As String = ""
		Dim DT As New DataTable
		Dim DR As DataRow
		Dim iRow As Integer = 0
		Dim bStyleExist As Boolean = False
		Dim sPieceTypes As String = ""
		Dim iPos As Integer = 0

		Try
			tvStyles.Nodes.Clear()
			sSQL = "SELECT * FROM Styles ORDER BY StyleNum"

			Dim sqlAdapter As New SqlCeDataAdapter(sSQL, sqlConnection)
			sqlAdapter.Fill(DT)

			For Each DR In DT.Rows
				DR = DT.Rows(iRow)
				' Resetting for each row stops one row's PieceTypes from deciding the UPGRADED
				' test for a later row whose PieceTypes is null.
				sPieceTypes = ""

				' CBool of a DBNull throws, so a null StyleActive or PatternSheet ends the whole
				' listing through the Catch.
				If CBool(DR.Item("StyleActive")) And CBool(DR.Item("PatternSheet")) Then
					If udtShow.ShowView = 1 Then

						If CDate(DR.Item("DateCreated")) >= udtShow.ShowFrom And CDate(DR.Item("DateCreated")) <= udtShow.ShowTo Then
							' ShowView 1 adds the inclusive DateCreated range test ahead of these
							' three modes.
							If udtShow.ShowTagsDone And udtShow.ShowNoTagsDone Then
								If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
									If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
										If CStr(DR.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
											bStyleExist = False
											' In this both-ways mode a row with a null TagsDone or
											' NumPieces is still listed, with the not-done icon;
											' the done-only branch below skips such rows, and the
											' not-done branch lists a null TagsDone as not done.
											If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
												If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
													bStyleExist = True
												End If
											End If
                                            If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
                                            ' CompareMethod.Text ignores case. For example,
                                            ' PieceTypes "Front,upgraded" gives InStr 7, so the
                                            ' row is skipped, while a null or empty PieceTypes
                                            ' gives 0 and the row is kept.
                                            iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
                                            If iPos = 0 Then
                                                SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
                                            End If

										End If
									End If
								End If

							ElseIf udtShow.ShowTagsDone And Not udtShow.ShowNoTagsDone Then

								If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
									If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
										If DR.Item("GarmentType").ToString = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
											bStyleExist = False
											' In this done-only mode a row with a null TagsDone or
											' NumPieces never reaches SetStyleTree.
											If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
												If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
													bStyleExist = True
												End If
												If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
												iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
												If bStyleExist And iPos = 0 Then
													SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
												End If
											End If

										End If
									End If
								End If

							ElseIf Not udtShow.ShowTagsDone And udtShow.ShowNoTagsDone Then

								If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
									If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
										If DR.Item("GarmentType").ToString = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
											bStyleExist = True
											' A null NumPieces leaves the row out of the not-done
											' list, even when TagsDone is also null.
											If Not IsDBNull(DR.Item("NumPieces")) Then
												' Only no tag count or one below NumPieces counts as
												' not done; a count above it keeps bStyleExist True,
												' so the row is left out of this not-done list.
												If IsDBNull(DR.Item("TagsDone")) OrElse CInt(DR.Item("TagsDone")) < CInt(DR.Item("NumPieces")) Then
													bStyleExist = False
												End If
												If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
												iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
												If Not bStyleExist And iPos = 0 Then
													SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
												End If
											End If
										End If
									End If
								End If
							End If
						End If
					Else
						' This branch repeats the three modes above for views other than 1,
						' without the DateCreated range test.
						If udtShow.ShowTagsDone And udtShow.ShowNoTagsDone Then
							If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
								If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
									If DR.Item("GarmentType").ToString = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
										bStyleExist = False
										If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
											If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
												bStyleExist = True
											End If
										End If
                                        If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
                                        iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
                                        If iPos = 0 Then
                                            SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
                                        End If
									End If
								End If
							End If

						ElseIf udtShow.ShowTagsDone And Not udtShow.ShowNoTagsDone Then

							If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
								If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
									If DR.Item("GarmentType").ToString = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
										bStyleExist = False
										If Not IsDBNull(DR.Item("TagsDone")) And Not IsDBNull(DR.Item("NumPieces")) Then
											If CInt(DR.Item("TagsDone")) = CInt(DR.Item("NumPieces")) Then
												bStyleExist = True
											End If
											If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
											iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
											If bStyleExist And iPos = 0 Then
												SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
											End If
										End If

									End If
								End If
							End If
						ElseIf Not udtShow.ShowTagsDone And udtShow.ShowNoTagsDone Then
							If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
								If DR.Item("Season").ToString = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
									If DR.Item("GarmentType").ToString = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
										bStyleExist = True
										If Not IsDBNull(DR.Item("NumPieces")) Then
											If IsDBNull(DR.Item("TagsDone")) OrElse CInt(DR.Item("TagsDone")) < CInt(DR.Item("NumPieces")) Then
												bStyleExist = False
											End If
											If Not IsDBNull(DR.Item("PieceTypes")) Then sPieceTypes = DR.Item("PieceTypes").ToString
											iPos = InStr(sPieceTypes, "UPGRADED", CompareMethod.Text)
											If Not bStyleExist And iPos = 0 Then
												SetStyleTree(DR.Item("StyleNum"), bStyleExist, DR.Item("GarmentType"), DR.Item("Season"))
											End If
										End If
									End If
								End If
							End If
						End If
					End If
				End If
				iRow += 1
			Next
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			DT.Dispose()
		End Try
	End Sub

	''' <summary>
	''' Adds one style to tvStyles, but only when its pattern file exists on disk. The root node's
	''' icon shows whether tagging is done, and two children show the garment type and season.
	''' </summary>
	Private Sub SetStyleTree(ByVal sStyleName As String, _
							 ByVal bTagsDone As Boolean, _
							 ByVal sGarmentType As String, _
							 ByVal sSeason As String)

		Dim XFile As String = ""

		' ModuleType is set from udtPatterns.TagsDone, not from this row's values, so every row in
		' one listing gets the same setting.
		If udtPatterns.TagsDone > 0 Then
			udtGlobal.ModuleType = 2
		Else
			udtGlobal.ModuleType = 1
		End If

		' Called before the path is built, because XFile is made from gsFilePath and gsFileExt.
		Call GetPatternFilePath()

		' For example, a gsFilePath ending in a separator, style "ab12" and a gsFileExt with its
		' dot give the folder path plus "ab12" plus that extension.
		XFile = gsFilePath & sStyleName & gsFileExt

		' A style with no pattern file passes the caller's filters but gets no node.
		If File.Exists(XFile) Then
			RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
			' The root and both children carry the upper-case style number as Tag, so selecting
			' any of the three nodes identifies the style.
			RootNode.Tag = sStyleName.ToUpper

			' Image 1 marks tags done and image 0 marks not done; images 2 and 3 mark the
			' garment-type and season children.
			Select Case bTagsDone
				Case True
					RootNode.ImageIndex = 1
					RootNode.SelectedImageIndex = 1
				Case False
					RootNode.ImageIndex = 0
					RootNode.SelectedImageIndex = 0
			End Select

			Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
			Nodx.ImageIndex = 2
			Nodx.SelectedImageIndex = 2
			Nodx.Tag = sStyleName.ToUpper

			Nodx = RootNode.Nodes.Add("Season: " & sSeason)
			Nodx.ImageIndex = 3
			Nodx.SelectedImageIndex = 3
			Nodx.Tag = sStyleName.ToUpper

			' With ShowAllStyles set, each new root is expanded and scrolled into view as soon as
			' it is added.
			If udtShow.ShowAllStyles Then
				RootNode.ExpandAll()
				RootNode.EnsureVisible()
			End If
		End If

	End Sub

	''' <summary>
	''' Returns True when at least one Styles row matches udtStyle.StyleNum and udtGlobal.BodyType.
	''' </summary>
	Friend Function CheckForStyleRecord() As Boolean

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim sSQL As String = ""
		Dim DT As New DataTable

		Try
			sSQL = "SELECT * FROM Styles WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType

			Dim da As New SqlCeDataAdapter(sSQL, sqlConnection)
			da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			da.Fill(DT)

			' No rows falls out of the Select, so the function returns its default of False; it
			' does the same after an error has gone to GeneralError.
			Select Case DT.Rows.Count
				Case 0
				Case Else
					Return True
			End Select
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			DT.Dispose()
		End Try
	End Function

	''' <summary>
	''' Copies the first Styles row that matches udtStyle.StyleNum and udtGlobal.BodyType into
	''' udtStyle, then derives iGarmentType.
	''' </summary>
	Friend Sub LoadStyleRecord()

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim sSQL As String = ""
		Dim DT As New DataTable
		Dim DR As DataRow

		Try
			sSQL = "SELECT * FROM Styles WHERE StyleNum = @StyleNum AND BodyType = " & udtGlobal.BodyType

			Dim da As New SqlCeDataAdapter(sSQL, sqlConnection)
			da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			da.Fill(DT)

			Select Case DT.Rows.Count
				Case 0
				Case Else
					' Only the first row is read if more than one matches.
					DR = DT.Rows(0)

					' A null column, or no row at all, leaves the earlier udtStyle value in place,
					' so stale data from a previous style can remain.
					If Not IsDBNull(DR.Item("StyleName")) Then udtStyle.StyleName = DR.Item("StyleName")
					If Not IsDBNull(DR.Item("Season")) Then udtStyle.Season = DR.Item("Season")
					If Not IsDBNull(DR.Item("GarmentType")) Then udtStyle.sGarmentType = DR.Item("GarmentType")
					If Not IsDBNull(DR.Item("DateCreated")) Then udtStyle.DateCreated = Trim(DR.Item("DateCreated"))
					If Not IsDBNull(DR.Item("StyleActive")) Then udtStyle.StyleActive = DR.Item("StyleActive")
					If Not IsDBNull(DR.Item("Description")) Then udtStyle.Description = DR.Item("Description")
					If Not IsDBNull(DR.Item("PatternSheet")) Then udtStyle.PatternSheet = DR.Item("PatternSheet")
					If Not IsDBNull(DR.Item("Upgraded")) Then udtStyle.Upgraded = DR.Item("Upgraded")
					If Not IsDBNull(DR.Item("StyleType")) Then udtStyle.StyleType = DR.Item("StyleType")
					' udtGlobal.BodyType is copied back from the row; it equals the value used in
					' the WHERE clause.
					If Not IsDBNull(DR.Item("BodyType")) Then udtGlobal.BodyType = DR.Item("BodyType")
					If Not IsDBNull(DR.Item("MTFDone")) Then udtStyle.MTFDone = DR.Item("MTFDone")

			End Select
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			DT.Dispose()
		End Try

		' Runs after the Try even when no row was found or an error occurred, so iGarmentType
		' follows whatever sGarmentType holds at that point.
		Call SetiGarmentType()

	End Sub

	''' <summary>
	''' Turns the garment type name into its number from 1 to 11. For example, "Jacket" gives 5, and
	''' a name not in the list leaves iGarmentType unchanged.
	''' </summary>
	Friend Sub SetiGarmentType()

		With udtStyle
			Select Case .sGarmentType
				Case "Blouse" : .iGarmentType = 1
				Case "Shirt" : .iGarmentType = 2
				Case "Dress" : .iGarmentType = 3
				Case "Sheath" : .iGarmentType = 4
				Case "Jacket" : .iGarmentType = 5
				Case "Jumpsuit" : .iGarmentType = 6
				Case "Coverall" : .iGarmentType = 7
				Case "Skirt" : .iGarmentType = 8
				Case "Pants" : .iGarmentType = 9
				Case "Bodysuit" : .iGarmentType = 10
				Case "Leotard" : .iGarmentType = 11
			End Select
		End With

	End Sub

	''' <summary>
	''' Lists active styles that have a pattern sheet and a true MTFDone, using the same ShowView
	''' date range, body type, season and garment type filters as the other listings. iPatternType
	''' is passed through to SetViewEditStyleTree.
	''' </summary>
	Friend Sub LoadViewEditStyles(ByVal iPatternType As Integer)

		Dim sqlConnection As New SqlCeConnection(gsStylesData)
		Dim sSQL As String = ""
		Dim DT As New DataTable
		Dim DR As DataRow
		Dim iRow As Integer = 0

		Try
			tvStyles.Nodes.Clear()
			sSQL = "SELECT * FROM Styles ORDER BY StyleNum"

			Dim sqlAdapter As New SqlCeDataAdapter(sSQL, sqlConnection)
			sqlAdapter.Fill(DT)

			For Each DR In DT.Rows
				DR = DT.Rows(iRow)
				If CBool(DR.Item("StyleActive")) And CBool(DR.Item("PatternSheet")) Then
					If udtShow.ShowView = 1 Then
						If CDate(DR.Item("DateCreated")) >= udtShow.ShowFrom And CDate(DR.Item("DateCreated")) <= udtShow.ShowTo Then
							' A DBNull MTFDone fails this Boolean test, and the Catch ends the
							' listing.
							If DR.Item("MTFDone") Then

								If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
									If CStr(DR.Item("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
										If CStr(DR.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
											SetViewEditStyleTree(DR.Item("StyleNum"), DR.Item("GarmentType"), DR.Item("Season"), DR.Item("MTFDone"), iPatternType)
										End If
									End If
								End If

							End If
						End If
					Else
						If DR.Item("MTFDone") Then

							If CInt(DR.Item("BodyType")) = udtShow.ShowBodyType Then
								If CStr(DR.Item("Season")) = udtShow.ShowSeason Or udtShow.ShowSeason = "All" Then
									If CStr(DR.Item("GarmentType")) = udtShow.ShowGarmentType Or udtShow.ShowGarmentType = "All" Then
										SetViewEditStyleTree(DR.Item("StyleNum"), DR.Item("GarmentType"), DR.Item("Season"), DR.Item("MTFDone"), iPatternType)
									End If
								End If
							End If

						End If
					End If
				End If
				iRow += 1
			Next
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		Finally
			DT.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Builds the same root and two-child layout as SetStyleTree, but does no pattern file check.
	''' The root icon comes from MTFDone instead of the tag count.
	''' </summary>
	Private Sub SetViewEditStyleTree(ByVal sStyleName As String, _
									 ByVal sGarmentType As String, _
									 ByVal sSeason As String, _
									 ByVal MTFDone As Boolean, _
									 ByVal iPatternType As Integer)

		RootNode = tvStyles.Nodes.Add(sStyleName.ToUpper)
		RootNode.Tag = sStyleName.ToUpper

		' LoadViewEditStyles passes only rows whose MTFDone is true, so roots it adds get image 1.
		Select Case MTFDone
			Case True
				RootNode.ImageIndex = 1
				RootNode.SelectedImageIndex = 1
			Case False
				RootNode.ImageIndex = 0
				RootNode.SelectedImageIndex = 0
		End Select

		Nodx = RootNode.Nodes.Add("Garment Type: " & sGarmentType)
		Nodx.ImageIndex = 2
		Nodx.SelectedImageIndex = 2
		Nodx.Tag = sStyleName.ToUpper

		Nodx = RootNode.Nodes.Add("Season: " & sSeason)
		Nodx.ImageIndex = 3
		Nodx.SelectedImageIndex = 3
		Nodx.Tag = sStyleName.ToUpper

		If udtShow.ShowAllStyles Then
			RootNode.ExpandAll()
			RootNode.EnsureVisible()
		End If

	End Sub

End Module
