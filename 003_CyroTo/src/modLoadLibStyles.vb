Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' Reads the four library style tables of the v6 CameoLibStyles database into udtLibStyle,
''' udtLibSetting, udtLibStyleText, udtAccess and udtMeas, and saves each style that the v7 library
''' does not hold yet through modSaveLibStyles. Column names are those the save routines write.
''' </summary>
Module modLoadLibStyles

    ''' <summary>
    ''' True when the row has the column and it is not NULL; a column the source table lacks keeps
    ''' the value already held, as a NULL does.
    ''' </summary>
    Private Function HasValue(ByVal myRow As DataRow, ByVal sColumn As String) As Boolean
        Return myRow.Table.Columns.Contains(sColumn) AndAlso Not System.DBNull.Value.Equals(myRow(sColumn))
    End Function

    ''' <summary>
    ''' Every table is keyed by StyleName, GarmentType and ProgramFlag. A v5 chart database holds one
    ''' measurement system and no ProgramFlag column, so its loaders pass the system's flag.
    ''' </summary>
    Private Sub LoadV6LibStyleKey(ByVal myRow As DataRow, ByVal iProgramFlag As Integer)
        If HasValue(myRow, "StyleName") Then udtLibStyle.StyleName = myRow("StyleName")
        If HasValue(myRow, "GarmentType") Then udtLibStyle.GarmentType = myRow("GarmentType")
        If HasValue(myRow, "ProgramFlag") Then udtLibStyle.ProgramFlag = myRow("ProgramFlag")
        If iProgramFlag <> 0 Then udtLibStyle.ProgramFlag = iProgramFlag
    End Sub

    ''' <summary>
    ''' Reads every StyleOptions row and saves each style that has no v7 StyleOptions row yet.
    ''' </summary>
    Friend Sub LoadV6StyleRecord(ByVal sSourceDB As String, Optional ByVal iProgramFlag As Integer = 0)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            myDataAdaptor = New SqlCeDataAdapter("SELECT * FROM StyleOptions", myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                LoadV6LibStyleKey(myRow, iProgramFlag)
                If HasValue(myRow, "DateEntered") Then udtLibStyle.DateEntered = myRow("DateEntered")
                If HasValue(myRow, "UStyle") Then udtLibStyle.UStyle = myRow("UStyle")
                If HasValue(myRow, "LStyle") Then udtLibStyle.LStyle = myRow("LStyle")
                If HasValue(myRow, "Active") Then udtLibStyle.StyleActive = myRow("Active")
                If HasValue(myRow, "Description") Then udtLibStyle.Description = myRow("Description")
                If HasValue(myRow, "FrontView") Then udtLibStyle.FrontView = myRow("FrontView")
                If HasValue(myRow, "BackView") Then udtLibStyle.BackView = myRow("BackView")
                If HasValue(myRow, "SideView") Then udtLibStyle.SideView = myRow("SideView")
                If HasValue(myRow, "Notes") Then udtLibStyle.Notes = myRow("Notes")
                If HasValue(myRow, "ULength") Then udtLibStyle.ULength = myRow("ULength")
                If HasValue(myRow, "LWaist") Then udtLibStyle.LWaist = myRow("LWaist")
                If HasValue(myRow, "FNeckline") Then udtLibStyle.FNeckline = myRow("FNeckline")
                If HasValue(myRow, "BNeckline") Then udtLibStyle.BNeckline = myRow("BNeckline")
                If HasValue(myRow, "UClosure") Then udtLibStyle.UClosure = myRow("UClosure")
                If HasValue(myRow, "LClosure") Then udtLibStyle.LClosure = myRow("LClosure")
                If HasValue(myRow, "UYoke") Then udtLibStyle.UYoke = myRow("UYoke")
                If HasValue(myRow, "LYoke") Then udtLibStyle.LYoke = myRow("LYoke")
                If HasValue(myRow, "FYoke") Then udtLibStyle.FYoke = myRow("FYoke")
                If HasValue(myRow, "BYoke") Then udtLibStyle.BYoke = myRow("BYoke")
                If HasValue(myRow, "YokeSeam") Then udtLibStyle.YokeSeam = myRow("YokeSeam")
                If HasValue(myRow, "YokeStyle") Then udtLibStyle.YokeStyle = myRow("YokeStyle")
                If HasValue(myRow, "WaistFit") Then udtLibStyle.WaistFit = myRow("WaistFit")
                If HasValue(myRow, "NumFTorsoDarts") Then udtLibStyle.NumFTorsoDarts = myRow("NumFTorsoDarts")
                If HasValue(myRow, "NumBTorsoDarts") Then udtLibStyle.NumBTorsoDarts = myRow("NumBTorsoDarts")
                If HasValue(myRow, "NumFWaistDarts") Then udtLibStyle.NumFWaistDarts = myRow("NumFWaistDarts")
                If HasValue(myRow, "NumBWaistDarts") Then udtLibStyle.NumBWaistDarts = myRow("NumBWaistDarts")
                If HasValue(myRow, "FWaistPleats") Then udtLibStyle.FWaistPleats = myRow("FWaistPleats")
                If HasValue(myRow, "BWaistPleats") Then udtLibStyle.BWaistPleats = myRow("BWaistPleats")
                If HasValue(myRow, "FrontDarts") Then udtLibStyle.FDarts = myRow("FrontDarts")
                If HasValue(myRow, "BackDarts") Then udtLibStyle.BDarts = myRow("BackDarts")
                If HasValue(myRow, "LDarts") Then udtLibStyle.LDarts = myRow("LDarts")
                If HasValue(myRow, "CFBoxPleat") Then udtLibStyle.CFBoxPleat = myRow("CFBoxPleat")
                If HasValue(myRow, "CbBoxPleat") Then udtLibStyle.CbBoxPleat = myRow("CbBoxPleat")
                If HasValue(myRow, "SFBoxPleat") Then udtLibStyle.SideBoxPleat = myRow("SFBoxPleat")
                If HasValue(myRow, "FWaistShape") Then udtLibStyle.FWaistStyle = myRow("FWaistShape")
                If HasValue(myRow, "BWaistShape") Then udtLibStyle.BWaistStyle = myRow("BWaistShape")
                If HasValue(myRow, "NumPleats") Then udtLibStyle.NumPleats = myRow("NumPleats")
                If HasValue(myRow, "CrotchCut") Then udtLibStyle.CrotchCut = myRow("CrotchCut")
                If HasValue(myRow, "SkortPanel") Then udtLibStyle.SkortPanel = myRow("SkortPanel")
                If HasValue(myRow, "LapelStyle") Then udtLibStyle.LapelStyle = myRow("LapelStyle")
                If HasValue(myRow, "LapelShape") Then udtLibStyle.LapelShape = myRow("LapelShape")
                If HasValue(myRow, "CollarStyle") Then udtLibStyle.CollarStyle = myRow("CollarStyle")
                If HasValue(myRow, "CollarStyleLine") Then udtLibStyle.CollarStyleLine = myRow("CollarStyleLine")
                If HasValue(myRow, "CollarRollType") Then udtLibStyle.CollarRollType = myRow("CollarRollType")
                If HasValue(myRow, "CollarShawlType") Then udtLibStyle.ShawlType = myRow("CollarShawlType")
                If HasValue(myRow, "CollarNotchType") Then udtLibStyle.NotchShape = myRow("CollarNotchType")
                If HasValue(myRow, "CollarBand") Then udtLibStyle.CollarBand = myRow("CollarBand")
                If HasValue(myRow, "SleeveStyle") Then udtLibStyle.SleeveStyle = myRow("SleeveStyle")
                If HasValue(myRow, "SleeveCuff") Then udtLibStyle.SleeveCuff = myRow("SleeveCuff")
                If HasValue(myRow, "SleevePlacket") Then udtLibStyle.SleevePlacket = myRow("SleevePlacket")
                If HasValue(myRow, "SleeveHemShape") Then udtLibStyle.SleeveHemShape = myRow("SleeveHemShape")
                If HasValue(myRow, "SleeveGodetStyle") Then udtLibStyle.SleeveGodetStyle = myRow("SleeveGodetStyle")
                If HasValue(myRow, "SleevePleat") Then udtLibStyle.SleevePleat = myRow("SleevePleat")
                If HasValue(myRow, "SleeveSeam") Then udtLibStyle.SleeveSeam = myRow("SleeveSeam")
                If HasValue(myRow, "SleeveRaglanStyle") Then udtLibStyle.RaglanStyle = myRow("SleeveRaglanStyle")
                If HasValue(myRow, "NumTiers") Then udtLibStyle.NumTiers = myRow("NumTiers")
                If HasValue(myRow, "NumGores") Then udtLibStyle.NumGores = myRow("NumGores")
                If HasValue(myRow, "SkirtWrapShape") Then udtLibStyle.SkirtWrapShape = myRow("SkirtWrapShape")
                If HasValue(myRow, "SkirtFlounce") Then udtLibStyle.SkirtFlounce = myRow("SkirtFlounce")
                If HasValue(myRow, "SkirtLengthOption") Then udtLibStyle.SkirtLenOption = myRow("SkirtLengthOption")
                If HasValue(myRow, "SleeveLengthOption") Then udtLibStyle.SleeveLenOption = myRow("SleeveLengthOption")
                If HasValue(myRow, "PantLengthOption") Then udtLibStyle.PantLenOption = myRow("PantLengthOption")
                If HasValue(myRow, "SheathLengthOption") Then udtLibStyle.SheathLenOption = myRow("SheathLengthOption")
                If HasValue(myRow, "PeplumStyle") Then udtLibStyle.PeplumStyle = myRow("PeplumStyle")
                If HasValue(myRow, "BeltFront") Then udtLibStyle.BeltedFront = myRow("BeltFront")
                If HasValue(myRow, "BeltBack") Then udtLibStyle.BeltedBack = myRow("BeltBack")
                If HasValue(myRow, "DartStyle") Then udtLibStyle.DartStyle = myRow("DartStyle")
                If HasValue(myRow, "ArmholeType") Then udtLibStyle.ArmholeType = myRow("ArmholeType")
                If HasValue(myRow, "StyleLine") Then udtLibStyle.Styleline = myRow("StyleLine")
                If HasValue(myRow, "CbBackStyle") Then udtLibStyle.CbBackStyle = myRow("CbBackStyle")
                If HasValue(myRow, "InsetPleats") Then udtLibStyle.InsetPleats = myRow("InsetPleats")
                If HasValue(myRow, "Lining") Then udtLibStyle.Lining = myRow("Lining")
                If HasValue(myRow, "MidriffStyle") Then udtLibStyle.MidriffStyle = myRow("MidriffStyle")
                If HasValue(myRow, "BeltLoops") Then udtLibStyle.BeltLoops = myRow("BeltLoops")
                If HasValue(myRow, "KimonoStyle") Then udtLibStyle.KimonoStyle = myRow("KimonoStyle")
                If HasValue(myRow, "LPocket") Then udtLibStyle.LPocket = myRow("LPocket")
                If HasValue(myRow, "FrontHemShape") Then udtLibStyle.FHemShape = myRow("FrontHemShape")
                If HasValue(myRow, "HemlineSweep") Then udtLibStyle.HemlineSweep = myRow("HemlineSweep")
                If HasValue(myRow, "HemlineTreatment") Then udtLibStyle.HemlineTreatment = myRow("HemlineTreatment")
                If HasValue(myRow, "GodetStyle") Then udtLibStyle.GodetStyle = myRow("GodetStyle")
                If HasValue(myRow, "LegCut") Then udtLibStyle.LegCut = myRow("LegCut")
                If HasValue(myRow, "WildCut") Then udtLibStyle.WildCut = myRow("WildCut")
                If HasValue(myRow, "PantsHemline") Then udtLibStyle.PantsHemline = myRow("PantsHemline")
                If HasValue(myRow, "TrainStyle") Then udtLibStyle.TrainStyle = myRow("TrainStyle")
                If HasValue(myRow, "TrainWaist") Then udtLibStyle.TrainWaist = myRow("TrainWaist")
                If HasValue(myRow, "TrainHemline") Then udtLibStyle.TrainHemline = myRow("TrainHemline")
                If HasValue(myRow, "Silhouette") Then udtLibStyle.Silhouette = myRow("Silhouette")
                If HasValue(myRow, "LeotardLegStyle") Then udtLibStyle.LeotardLegStyle = myRow("LeotardLegStyle")
                If HasValue(myRow, "FKickPleat") Then udtLibStyle.FKickPleat = myRow("FKickPleat")
                If HasValue(myRow, "BKickPleat") Then udtLibStyle.BKickPleat = myRow("BKickPleat")
                If HasValue(myRow, "CorsetTabs") Then udtLibStyle.CorsetTabs = myRow("CorsetTabs")
                If HasValue(myRow, "LayoutSaved") Then udtLibStyle.LayoutSaved = myRow("LayoutSaved")
                If HasValue(myRow, "FDartShape") Then udtLibStyle.FDartShape = myRow("FDartShape")
                If HasValue(myRow, "BDartShape") Then udtLibStyle.BDartShape = myRow("BDartShape")
                If HasValue(myRow, "CasingStyle") Then udtLibStyle.CasingStyle = myRow("CasingStyle")
                If HasValue(myRow, "LacingAdj") Then udtLibStyle.LacingAdj = myRow("LacingAdj")
                If HasValue(myRow, "DolmanSleeveStyle") Then udtLibStyle.DolmanSleeveStyle = myRow("DolmanSleeveStyle")
                If HasValue(myRow, "GloveStyle") Then udtLibStyle.GloveStyle = myRow("GloveStyle")
                If HasValue(myRow, "LeotardStyle") Then udtLibStyle.LeotardStyle = myRow("LeotardStyle")
                If HasValue(myRow, "ShortDesc") Then udtLibStyle.ShortDesc = myRow("ShortDesc")
                If HasValue(myRow, "Casing") Then udtLibStyle.Casing = myRow("Casing")
                If HasValue(myRow, "LappedShoulder") Then udtLibStyle.LappedShoulder = myRow("LappedShoulder")
                If HasValue(myRow, "Footies") Then udtLibStyle.Footies = myRow("Footies")
                If HasValue(myRow, "SnapCrotch") Then udtLibStyle.SnapCrotch = myRow("SnapCrotch")
                If HasValue(myRow, "InsetPanel") Then udtLibStyle.InsetPanel = myRow("InsetPanel")
                If HasValue(myRow, "PanelStyle") Then udtLibStyle.PanelStyle = myRow("PanelStyle")
                If HasValue(myRow, "Ruching") Then udtLibStyle.Ruching = myRow("Ruching")
                If HasValue(myRow, "NursingStyle") Then udtLibStyle.NursingStyle = myRow("NursingStyle")
                If HasValue(myRow, "BraCupCut") Then udtLibStyle.BraCupCut = myRow("BraCupCut")
                If HasValue(myRow, "NumCupSeams") Then udtLibStyle.NumCupSeams = myRow("NumCupSeams")
                If HasValue(myRow, "LowerBraBand") Then udtLibStyle.LowerBraBand = myRow("LowerBraBand")
                If HasValue(myRow, "Mastectomy") Then udtLibStyle.Mastectomy = myRow("Mastectomy")
                If HasValue(myRow, "BraClosure") Then udtLibStyle.BraClosure = myRow("BraClosure")
                If HasValue(myRow, "BraCupShape") Then udtLibStyle.BraCupShape = myRow("BraCupShape")
                If HasValue(myRow, "UCupStyle") Then udtLibStyle.UCupStyle = myRow("UCupStyle")
                If HasValue(myRow, "BraBackStyle") Then udtLibStyle.BraBackStyle = myRow("BraBackStyle")
                If HasValue(myRow, "PantyStyle") Then udtLibStyle.PantyStyle = myRow("PantyStyle")
                If HasValue(myRow, "CrotchPanel") Then udtLibStyle.CrotchPanel = myRow("CrotchPanel")
                If HasValue(myRow, "StrapStyle") Then udtLibStyle.StrapStyle = myRow("StrapStyle")
                If HasValue(myRow, "Pocket1") Then udtLibStyle.Pocket1 = myRow("Pocket1")
                If HasValue(myRow, "Pocket2") Then udtLibStyle.Pocket2 = myRow("Pocket2")
                If HasValue(myRow, "Pocket3") Then udtLibStyle.Pocket3 = myRow("Pocket3")
                If HasValue(myRow, "Pocket4") Then udtLibStyle.Pocket4 = myRow("Pocket4")
                If HasValue(myRow, "Pocket5") Then udtLibStyle.Pocket5 = myRow("Pocket5")
                If HasValue(myRow, "Pocket6") Then udtLibStyle.Pocket6 = myRow("Pocket6")
                If HasValue(myRow, "Pocket7") Then udtLibStyle.Pocket7 = myRow("Pocket7")
                If HasValue(myRow, "Pocket8") Then udtLibStyle.Pocket8 = myRow("Pocket8")

                If CheckForLibStyleRecord() = False Then SaveLibStyleRecord()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads every StyleSettings row; BustPtVert goes to udtMeas.BustDepth, where UpdateLibStyleSettings
    ''' takes it from.
    ''' </summary>
    Friend Sub LoadV6LibStyleSettings(ByVal sSourceDB As String, Optional ByVal iProgramFlag As Integer = 0)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            myDataAdaptor = New SqlCeDataAdapter("SELECT * FROM StyleSettings", myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                LoadV6LibStyleKey(myRow, iProgramFlag)
                If HasValue(myRow, "FNeckDepth") Then udtLibSetting.FNeckDepth = myRow("FNeckDepth")
                If HasValue(myRow, "BNeckDepth") Then udtLibSetting.BNeckDepth = myRow("BNeckDepth")
                If HasValue(myRow, "NeckWidth") Then udtLibSetting.NeckWidth = myRow("NeckWidth")
                If HasValue(myRow, "NeckPoint") Then udtLibSetting.NeckPoint = myRow("NeckPoint")
                If HasValue(myRow, "FinLength") Then udtLibSetting.FinLength = myRow("FinLength")
                If HasValue(myRow, "SheathFinLength") Then udtLibSetting.SheathFinLength = myRow("SheathFinLength")
                If HasValue(myRow, "ShirtFinLength") Then udtLibSetting.ShirtFinLength = myRow("ShirtFinLength")
                If HasValue(myRow, "PantsFinLength") Then udtLibSetting.PantsFinLength = myRow("PantsFinLength")
                If HasValue(myRow, "SktFinLength") Then udtLibSetting.SktFinLength = myRow("SktFinLength")
                If HasValue(myRow, "ShoulderHeight") Then udtLibSetting.ShoulderHeight = myRow("ShoulderHeight")
                If HasValue(myRow, "ShoulderPoint") Then udtLibSetting.ShoulderPoint = myRow("ShoulderPoint")
                If HasValue(myRow, "ShoulderLength") Then udtLibSetting.ShoulderLength = myRow("ShoulderLength")
                If HasValue(myRow, "CollarPoint") Then udtLibSetting.CollarPoint = myRow("CollarPoint")
                If HasValue(myRow, "CollarSpread") Then udtLibSetting.CollarSpread = myRow("CollarSpread")
                If HasValue(myRow, "CollarWidth") Then udtLibSetting.CollarWidth = myRow("CollarWidth")
                If HasValue(myRow, "CollarBandWidth") Then udtLibSetting.CollarBandWidth = myRow("CollarBandWidth")
                If HasValue(myRow, "CollarBandHeight") Then udtLibSetting.CollarBandHeight = myRow("CollarBandHeight")
                If HasValue(myRow, "NotchWidth") Then udtLibSetting.NotchWidth = myRow("NotchWidth")
                If HasValue(myRow, "NotchDepth") Then udtLibSetting.NotchDepth = myRow("NotchDepth")
                If HasValue(myRow, "NotchAngle") Then udtLibSetting.NotchAngle = myRow("NotchAngle")
                If HasValue(myRow, "PeakDepth") Then udtLibSetting.PeakDepth = myRow("PeakDepth")
                If HasValue(myRow, "LapelWidth") Then udtLibSetting.LapelWidth = myRow("LapelWidth")
                If HasValue(myRow, "LapelAngle") Then udtLibSetting.LapelAngle = myRow("LapelAngle")
                If HasValue(myRow, "NotchPoint") Then udtLibSetting.NotchPoint = myRow("NotchPoint")
                If HasValue(myRow, "SleeveGathers") Then udtLibSetting.SleeveGathers = myRow("SleeveGathers")
                If HasValue(myRow, "SleeveHemCir") Then udtLibSetting.SleeveHemCir = myRow("SleeveHemCir")
                If HasValue(myRow, "SleeveLength") Then udtLibSetting.SleeveLength = myRow("SleeveLength")
                If HasValue(myRow, "SleeveCapHeight") Then udtLibSetting.SleeveCapHeight = myRow("SleeveCapHeight")
                If HasValue(myRow, "SleeveHemWidth") Then udtLibSetting.SleeveHemWidth = myRow("SleeveHemWidth")
                If HasValue(myRow, "SleeveElbowDepth") Then udtLibSetting.SleeveElbowDepth = myRow("SleeveElbowDepth")
                If HasValue(myRow, "SleeveElbowCir") Then udtLibSetting.SleeveElbowCir = myRow("SleeveElbowCir")
                If HasValue(myRow, "SleevePleatWidth") Then udtLibSetting.SleevePleatWidth = myRow("SleevePleatWidth")
                If HasValue(myRow, "SleeveCapEase") Then udtLibSetting.SleeveCapEase = myRow("SleeveCapEase")
                If HasValue(myRow, "SleeveFlare") Then udtLibSetting.SleeveFlare = myRow("SleeveFlare")
                If HasValue(myRow, "SleeveCuffWidth") Then udtLibSetting.SleeveCuffWidth = myRow("SleeveCuffWidth")
                If HasValue(myRow, "SleeveCuffLength") Then udtLibSetting.SleeveCuffLength = myRow("SleeveCuffLength")
                If HasValue(myRow, "FDartPosition") Then udtLibSetting.FDartPosition = myRow("FDartPosition")
                If HasValue(myRow, "BDartPosition") Then udtLibSetting.BDartPosition = myRow("BDartPosition")
                If HasValue(myRow, "FTorsoDartPosition") Then udtLibSetting.FTorsoDartPosition = myRow("FTorsoDartPosition")
                If HasValue(myRow, "BTorsoDartPosition") Then udtLibSetting.BTorsoDartPosition = myRow("BTorsoDartPosition")
                If HasValue(myRow, "LFDartLength") Then udtLibSetting.LFDartLength = myRow("LFDartLength")
                If HasValue(myRow, "LBDartLength") Then udtLibSetting.LBDartLength = myRow("LBDartLength")
                If HasValue(myRow, "UFDartLength") Then udtLibSetting.UFDartLength = myRow("UFDartLength")
                If HasValue(myRow, "UBDartLength") Then udtLibSetting.UBDartLength = myRow("UBDartLength")
                If HasValue(myRow, "BustPtVert") Then udtMeas.BustDepth = myRow("BustPtVert")
                If HasValue(myRow, "BustPtHorz") Then udtLibSetting.DartPtHorz = myRow("BustPtHorz")
                If HasValue(myRow, "BShoulderDartLength") Then udtLibSetting.BShoulderDartLength = myRow("BShoulderDartLength")
                If HasValue(myRow, "ShoulderDartPos") Then udtLibSetting.ShoulderDartPos = myRow("ShoulderDartPos")
                If HasValue(myRow, "DartOverride") Then udtLibSetting.DartOverride = myRow("DartOverride")
                If HasValue(myRow, "BustCupAdj") Then udtLibSetting.BustCupAdj = myRow("BustCupAdj")
                If HasValue(myRow, "SideArmPoint") Then udtLibSetting.SideArmPoint = myRow("SideArmPoint")
                If HasValue(myRow, "SideWaistPoint") Then udtLibSetting.SideWaistPoint = myRow("SideWaistPoint")
                If HasValue(myRow, "SideHipPoint") Then udtLibSetting.SideHipPoint = myRow("SideHipPoint")
                If HasValue(myRow, "ArmDepth") Then udtLibSetting.ArmDropSetting = myRow("ArmDepth")
                If HasValue(myRow, "TummyAdj") Then udtLibSetting.TummyAdj = myRow("TummyAdj")
                If HasValue(myRow, "RaiseWaist") Then udtLibSetting.RaiseWaist = myRow("RaiseWaist")
                If HasValue(myRow, "Blousing") Then udtLibSetting.Blousing = myRow("Blousing")
                If HasValue(myRow, "ButtonWidth") Then udtLibSetting.ButtonWidth = myRow("ButtonWidth")
                If HasValue(myRow, "NumButtons") Then udtLibSetting.NumButtons = myRow("NumButtons")
                If HasValue(myRow, "SSMove") Then udtLibSetting.SSMove = myRow("SSMove")
                If HasValue(myRow, "CfDrop") Then udtLibSetting.CfDrop = myRow("CfDrop")
                If HasValue(myRow, "CbDrop") Then udtLibSetting.CbDrop = myRow("CbDrop")
                If HasValue(myRow, "SsDrop") Then udtLibSetting.SsDrop = myRow("SsDrop")
                If HasValue(myRow, "PantCuffWidth") Then udtLibSetting.PantCuffWidth = myRow("PantCuffWidth")
                If HasValue(myRow, "KneeCir") Then udtLibSetting.KneeCir = myRow("KneeCir")
                If HasValue(myRow, "PantPanelWidth") Then udtLibSetting.PantPanelWidth = myRow("PantPanelWidth")
                If HasValue(myRow, "PantFlare") Then udtLibSetting.PantFlare = myRow("PantFlare")
                If HasValue(myRow, "PantHemCir") Then udtLibSetting.PantHemCir = myRow("PantHemCir")
                If HasValue(myRow, "KneeDepth") Then udtLibSetting.KneeDepth = myRow("KneeDepth")
                If HasValue(myRow, "SkirtYokeDepth") Then udtLibSetting.SkirtYokeDepth = myRow("SkirtYokeDepth")
                If HasValue(myRow, "SkirtGathers") Then udtLibSetting.SkirtGathers = myRow("SkirtGathers")
                If HasValue(myRow, "HemFlare") Then udtLibSetting.HemFlare = myRow("HemFlare")
                If HasValue(myRow, "Waistband") Then udtLibSetting.WaistbandWidth = myRow("Waistband")
                If HasValue(myRow, "Elastic") Then udtLibSetting.ElasticWidth = myRow("Elastic")
                If HasValue(myRow, "PleatWidth") Then udtLibSetting.PleatWidth = myRow("PleatWidth")
                If HasValue(myRow, "KickPleatHeight") Then udtLibSetting.KickPleatHeight = myRow("KickPleatHeight")
                If HasValue(myRow, "LowWaist") Then udtLibSetting.LowWaist = myRow("LowWaist")
                If HasValue(myRow, "HipShape") Then udtLibSetting.HipShape = myRow("HipShape")
                If HasValue(myRow, "HipDepth") Then udtLibSetting.HipDepth = myRow("HipDepth")
                If HasValue(myRow, "FlareDepth") Then udtLibSetting.FlareDepth = myRow("FlareDepth")
                If HasValue(myRow, "StrapWidth") Then udtLibSetting.StrapWidth = myRow("StrapWidth")
                If HasValue(myRow, "GodetHeight") Then udtLibSetting.GodetHeight = myRow("GodetHeight")
                If HasValue(myRow, "GodetWidth") Then udtLibSetting.GodetWidth = myRow("GodetWidth")
                If HasValue(myRow, "RuffleWidth") Then udtLibSetting.RuffleWidth = myRow("RuffleWidth")
                If HasValue(myRow, "RuffleGathers") Then udtLibSetting.RuffleGathers = myRow("RuffleGathers")
                If HasValue(myRow, "PointDepth") Then udtLibSetting.PointDepth = myRow("PointDepth")
                If HasValue(myRow, "CrotchWidth") Then udtLibSetting.CrotchWidth = myRow("CrotchWidth")
                If HasValue(myRow, "FrontHemDepth") Then udtLibSetting.FrontHemDepth = myRow("FrontHemDepth")
                If HasValue(myRow, "CfExtension") Then udtLibSetting.CfExtension = myRow("CfExtension")
                If HasValue(myRow, "CbExtension") Then udtLibSetting.CbExtension = myRow("CbExtension")
                If HasValue(myRow, "ChestEase") Then udtLibSetting.ChestEase = myRow("ChestEase")
                If HasValue(myRow, "WaistEase") Then udtLibSetting.WaistEase = myRow("WaistEase")
                If HasValue(myRow, "HipEase") Then udtLibSetting.HipEase = myRow("HipEase")
                If HasValue(myRow, "CrotchEase") Then udtLibSetting.CrotchEase = myRow("CrotchEase")
                If HasValue(myRow, "SeamAll") Then udtLibSetting.SeamAll = myRow("SeamAll")
                If HasValue(myRow, "HemWidth") Then udtLibSetting.HemWidth = myRow("HemWidth")
                If HasValue(myRow, "FacingWidth") Then udtLibSetting.FacingWidth = myRow("FacingWidth")
                If HasValue(myRow, "CfWaistDepth") Then udtLibSetting.CfWaistDepth = myRow("CfWaistDepth")
                If HasValue(myRow, "CbWaistDepth") Then udtLibSetting.CbWaistDepth = myRow("CbWaistDepth")
                If HasValue(myRow, "FYokeDepth") Then udtLibSetting.FYokeDepth = myRow("FYokeDepth")
                If HasValue(myRow, "BYokeDepth") Then udtLibSetting.BYokeDepth = myRow("BYokeDepth")
                If HasValue(myRow, "YokeGathers") Then udtLibSetting.YokeGathers = myRow("YokeGathers")
                If HasValue(myRow, "LYokeDepth") Then udtLibSetting.LYokeDepth = myRow("LYokeDepth")
                If HasValue(myRow, "TrainLength") Then udtLibSetting.TrainLength = myRow("TrainLength")
                If HasValue(myRow, "StretchType") Then udtLibSetting.StretchType = myRow("StretchType")
                If HasValue(myRow, "PantyStretch") Then udtLibSetting.PantyStretchType = myRow("PantyStretch")
                If HasValue(myRow, "FootLength") Then udtLibSetting.FootLength = myRow("FootLength")
                If HasValue(myRow, "CfLength") Then udtLibSetting.CfLength = myRow("CfLength")
                If HasValue(myRow, "DartWidth") Then udtLibSetting.DartWidth = myRow("DartWidth")

                If CheckForLibSettingsRecord() = False Then SaveLibStyleSettings()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads every StyleSettings2 row; the A columns go to udtAccess.
    ''' </summary>
    Friend Sub LoadV6LibStyleSettings2(ByVal sSourceDB As String, Optional ByVal iProgramFlag As Integer = 0)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            myDataAdaptor = New SqlCeDataAdapter("SELECT * FROM StyleSettings2", myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                LoadV6LibStyleKey(myRow, iProgramFlag)
                If HasValue(myRow, "FChestLevel") Then udtLibSetting.FChestLevel = myRow("FChestLevel")
                If HasValue(myRow, "FChestWidth") Then udtLibSetting.FChestWidth = myRow("FChestWidth")
                If HasValue(myRow, "BChestLevel") Then udtLibSetting.BChestLevel = myRow("BChestLevel")
                If HasValue(myRow, "BChestWidth") Then udtLibSetting.BChestWidth = myRow("BChestWidth")
                If HasValue(myRow, "FNeckHeight") Then udtLibSetting.FNeckHeight = myRow("FNeckHeight")
                If HasValue(myRow, "FNeckWidth") Then udtLibSetting.FNeckWidth = myRow("FNeckWidth")
                If HasValue(myRow, "BNeckHeight") Then udtLibSetting.BNeckHeight = myRow("BNeckHeight")
                If HasValue(myRow, "BNeckWidth") Then udtLibSetting.BNeckWidth = myRow("BNeckWidth")
                If HasValue(myRow, "FCrotchHeight") Then udtLibSetting.FCrotchHeight = myRow("FCrotchHeight")
                If HasValue(myRow, "BCrotchHeight") Then udtLibSetting.BCrotchHeight = myRow("BCrotchHeight")
                If HasValue(myRow, "FCrotchWidth") Then udtLibSetting.FCrotchWidth = myRow("FCrotchWidth")
                If HasValue(myRow, "BCrotchWidth") Then udtLibSetting.BCrotchWidth = myRow("BCrotchWidth")
                If HasValue(myRow, "FCrotchExt") Then udtLibSetting.FCrotchExt = myRow("FCrotchExt")
                If HasValue(myRow, "BCrotchExt") Then udtLibSetting.BCrotchExt = myRow("BCrotchExt")
                If HasValue(myRow, "LPocketHeight") Then udtLibSetting.LPocketHeight = myRow("LPocketHeight")
                If HasValue(myRow, "LPocketWidth") Then udtLibSetting.LPocketWidth = myRow("LPocketWidth")
                If HasValue(myRow, "UPocketHeight") Then udtLibSetting.UPocketHeight = myRow("UPocketHeight")
                If HasValue(myRow, "UPocketWidth") Then udtLibSetting.UPocketWidth = myRow("UPocketWidth")
                If HasValue(myRow, "UFlapWidth") Then udtLibSetting.UFlapWidth = myRow("UFlapWidth")
                If HasValue(myRow, "UFlapHeight") Then udtLibSetting.UFLapHeight = myRow("UFlapHeight")
                If HasValue(myRow, "PktOpen") Then udtLibSetting.PktOpen = myRow("PktOpen")
                If HasValue(myRow, "PktHeight1") Then udtLibSetting.PktHeight1 = myRow("PktHeight1")
                If HasValue(myRow, "PktWidth1") Then udtLibSetting.PktWidth1 = myRow("PktWidth1")
                If HasValue(myRow, "PktHeight2") Then udtLibSetting.PktHeight2 = myRow("PktHeight2")
                If HasValue(myRow, "PktWidth2") Then udtLibSetting.PktWidth2 = myRow("PktWidth2")
                If HasValue(myRow, "PktHeight3") Then udtLibSetting.PktHeight3 = myRow("PktHeight3")
                If HasValue(myRow, "PktWidth3") Then udtLibSetting.PktWidth3 = myRow("PktWidth3")
                If HasValue(myRow, "PktHeight4") Then udtLibSetting.PktHeight4 = myRow("PktHeight4")
                If HasValue(myRow, "PktWidth4") Then udtLibSetting.PktWidth4 = myRow("PktWidth4")
                If HasValue(myRow, "PktHeight5") Then udtLibSetting.PktHeight5 = myRow("PktHeight5")
                If HasValue(myRow, "PktWidth5") Then udtLibSetting.PktWidth5 = myRow("PktWidth5")
                If HasValue(myRow, "PktHeight6") Then udtLibSetting.PktHeight6 = myRow("PktHeight6")
                If HasValue(myRow, "PktWidth6") Then udtLibSetting.PktWidth6 = myRow("PktWidth6")
                If HasValue(myRow, "PktHeight7") Then udtLibSetting.PktHeight7 = myRow("PktHeight7")
                If HasValue(myRow, "PktWidth7") Then udtLibSetting.PktWidth7 = myRow("PktWidth7")
                If HasValue(myRow, "PktHeight8") Then udtLibSetting.PktHeight8 = myRow("PktHeight8")
                If HasValue(myRow, "PktWidth8") Then udtLibSetting.PktWidth8 = myRow("PktWidth8")
                If HasValue(myRow, "PktDepth") Then udtLibSetting.PktDepth = myRow("PktDepth")
                If HasValue(myRow, "PktBag") Then udtLibSetting.BagDepth = myRow("PktBag")
                If HasValue(myRow, "AHeight") Then udtAccess.Height = myRow("AHeight")
                If HasValue(myRow, "ALength") Then udtAccess.Length = myRow("ALength")
                If HasValue(myRow, "AWidth") Then udtAccess.Width = myRow("AWidth")
                If HasValue(myRow, "ADiameter") Then udtAccess.Diameter = myRow("ADiameter")
                If HasValue(myRow, "ADepth") Then udtAccess.Depth = myRow("ADepth")
                If HasValue(myRow, "ACircum") Then udtAccess.Circum = myRow("ACircum")
                If HasValue(myRow, "AOpenHeight") Then udtAccess.OpenHeight = myRow("AOpenHeight")
                If HasValue(myRow, "AOpenWidth") Then udtAccess.OpenWidth = myRow("AOpenWidth")
                If HasValue(myRow, "BraStretchType0") Then udtLibSetting.BraStretchType0 = myRow("BraStretchType0")
                If HasValue(myRow, "BraStretchType1") Then udtLibSetting.BraStretchType1 = myRow("BraStretchType1")
                If HasValue(myRow, "BraStretchType2") Then udtLibSetting.BraStretchType2 = myRow("BraStretchType2")
                If HasValue(myRow, "BraStretchType3") Then udtLibSetting.BraStretchType3 = myRow("BraStretchType3")
                If HasValue(myRow, "BraStretchType4") Then udtLibSetting.BraStretchType4 = myRow("BraStretchType4")
                If HasValue(myRow, "BraHeight") Then udtLibSetting.BraHeight = myRow("BraHeight")
                If HasValue(myRow, "BraCfWidth") Then udtLibSetting.BraCfWidth = myRow("BraCfWidth")
                If HasValue(myRow, "BraCfHeight") Then udtLibSetting.BraCfHeight = myRow("BraCfHeight")
                If HasValue(myRow, "BraCbHeight") Then udtLibSetting.BraCbHeight = myRow("BraCbHeight")
                If HasValue(myRow, "BraBand") Then udtLibSetting.BraBand = myRow("BraBand")
                If HasValue(myRow, "BraUnderarmHeight") Then udtLibSetting.BraUnderarmHeight = myRow("BraUnderarmHeight")
                If HasValue(myRow, "FStrapOffset") Then udtLibSetting.FStrapOffset = myRow("FStrapOffset")
                If HasValue(myRow, "BStrapOffset") Then udtLibSetting.BStrapOffset = myRow("BStrapOffset")
                If HasValue(myRow, "FStrapLength") Then udtLibSetting.FStrapLength = myRow("FStrapLength")
                If HasValue(myRow, "BStrapLength") Then udtLibSetting.BStrapLength = myRow("BStrapLength")

                If CheckForLibSettings2Record() = False Then SaveLibStyleSettings2()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads every StyleText row and saves each one that has no v7 StyleText row yet.
    ''' </summary>
    Friend Sub LoadV6LibStyleText(ByVal sSourceDB As String, Optional ByVal iProgramFlag As Integer = 0)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            myDataAdaptor = New SqlCeDataAdapter("SELECT * FROM StyleText", myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                LoadV6LibStyleKey(myRow, iProgramFlag)
                If HasValue(myRow, "UStyle") Then udtLibStyleText.UStyle = myRow("UStyle")
                If HasValue(myRow, "LStyle") Then udtLibStyleText.LStyle = myRow("LStyle")
                If HasValue(myRow, "FNeckline") Then udtLibStyleText.FNeckline = myRow("FNeckline")
                If HasValue(myRow, "BNeckline") Then udtLibStyleText.BNeckline = myRow("BNeckline")
                If HasValue(myRow, "UClosure") Then udtLibStyleText.UClosure = myRow("UClosure")
                If HasValue(myRow, "LClosure") Then udtLibStyleText.LClosure = myRow("LClosure")
                If HasValue(myRow, "FrontDarts") Then udtLibStyleText.FDarts = myRow("FrontDarts")
                If HasValue(myRow, "BackDarts") Then udtLibStyleText.BDarts = myRow("BackDarts")
                If HasValue(myRow, "LWaistline") Then udtLibStyleText.LWaistline = myRow("LWaistline")
                If HasValue(myRow, "LDarts") Then udtLibStyleText.LDarts = myRow("LDarts")
                If HasValue(myRow, "DartStyle") Then udtLibStyleText.DartStyle = myRow("DartStyle")
                If HasValue(myRow, "FDartShape") Then udtLibStyleText.FDartShape = myRow("FDartShape")
                If HasValue(myRow, "BDartShape") Then udtLibStyleText.BDartShape = myRow("BDartShape")
                If HasValue(myRow, "LPocket") Then udtLibStyleText.LPocket = myRow("LPocket")
                If HasValue(myRow, "Pocket1") Then udtLibStyleText.Pocket1 = myRow("Pocket1")
                If HasValue(myRow, "Pocket2") Then udtLibStyleText.Pocket2 = myRow("Pocket2")
                If HasValue(myRow, "Pocket3") Then udtLibStyleText.Pocket3 = myRow("Pocket3")
                If HasValue(myRow, "Pocket4") Then udtLibStyleText.Pocket4 = myRow("Pocket4")
                If HasValue(myRow, "Pocket5") Then udtLibStyleText.Pocket5 = myRow("Pocket5")
                If HasValue(myRow, "Pocket6") Then udtLibStyleText.Pocket6 = myRow("Pocket6")
                If HasValue(myRow, "Pocket7") Then udtLibStyleText.Pocket7 = myRow("Pocket7")
                If HasValue(myRow, "Pocket8") Then udtLibStyleText.Pocket8 = myRow("Pocket8")
                If HasValue(myRow, "LapelStyle") Then udtLibStyleText.LapelStyle = myRow("LapelStyle")
                If HasValue(myRow, "LapelShape") Then udtLibStyleText.LapelShape = myRow("LapelShape")
                If HasValue(myRow, "Collar") Then udtLibStyleText.CollarStyle = myRow("Collar")
                If HasValue(myRow, "CollarRollType") Then udtLibStyleText.CollarRollType = myRow("CollarRollType")
                If HasValue(myRow, "CollarStyleLine") Then udtLibStyleText.CollarStyleLine = myRow("CollarStyleLine")
                If HasValue(myRow, "CollarNotchType") Then udtLibStyleText.NotchShape = myRow("CollarNotchType")
                If HasValue(myRow, "CollarShawl") Then udtLibStyleText.ShawlType = myRow("CollarShawl")
                If HasValue(myRow, "ULength") Then udtLibStyleText.ULength = myRow("ULength")
                If HasValue(myRow, "SkirtLength") Then udtLibStyleText.SkirtLength = myRow("SkirtLength")
                If HasValue(myRow, "SheathLength") Then udtLibStyleText.SheathLength = myRow("SheathLength")
                If HasValue(myRow, "PantLength") Then udtLibStyleText.PantLength = myRow("PantLength")
                If HasValue(myRow, "HemlineTreatment") Then udtLibStyleText.HemlineTreatment = myRow("HemlineTreatment")
                If HasValue(myRow, "HemlineSweep") Then udtLibStyleText.HemlineSweep = myRow("HemlineSweep")
                If HasValue(myRow, "FrontHemShape") Then udtLibStyleText.FHemShape = myRow("FrontHemShape")
                If HasValue(myRow, "BackHemShape") Then udtLibStyleText.BHemShape = myRow("BackHemShape")
                If HasValue(myRow, "GodetStyle") Then udtLibStyleText.GodetStyle = myRow("GodetStyle")
                If HasValue(myRow, "InsetPleats") Then udtLibStyleText.InsetPleats = myRow("InsetPleats")
                If HasValue(myRow, "PantLegCut") Then udtLibStyleText.LegCut = myRow("PantLegCut")
                If HasValue(myRow, "UYoke") Then udtLibStyleText.UYoke = myRow("UYoke")
                If HasValue(myRow, "LYoke") Then udtLibStyleText.LYoke = myRow("LYoke")
                If HasValue(myRow, "YokeStyle") Then udtLibStyleText.YokeStyle = myRow("YokeStyle")
                If HasValue(myRow, "YokeSeam") Then udtLibStyleText.YokeSeam = myRow("YokeSeam")
                If HasValue(myRow, "SleeveStyle") Then udtLibStyleText.SleeveStyle = myRow("SleeveStyle")
                If HasValue(myRow, "SleeveCuff") Then udtLibStyleText.SleeveCuff = myRow("SleeveCuff")
                If HasValue(myRow, "SleeveLength") Then udtLibStyleText.SleeveLength = myRow("SleeveLength")
                If HasValue(myRow, "SleeveGodetStyle") Then udtLibStyleText.SleeveGodetStyle = myRow("SleeveGodetStyle")
                If HasValue(myRow, "SleevePlacket") Then udtLibStyleText.SleevePlacket = myRow("SleevePlacket")
                If HasValue(myRow, "SleeveRaglanStyle") Then udtLibStyleText.RaglanStyle = myRow("SleeveRaglanStyle")
                If HasValue(myRow, "SleeveSeam") Then udtLibStyleText.SleeveSeam = myRow("SleeveSeam")
                If HasValue(myRow, "SleevePleat") Then udtLibStyleText.SleevePleat = myRow("SleevePleat")
                If HasValue(myRow, "SleeveHemShape") Then udtLibStyleText.SleeveHemShape = myRow("SleeveHemShape")
                If HasValue(myRow, "NumTiers") Then udtLibStyleText.NumTiers = myRow("NumTiers")
                If HasValue(myRow, "NumGores") Then udtLibStyleText.NumGores = myRow("NumGores")
                If HasValue(myRow, "SkirtWrapShape") Then udtLibStyleText.SkirtWrapShape = myRow("SkirtWrapShape")
                If HasValue(myRow, "SkirtFlounce") Then udtLibStyleText.SkirtFlounce = myRow("SkirtFlounce")
                If HasValue(myRow, "CbBackStyle") Then udtLibStyleText.CbBackStyle = myRow("CbBackStyle")
                If HasValue(myRow, "PeplumStyle") Then udtLibStyleText.PeplumStyle = myRow("PeplumStyle")
                If HasValue(myRow, "Lining") Then udtLibStyleText.Lining = myRow("Lining")
                If HasValue(myRow, "MidriffStyle") Then udtLibStyleText.MidriffStyle = myRow("MidriffStyle")
                If HasValue(myRow, "KimonoStyle") Then udtLibStyleText.KimonoStyle = myRow("KimonoStyle")
                If HasValue(myRow, "CrotchCut") Then udtLibStyleText.CrotchCut = myRow("CrotchCut")
                If HasValue(myRow, "PantsHemline") Then udtLibStyleText.PantsHemline = myRow("PantsHemline")
                If HasValue(myRow, "LeotardLegStyle") Then udtLibStyleText.LeotardLegStyle = myRow("LeotardLegStyle")
                If HasValue(myRow, "Silhouette") Then udtLibStyleText.Silhouette = myRow("Silhouette")
                If HasValue(myRow, "WaistFit") Then udtLibStyleText.WaistFit = myRow("WaistFit")
                If HasValue(myRow, "TrainStyle") Then udtLibStyleText.TrainStyle = myRow("TrainStyle")
                If HasValue(myRow, "TrainWaist") Then udtLibStyleText.TrainWaist = myRow("TrainWaist")
                If HasValue(myRow, "TrainHemline") Then udtLibStyleText.TrainHemline = myRow("TrainHemline")
                If HasValue(myRow, "Stretch") Then udtLibStyleText.StretchFactor = myRow("Stretch")
                If HasValue(myRow, "BraCupCut") Then udtLibStyleText.BraCupCut = myRow("BraCupCut")
                If HasValue(myRow, "NumCupSeams") Then udtLibStyleText.NumCupSeams = myRow("NumCupSeams")
                If HasValue(myRow, "LowerBraBand") Then udtLibStyleText.LowerBraBand = myRow("LowerBraBand")
                If HasValue(myRow, "BraClosure") Then udtLibStyleText.BraClosure = myRow("BraClosure")
                If HasValue(myRow, "BraCupShape") Then udtLibStyleText.BraCupShape = myRow("BraCupShape")
                If HasValue(myRow, "UCupStyle") Then udtLibStyleText.UCupStyle = myRow("UCupStyle")
                If HasValue(myRow, "BraBackStyle") Then udtLibStyleText.BraBackStyle = myRow("BraBackStyle")
                If HasValue(myRow, "StrapStyle") Then udtLibStyleText.StrapStyle = myRow("StrapStyle")
                If HasValue(myRow, "LeotardStyle") Then udtLibStyleText.LeotardStyle = myRow("LeotardStyle")
                If HasValue(myRow, "PanelStyle") Then udtLibStyleText.PanelStyle = myRow("PanelStyle")
                If HasValue(myRow, "InsetPanel") Then udtLibStyleText.InsetPanel = myRow("InsetPanel")
                If HasValue(myRow, "PantyStretch") Then udtLibStyleText.PantyStretch = myRow("PantyStretch")
                If HasValue(myRow, "PantyStyle") Then udtLibStyleText.PantyStyle = myRow("PantyStyle")
                If HasValue(myRow, "CorsetTabs") Then udtLibStyleText.CorsetTabs = myRow("CorsetTabs")
                If HasValue(myRow, "Styleline") Then udtLibStyleText.Styleline = myRow("Styleline")
                If HasValue(myRow, "BraStretch0") Then udtLibStyleText.BraStretch0 = myRow("BraStretch0")
                If HasValue(myRow, "BraStretch1") Then udtLibStyleText.BraStretch1 = myRow("BraStretch1")
                If HasValue(myRow, "BraStretch2") Then udtLibStyleText.BraStretch2 = myRow("BraStretch2")
                If HasValue(myRow, "BraStretch3") Then udtLibStyleText.BraStretch3 = myRow("BraStretch3")
                If HasValue(myRow, "BraStretch4") Then udtLibStyleText.BraStretch4 = myRow("BraStretch4")

                If CheckForLibStyleTextRecord() = False Then SaveLibStyleText()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The v5 library styles: one chart database per measurement system, read as the v6 tables
    ''' under that system's program flag.
    ''' </summary>
    Friend Sub LoadVELROVEXStyleRecord(ByVal sSourceDB As String)
        LoadV6StyleRecord(sSourceDB, VELROVEX6)
    End Sub

    Friend Sub LoadVELROVEXStyleSettings(ByVal sSourceDB As String)
        LoadV6LibStyleSettings(sSourceDB, VELROVEX6)
    End Sub

    Friend Sub LoadVELROVEXStyleText(ByVal sSourceDB As String)
        LoadV6LibStyleText(sSourceDB, VELROVEX6)
    End Sub

    Friend Sub LoadCYVERAStyleRecord(ByVal sSourceDB As String)
        LoadV6StyleRecord(sSourceDB, CYVERA6)
    End Sub

    Friend Sub LoadCYVERAStyleSettings(ByVal sSourceDB As String)
        LoadV6LibStyleSettings(sSourceDB, CYVERA6)
    End Sub

    Friend Sub LoadCYVERAStyleSettings2(ByVal sSourceDB As String)
        LoadV6LibStyleSettings2(sSourceDB, CYVERA6)
    End Sub

    Friend Sub LoadCYVERAStyleText(ByVal sSourceDB As String)
        LoadV6LibStyleText(sSourceDB, CYVERA6)
    End Sub

    Friend Sub LoadVELSANIAStyleRecord(ByVal sSourceDB As String)
        LoadV6StyleRecord(sSourceDB, VELSANIA6)
    End Sub

    Friend Sub LoadVELSANIAStyleSettings(ByVal sSourceDB As String)
        LoadV6LibStyleSettings(sSourceDB, VELSANIA6)
    End Sub

    Friend Sub LoadVELSANIAStyleSettings2(ByVal sSourceDB As String)
        LoadV6LibStyleSettings2(sSourceDB, VELSANIA6)
    End Sub

    Friend Sub LoadVELSANIAStyleText(ByVal sSourceDB As String)
        LoadV6LibStyleText(sSourceDB, VELSANIA6)
    End Sub

    Friend Sub LoadFENTEVEXStyleRecord(ByVal sSourceDB As String)
        LoadV6StyleRecord(sSourceDB, FENTEVEX6)
    End Sub

    Friend Sub LoadFENTEVEXStyleSettings(ByVal sSourceDB As String)
        LoadV6LibStyleSettings(sSourceDB, FENTEVEX6)
    End Sub

    Friend Sub LoadFENTEVEXStyleSettings2(ByVal sSourceDB As String)
        LoadV6LibStyleSettings2(sSourceDB, FENTEVEX6)
    End Sub

    Friend Sub LoadFENTEVEXStyleText(ByVal sSourceDB As String)
        LoadV6LibStyleText(sSourceDB, FENTEVEX6)
    End Sub

    Friend Sub LoadBLBStyleRecord(ByVal sSourceDB As String)
        LoadV6StyleRecord(sSourceDB, BLB6)
    End Sub

    Friend Sub LoadBLBStyleSettings(ByVal sSourceDB As String)
        LoadV6LibStyleSettings(sSourceDB, BLB6)
    End Sub

    Friend Sub LoadBLBStyleSettings2(ByVal sSourceDB As String)
        LoadV6LibStyleSettings2(sSourceDB, BLB6)
    End Sub

    Friend Sub LoadBLBStyleText(ByVal sSourceDB As String)
        LoadV6LibStyleText(sSourceDB, BLB6)
    End Sub
End Module
