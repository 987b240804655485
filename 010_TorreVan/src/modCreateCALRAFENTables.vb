' Builds grading rule tables in a SQL Server Compact database: a master record in RuleTables, plus
' one data table per rule table that holds Description, Rules, XY and Coor rows.
' AddNewCMTFTableToMasterTable inserts the master record, then calls CreateNewCALRAFENTable to
' create the data table and seed rule 0, which in turn calls CreateTemplateTable to pick a row
' writer by TableType. Each writer emits one X row and one Y row per numbered rule through
' AddNewGridRow, reading coordinates from the XCoor and YCoor arrays. BodiceCALRAFENTable computes
' front bodice points from base and client measurements into module fields, and the dart helpers
' copy those points into ClientX and ClientY together with mirrored copies. The remaining loaders
' fill a tree view from RuleTables and read one record back into udtRuleTable.
Option Explicit On

Imports System.Data.SqlServerCe

''' <summary>
''' Drafting state lives in module-level fields shared by every call. B-prefixed measurements hold
''' base-size values and the unprefixed ones hold client values, as loaded in BodiceCALRAFENTable.
''' </summary>
Module modCreateCALRAFENTables

    ''' <summary>
    ''' Starts as CWDart(WaistCir). When there are no below-waist darts it is replaced by the
    ''' shifted WaistRight.X, so the later arc radius FWaist − Cwd uses the moved value.
    ''' </summary>
    Private Cwd As Double
    Private BWaistDart As Double
    ''' <summary>
    ''' Half the client chest circumference. SideWaist.X is built from it before the side seam is
    ''' rotated.
    ''' </summary>
    Private Bodywidth As Double
    Private Chest As Double
    Private BustPt As Point2d
    Private BodSideseam As Double
    ''' <summary>
    ''' Selects between two drafting branches. Above zero, the waist dart width comes from hip and
    ''' waist and SideWaist is reset onto the hip line. Otherwise the dart width comes from the bust
    ''' apex and Cwd.
    ''' </summary>
    Private iNumBelowDarts As Integer
    ''' <summary>
    ''' Waist dart width. Example with below darts: FHip 10 and FWaist 7 give (10 − 0.75 − 7) / 2 =
    ''' 1.125. Example without them: BustPt.X 4 and Cwd 3 give (4 − 3) × 2 = 2.
    ''' </summary>
    Private FWDart As Double
    ''' <summary>
    ''' FChest, FWaist and FHip hold an eighth of each circumference when SidePanelFlag is 1 and a
    ''' quarter otherwise.
    ''' </summary>
    Private FChest As Double
    Private FWaist As Double
    Private FHip As Double
    Private ShoulderAtNeck As Point2d
    Private MidNeck As Point2d
    Private ShoulderAtArm As Point2d
    Private ArmAtSide As Point2d
    Private MidArmscye As Point2d
    Private MidLowerArmscye As Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points reused for several unrelated constructions in
    ''' BodiceCALRAFENTable, so their values only matter right after they are assigned.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    ''' <summary>
    ''' Rotation applied about BustPt to the shoulder, armscye and upper side points. It is the side
    ''' dart angle, plus the waist dart angle when iNumAboveWaistDarts is 0.
    ''' </summary>
    Private dNewDartAngle As Double
    Private DartPoint As Point2d
    Private DartLength As Double
    Private DartEnd As Point2d
    ''' <summary>
    ''' Half of FWDart divided by the bust-to-waist dart length. Example: FWDart 2 and DartLength
    ''' 6.5 give 2 / 6.5 / 2 ≈ 0.154.
    ''' </summary>
    Private DartAngle As Double
    Private dAngle As Double
    Private BWaist As Double
    Private BustAngle As Double
    Private ArmscyeTop As Point2d
    Private ArmscyeDartCenter As Point2d
    Private ArmscyeBottom As Point2d
    Private WaistRight As Point2d
    Private WaistLeft As Point2d
    Private WaistDartCenter As Point2d
    Private SideWaist As Point2d
    Private SideTop As Point2d
    Private SideDartCenter As Point2d
    Private SideBottom As Point2d
    Private ShoulderRight As Point2d
    Private ShoulderLeft As Point2d
    Private P0 As Point2d
    Private ShoulderDartCenter As Point2d
    Private NewTopLeg As Point2d
    ''' <summary>
    ''' Scratch distance, reassigned before each LinePt call that rotates a point about BustPt.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' When 0, the side and waist dart angles are merged into one rotation. Any other value uses
    ''' the side angle alone.
    ''' </summary>
    Private iNumAboveWaistDarts As Integer
    Private dWaistDartAngle As Double
    Private dSideDartAngle As Double
    Private NeckRight As Point2d
    Private NeckLeft As Point2d
    Private NeckDartCenter As Point2d
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    Private CenterDartCenter As Point2d
    Private CenterAtNeck As Point2d
    ''' <summary>
    ''' Client measurements are filled by the Get*ClientValues call for the current body type. The
    ''' B-prefixed list further down is passed to Get*BaseValues in the same argument order.
    ''' </summary>
    Private ShWrist As Double
    Private BicepCir As Double
    Private WristCir As Double
    Private BShHt As Double
    Private CrotchLength As Double
    Private Cf As Double
    Private FrntShwd As Double
    Private FSlope As Double
    Private ShLth As Double
    Private ChestCir As Double
    Private UnderBust As Double
    Private BustDepth As Double
    Private BustApex As Double
    Private Cb As Double
    Private BackShwd As Double
    Private BSlope As Double
    Private NeckCir As Double
    Private WaistCir As Double
    Private Outseam As Double
    Private HipCir As Double
    Private HipDepth As Double
    Private Crotch As Double
    Private KneeDepth As Double
    Private FShHt As Double
    Private Ff As Double
    Private FSW As Double
    Private Depth As Double
    Private CbWaist As Double
    Private FShrise As Double
    ''' <summary>
    ''' Passed to BustCupAdjustment together with the chest and underbust values, for body type 0
    ''' only; other body types leave the field as it was, 0 at start. Many vertical front values add
    ''' a multiple of it, e.g. BustAdj 0.25 lifts ShoulderAtNeck.Y by 0.5.
    ''' </summary>
    Private BustAdj As Double
    Private BShWrist As Double
    Private BBicepCir As Double
    Private BWristCir As Double
    Private BBShHt As Double
    Private BCrotchLength As Double
    Private BCf As Double
    Private BFrntShwd As Double
    Private BFSlope As Double
    Private BShLth As Double
    Private BChestCir As Double
    Private BUnderBust As Double
    Private BBustDepth As Double
    Private BBustApex As Double
    Private BCb As Double
    Private BBackShwd As Double
    Private BBSlope As Double
    Private BNeckCir As Double
    Private BWaistCir As Double
    Private BOutseam As Double
    Private BHipCir As Double
    Private BHipDepth As Double
    Private BCrotch As Double
    Private BKneeDepth As Double
    Private BFShHt As Double
    Private BFf As Double
    Private BFSW As Double
    Private BDepth As Double
    Private BCbWaist As Double
    Private BFShrise As Double
    Private BBustAdj As Double
    ''' <summary>
    ''' This shared connection is used by CreateNewCALRAFENTable and the two loaders. Methods that
    ''' declare their own local conn shadow it and never touch this one.
    ''' </summary>
    Private conn As New SqlCeConnection(gsGradingData)
    Private sDesc As String = ""
    ''' <summary>
    ''' Rule counter for BodiceFrontTable. The dart writers take it ByRef and add to it, so rule
    ''' numbers stay consecutive across the writers.
    ''' </summary>
    Private iRule As Integer = 0
    ''' <summary>
    ''' dCoor is reset to 0 at the start of BodiceCALRAFENTable.
    ''' </summary>
    Private dCoor As Double = 0
    Private dIncrement As Double = 0
    Private sSizes As String = ""
    Private iCoor As Integer = 0

    ''' <summary>
    ''' Inserts the master RuleTables record, then creates the data table. BodyType and GradeUnits
    ''' are concatenated into the SQL as numbers, and the text fields go in as parameters, with
    ''' Nothing stored as an empty string. CreateNewCALRAFENTable runs after the Finally block, so
    ''' it still runs when the insert fails.
    ''' </summary>
    Friend Sub AddNewCMTFTableToMasterTable()
        Dim conn As New SqlCeConnection(gsGradingData)
        Dim comm2 As New SqlCeCommand
        Dim sSql As String = Nothing

        Try
            comm2.Connection = conn
            conn.Open()
            'initial details go in new record
            If udtGlobal.iUnits = 1 Then udtRuleTable.GradeUnits = 1
            sSql = "INSERT INTO RuleTables(TableName,  BodyType, BaseName, ClientName, Notes, TableType, GradeUnits) " &
                    "VALUES (@TableName, " & udtGlobal.BodyType & ", @BaseName, " &
                    "@ClientName, @Notes, @TableType, " &
                    udtRuleTable.GradeUnits & ")"
            comm2.CommandText = sSql
            comm2.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            comm2.Parameters.AddWithValue("@BaseName", If(udtRuleTable.BaseName, ""))
            comm2.Parameters.AddWithValue("@ClientName", If(udtRuleTable.ClientName, ""))
            comm2.Parameters.AddWithValue("@Notes", If(udtRuleTable.Notes, ""))
            comm2.Parameters.AddWithValue("@TableType", If(udtRuleTable.TableType, ""))
            comm2.ExecuteNonQuery()
        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Source, ex)
        Finally
            ' Closes the connection whether or not the insert succeeded, before the table creation
            ' opens the shared module connection.
            conn.Close()
        End Try

        'Create new Style Table with drafting instructions
        CreateNewCALRAFENTable()

    End Sub

    ''' <summary>
    ''' Changes only the Notes of the record that matches both the table name and the current body
    ''' type. When no record matches, nothing changes and no error is raised.
    ''' </summary>
    Friend Sub UpdateGradeRuleTable()
        Dim conn As New SqlCeConnection(gsGradingData)
        Dim comm2 As New SqlCeCommand
        Dim sSql As String = Nothing

        Try
            comm2.Connection = conn
            conn.Open()
            sSql = "UPDATE RuleTables SET Notes = @Notes " &
                   "WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType
            comm2.CommandText = sSql
            comm2.Parameters.AddWithValue("@Notes", If(udtRuleTable.Notes, ""))
            comm2.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            comm2.ExecuteNonQuery()
        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Source, ex)
        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Uses the module-level conn. The table name is bracket-quoted with any ] doubled. If CREATE
    ''' TABLE fails, for example because the name already exists, the two seed inserts in the same
    ''' Try are skipped, but CreateTemplateTable still runs and appends rows through AddNewGridRow.
    ''' Only SqlCeException is caught here.
    ''' </summary>
    Friend Sub CreateNewCALRAFENTable()
        Dim comm1 As New SqlCeCommand
        Dim sSql As String = ""
        Dim sFields As String = ""
        Dim sEntries As String = ""
        Dim sFinal As String = Nothing
        Dim X As Integer = 0
        Dim counter As Integer = 0

        sFields = ""
        ' The ID identity column is the primary key, so rows can be read back in the order they
        ' were inserted.
        sFields = "[Rules] [INT] NOT NULL, "
        sFields = sFields & "[XY] [nvarchar](5) NOT NULL, "
        sFields = sFields & "[Coor] [float] NOT NULL, "
        sFields = sFields & "[ID] [INT] IDENTITY(1,1) PRIMARY KEY)"

        Try
            comm1.Connection = conn
            ' Rule 0 is seeded as an X row described 'Zero' and a Y row with an empty description,
            ' the same two-row pattern that AddNewGridRow writes for every later rule.
            conn.Open()
            'Create new Style Table
            comm1.CommandText = "CREATE TABLE [" & Replace(udtRuleTable.TableName, "]", "]]") & "]([Description] [nvarchar](100), " & sFields
            comm1.ExecuteNonQuery()
            'Add the zero rule
            comm1.CommandText = "INSERT INTO [" & Replace(udtRuleTable.TableName, "]", "]]") & "](Description, Rules, XY, Coor) " &
                                "VALUES ('Zero', 0, 'X', 0)"
            comm1.ExecuteNonQuery()
            comm1.CommandText = "INSERT INTO [" & Replace(udtRuleTable.TableName, "]", "]]") & "](Description, Rules, XY, Coor) " &
                                "VALUES ('', 0, 'Y', 0)"
            comm1.ExecuteNonQuery()
        Catch ex As SqlCeException
            Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Source, ex)
        Finally
            conn.Close()
        End Try

        'Create the template rows
        CreateTemplateTable()

    End Sub

    ''' <summary>
    ''' Chooses the row writer by exact, case-sensitive TableType text. "Dress" maps to the bodice
    ''' front writer. A TableType not listed adds no rows beyond rule 0.
    ''' </summary>
    Friend Sub CreateTemplateTable()
        Select Case udtRuleTable.TableType
            Case "Torso"
                TorsoCALRAFENTable()
            Case "Dress"
                BodiceFrontTable()
            Case "Jumpsuit"
                JumpsuitCALRAFENTable()
            Case "Pants"
                PantsCALRAFENTable()
            Case "Skirt"
                SkirtCALRAFENTable()
            Case "Leotard"
                LeotardCALRAFENTable()
        End Select

    End Sub

    ''' <summary>
    ''' Loads both measurement sets, fills and scales XCoor and YCoor, then writes front rules 1 to
    ''' 11 and the optional dart rules.
    ''' </summary>
    Friend Sub BodiceFrontTable()

        ' ReDim without Preserve clears these per-piece arrays and sizes them to giPieceCounter +
        ' 1 elements.
        ReDim udtPatterns.NumDarts(giPieceCounter)
        ReDim udtPatterns.BelowWaistDart(giPieceCounter)
        ReDim udtPatterns.AboveWaistDart(giPieceCounter)
        ReDim udtPatterns.BodySide(giPieceCounter)

        gsClientNames(giClientCounter) = udtMeas.ChartName
        ' ChartType is set just before each loader: 1 for client data, then 2 for base-size data.
        ' The order keeps each loader paired with its chart type.
        udtMeas.ChartType = 1
        GetClientMeasurementData()
        udtMeas.ChartType = 2
        GetBaseSizeMeasurementData()

        ' Runs before the scaling loop, which multiplies whatever it leaves in XCoor and YCoor.
        BodiceCenterDarts()

        ' Scales indices 0 to 63 in place by GradeUnits, so later readers of these arrays see
        ' scaled values. Example: with GradeUnits 2, a coordinate of 0.375 becomes 0.75.
        For X As Integer = 0 To 63
            XCoor(X) = XCoor(X) * udtRuleTable.GradeUnits
            YCoor(X) = YCoor(X) * udtRuleTable.GradeUnits
        Next X

        'Center at Hem
        iRule = 1
        ' Numbering starts at 1 because rule 0 holds the seeded zero rows. Each rule is an X row
        ' then a Y row, and only the X row carries the description. The front outline reads
        ' indices 1, 2 and 3, then the odd indices 5 through 21, giving rules 1 to 11.
        sDesc = "Center at Hem"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(1)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(1)))

        'Center at Waist
        iRule = iRule + 1
        sDesc = "Center at Waist"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(2)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(2)))

        'Center at Neck
        iRule = iRule + 1
        sDesc = "Center at Neck"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(3)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(3)))

        'Front Shoulder at Neck
        iRule = iRule + 1
        sDesc = "Front Shoulder At Neck"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(5)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(5)))

        'Front Mid Neck
        iRule = iRule + 1
        sDesc = "Front Mid Neck"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(7)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(7)))

        'Front Shoulder at Armscye
        iRule = iRule + 1
        sDesc = "Front Shoulder At Armscye"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(9)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(9)))

        'Front Mid Armscye
        iRule = iRule + 1
        sDesc = "Front Mid Armscye"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(11)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(11)))

        'Front Mid Lower Armscye
        iRule = iRule + 1
        sDesc = "Front Mid Lower Armscye"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(13)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(13)))

        'Front Armscye at Sideseam
        iRule = iRule + 1
        sDesc = "Front Armscye at Sideseam"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(15)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(15)))

        'Front Sideseam at Waist
        iRule = iRule + 1
        sDesc = "Front Sideseam At Waist"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(17)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(17)))

        'Front Sideseam at Hip
        iRule = iRule + 1
        sDesc = "Front Sideseam At Hip"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(19)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(19)))

        'Front Sideseam at Hem
        iRule = iRule + 1
        sDesc = "Front Sideseam At Hem"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(21)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(21)))

        ' As shown, the helpers for DartTypes 0 to 4 copy dart points into ClientX and ClientY and
        ' leave iRule unchanged, so the waist dart rules continue straight from 11.
        If udtRuleTable.DartTypes(0) = True Then ShoulderDartCALRAFENTable(iRule)
        If udtRuleTable.DartTypes(1) = True Then SideDartCALRAFENTable(iRule)
        If udtRuleTable.DartTypes(2) = True Then CenterDartCALRAFENTable(iRule)
        If udtRuleTable.DartTypes(3) = True Then NeckDartCALRAFENTable(iRule)
        If udtRuleTable.DartTypes(4) = True Then ArmscyeDartCALRAFENTable(iRule)

        'Waist Darts
        If udtRuleTable.DartTypes(5) = True Then
            ' Adds four rules, for example 12 to 15 when iRule is 11 on entry.
            BodiceWaistDartsCALRAFENTable(iRule)
        End If

        ' The plain dart point rule is written only when neither DartTypes(5) nor DartTypes(6) is
        ' set. Otherwise BodiceWaistDartsCALRAFENTable already writes the dart point at index 23.
        If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
            ' Example: with no waist dart options set, iRule goes from 11 to 12 and the dart point
            ' from index 23 becomes rule 12.
            iRule = iRule + 1
            sDesc = "Front Dart Point"
            AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(23)))
            sDesc = ""
            AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(23)))
        End If

    End Sub

    Friend Sub BodiceBackCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub TorsoCALRAFENTable()

    End Sub

    Friend Sub TorsoBackCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub JumpsuitCALRAFENTable()

    End Sub

    Friend Sub JumpsuitBackCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub SkirtCALRAFENTable()

    End Sub

    Friend Sub SkirtBackCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub PantsCALRAFENTable()

    End Sub

    Friend Sub PantsBackCALRAFENTable()

    End Sub

    Friend Sub LeotardCALRAFENTable()

    End Sub

    Friend Sub LeotardBackCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub SleeveCALRAFENTable(ByVal iRule As Integer)

    End Sub

    ''' <summary>
    ''' Writes four rules from indices 27, 31, 23 and 29, in that order, and advances the caller's
    ''' counter by four.
    ''' </summary>
    Friend Sub BodiceWaistDartsCALRAFENTable(ByRef iRule As Integer)
        'Right Waist Dart

        iRule = iRule + 1
        sDesc = "Front Right Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(27)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(27)))

        'Left Waist Dart
        iRule = iRule + 1
        sDesc = "Front Left Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(31)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(31)))

        'Upper Dart Point
        iRule = iRule + 1
        sDesc = "Front Upper Dart Point"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(23)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(23)))

        'Dart Center
        iRule = iRule + 1
        sDesc = "Waist Dart Center"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(29)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "Y", CStr(YCoor(29)))

    End Sub

    ''' <summary>
    ''' Writes four rules from indices 27, 31, 23 and 25 and advances the caller's counter by four.
    ''' </summary>
    Friend Sub TorsoWaistDartsCALRAFENTable(ByRef iRule As Integer)

        'Right Waist Dart
        iRule = iRule + 1
        sDesc = "Front Right Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(27)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(27)))

        'Left Waist Dart
        iRule = iRule + 1
        sDesc = "Front Left Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(31)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(31)))

        'Upper Dart Point
        iRule = iRule + 1
        sDesc = "Front Upper Dart Point"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(23)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(23)))

        'Lower Dart Point
        iRule = iRule + 1
        sDesc = "Lower Front Dart Point"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(25)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(25)))

    End Sub

    ''' <summary>
    ''' Writes three rules from indices 27, 31 and 25 and advances the caller's counter by three.
    ''' </summary>
    Friend Sub LowerDartsCALRAFENTable(ByRef iRule As Integer)

        'Right Waist Dart
        iRule = iRule + 1
        sDesc = "Front Right Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(27)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(27)))
        'Left Waist Dart
        iRule = iRule + 1
        sDesc = "Front Left Waist Dart"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(31)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(31)))
        'Lower Dart Point
        iRule = iRule + 1
        sDesc = "Lower Front Dart Point"
        AddNewGridRow(sDesc, iRule, "X", CStr(XCoor(25)))
        sDesc = ""
        AddNewGridRow(sDesc, iRule, "X", CStr(YCoor(25)))
    End Sub

    ''' <summary>
    ''' Copies the side dart top, center and bottom into ClientX and ClientY slots 32 to 37. Each
    ''' odd slot repeats the point with X negated, mirroring it across the center line. Example:
    ''' SideTop (8.5, 10) gives slot 32 (8.5, 10) and slot 33 (−8.5, 10). The points are those left
    ''' by the last BodiceCALRAFENTable run.
    ''' </summary>
    Friend Sub SideDartCALRAFENTable(ByRef iRule As Integer)

        ClientX(32) = SideTop.X
        ClientY(32) = SideTop.Y
        ClientX(33) = -SideTop.X
        ClientY(33) = SideTop.Y
        ClientX(34) = SideDartCenter.X
        ClientY(34) = SideDartCenter.Y
        ClientX(35) = -SideDartCenter.X
        ClientY(35) = SideDartCenter.Y
        ClientX(36) = SideBottom.X
        ClientY(36) = SideBottom.Y
        ClientX(37) = -SideBottom.X
        ClientY(37) = SideBottom.Y

    End Sub

    ''' <summary>
    ''' Same mirrored layout for the shoulder dart legs and center, in slots 44 to 49.
    ''' </summary>
    Friend Sub ShoulderDartCALRAFENTable(ByRef iRule As Integer)

        ClientX(44) = ShoulderRight.X
        ClientY(44) = ShoulderRight.Y
        ClientX(45) = -ShoulderRight.X
        ClientY(45) = ShoulderRight.Y
        ClientX(46) = ShoulderDartCenter.X
        ClientY(46) = ShoulderDartCenter.Y
        ClientX(47) = -ShoulderDartCenter.X
        ClientY(47) = ShoulderDartCenter.Y
        ClientX(48) = ShoulderLeft.X
        ClientY(48) = ShoulderLeft.Y
        ClientX(49) = -ShoulderLeft.X
        ClientY(49) = ShoulderLeft.Y

    End Sub

    ''' <summary>
    ''' Same mirrored layout for the center dart, in slots 58 to 63.
    ''' </summary>
    Friend Sub CenterDartCALRAFENTable(ByRef iRule As Integer)

        ClientX(58) = CenterTop.X
        ClientY(58) = CenterTop.Y
        ClientX(59) = -CenterTop.X
        ClientY(59) = CenterTop.Y
        ClientX(60) = CenterDartCenter.X
        ClientY(60) = CenterDartCenter.Y
        ClientX(61) = -CenterDartCenter.X
        ClientY(61) = CenterDartCenter.Y
        ClientX(62) = CenterBottom.X
        ClientY(62) = CenterBottom.Y
        ClientX(63) = -CenterBottom.X
        ClientY(63) = CenterBottom.Y

    End Sub

    ''' <summary>
    ''' Same mirrored layout for the armscye dart, in slots 38 to 43.
    ''' </summary>
    Friend Sub ArmscyeDartCALRAFENTable(ByRef iRule As Integer)

        ClientX(38) = ArmscyeTop.X
        ClientY(38) = ArmscyeTop.Y
        ClientX(39) = -ArmscyeTop.X
        ClientY(39) = ArmscyeTop.Y
        ClientX(40) = ArmscyeDartCenter.X
        ClientY(40) = ArmscyeDartCenter.Y
        ClientX(41) = -ArmscyeDartCenter.X
        ClientY(41) = ArmscyeDartCenter.Y
        ClientX(42) = ArmscyeBottom.X
        ClientY(42) = ArmscyeBottom.Y
        ClientX(43) = -ArmscyeBottom.X
        ClientY(43) = ArmscyeBottom.Y

    End Sub

    ''' <summary>
    ''' Same mirrored layout for the neck dart, in slots 52 to 57.
    ''' </summary>
    Friend Sub NeckDartCALRAFENTable(ByRef iRule As Integer)

        ClientX(52) = NeckRight.X
        ClientY(52) = NeckRight.Y
        ClientX(53) = -NeckRight.X
        ClientY(53) = NeckRight.Y
        ClientX(54) = NeckDartCenter.X
        ClientY(54) = NeckDartCenter.Y
        ClientX(55) = -NeckDartCenter.X
        ClientY(55) = NeckDartCenter.Y
        ClientX(56) = NeckLeft.X
        ClientY(56) = NeckLeft.Y
        ClientX(57) = -NeckLeft.X
        ClientY(57) = NeckLeft.Y

    End Sub

    Friend Sub BodiceBackWaistDartsCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub TorsoBackWaistDartsCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub LowerBackDartsCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub SideBackDartCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub ShoulderBackDartCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub CenterBackDartCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub ArmscyeBackDartCALRAFENTable(ByRef iRule As Integer)

    End Sub

    Friend Sub NeckBackDartCALRAFENTable(ByRef iRule As Integer)

    End Sub

    ''' <summary>
    ''' Loads the base set and then the client set for the current body type, and drafts the front
    ''' bodice from client values. It places the neck, shoulder and armscye points, derives the dart
    ''' angle from the bust point to the waist, builds the waist and side dart legs, then pivots the
    ''' upper points about BustPt and trues each dart center. Many fields are overwritten in place,
    ''' so the statement order matters. A body type other than 0, 1 or 2 loads neither set.
    ''' </summary>
    Friend Sub BodiceCALRAFENTable()

        dCoor = 0
        sDesc = ""

        'Calculate Front Pattern
        Select Case udtGlobal.BodyType
            Case 0  'Woman
                GetWomenBaseValues(BCf, BFrntShwd, BFSlope, BShLth, BChestCir, BUnderBust, BBustDepth, BBustApex, BCb, BBackShwd, BBSlope, BNeckCir, _
                        BWaistCir, BOutseam, BHipCir, BHipDepth, BKneeDepth, BCrotch, BShWrist, BBicepCir, BWristCir, BFShHt, BBShHt, BFf, _
                        BFSW, BFShrise, BDepth, BCbWaist, BCrotchLength)

                'Adjust Bust
                BustCupAdjustment(BChestCir, BUnderBust, BBustAdj)

            Case 1  'Man
                GetMenBaseValues(BCf, BFrntShwd, BFSlope, BShLth, BChestCir, BUnderBust, BBustDepth, BBustApex, BCb, BBackShwd, BBSlope, BNeckCir, _
                        BWaistCir, BOutseam, BHipCir, BHipDepth, BKneeDepth, BCrotch, BShWrist, BBicepCir, BWristCir, BFShHt, BBShHt, BFf, _
                        BFSW, BFShrise, BDepth, BCbWaist, BCrotchLength)

            Case 2  'Child
                GetChildrenBaseValues(BCf, BFrntShwd, BFSlope, BShLth, BChestCir, BUnderBust, BBustDepth, BBustApex, BCb, BBackShwd, BBSlope, BNeckCir, _
                        BWaistCir, BOutseam, BHipCir, BHipDepth, BKneeDepth, BCrotch, BShWrist, BBicepCir, BWristCir, BFShHt, BBShHt, BFf, _
                        BFSW, BFShrise, BDepth, BCbWaist, BCrotchLength)

        End Select

        Select Case udtGlobal.BodyType
            Case 0  'Woman
                GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, _
                        WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, _
                        FSW, FShrise, Depth, CbWaist, CrotchLength)

                'Adjust Bust
                BustCupAdjustment(ChestCir, UnderBust, BustAdj)

            Case 1  'Man
                GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, _
                        WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, _
                        FSW, FShrise, Depth, CbWaist, CrotchLength)

            Case 2  'Child
                GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, _
                        WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, _
                        FSW, FShrise, Depth, CbWaist, CrotchLength)

        End Select

        ' Example: WaistCir 28 gives FWaist 3.5 with a side panel and 7 without.
        If SidePanelFlag = 1 Then
            FChest = ChestCir / 8
            FWaist = WaistCir / 8
            FHip = HipCir / 8
        Else
            FChest = ChestCir / 4
            FWaist = WaistCir / 4
            FHip = HipCir / 4
        End If

        'Convert Waist to Waistline
        Cwd = CWDart(WaistCir)

        ' BWaistDart is later subtracted, together with BWaist, from Bodywidth to place
        ' SideWaist.X.
        BWaistDart = BackDartWidth(ChestCir, WaistCir)

        'Calculations for Front Points
        Bodywidth = ChestCir / 2
        ' MidArmscye.X sits a quarter in from the front shoulder width: FSW 7 gives 6.75.
        Chest = FSW - 1 / 4

        ' Example: BustApex 8, Ff 15, BustDepth 9 and BustAdj 0.25 give BustPt (4, 6.5).
        BustPt.X = BustApex / 2
        BustPt.Y = Ff - BustDepth + BustAdj * 2

        ' Chosen so that Depth − BodSideseam, used for SideWaist.Y, reduces to CbWaist − 3/8.
        BodSideseam = Depth - (CbWaist - 3 / 8)

        ' Example with below darts: FHip 10 and FWaist 7 give 1.125. Without them, BustPt.X 4 and
        ' Cwd 3 give 2.
        If iNumBelowDarts > 0 Then
            FWDart = (FHip - 3 / 4 - FWaist) / 2
        Else
            FWDart = (BustPt.X - Cwd) * 2
        End If

        ' Neck and shoulder heights get the same 2×BustAdj lift as BustPt, so they keep their
        ' height relative to the bust point.
        ShoulderAtNeck.X = FShrise
        ShoulderAtNeck.Y = Ff + BustAdj * 2

        MidNeck.X = FShrise + 11 / 16
        MidNeck.Y = Cf + 13 / 16 + BustAdj * 2

        ShoulderAtArm.X = FSW
        ShoulderAtArm.Y = FShHt + BustAdj * 2

        ArmAtSide.X = FChest
        ArmAtSide.Y = Depth

        ' The branches differ only in the lift. With below darts, MidLowerArmscye rises 2×BustAdj
        ' and ArmAtSide 4×BustAdj; otherwise both rise 3×BustAdj. With BustAdj 0.25, ArmAtSide.Y
        ' rises 1 or 0.75.
        If iNumBelowDarts > 0 Then
            MidArmscye.X = Chest
            MidArmscye.Y = (Cf - Depth) / 2 + Depth + BustAdj * 3

            MidLowerArmscye.X = ArmAtSide.X - 1 / 4
            MidLowerArmscye.Y = ArmAtSide.Y + BustAdj * 2

            ArmAtSide.Y = ArmAtSide.Y + BustAdj * 4
        Else
            MidArmscye.X = Chest
            MidArmscye.Y = (Cf - Depth) / 2 + Depth + BustAdj * 3

            MidLowerArmscye.X = ArmAtSide.X - 1 / 4
            MidLowerArmscye.Y = ArmAtSide.Y + BustAdj * 3

            'Darts from Waist
            ArmAtSide.Y = ArmAtSide.Y + BustAdj * 3
        End If

        'Shoulder Dart
        LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

        ' dpP0 is the bust point and dpP1 is (Cwd, 0) on the waistline. DartLength is measured
        ' between them, and DartAngle is derived from it.
        dpP0.X = BustPt.X
        dpP0.Y = BustPt.Y

        dpP1.X = Cwd
        dpP1.Y = 0

        DartLength = LINELENGTH(dpP0, dpP1)
        DartAngle = FWDart / DartLength
        DartAngle = DartAngle / 2

        'Create Point at Side Dart length for Waist Dart
        If iNumBelowDarts > 0 Then
            ' With below darts, the two waist legs sit FWDart apart and centered under BustPt.X.
            ' Example: BustPt.X 4 and FWDart 1.125 put WaistLeft.X at 4.5625 and WaistRight.X at
            ' 3.4375.
            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0
        Else
            ' DartPoint is the bust point without the 2×BustAdj lift. It is the vertex used for
            ' the side and waist dart angles below.
            DartPoint.X = BustApex / 2
            DartPoint.Y = Ff - BustDepth

            LegLength = LINELENGTH(DartPoint, DartEnd)

            LinePt(DartPoint, DartEnd, LegLength, DartAngle, WaistLeft)
            Locate(WaistLeft, DartPoint, -(BustAdj * 2), WaistLeft)
        End If

        'Create Temp Line for New Dart End
        BustAngle = INCHtoRAD(ArmAtSide, BustPt, BustAdj)

        'Locate Side Dart End
        If iNumBelowDarts > 0 Then
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0
        Else
            WaistRight.X = Cwd
            WaistRight.Y = 0
            Locate(WaistRight, BustPt, -(BustAdj * 2), WaistRight)

            ' Cwd takes the shifted right leg position, which changes the arc radius FWaist − Cwd
            ' used below.
            Cwd = WaistRight.X

            'Find Center of Dart
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            Locate(WaistDartCenter, BustPt, -BustAdj, WaistDartCenter)
        End If

        'Create Side Dart
        SideWaist.X = Bodywidth - BWaist - BWaistDart
        ' Depth − BodSideseam equals CbWaist − 3/8, for example 15.625 when CbWaist is 16. The
        ' next LinePt rotates SideWaist about BustPt by DartAngle and overwrites it.
        SideWaist.Y = Depth - BodSideseam
        LegLength = LINELENGTH(SideWaist, BustPt)
        LinePt(BustPt, SideWaist, LegLength, DartAngle, SideWaist)

        ' dpP1 is reused as a point 1/4 from WaistLeft toward SideWaist, lifted by 0.05.
        ' LocatePtArc then places SideWaist using radius FWaist − Cwd, for example 7 − 3.2 = 3.8.
        Locate(WaistLeft, SideWaist, 1 / 4, dpP1)
        dpP1.Y = dpP1.Y + 0.05
        LocatePtArc(WaistLeft, dpP1, SideWaist, FWaist - Cwd, SideWaist)

        'Find Side Dart Center
        dpP0.X = BustPt.X + 1
        dpP0.Y = BustPt.Y
        FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

        LegLength = LINELENGTH(SideTop, BustPt)
        LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

        Locate(SideTop, ArmAtSide, BustAdj, SideTop)

        dpP0.X = -FChest
        dpP0.Y = Depth

        LegLength = LINELENGTH(ArmAtSide, BustPt)
        LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

        FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
        Locate(SideBottom, SideWaist, BustAdj, SideBottom)

        FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

        ' Both angles are measured with DartPoint as the first argument. Their sum or the side
        ' angle alone becomes dNewDartAngle.
        dSideDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        dWaistDartAngle = CalcAngle(DartPoint, WaistLeft, WaistRight)

        'Reposition Side
        If iNumBelowDarts > 0 Then
            ' With below darts, the side waist is reset onto the hip line, for example to (9.25,
            ' 0) when FHip is 10.
            SideWaist.X = FHip - 3 / 4
            SideWaist.Y = 0
        Else
            Locate(SideWaist, ArmAtSide, BustAdj, SideWaist)
        End If

        ' Example: a side angle of 0.1 and a waist angle of 0.2 give 0.3 when there are no
        ' above-waist darts, and 0.1 otherwise.
        If iNumAboveWaistDarts = 0 Then
            dNewDartAngle = dSideDartAngle + dWaistDartAngle
        Else
            dNewDartAngle = dSideDartAngle
        End If

        ' ShoulderRight stays fixed and its rotated copy becomes ShoulderLeft, giving the two
        ' shoulder dart legs. The later calls rotate ShoulderAtArm, MidLowerArmscye, ArmAtSide and
        ' SideTop in place.
        LegLength = LINELENGTH(ShoulderRight, BustPt)
        LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

        LegLength = LINELENGTH(ShoulderAtArm, BustPt)
        LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

        LegLength = LINELENGTH(MidArmscye, BustPt)
        LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

        ' ArmscyeTop must keep MidArmscye's position from before the rotation, so it is copied
        ' before MidArmscye takes the rotated ArmscyeBottom.
        ArmscyeTop.X = MidArmscye.X
        ArmscyeTop.Y = MidArmscye.Y

        MidArmscye.X = ArmscyeBottom.X
        MidArmscye.Y = ArmscyeBottom.Y

        LegLength = LINELENGTH(MidLowerArmscye, BustPt)
        LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

        LegLength = LINELENGTH(ArmAtSide, BustPt)
        LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

        LegLength = LINELENGTH(SideTop, BustPt)
        LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

        ' SideBottom and SideWaist turn by the waist dart angle alone, not by dNewDartAngle.
        LegLength = LINELENGTH(SideBottom, BustPt)
        LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

        LegLength = LINELENGTH(SideWaist, BustPt)
        LinePt(BustPt, SideWaist, LegLength, dWaistDartAngle, SideWaist)

        ' The dart center starts as the midpoint of the two legs. It is then replaced by the
        ' intersection of the bust-to-midpoint line with a line from SideBottom laid at π −
        ' dAngle. The armscye and shoulder centers below follow the same steps.
        LocateMid(SideTop, SideBottom, SideDartCenter)

        dAngle = CalcAngle(SideBottom, BustPt, SideWaist)
        LegLength = LINELENGTH(BustPt, SideWaist)
        LinePt(SideBottom, BustPt, LegLength, Math.PI - dAngle, P0)

        FindInt(BustPt, SideDartCenter, SideBottom, P0, SideDartCenter)

        'Find Armscye Dart Center
        LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

        ' dAngle is taken between ArmscyeBottom, BustPt and MidLowerArmscye, and the construction
        ' line is laid from ArmscyeBottom.
        dAngle = CalcAngle(ArmscyeBottom, BustPt, MidLowerArmscye)
        LegLength = LINELENGTH(ArmscyeBottom, BustPt)
        LinePt(ArmscyeBottom, BustPt, LegLength, Math.PI - dAngle, P0)

        FindInt(BustPt, ArmscyeDartCenter, ArmscyeBottom, P0, ArmscyeDartCenter)

        'Find Shoulder Dart Center
        LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

        ' dAngle is taken between ShoulderRight, BustPt and ShoulderAtNeck, and the construction
        ' line is laid from ShoulderRight.
        dAngle = CalcAngle(ShoulderRight, BustPt, ShoulderAtNeck)
        LegLength = LINELENGTH(ShoulderRight, BustPt)
        LinePt(ShoulderRight, BustPt, LegLength, Math.PI - dAngle, P0)

        FindInt(BustPt, ShoulderDartCenter, ShoulderRight, P0, ShoulderDartCenter)

        'Move Vertical Front coords for Bust
        Cf = Cf + BustAdj * 2
        ' Cf, Ff and FShHt are lifted by 2×BustAdj only after every point above has used their
        ' unlifted values, which already include their own BustAdj terms.
        Ff = Ff + BustAdj * 2
        FShHt = FShHt + BustAdj * 2

        'If Side Seam Model
        If SidePanelFlag = 1 Then
            ' These repeat the values assigned before the geometry above read FChest, FWaist and
            ' FHip. Example: ChestCir 36 gives FChest 4.5 with a side panel and 9 without.
            FChest = ChestCir / 8
            FWaist = WaistCir / 8
            FHip = HipCir / 8
        Else
            FChest = ChestCir / 4
            FWaist = WaistCir / 4
            FHip = HipCir / 4
        End If
    End Sub

    ''' <summary>
    ''' Clears the tree, then reads every RuleTables record through the module connection and adds
    ''' only the records whose BodyType matches the current one. The data adapter opens and closes
    ''' the connection itself. Errors are reported without a dialog.
    ''' </summary>
    Friend Sub LoadCMTFRuleTablesListBox()
        Dim sSql As String = ""
        Dim table As New DataTable
        Dim row As DataRow
        Dim counter As Integer = 0
        Dim adapter As SqlCeDataAdapter

        Try
            tvTables.Nodes.Clear()

            sSql = "SELECT * FROM RuleTables"

            adapter = New SqlCeDataAdapter(sSql, conn)
            adapter.Fill(table)

            For Each row In table.Rows
                ' counter goes up once per pass, so this index lookup returns the same row that
                ' For Each just produced.
                row = table.Rows(counter)
                If CInt(row("BodyType")) = udtGlobal.BodyType Then
                    SetCALRAFENRuleTableTree(row("TableName"), row("BaseName"), CInt(row("GradeUnits")))
                End If
                counter += 1
            Next

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(Source, ex)
        Finally
            table.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Adds one node per table with the upper-cased name as both text and Tag, plus two children
    ''' for the base chart and grade units. The children carry the same Tag, so selecting any of the
    ''' three nodes resolves the same table name.
    ''' </summary>
    Private Sub SetCALRAFENRuleTableTree(ByVal sTableName As String, ByVal sBaseName As String, ByVal iGradeUnits As Integer)
        Dim treeNode As Windows.Forms.TreeNode
        Dim childTreeNode As Windows.Forms.TreeNode

        treeNode = tvTables.Nodes.Add(sTableName.ToUpper)
        treeNode.Tag = sTableName.ToUpper
        treeNode.ImageIndex = 0
        treeNode.SelectedImageIndex = 0

        childTreeNode = treeNode.Nodes.Add("Base Chart: " & sBaseName)
        childTreeNode.ImageIndex = 3
        childTreeNode.SelectedImageIndex = 3
        childTreeNode.Tag = sTableName.ToUpper

        childTreeNode = treeNode.Nodes.Add("Grade Units: " & iGradeUnits)
        childTreeNode.ImageIndex = 3
        childTreeNode.SelectedImageIndex = 3
        childTreeNode.Tag = sTableName.ToUpper

        treeNode.ExpandAll()
        treeNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Fills udtRuleTable from the first record that matches the table name and the current body
    ''' type. When nothing matches, it returns and leaves udtRuleTable unchanged. DBNull columns are
    ''' skipped, so those fields keep their previous values.
    ''' </summary>
    Friend Sub LoadCMTFRuleTable()

        Dim sSql As String = ""
        Dim table As New DataTable
        Dim row As DataRow
        Dim counter As Integer = 0

        Try
            sSql = "SELECT * FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType
            Dim adapter = New SqlCeDataAdapter(sSql, conn)
            adapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            adapter.Fill(table)
            If table.Rows.Count = 0 Then
                Exit Sub
            End If
            row = table.Rows(0)

            If Not System.DBNull.Value.Equals(row("BaseName")) Then
                udtRuleTable.BaseName = row("BaseName")
            End If
            If Not System.DBNull.Value.Equals(row("ClientName")) Then
                udtRuleTable.ClientName = row("ClientName")
            End If
            If Not System.DBNull.Value.Equals(row("GradeUnits")) Then
                udtRuleTable.GradeUnits = row("GradeUnits")
            End If
            If Not System.DBNull.Value.Equals(row("TableType")) Then
                udtRuleTable.TableType = row("TableType")
            End If
            If Not System.DBNull.Value.Equals(row("Notes")) Then
                udtRuleTable.Notes = row("Notes")
            End If

        Catch ex As Exception

            Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Source, ex)

        Finally
            table.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Opens and closes its own connection for every row. RowNum is placed into the SQL text
    ''' as-is, so it must already be a numeric literal. sCoor is read as a number in the current culture.
    ''' </summary>
    Friend Sub AddNewGridRow(ByVal sDesc As String, ByVal RowNum As String, ByVal RuleXY As String, ByVal sCoor As String)

        Dim conn As New SqlCeConnection(gsGradingData)
        Dim comm1 As New SqlCeCommand
        Dim sFields As String = Nothing

        Try
            comm1.Connection = conn
            conn.Open()

            ' The two branches differ only in the XY literal, so any RuleXY other than exactly
            ' "X", such as "x", is stored as a Y row.
            If RuleXY = "X" Then
                comm1.CommandText = "INSERT INTO [" & Replace(udtRuleTable.TableName, "]", "]]") & "](Description, Rules, XY, Coor) VALUES (@Description, " & RowNum & ", 'X', @Coor)"
                comm1.Parameters.AddWithValue("@Description", If(sDesc, ""))
                ' If sCoor cannot be converted, CDbl throws an InvalidCastException. The
                ' SqlCeException handler does not catch it, so it reaches the caller after Finally
                ' closes the connection.
                comm1.Parameters.AddWithValue("@Coor", CDbl(sCoor))
                comm1.ExecuteNonQuery()
            Else
                comm1.CommandText = "INSERT INTO [" & Replace(udtRuleTable.TableName, "]", "]]") & "](Description, Rules, XY, Coor) VALUES (@Description, " & RowNum & ", 'Y', @Coor)"
                comm1.Parameters.AddWithValue("@Description", If(sDesc, ""))
                comm1.Parameters.AddWithValue("@Coor", CDbl(sCoor))
                comm1.ExecuteNonQuery()
            End If

      Catch ex As SqlCeException

         Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralError(Source, ex)

      Finally

         conn.Close()

      End Try

   End Sub

   ''' <summary>
   ''' Returns True when RuleTables already has a record with this name for the current body type.
   ''' It returns False when there is no match, and also after an error is reported, so a lookup
   ''' failure reads as "name free". The data adapter opens and closes the local connection itself.
   ''' </summary>
   Friend Function CheckForRuleTableName() As Boolean
      Dim conn As New SqlCeConnection(gsGradingData)
      Dim sSql As String = ""
      Dim table As New DataTable

      Try
            sSql = "SELECT * FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType
         Dim adapter = New SqlCeDataAdapter(sSql, conn)
            adapter.SelectCommand.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            adapter.Fill(table)
            If table.Rows.Count <> 0 Then
                Return True
            End If

        Catch ex As Exception

         Dim Source As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralError(Source, ex)

        Finally

         table.Dispose()

      End Try

      Return False

   End Function


End Module
