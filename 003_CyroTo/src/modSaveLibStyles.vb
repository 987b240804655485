' Saves one library style into a SQL Server Compact database and checks whether its rows are
' already there. The database is named by the connection string gsLibStylesData. Each Save method
' inserts a row holding the key and little else, then calls its matching Update method, which
' finds the row by StyleName, GarmentType and ProgramFlag and writes the remaining columns in one
' UPDATE. The Update methods are Friend, so a caller can also run one alone to overwrite a stored
' style. Each CheckFor function runs a SELECT with the same three-value filter and returns a
' Boolean that tells whether a matching row came back. Every method opens its own connection,
' builds its SQL by joining text with values from the shared records, and passes any exception to
' GeneralError instead of throwing it.
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports CyroTo.modGlobals
Imports CyroTo.modStructures

''' <summary>
''' Writes one style into four tables: StyleOptions, StyleSettings, StyleSettings2 and StyleText.
''' Each row is identified by StyleName, GarmentType and ProgramFlag. Every value comes from the
''' shared records udtLibStyle, udtLibSetting, udtLibStyleText, udtMeas and udtAccess, which must be
''' filled before any of these methods is called.
''' </summary>
Module modSaveLibStyles

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a single-quoted SQL literal. For
    ''' example, Men's Shirt becomes Men''s Shirt and is stored back as Men's Shirt.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        ' Replace here is the Visual Basic string function. Each single quote is doubled, so a
        ' value with two quotes grows by two characters. No other character is changed, so double
        ' quotes and other punctuation pass through as they are.
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Inserts the StyleOptions row for udtLibStyle and then fills its remaining columns through
    ''' UpdateLibStyleRecord. Each of the two steps opens and closes its own connection to
    ''' gsLibStylesData.
    ''' </summary>
    Friend Sub SaveLibStyleRecord()
        ' Each method declares its own connection and command. The connection string
        ' gsLibStylesData and the udt records are the only things shared between calls.
        Dim Conn As SqlCeConnection
        ' Only one command is used here; its text is set once and it runs once.
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        ' The connection is built before the Try so that the Finally block can always reach it.
        ' Building it does not open it.
        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            ' A command can be bound to a connection before the connection is open; it needs an
            ' open connection only when it executes.
            cmd.Connection = Conn
            ' If the database named in gsLibStylesData cannot be opened, control goes straight to
            ' the Catch and no row is written. The update called after the Try is still attempted
            ' with its own connection.
            Conn.Open()


            ' Only the key columns and a few fields are written here; UpdateLibStyleRecord writes
            ' the rest. DateEntered is set only by this insert, so running the update again keeps
            ' the original date. Active is written here and again by the update.
            sSQL = "INSERT INTO StyleOptions(StyleName, GarmentType, DateEntered, Active, ProgramFlag) " _
                & "VALUES ('" & SqlText(udtLibStyle.StyleName) & "', " & udtLibStyle.GarmentType & ", '" _
                & SqlText(udtLibStyle.DateEntered) & "', '" _
                & udtLibStyle.StyleActive & "', " & udtLibStyle.ProgramFlag & ")"

            ' The statement is built from the current values of udtLibStyle at this moment, so any
            ' change to those fields after this point reaches the table only through
            ' UpdateLibStyleRecord.
            cmd.CommandText = sSQL
            ' ExecuteNonQuery returns the number of rows affected, and the value is discarded. If
            ' the table rejects a second row with the same key, the rejection appears only as an
            ' exception passed to GeneralError.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' GetCurrentMethod().Name gives the name of this method, so the error report names the
            ' step that failed. The exception is not rethrown, so the caller carries on as though
            ' the save had succeeded.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close runs whether or not Open succeeded; closing a connection that never opened
            ' does nothing.
            Conn.Close()
        End Try

        ' The update runs after the Try block, so it runs even when the insert failed and
        ' GeneralError has reported it. If a row with the same StyleName, GarmentType and
        ' ProgramFlag already exists, the update overwrites that row. If no such row exists, the
        ' update changes nothing and raises no error.
        UpdateLibStyleRecord()

    End Sub

    ''' <summary>
    ''' Rewrites the descriptive columns of the StyleOptions row whose StyleName, GarmentType and
    ''' ProgramFlag match udtLibStyle, using one UPDATE built from the fields of udtLibStyle.
    ''' SaveLibStyleRecord calls it right after its insert, and a caller can also run it alone to
    ''' overwrite a style already stored. The key columns and DateEntered are not in the SET list,
    ''' so they keep whatever the insert wrote.
    ''' </summary>
    Friend Sub UpdateLibStyleRecord()
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        ' A new connection is made even when SaveLibStyleRecord has just used one; the earlier
        ' connection was closed in that method's Finally block.
        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' The insert and this update run on separate connections with no transaction joining
            ' them. If this update fails, the row keeps only the values the insert wrote.
            Conn.Open()

            ' The WHERE clause matches on the same three values the insert wrote, so
            ' udtLibStyle.StyleName, GarmentType and ProgramFlag must not change between the
            ' insert and this call. Several columns take fields with other names. FrontDarts,
            ' BackDarts, FWaistShape, BWaistShape and FrontHemShape come from FDarts, BDarts,
            ' FWaistStyle, BWaistStyle and FHemShape. SFBoxPleat, CollarShawlType, CollarNotchType
            ' and SleeveRaglanStyle come from SideBoxPleat, ShawlType, NotchShape and RaglanStyle.
            ' The length option columns come from the Len fields. Values placed inside quotes
            ' without SqlText go in as they stand, so they must not contain a single quote.
            sSQL = "UPDATE StyleOptions SET UStyle = " & udtLibStyle.UStyle _
                & ", LStyle = " & udtLibStyle.LStyle _
                & ", Active = '" & udtLibStyle.StyleActive _
                & "', Description = '" & SqlText(udtLibStyle.Description) _
                & "', FrontView = '" & SqlText(udtLibStyle.FrontView) _
                & "', BackView = '" & SqlText(udtLibStyle.BackView) _
                & "', SideView = '" & SqlText(udtLibStyle.SideView) _
                & "', Notes = '" & SqlText(udtLibStyle.Notes) _
                & "', ULength = " & udtLibStyle.ULength _
                & ", LWaist = " & udtLibStyle.LWaist _
                & ", FNeckline = " & udtLibStyle.FNeckline _
                & ", BNeckline = " & udtLibStyle.BNeckline _
                & ", UClosure = " & udtLibStyle.UClosure _
                & ", LClosure = " & udtLibStyle.LClosure _
                & ", UYoke = " & udtLibStyle.UYoke _
                & ", LYoke = " & udtLibStyle.LYoke _
                & ", FYoke = '" & udtLibStyle.FYoke _
                & "', BYoke = '" & udtLibStyle.BYoke _
                & "', YokeSeam = " & udtLibStyle.YokeSeam _
                & ", YokeStyle = " & udtLibStyle.YokeStyle _
                & ", WaistFit = " & udtLibStyle.WaistFit _
                & ", NumFTorsoDarts = " & udtLibStyle.NumFTorsoDarts _
                & ", NumBTorsoDarts = " & udtLibStyle.NumBTorsoDarts _
                & ", NumFWaistDarts = " & udtLibStyle.NumFWaistDarts _
                & ", NumBWaistDarts = " & udtLibStyle.NumBWaistDarts _
                & ", FWaistPleats = '" & udtLibStyle.FWaistPleats _
                & "', BWaistPleats = '" & udtLibStyle.BWaistPleats _
                & "', FrontDarts = " & udtLibStyle.FDarts _
                & ", BackDarts = " & udtLibStyle.BDarts _
                & ", LDarts = " & udtLibStyle.LDarts _
                & ", CFBoxPleat = '" & udtLibStyle.CFBoxPleat _
                & "', CbBoxPleat = '" & udtLibStyle.CbBoxPleat _
                & "', SFBoxPleat = '" & udtLibStyle.SideBoxPleat _
                & "', FWaistShape = " & udtLibStyle.FWaistStyle _
                & ", BWaistShape = " & udtLibStyle.BWaistStyle _
                & ", NumPleats = " & udtLibStyle.NumPleats _
                & ", CrotchCut = " & udtLibStyle.CrotchCut _
                & ", SkortPanel = '" & udtLibStyle.SkortPanel _
                & "', LapelStyle = " & udtLibStyle.LapelStyle _
                & ", LapelShape = " & udtLibStyle.LapelShape _
                & ", CollarStyle = " & udtLibStyle.CollarStyle _
                & ", CollarStyleLine = " & udtLibStyle.CollarStyleLine _
                & ", CollarRollType = " & udtLibStyle.CollarRollType _
                & ", CollarShawlType = " & udtLibStyle.ShawlType _
                & ", CollarNotchType = " & udtLibStyle.NotchShape _
                & ", CollarBand = '" & udtLibStyle.CollarBand _
                & "', SleeveStyle = " & udtLibStyle.SleeveStyle _
                & ", SleeveCuff = " & udtLibStyle.SleeveCuff _
                & ", SleevePlacket = " & udtLibStyle.SleevePlacket _
                & ", SleeveHemShape = " & udtLibStyle.SleeveHemShape _
                & ", SleeveGodetStyle = " & udtLibStyle.SleeveGodetStyle _
                & ", SleevePleat = " & udtLibStyle.SleevePleat _
                & ", SleeveSeam = " & udtLibStyle.SleeveSeam _
                & ", SleeveRaglanStyle = " & udtLibStyle.RaglanStyle _
                & ", NumTiers = " & udtLibStyle.NumTiers _
                & ", NumGores = " & udtLibStyle.NumGores _
                & ", SkirtWrapShape = " & udtLibStyle.SkirtWrapShape _
                & ", SkirtFlounce = " & udtLibStyle.SkirtFlounce _
                & ", SkirtLengthOption = " & udtLibStyle.SkirtLenOption _
                & ", SleeveLengthOption = " & udtLibStyle.SleeveLenOption _
                & ", PantLengthOption = " & udtLibStyle.PantLenOption _
                & ", SheathLengthOption = " & udtLibStyle.SheathLenOption _
                & ", PeplumStyle = " & udtLibStyle.PeplumStyle _
                & ", BeltFront = '" & udtLibStyle.BeltedFront _
                & "', BeltBack = '" & udtLibStyle.BeltedBack _
                & "', DartStyle = " & udtLibStyle.DartStyle _
                & ", ArmholeType = " & udtLibStyle.ArmholeType _
                & ", StyleLine = " & udtLibStyle.Styleline _
                & ", CbBackStyle = " & udtLibStyle.CbBackStyle _
                & ", InsetPleats = " & udtLibStyle.InsetPleats _
                & ", Lining = " & udtLibStyle.Lining _
                & ", MidriffStyle = " & udtLibStyle.MidriffStyle _
                & ", BeltLoops = '" & udtLibStyle.BeltLoops _
                & "', KimonoStyle = " & udtLibStyle.KimonoStyle _
                & ", LPocket = " & udtLibStyle.LPocket _
                & ", FrontHemShape = " & udtLibStyle.FHemShape _
                & ", HemlineSweep = " & udtLibStyle.HemlineSweep _
                & ", HemlineTreatment = " & udtLibStyle.HemlineTreatment _
                & ", GodetStyle = " & udtLibStyle.GodetStyle _
                & ", LegCut = " & udtLibStyle.LegCut _
                & ", WildCut = '" & udtLibStyle.WildCut _
                & "', PantsHemline = " & udtLibStyle.PantsHemline _
                & ", TrainStyle = " & udtLibStyle.TrainStyle _
                & ", TrainWaist = " & udtLibStyle.TrainWaist _
                & ", TrainHemline = " & udtLibStyle.TrainHemline _
                & ", Silhouette = " & udtLibStyle.Silhouette _
                & ", LeotardLegStyle = " & udtLibStyle.LeotardLegStyle _
                & ", FKickPleat = '" & udtLibStyle.FKickPleat _
                & "', BKickPleat = '" & udtLibStyle.BKickPleat _
                & "', CorsetTabs = " & udtLibStyle.CorsetTabs _
                & ", LayoutSaved = '" & udtLibStyle.LayoutSaved _
                & "', FDartShape = " & udtLibStyle.FDartShape _
                & ", BDartShape = " & udtLibStyle.BDartShape _
                & ", CasingStyle = " & udtLibStyle.CasingStyle _
                & ", LacingAdj = '" & udtLibStyle.LacingAdj _
                & "', DolmanSleeveStyle = " & udtLibStyle.DolmanSleeveStyle _
                & ", GloveStyle = " & udtLibStyle.GloveStyle _
                & ", LeotardStyle = " & udtLibStyle.LeotardStyle _
                & ", ShortDesc = '" & SqlText(udtLibStyle.ShortDesc) _
                & "', Casing = '" & udtLibStyle.Casing _
                & "', LappedShoulder = '" & udtLibStyle.LappedShoulder _
                & "', Footies = '" & udtLibStyle.Footies _
                & "', SnapCrotch = '" & udtLibStyle.SnapCrotch _
                & "',  InsetPanel = " & udtLibStyle.InsetPanel _
                & ",  PanelStyle = " & udtLibStyle.PanelStyle _
                & ",  Ruching = '" & udtLibStyle.Ruching _
                & "',  NursingStyle = '" & udtLibStyle.NursingStyle _
                & "',  BraCupCut = " & udtLibStyle.BraCupCut _
                & ",  NumCupSeams = " & udtLibStyle.NumCupSeams _
                & ",  LowerBraBand = " & udtLibStyle.LowerBraBand _
                & ",  Mastectomy = '" & udtLibStyle.Mastectomy _
                & "',  BraClosure = " & udtLibStyle.BraClosure _
                & ",  BraCupShape = " & udtLibStyle.BraCupShape _
                & ",  UCupStyle = " & udtLibStyle.UCupStyle _
                & ",  BraBackStyle = " & udtLibStyle.BraBackStyle _
                & ",  PantyStyle = " & udtLibStyle.PantyStyle _
                & ",  CrotchPanel = '" & udtLibStyle.CrotchPanel _
                & "',  StrapStyle = " & udtLibStyle.StrapStyle _
                & ", Pocket1 = " & udtLibStyle.Pocket1 _
                & ", Pocket2 = " & udtLibStyle.Pocket2 _
                & ", Pocket3 = " & udtLibStyle.Pocket3 _
                & ", Pocket4 = " & udtLibStyle.Pocket4 _
                & ", Pocket5 = " & udtLibStyle.Pocket5 _
                & ", Pocket6 = " & udtLibStyle.Pocket6 _
                & ", Pocket7 = " & udtLibStyle.Pocket7 _
                & ", Pocket8 = " & udtLibStyle.Pocket8 _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            ' Numeric fields are joined into the SQL with &, which in Visual Basic turns them into
            ' text using the current culture's formatting. The Settings updates instead use
            ' ToString with the invariant culture.
            cmd.CommandText = sSQL
            ' When no row has this StyleName, GarmentType and ProgramFlag, ExecuteNonQuery changes
            ' nothing and returns 0. The method gives the caller no sign of this.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The name found by reflection is this method's own name, so the report for a failed
            ' update is kept apart from the report for a failed insert.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close in Finally releases the connection after both success and failure, before
            ' control goes back to SaveLibStyleRecord or any other caller.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the StyleSettings row for the current style and then fills it through
    ''' UpdateLibStyleSettings.
    ''' </summary>
    Friend Sub SaveLibStyleSettings()

        ' The same pattern as SaveLibStyleRecord is used: a connection of its own, an insert
        ' inside the Try, and then the update after the Try block.
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' This connection is separate from any connection used by the other Save methods. The
            ' four tables are written in separate steps, so one can succeed while another fails.
            Conn.Open()


            ' Only the key columns are inserted. Every measurement column is set by
            ' UpdateLibStyleSettings, so until that runs the row holds only what the table itself
            ' supplies.
            sSQL = "INSERT INTO StyleSettings(StyleName, GarmentType, ProgramFlag) " _
                & "VALUES ('" & SqlText(udtLibStyle.StyleName) & "', " & udtLibStyle.GarmentType _
                & ", " & udtLibStyle.ProgramFlag & ")"

            ' The insert gives no measurement values. Each of them stays at whatever the table
            ' supplies until UpdateLibStyleSettings runs.
            cmd.CommandText = sSQL
            ' A failure here, for example a key that is already present where the table forbids
            ' duplicates, goes to GeneralError. The method then goes on to the update.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The connection is closed before UpdateLibStyleSettings opens its own, so two
            ' connections to the file are never open at once from this method.
            Conn.Close()
        End Try

        ' As in SaveLibStyleRecord, the update runs even if the insert failed, and it then writes
        ' to any existing row with the same key.
        UpdateLibStyleSettings()

    End Sub

    ''' <summary>
    ''' Fills every measurement column of the StyleSettings row that SaveLibStyleSettings inserted.
    ''' BustPtVert is taken from udtMeas.BustDepth and not from udtLibSetting, so the measurement
    ''' record must be loaded before this runs.
    ''' </summary>
    Friend Sub UpdateLibStyleSettings()
        ' UpdateLibStyleSettings reads udtLibSetting and udtMeas for the values. The row key still
        ' comes from udtLibStyle, so all three records must describe the same style when it runs.
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' The connection stays open only for the single UPDATE that follows. Nothing is read
            ' back to confirm what was written.
            Conn.Open()

            ' Each value goes through ToString(CultureInfo.InvariantCulture), so the SQL text
            ' always uses a dot as the decimal separator. Under a culture with a decimal comma,
            ' 1.5 would come out as "1,5", and the comma would be read as the start of the next
            ' SET assignment. Some columns take fields with other names: ArmDepth from
            ' ArmDropSetting, Waistband from WaistbandWidth, Elastic from ElasticWidth,
            ' PantyStretch from PantyStretchType and BustPtHorz from DartPtHorz.
            sSQL = "UPDATE StyleSettings SET FNeckDepth = " & udtLibSetting.FNeckDepth.ToString(CultureInfo.InvariantCulture) _
                & ", BNeckDepth = " & udtLibSetting.BNeckDepth.ToString(CultureInfo.InvariantCulture) _
                & ", NeckWidth = " & udtLibSetting.NeckWidth.ToString(CultureInfo.InvariantCulture) _
                & ", NeckPoint = " & udtLibSetting.NeckPoint.ToString(CultureInfo.InvariantCulture) _
                & ", FinLength = " & udtLibSetting.FinLength.ToString(CultureInfo.InvariantCulture) _
                & ", SheathFinLength = " & udtLibSetting.SheathFinLength.ToString(CultureInfo.InvariantCulture) _
                & ", ShirtFinLength = " & udtLibSetting.ShirtFinLength.ToString(CultureInfo.InvariantCulture) _
                & ", PantsFinLength = " & udtLibSetting.PantsFinLength.ToString(CultureInfo.InvariantCulture) _
                & ", SktFinLength = " & udtLibSetting.SktFinLength.ToString(CultureInfo.InvariantCulture) _
                & ", ShoulderHeight = " & udtLibSetting.ShoulderHeight.ToString(CultureInfo.InvariantCulture) _
                & ", ShoulderPoint = " & udtLibSetting.ShoulderPoint.ToString(CultureInfo.InvariantCulture) _
                & ", ShoulderLength = " & udtLibSetting.ShoulderLength.ToString(CultureInfo.InvariantCulture) _
                & ", CollarPoint = " & udtLibSetting.CollarPoint.ToString(CultureInfo.InvariantCulture) _
                & ", CollarSpread = " & udtLibSetting.CollarSpread.ToString(CultureInfo.InvariantCulture) _
                & ", CollarWidth = " & udtLibSetting.CollarWidth.ToString(CultureInfo.InvariantCulture) _
                & ", CollarBandWidth = " & udtLibSetting.CollarBandWidth.ToString(CultureInfo.InvariantCulture) _
                & ", CollarBandHeight = " & udtLibSetting.CollarBandHeight.ToString(CultureInfo.InvariantCulture) _
                & ", NotchWidth = " & udtLibSetting.NotchWidth.ToString(CultureInfo.InvariantCulture) _
                & ", NotchDepth = " & udtLibSetting.NotchDepth.ToString(CultureInfo.InvariantCulture) _
                & ", NotchAngle = " & udtLibSetting.NotchAngle.ToString(CultureInfo.InvariantCulture) _
                & ", PeakDepth = " & udtLibSetting.PeakDepth.ToString(CultureInfo.InvariantCulture) _
                & ", LapelWidth = " & udtLibSetting.LapelWidth.ToString(CultureInfo.InvariantCulture) _
                & ", LapelAngle = " & udtLibSetting.LapelAngle.ToString(CultureInfo.InvariantCulture) _
                & ", NotchPoint = " & udtLibSetting.NotchPoint.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveGathers = " & udtLibSetting.SleeveGathers.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveHemCir = " & udtLibSetting.SleeveHemCir.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveLength = " & udtLibSetting.SleeveLength.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveCapHeight = " & udtLibSetting.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveHemWidth = " & udtLibSetting.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveElbowDepth = " & udtLibSetting.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveElbowCir = " & udtLibSetting.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) _
                & ", SleevePleatWidth = " & udtLibSetting.SleevePleatWidth.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveCapEase = " & udtLibSetting.SleeveCapEase.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveFlare = " & udtLibSetting.SleeveFlare.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveCuffWidth = " & udtLibSetting.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) _
                & ", SleeveCuffLength = " & udtLibSetting.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) _
                & ", FDartPosition = " & udtLibSetting.FDartPosition.ToString(CultureInfo.InvariantCulture) _
                & ", BDartPosition = " & udtLibSetting.BDartPosition.ToString(CultureInfo.InvariantCulture) _
                & ", FTorsoDartPosition = " & udtLibSetting.FTorsoDartPosition.ToString(CultureInfo.InvariantCulture) _
                & ", BTorsoDartPosition = " & udtLibSetting.BTorsoDartPosition.ToString(CultureInfo.InvariantCulture) _
                & ", LFDartLength = " & udtLibSetting.LFDartLength.ToString(CultureInfo.InvariantCulture) _
                & ", LBDartLength = " & udtLibSetting.LBDartLength.ToString(CultureInfo.InvariantCulture) _
                & ", UFDartLength = " & udtLibSetting.UFDartLength.ToString(CultureInfo.InvariantCulture) _
                & ", UBDartLength = " & udtLibSetting.UBDartLength.ToString(CultureInfo.InvariantCulture) _
                & ", BustPtVert = " & udtMeas.BustDepth.ToString(CultureInfo.InvariantCulture) _
                & ", BustPtHorz = " & udtLibSetting.DartPtHorz.ToString(CultureInfo.InvariantCulture) _
                & ", BShoulderDartLength = " & udtLibSetting.BShoulderDartLength.ToString(CultureInfo.InvariantCulture) _
                & ", ShoulderDartPos = " & udtLibSetting.ShoulderDartPos.ToString(CultureInfo.InvariantCulture) _
                & ", DartOverride = " & udtLibSetting.DartOverride.ToString(CultureInfo.InvariantCulture) _
                & ", BustCupAdj = " & udtLibSetting.BustCupAdj.ToString(CultureInfo.InvariantCulture) _
                & ", SideArmPoint = " & udtLibSetting.SideArmPoint.ToString(CultureInfo.InvariantCulture) _
                & ", SideWaistPoint = " & udtLibSetting.SideWaistPoint.ToString(CultureInfo.InvariantCulture) _
                & ", SideHipPoint = " & udtLibSetting.SideHipPoint.ToString(CultureInfo.InvariantCulture) _
                & ", ArmDepth = " & udtLibSetting.ArmDropSetting.ToString(CultureInfo.InvariantCulture) _
                & ", TummyAdj = " & udtLibSetting.TummyAdj.ToString(CultureInfo.InvariantCulture) _
                & ", RaiseWaist = " & udtLibSetting.RaiseWaist.ToString(CultureInfo.InvariantCulture) _
                & ", Blousing = " & udtLibSetting.Blousing.ToString(CultureInfo.InvariantCulture) _
                & ", ButtonWidth = " & udtLibSetting.ButtonWidth.ToString(CultureInfo.InvariantCulture) _
                & ", NumButtons = " & udtLibSetting.NumButtons.ToString(CultureInfo.InvariantCulture) _
                & ", SSMove = " & udtLibSetting.SSMove.ToString(CultureInfo.InvariantCulture) _
                & ", CfDrop = " & udtLibSetting.CfDrop.ToString(CultureInfo.InvariantCulture) _
                & ", CbDrop = " & udtLibSetting.CbDrop.ToString(CultureInfo.InvariantCulture) _
                & ", SsDrop = " & udtLibSetting.SsDrop.ToString(CultureInfo.InvariantCulture) _
                & ", PantCuffWidth = " & udtLibSetting.PantCuffWidth.ToString(CultureInfo.InvariantCulture) _
                & ", KneeCir = " & udtLibSetting.KneeCir.ToString(CultureInfo.InvariantCulture) _
                & ", PantPanelWidth = " & udtLibSetting.PantPanelWidth.ToString(CultureInfo.InvariantCulture) _
                & ", PantFlare = " & udtLibSetting.PantFlare.ToString(CultureInfo.InvariantCulture) _
                & ", PantHemCir = " & udtLibSetting.PantHemCir.ToString(CultureInfo.InvariantCulture) _
                & ", KneeDepth = " & udtLibSetting.KneeDepth.ToString(CultureInfo.InvariantCulture) _
                & ", SkirtYokeDepth = " & udtLibSetting.SkirtYokeDepth.ToString(CultureInfo.InvariantCulture) _
                & ", SkirtGathers = " & udtLibSetting.SkirtGathers.ToString(CultureInfo.InvariantCulture) _
                & ", HemFlare = " & udtLibSetting.HemFlare.ToString(CultureInfo.InvariantCulture) _
                & ", Waistband = " & udtLibSetting.WaistbandWidth.ToString(CultureInfo.InvariantCulture) _
                & ", Elastic = " & udtLibSetting.ElasticWidth.ToString(CultureInfo.InvariantCulture) _
                & ", PleatWidth = " & udtLibSetting.PleatWidth.ToString(CultureInfo.InvariantCulture) _
                & ", KickPleatHeight = " & udtLibSetting.KickPleatHeight.ToString(CultureInfo.InvariantCulture) _
                & ", LowWaist = " & udtLibSetting.LowWaist.ToString(CultureInfo.InvariantCulture) _
                & ", HipShape = " & udtLibSetting.HipShape.ToString(CultureInfo.InvariantCulture) _
                & ", HipDepth = " & udtLibSetting.HipDepth.ToString(CultureInfo.InvariantCulture) _
                & ", FlareDepth = " & udtLibSetting.FlareDepth.ToString(CultureInfo.InvariantCulture) _
                & ", StrapWidth = " & udtLibSetting.StrapWidth.ToString(CultureInfo.InvariantCulture) _
                & ", GodetHeight = " & udtLibSetting.GodetHeight.ToString(CultureInfo.InvariantCulture) _
                & ", GodetWidth = " & udtLibSetting.GodetWidth.ToString(CultureInfo.InvariantCulture) _
                & ", RuffleWidth = " & udtLibSetting.RuffleWidth.ToString(CultureInfo.InvariantCulture) _
                & ", RuffleGathers = " & udtLibSetting.RuffleGathers.ToString(CultureInfo.InvariantCulture) _
                & ", PointDepth = " & udtLibSetting.PointDepth.ToString(CultureInfo.InvariantCulture) _
                & ", CrotchWidth = " & udtLibSetting.CrotchWidth.ToString(CultureInfo.InvariantCulture) _
                & ", FrontHemDepth = " & udtLibSetting.FrontHemDepth.ToString(CultureInfo.InvariantCulture) _
                & ", CfExtension = " & udtLibSetting.CfExtension.ToString(CultureInfo.InvariantCulture) _
                & ", CbExtension = " & udtLibSetting.CbExtension.ToString(CultureInfo.InvariantCulture) _
                & ", ChestEase = " & udtLibSetting.ChestEase.ToString(CultureInfo.InvariantCulture) _
                & ", WaistEase = " & udtLibSetting.WaistEase.ToString(CultureInfo.InvariantCulture) _
                & ", HipEase = " & udtLibSetting.HipEase.ToString(CultureInfo.InvariantCulture) _
                & ", CrotchEase = " & udtLibSetting.CrotchEase.ToString(CultureInfo.InvariantCulture) _
                & ", SeamAll = " & udtLibSetting.SeamAll.ToString(CultureInfo.InvariantCulture) _
                & ", HemWidth = " & udtLibSetting.HemWidth.ToString(CultureInfo.InvariantCulture) _
                & ", FacingWidth = " & udtLibSetting.FacingWidth.ToString(CultureInfo.InvariantCulture) _
                & ", CfWaistDepth = " & udtLibSetting.CfWaistDepth.ToString(CultureInfo.InvariantCulture) _
                & ", CbWaistDepth = " & udtLibSetting.CbWaistDepth.ToString(CultureInfo.InvariantCulture) _
                & ", FYokeDepth = " & udtLibSetting.FYokeDepth.ToString(CultureInfo.InvariantCulture) _
                & ", BYokeDepth = " & udtLibSetting.BYokeDepth.ToString(CultureInfo.InvariantCulture) _
                & ", YokeGathers = " & udtLibSetting.YokeGathers.ToString(CultureInfo.InvariantCulture) _
                & ", LYokeDepth = " & udtLibSetting.LYokeDepth.ToString(CultureInfo.InvariantCulture) _
                & ", TrainLength = " & udtLibSetting.TrainLength.ToString(CultureInfo.InvariantCulture) _
                & ", StretchType = " & udtLibSetting.StretchType.ToString(CultureInfo.InvariantCulture) _
                & ", PantyStretch = " & udtLibSetting.PantyStretchType.ToString(CultureInfo.InvariantCulture) _
                & ", FootLength = " & udtLibSetting.FootLength.ToString(CultureInfo.InvariantCulture) _
                & ", CfLength = " & udtLibSetting.CfLength.ToString(CultureInfo.InvariantCulture) _
                & ", DartWidth = " & udtLibSetting.DartWidth.ToString(CultureInfo.InvariantCulture) _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            ' All these columns are set by one statement. If any part of the SQL text is invalid,
            ' none of the columns change and GeneralError reports the failure.
            cmd.CommandText = sSQL
            ' No row is matched when the insert failed and no earlier row has this key; in that
            ' case nothing is written and no error is raised.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The Finally block closes the connection both after an error and after a normal
            ' finish, before control returns to SaveLibStyleSettings.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the StyleSettings2 row for the current style and then fills it through
    ''' UpdateLibStyleSettings2.
    ''' </summary>
    Friend Sub SaveLibStyleSettings2()

        ' This follows the same insert-then-update order as SaveLibStyleSettings, but for the
        ' StyleSettings2 table.
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' This is another connection of its own; no transaction spans it and the connection
            ' used by UpdateLibStyleSettings2.
            Conn.Open()


            ' Only the key columns are inserted; the pocket, accessory and bra values come from
            ' the update that follows.
            sSQL = "INSERT INTO StyleSettings2(StyleName, GarmentType, ProgramFlag) " _
                & "VALUES ('" & SqlText(udtLibStyle.StyleName) & "', " & udtLibStyle.GarmentType _
                & ", " & udtLibStyle.ProgramFlag & ")"

            ' Only the key goes in here. StyleSettings2 therefore holds a key-only row until
            ' UpdateLibStyleSettings2 fills it.
            cmd.CommandText = sSQL
            ' An error from this insert, such as a duplicate key that the table rejects, is
            ' reported and does not stop the update below.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The connection is released before the update opens another one against the same
            ' database.
            Conn.Close()
        End Try

        ' The update runs even if the insert failed, and it then writes to any existing row with
        ' the same key.
        UpdateLibStyleSettings2()

    End Sub

    ''' <summary>
    ''' Writes the chest, neck, crotch, pocket, accessory, bra and strap values into the
    ''' StyleSettings2 row whose key matches udtLibStyle. SaveLibStyleSettings2 calls it after its
    ''' insert, and a caller can also run it alone to overwrite an existing row. Every value is
    ''' turned into text with the invariant culture before it is joined into the SQL.
    ''' </summary>
    Friend Sub UpdateLibStyleSettings2()
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' As in the other Update methods, the open connection serves one statement only and is
            ' closed in Finally.
            Conn.Open()

            ' The A columns come from udtAccess and not from udtLibSetting, so that record must be
            ' filled before this call as well. PktBag is taken from BagDepth and UFlapHeight from
            ' UFLapHeight. Decimals use the invariant culture for the same reason as in
            ' UpdateLibStyleSettings.
            sSQL = "UPDATE StyleSettings2 SET FChestLevel = " & udtLibSetting.FChestLevel.ToString(CultureInfo.InvariantCulture) _
                & ", FChestWidth = " & udtLibSetting.FChestWidth.ToString(CultureInfo.InvariantCulture) _
                & ", BChestLevel = " & udtLibSetting.BChestLevel.ToString(CultureInfo.InvariantCulture) _
                & ", BChestWidth = " & udtLibSetting.BChestWidth.ToString(CultureInfo.InvariantCulture) _
                & ", FNeckHeight = " & udtLibSetting.FNeckHeight.ToString(CultureInfo.InvariantCulture) _
                & ", FNeckWidth = " & udtLibSetting.FNeckWidth.ToString(CultureInfo.InvariantCulture) _
                & ", BNeckHeight = " & udtLibSetting.BNeckHeight.ToString(CultureInfo.InvariantCulture) _
                & ", BNeckWidth = " & udtLibSetting.BNeckWidth.ToString(CultureInfo.InvariantCulture) _
                & ", FCrotchHeight = " & udtLibSetting.FCrotchHeight.ToString(CultureInfo.InvariantCulture) _
                & ", BCrotchHeight = " & udtLibSetting.BCrotchHeight.ToString(CultureInfo.InvariantCulture) _
                & ", FCrotchWidth = " & udtLibSetting.FCrotchWidth.ToString(CultureInfo.InvariantCulture) _
                & ", BCrotchWidth = " & udtLibSetting.BCrotchWidth.ToString(CultureInfo.InvariantCulture) _
                & ", FCrotchExt = " & udtLibSetting.FCrotchExt.ToString(CultureInfo.InvariantCulture) _
                & ", BCrotchExt = " & udtLibSetting.BCrotchExt.ToString(CultureInfo.InvariantCulture) _
                & ", LPocketHeight = " & udtLibSetting.LPocketHeight.ToString(CultureInfo.InvariantCulture) _
                & ", LPocketWidth = " & udtLibSetting.LPocketWidth.ToString(CultureInfo.InvariantCulture) _
                & ", UPocketHeight = " & udtLibSetting.UPocketHeight.ToString(CultureInfo.InvariantCulture) _
                & ", UPocketWidth = " & udtLibSetting.UPocketWidth.ToString(CultureInfo.InvariantCulture) _
                & ", UFlapWidth = " & udtLibSetting.UFlapWidth.ToString(CultureInfo.InvariantCulture) _
                & ", UFlapHeight = " & udtLibSetting.UFLapHeight.ToString(CultureInfo.InvariantCulture) _
                & ", PktOpen = " & udtLibSetting.PktOpen.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight1 = " & udtLibSetting.PktHeight1.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth1 = " & udtLibSetting.PktWidth1.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight2 = " & udtLibSetting.PktHeight2.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth2 = " & udtLibSetting.PktWidth2.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight3 = " & udtLibSetting.PktHeight3.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth3 = " & udtLibSetting.PktWidth3.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight4 = " & udtLibSetting.PktHeight4.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth4 = " & udtLibSetting.PktWidth4.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight5 = " & udtLibSetting.PktHeight5.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth5 = " & udtLibSetting.PktWidth5.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight6 = " & udtLibSetting.PktHeight6.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth6 = " & udtLibSetting.PktWidth6.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight7 = " & udtLibSetting.PktHeight7.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth7 = " & udtLibSetting.PktWidth7.ToString(CultureInfo.InvariantCulture) _
                & ", PktHeight8 = " & udtLibSetting.PktHeight8.ToString(CultureInfo.InvariantCulture) _
                & ", PktWidth8 = " & udtLibSetting.PktWidth8.ToString(CultureInfo.InvariantCulture) _
                & ", PktDepth = " & udtLibSetting.PktDepth.ToString(CultureInfo.InvariantCulture) _
                & ", PktBag = " & udtLibSetting.BagDepth.ToString(CultureInfo.InvariantCulture) _
                & ", AHeight = " & udtAccess.Height.ToString(CultureInfo.InvariantCulture) _
                & ", ALength = " & udtAccess.Length.ToString(CultureInfo.InvariantCulture) _
                & ", AWidth = " & udtAccess.Width.ToString(CultureInfo.InvariantCulture) _
                & ", ADiameter = " & udtAccess.Diameter.ToString(CultureInfo.InvariantCulture) _
                & ", ADepth = " & udtAccess.Depth.ToString(CultureInfo.InvariantCulture) _
                & ", ACircum = " & udtAccess.Circum.ToString(CultureInfo.InvariantCulture) _
                & ", AOpenHeight = " & udtAccess.OpenHeight.ToString(CultureInfo.InvariantCulture) _
                & ", AOpenWidth = " & udtAccess.OpenWidth.ToString(CultureInfo.InvariantCulture) _
                & ", BraStretchType0 = " & udtLibSetting.BraStretchType0.ToString(CultureInfo.InvariantCulture) _
                & ", BraStretchType1 = " & udtLibSetting.BraStretchType1.ToString(CultureInfo.InvariantCulture) _
                & ", BraStretchType2 = " & udtLibSetting.BraStretchType2.ToString(CultureInfo.InvariantCulture) _
                & ", BraStretchType3 = " & udtLibSetting.BraStretchType3.ToString(CultureInfo.InvariantCulture) _
                & ", BraStretchType4 = " & udtLibSetting.BraStretchType4.ToString(CultureInfo.InvariantCulture) _
                & ", BraHeight = " & udtLibSetting.BraHeight.ToString(CultureInfo.InvariantCulture) _
                & ", BraCfWidth = " & udtLibSetting.BraCfWidth.ToString(CultureInfo.InvariantCulture) _
                & ", BraCfHeight = " & udtLibSetting.BraCfHeight.ToString(CultureInfo.InvariantCulture) _
                & ", BraCbHeight = " & udtLibSetting.BraCbHeight.ToString(CultureInfo.InvariantCulture) _
                & ", BraBand = " & udtLibSetting.BraBand.ToString(CultureInfo.InvariantCulture) _
                & ", BraUnderarmHeight = " & udtLibSetting.BraUnderarmHeight.ToString(CultureInfo.InvariantCulture) _
                & ", FStrapOffset = " & udtLibSetting.FStrapOffset.ToString(CultureInfo.InvariantCulture) _
                & ", BStrapOffset = " & udtLibSetting.BStrapOffset.ToString(CultureInfo.InvariantCulture) _
                & ", FStrapLength = " & udtLibSetting.FStrapLength.ToString(CultureInfo.InvariantCulture) _
                & ", BStrapLength = " & udtLibSetting.BStrapLength.ToString(CultureInfo.InvariantCulture) _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            ' The eight numbered pocket height and width pairs go to PktHeight1 through PktHeight8
            ' and PktWidth1 through PktWidth8 in the same order as their field numbers.
            cmd.CommandText = sSQL
            ' When no row matches the key, the statement changes nothing and the method ends
            ' without any sign of it.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The Finally block closes the connection both after an error and after a normal
            ' finish.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates the StyleText row for the current style and then fills the rest of its text columns
    ''' through UpdateLibStyleText.
    ''' </summary>
    Friend Sub SaveLibStyleText()
        ' This is the only Save method whose insert writes values beyond the key and a few flags
        ' taken from udtLibStyle; it also reads udtLibStyleText.
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' The connection opened here is not shared with UpdateLibStyleText, which opens its
            ' own.
            Conn.Open()

            ' Besides the key, this insert writes the UStyle and LStyle text from udtLibStyleText,
            ' not the numeric UStyle and LStyle from udtLibStyle.
            sSQL = "INSERT INTO StyleText(StyleName, GarmentType, UStyle, LStyle, ProgramFlag) " _
                & "VALUES ('" & SqlText(udtLibStyle.StyleName) & "', " & udtLibStyle.GarmentType & ", '" _
                & SqlText(udtLibStyleText.UStyle) & "', '" _
                & SqlText(udtLibStyleText.LStyle) & "', " & udtLibStyle.ProgramFlag & ")"

            ' SqlText is applied to StyleName and to both text values, so a quote in any of them
            ' stays part of the literal and does not end the string early.
            cmd.CommandText = sSQL
            ' If the insert fails, GeneralError reports it, and the UStyle and LStyle text still
            ' reach any existing row through the update below.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The Finally block releases the connection before UpdateLibStyleText runs.
            Conn.Close()
        End Try

        ' The update runs even if the insert failed, and it then writes to any existing row with
        ' the same key.
        UpdateLibStyleText()

    End Sub


    ''' <summary>
    ''' Writes the text form of each style option into the StyleText row whose key matches
    ''' udtLibStyle. Every value comes from udtLibStyleText and the key comes from udtLibStyle, so
    ''' both records must describe the same style. SaveLibStyleText calls it after its insert, and a
    ''' caller can also run it alone to overwrite stored text.
    ''' </summary>
    Friend Sub UpdateLibStyleText()
        Dim Conn As SqlCeConnection
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            cmd.Connection = Conn
            ' The open connection serves this single UPDATE and is closed in Finally.
            Conn.Open()

            ' Every column here is text, and every value goes through SqlText. Some columns take
            ' fields with other names: Collar from CollarStyle, CollarNotchType from NotchShape,
            ' CollarShawl from ShawlType, PantLegCut from LegCut, Stretch from StretchFactor, and
            ' FrontDarts and BackDarts from FDarts and BDarts. UStyle and LStyle were already
            ' written by the insert and are written again here.
            sSQL = "UPDATE StyleText SET UStyle = '" & SqlText(udtLibStyleText.UStyle) _
                & "', LStyle = '" & SqlText(udtLibStyleText.LStyle) _
                & "', FNeckline = '" & SqlText(udtLibStyleText.FNeckline) _
                & "', BNeckline = '" & SqlText(udtLibStyleText.BNeckline) _
                & "', UClosure = '" & SqlText(udtLibStyleText.UClosure) _
                & "', LClosure = '" & SqlText(udtLibStyleText.LClosure) _
                & "', FrontDarts = '" & SqlText(udtLibStyleText.FDarts) _
                & "', BackDarts = '" & SqlText(udtLibStyleText.BDarts) _
                & "', LWaistline = '" & SqlText(udtLibStyleText.LWaistline) _
                & "', LDarts = '" & SqlText(udtLibStyleText.LDarts) _
                & "', DartStyle = '" & SqlText(udtLibStyleText.DartStyle) _
                & "', FDartShape = '" & SqlText(udtLibStyleText.FDartShape) _
                & "', BDartShape = '" & SqlText(udtLibStyleText.BDartShape) _
                & "', LPocket = '" & SqlText(udtLibStyleText.LPocket) _
                & "', Pocket1 = '" & SqlText(udtLibStyleText.Pocket1) _
                & "', Pocket2 = '" & SqlText(udtLibStyleText.Pocket2) _
                & "', Pocket3 = '" & SqlText(udtLibStyleText.Pocket3) _
                & "', Pocket4 = '" & SqlText(udtLibStyleText.Pocket4) _
                & "', Pocket5 = '" & SqlText(udtLibStyleText.Pocket5) _
                & "', Pocket6 = '" & SqlText(udtLibStyleText.Pocket6) _
                & "', Pocket7 = '" & SqlText(udtLibStyleText.Pocket7) _
                & "', Pocket8 = '" & SqlText(udtLibStyleText.Pocket8) _
                & "', LapelStyle = '" & SqlText(udtLibStyleText.LapelStyle) _
                & "', LapelShape = '" & SqlText(udtLibStyleText.LapelShape) _
                & "', Collar = '" & SqlText(udtLibStyleText.CollarStyle) _
                & "', CollarRollType = '" & SqlText(udtLibStyleText.CollarRollType) _
                & "', CollarStyleLine = '" & SqlText(udtLibStyleText.CollarStyleLine) _
                & "', CollarNotchType = '" & SqlText(udtLibStyleText.NotchShape) _
                & "', CollarShawl = '" & SqlText(udtLibStyleText.ShawlType) _
                & "', ULength = '" & SqlText(udtLibStyleText.ULength) _
                & "', SkirtLength = '" & SqlText(udtLibStyleText.SkirtLength) _
                & "', SheathLength = '" & SqlText(udtLibStyleText.SheathLength) _
                & "', PantLength = '" & SqlText(udtLibStyleText.PantLength) _
                & "', HemlineTreatment = '" & SqlText(udtLibStyleText.HemlineTreatment) _
                & "', HemlineSweep = '" & SqlText(udtLibStyleText.HemlineSweep) _
                & "', FrontHemShape = '" & SqlText(udtLibStyleText.FHemShape) _
                & "', BackHemShape = '" & SqlText(udtLibStyleText.BHemShape) _
                & "', GodetStyle = '" & SqlText(udtLibStyleText.GodetStyle) _
                & "', InsetPleats = '" & SqlText(udtLibStyleText.InsetPleats) _
                & "', PantLegCut = '" & SqlText(udtLibStyleText.LegCut) _
                & "', UYoke = '" & SqlText(udtLibStyleText.UYoke) _
                & "', LYoke = '" & SqlText(udtLibStyleText.LYoke) _
                & "', YokeStyle = '" & SqlText(udtLibStyleText.YokeStyle) _
                & "', YokeSeam = '" & SqlText(udtLibStyleText.YokeSeam) _
                & "', SleeveStyle = '" & SqlText(udtLibStyleText.SleeveStyle) _
                & "', SleeveCuff = '" & SqlText(udtLibStyleText.SleeveCuff) _
                & "', SleeveLength = '" & SqlText(udtLibStyleText.SleeveLength) _
                & "', SleeveGodetStyle = '" & SqlText(udtLibStyleText.SleeveGodetStyle) _
                & "', SleevePlacket = '" & SqlText(udtLibStyleText.SleevePlacket) _
                & "', SleeveRaglanStyle = '" & SqlText(udtLibStyleText.RaglanStyle) _
                & "', SleeveSeam = '" & SqlText(udtLibStyleText.SleeveSeam) _
                & "', SleevePleat = '" & SqlText(udtLibStyleText.SleevePleat) _
                & "', SleeveHemShape = '" & SqlText(udtLibStyleText.SleeveHemShape) _
                & "', NumTiers = '" & SqlText(udtLibStyleText.NumTiers) _
                & "', NumGores = '" & SqlText(udtLibStyleText.NumGores) _
                & "', SkirtWrapShape = '" & SqlText(udtLibStyleText.SkirtWrapShape) _
                & "', SkirtFlounce = '" & SqlText(udtLibStyleText.SkirtFlounce) _
                & "', CbBackStyle = '" & SqlText(udtLibStyleText.CbBackStyle) _
                & "', PeplumStyle = '" & SqlText(udtLibStyleText.PeplumStyle) _
                & "', Lining = '" & SqlText(udtLibStyleText.Lining) _
                & "', MidriffStyle = '" & SqlText(udtLibStyleText.MidriffStyle) _
                & "', KimonoStyle = '" & SqlText(udtLibStyleText.KimonoStyle) _
                & "', CrotchCut = '" & SqlText(udtLibStyleText.CrotchCut) _
                & "', PantsHemline = '" & SqlText(udtLibStyleText.PantsHemline) _
                & "', LeotardLegStyle = '" & SqlText(udtLibStyleText.LeotardLegStyle) _
                & "', Silhouette = '" & SqlText(udtLibStyleText.Silhouette) _
                & "', WaistFit = '" & SqlText(udtLibStyleText.WaistFit) _
                & "', TrainStyle = '" & SqlText(udtLibStyleText.TrainStyle) _
                & "', TrainWaist = '" & SqlText(udtLibStyleText.TrainWaist) _
                & "', TrainHemline = '" & SqlText(udtLibStyleText.TrainHemline) _
                & "', Stretch = '" & SqlText(udtLibStyleText.StretchFactor) _
                & "', BraCupCut = '" & SqlText(udtLibStyleText.BraCupCut) _
                & "', NumCupSeams = '" & SqlText(udtLibStyleText.NumCupSeams) _
                & "', LowerBraBand = '" & SqlText(udtLibStyleText.LowerBraBand) _
                & "', BraClosure = '" & SqlText(udtLibStyleText.BraClosure) _
                & "', BraCupShape = '" & SqlText(udtLibStyleText.BraCupShape) _
                & "', UCupStyle = '" & SqlText(udtLibStyleText.UCupStyle) _
                & "', BraBackStyle = '" & SqlText(udtLibStyleText.BraBackStyle) _
                & "', StrapStyle = '" & SqlText(udtLibStyleText.StrapStyle) _
                & "', LeotardStyle = '" & SqlText(udtLibStyleText.LeotardStyle) _
                & "', PanelStyle = '" & SqlText(udtLibStyleText.PanelStyle) _
                & "', InsetPanel = '" & SqlText(udtLibStyleText.InsetPanel) _
                & "', PantyStretch = '" & SqlText(udtLibStyleText.PantyStretch) _
                & "', PantyStyle = '" & SqlText(udtLibStyleText.PantyStyle) _
                & "', CorsetTabs = '" & SqlText(udtLibStyleText.CorsetTabs) _
                & "', Styleline = '" & SqlText(udtLibStyleText.Styleline) _
                & "', BraStretch0 = '" & SqlText(udtLibStyleText.BraStretch0) _
                & "', BraStretch1 = '" & SqlText(udtLibStyleText.BraStretch1) _
                & "', BraStretch2 = '" & SqlText(udtLibStyleText.BraStretch2) _
                & "', BraStretch3 = '" & SqlText(udtLibStyleText.BraStretch3) _
                & "', BraStretch4 = '" & SqlText(udtLibStyleText.BraStretch4) _
                & "'WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag


            ' Because every value passes through SqlText, a description such as Men's Shirt is
            ' stored intact and does not break the statement.
            cmd.CommandText = sSQL
            ' When no StyleText row has the key, nothing is written. CheckForLibStyleTextRecord
            ' can show beforehand whether such a row exists.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close runs in Finally, so the connection is released even when the statement fails.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether a StyleText row exists for the current StyleName, GarmentType and
    ''' ProgramFlag.
    ''' </summary>
    Friend Function CheckForLibStyleTextRecord() As Boolean

        ' Each CheckFor function follows the same steps: build a SELECT for the current key, fill
        ' a DataTable with an adapter, look through the returned rows for a StyleName match, and
        ' dispose the table and connection.
        Dim Conn As SqlCeConnection
        Dim sSQL As String = ""
        Dim RecordExists As Boolean = False
        ' The DataTable lives only inside this call and receives the rows that Fill returns.
        Dim libStyleTextData As New DataTable
        Dim libStyleTextRow As DataRow
        Dim i As Integer = 0

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            ' The filter uses the same three key values as the insert and update, so a True result
            ' means the update would find a row to change.
            sSQL = "SELECT * FROM StyleText " _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            ' The adapter opens the closed connection for Fill and closes it again afterwards.
            ' Conn is therefore never opened here, and the Finally block only disposes it.
            Dim daLibStyleTextData As New SqlCeDataAdapter(sSQL, Conn)
            ' Fill adds one DataRow for each matching record. When nothing matches, the table
            ' stays empty, the loop below never runs, and RecordExists keeps its False.
            daLibStyleTextData.Fill(libStyleTextData)

            ' The loop leaves through Exit For as soon as a StyleName match sets RecordExists, so
            ' later rows are never looked at.
            For Each libStyleTextRow In libStyleTextData.Rows
                libStyleTextRow = libStyleTextData.Rows(i)
                ' The comparison ignores case on both sides; for example, "Blouse" in the table
                ' matches "BLOUSE" in udtLibStyle.
                If CStr(libStyleTextRow("StyleName")).ToUpper = udtLibStyle.StyleName.ToUpper Then
                    ' CInt converts the stored GarmentType for the comparison. A DBNull value in
                    ' that column makes CInt throw, and the Catch then reports the error while the
                    ' function returns False.
                    If CInt(libStyleTextRow("GarmentType")) = udtLibStyle.GarmentType Then
                        RecordExists = True
                        Exit For
                    Else
                        RecordExists = True
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The table and connection are disposed in Finally, so they are freed both after a
            ' failed query and after a successful one.
            libStyleTextData.Dispose()
            Conn.Dispose()
        End Try

        ' RecordExists starts as False, so both an empty result and a caught query error return
        ' False. A failed lookup reads the same as no record.
        Return RecordExists

    End Function

    ''' <summary>
    ''' Reports whether a StyleOptions row exists for the current StyleName, GarmentType and
    ''' ProgramFlag. An empty result or a query error gives False.
    ''' </summary>
    Friend Function CheckForLibStyleRecord() As Boolean

        ' This function follows the same pattern as CheckForLibStyleTextRecord, but it queries
        ' StyleOptions.
        Dim Conn As SqlCeConnection
        Dim sSQL As String = ""
        Dim RecordExists As Boolean = False
        Dim libStyleData As New DataTable
        Dim libStyleRow As DataRow
        Dim i As Integer = 0

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            ' SaveLibStyleRecord always runs its insert, so this check lets a caller see first
            ' whether a StyleOptions row with this key is already there.
            sSQL = "SELECT * FROM StyleOptions " _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            Dim daLibStyleData As New SqlCeDataAdapter(sSQL, Conn)
            ' As in CheckForLibStyleTextRecord, the adapter opens and closes the connection itself
            ' during Fill.
            daLibStyleData.Fill(libStyleData)

            ' An empty result skips the loop entirely, and the function then returns False.
            For Each libStyleRow In libStyleData.Rows
                libStyleRow = libStyleData.Rows(i)
                ' ToUpper on each side uses the current culture's casing rules. A stored "Blouse"
                ' and a current "BLOUSE" compare as equal.
                If CStr(libStyleRow("StyleName")).ToUpper = udtLibStyle.StyleName.ToUpper Then
                    ' A DBNull in GarmentType makes CInt throw; the Catch reports it, and the
                    ' function returns False.
                    If CInt(libStyleRow("GarmentType")) = udtLibStyle.GarmentType Then
                        RecordExists = True
                        Exit For
                    Else
                        RecordExists = True
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' An error here is reported but not thrown, so the caller sees only the False return
            ' and cannot tell a failed query from a missing row.
            GeneralError(sProcName, ex)
        Finally
            libStyleData.Dispose()
            ' Disposing the connection in Finally frees it whether Fill succeeded or not.
            Conn.Dispose()
        End Try

        ' True is returned only when the loop found a returned row with a matching StyleName
        ' before any exception occurred.
        Return RecordExists

    End Function

    ''' <summary>
    ''' Reports whether a StyleSettings row exists for the current StyleName, GarmentType and
    ''' ProgramFlag. An empty result or a query error gives False.
    ''' </summary>
    Friend Function CheckForLibSettingsRecord() As Boolean

        ' This function follows the same pattern again, but it checks StyleSettings, the table
        ' written by SaveLibStyleSettings and UpdateLibStyleSettings.
        Dim Conn As SqlCeConnection
        Dim sSQL As String = ""
        Dim RecordExists As Boolean = False
        Dim libSettingData As New DataTable
        Dim libSettingRow As DataRow
        Dim i As Integer = 0

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            ' This filter is the one used by the WHERE clause of UpdateLibStyleSettings, so a True
            ' result means that update would find a row to change.
            sSQL = "SELECT * FROM StyleSettings " _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            Dim daLibSettingData As New SqlCeDataAdapter(sSQL, Conn)
            ' Fill opens and closes the connection as needed. An error here, such as a missing
            ' table, goes to the Catch, and the function returns False.
            daLibSettingData.Fill(libSettingData)

            For Each libSettingRow In libSettingData.Rows
                libSettingRow = libSettingData.Rows(i)
                ' CStr of a DBNull StyleName throws, and the function then reports the error and
                ' returns False.
                If CStr(libSettingRow("StyleName")).ToUpper = udtLibStyle.StyleName.ToUpper Then
                    If CInt(libSettingRow("GarmentType")) = udtLibStyle.GarmentType Then
                        RecordExists = True
                        Exit For
                    Else
                        RecordExists = True
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            libSettingData.Dispose()
            ' Disposal happens in Finally, so the connection is freed even when the query throws.
            Conn.Dispose()
        End Try

        ' Only True or False comes back; the matching row's data is not kept after the table is
        ' disposed.
        Return RecordExists

    End Function

    ''' <summary>
    ''' Reports whether a StyleSettings2 row exists for the current StyleName, GarmentType and
    ''' ProgramFlag. An empty result or a query error gives False.
    ''' </summary>
    Friend Function CheckForLibSettings2Record() As Boolean

        ' This function follows the same pattern for StyleSettings2, the table written by
        ' SaveLibStyleSettings2 and UpdateLibStyleSettings2.
        Dim Conn As SqlCeConnection
        Dim sSQL As String = ""
        Dim RecordExists As Boolean = False
        Dim libSettingData As New DataTable
        Dim libSettingRow As DataRow
        Dim i As Integer = 0

        Conn = New SqlCeConnection(gsLibStylesData)

        Try
            ' The filter matches the WHERE clause of UpdateLibStyleSettings2, so True means that
            ' update would find a row to change.
            sSQL = "SELECT * FROM StyleSettings2 " _
                & "WHERE StyleName = '" & SqlText(udtLibStyle.StyleName) _
                & "' AND GarmentType = " & udtLibStyle.GarmentType _
                & " AND ProgramFlag = " & udtLibStyle.ProgramFlag

            Dim daLibSettingData As New SqlCeDataAdapter(sSQL, Conn)
            ' The adapter manages the connection state itself during Fill, so no explicit Open is
            ' needed.
            daLibSettingData.Fill(libSettingData)

            For Each libSettingRow In libSettingData.Rows
                libSettingRow = libSettingData.Rows(i)
                ' The case-insensitive comparison uses ToUpper under the current culture on both
                ' the stored name and the name in udtLibStyle.
                If CStr(libSettingRow("StyleName")).ToUpper = udtLibStyle.StyleName.ToUpper Then
                    If CInt(libSettingRow("GarmentType")) = udtLibStyle.GarmentType Then
                        RecordExists = True
                        Exit For
                    Else
                        RecordExists = True
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            libSettingData.Dispose()
            ' Disposal runs in Finally, so neither the table nor the connection outlives the call,
            ' whatever the query did.
            Conn.Dispose()
        End Try

        ' False covers three cases: no matching row, no matching StyleName among the rows
        ' returned, and a query error that GeneralError has already reported.
        Return RecordExists

    End Function

End Module
