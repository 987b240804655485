Imports System.Reflection
Imports DevExpress.XtraEditors

Public Class frmMain
    Dim bIsLoading As Boolean = False

    ''' <summary>
    ''' The option groups by the name of what they set (a udtStyle field, its udtStyleText field,
    ''' or both): their buttons, indexed by the value each chooses.
    ''' </summary>
    Private ReadOnly mGroups As New Dictionary(Of String, CheckEdit())
    Private ReadOnly mGarmentBtns(8) As CheckEdit
    Private ReadOnly mSettings As New List(Of Control)
    Private ReadOnly mStyleBtns(62) As CheckEdit
    ''' <summary>
    ''' The garment's finished length, which the drafts read.
    ''' </summary>
    Friend cmbLength As ComboBoxEdit

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle

            ' The pattern pieces are drafted into CADPattern, the style sketch into CADFront and
            ' CADBack.
            gActiveCAD = CADPattern
            gsDrawFrontCAD = CADFront
            gsDrawBackCAD = CADBack
            ' The garment is drafted (the siblings' screens' component 1), not a collar or sleeve.
            giComponentFlag = 1
            LoadMainControlArrays()
            LoadMeasurementChartListBox()
            cmbCharts.Text = udtMeas.ChartName
            LoadChartDefaults()
            ShowStyle()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' The style option controls that the navigation modules enable, read and reset, laid out
    ''' plainly in pnlOptions (one group for each control array) and joined to the control arrays.
    ''' Each button is captioned with the name the code gives its value.
    ''' </summary>
    Private Sub LoadMainControlArrays()
        Dim i As Integer
        Dim grp As FlowLayoutPanel
        ' The captions are the names the code gives the values: the garment numbers as the sibling
        ' libraries name them, the style names the navigation code's cases test, the names of the
        ' sibling libraries' buttons in the same control arrays (this program's drafting and
        ' sketch code number them alike), and for the front closures and back darts, which this
        ' program numbers its own way, the names its closure, extension and sketch code gives.
        grp = NewGroup("GarmentType")
        For i = 1 To 8
            mGarmentBtns(i) = NewOption(grp, i, "Fitting|Blouses|Dresses|Jackets|Jumpsuits|Pants|Sheaths|Skirts".Split("|"c)(i - 1))
            AddHandler mGarmentBtns(i).Click, AddressOf GarmentBtns_Click
        Next
        AddOptions(mStyleBtns, "UStyle", "Asian|Ballerina|Bandeau|Bib Top|Box|Caftan|Capelet|Casual|Casual Shirt|Classic|Classic Vest|Criss Cross|Crop Top|Cropped|Deco|Dolman|Fitting Dress|Formal Vest|Halter|Hooded Wrap|Hoodie|Infinity|Jumper|Kimono|Mock Wrap|Off Shoulder|One Shoulder|Overalls|Oversized|Oversized Shirt|Oversized Tunic|Peasant|Peplum|Pinafore Vest|Pleated Tunic|Poncho|Puzzle|Raglan|Ribbing Inset|Scarf Wrap|Shoulder Cut|Shoulder Cut Out|Shoulder Drape|Shrug|Side Placket|Sleeveless|Straight Arm|Strapless|Strapped|Sundress|Sweatshirt|Swing Cape|Tail Coat|Tank|Tee Shirt|Tie Front|Tie Top|Twist|Warm Up|Wrap|Wrap Dress|Yoga Top|Yoked")
        AddOptions(FNeckBtns, "FNeckline", "|Jewel|Scoop|Straight Vee|Boat|Sweetheart|Square|Funnel|Draped|Triangle|Keyhole|Lapel|Shawl|Surplice|Band|Built Up|Curved Vee|Vee Boat|Diamond|Horseshoe|Cowl|Pleated Cowl|Straight|Sabrina|Pleated|Shirred|Stepped|Taj|Jeweled Vee|Vee Front|Diagonal|Victorian||Crew Neck|Shelley|Sally||Gathered||Round Balanced|Bell")
        AddOptions(BNeckBtns, "BNeckline", "|Jewel|Scoop|Straight Vee|Boat|Curved Vee|Square|Diamond|Cowl|Pleated Cowl|||||Keyhole|||Crew")
        AddOptions(UClosureBtns, "UClosure", "No Closure||Front Zipper|Single Breasted|Two Overlap|Button Placket|Side Zipper||Hidden Placket||Vee Front|Diagonal|Surplice|Band||||Cross Over")
        AddOptions(BClosureBtns, "BClosure", "No Closure|Back Zipper|Back Gusset|Back Placket|Back Overlap|Back Opening|||||||||||Back Lacing||||Back Hooks")
        AddOptions(CollarBtns, "CollarStyle", "No Collar|Convertible|Shirt|Dress Shirt|Mandarin|Band|Nehru|Wing Tip|Knit Band|Turtleneck|Bow Tie|Tab|Ruffle|Flat|Peter Pan|Square|Fitted Hood|Loose Hood|Vee Neck|Sailor|Inset Sailor|Italian|Flounce|Crossover|Scoop Neck|Square Neck|Notched|Shawl|Revere|Ribbing|Darted|Inset Cowl|Wrapped Tie|Draped|Boat Neck|Gathered|Stand/Fall|Sport|Binding|Pleated|Cowl|Sport Hood|Henley|Mock Turtleneck")
        AddOptions(CollarShawlBtns, "ShawlType", "|Standard|Wing|Notched|Scalloped")
        AddOptions(CollarShawlNotchBtns, "NotchShape", "|V-Notch|Square|Round")
        AddOptions(CollarRollBtns, "CollarRollType", "|Built Up|Stand|Roll|Flat")
        AddOptions(CollarStyleBtns, "CollarStyleLine", "|Straight|Curved|Scalloped")
        AddOptions(LiningBtns, "Lining", "|Facings Only|Lining and Facings")
        AddOptions(UFDartBtns, "FDarts", "No Darts|Side|French|Waist|Shoulder|Armscye|Neckline|Center Front|Shoulder Princess|Armscye Princess|Panel Styleline|Blouson|Neckline Princess|Princess Panel|Asymmetric|Intersecting|Side/Waist")
        AddOptions(UBDartBtns, "BDarts", "No Darts|Shoulder Princess|Armscye Princess|Neckline Princess|Princess Panel|Shoulder|Neckline|Armscye|Center Back")
        AddOptions(FTorsoDartBtns, "NumFTorsoDarts", "0 Darts|1 Dart|2 Darts|3 Darts|4 Darts")
        AddOptions(BTorsoDartBtns, "NumBTorsoDarts", "0 Darts|1 Dart|2 Darts|3 Darts|4 Darts")
        AddOptions(YokeStyleBtns, "YokeStyle", "|Straight|Curved|Vee")
        AddOptions(YokeSeamBtns, "YokeSeam", "|Armscye|Shoulder|Chest|Neckline|Tuxedo")
        AddOptions(PanelStyleBtns, "PanelStyle", "None")
        AddOptions(InsetBtns, "InsetPanel", "|Side Panel|Back Panel")
        AddOptions(SleeveBtns, "SleeveStyle", "No Sleeve|Facing|Set In|Darted Cap|Petal|Bell|Split|Full Cap|Puff|Darted Split|Cowl|Pleated|Circle|Offset Circle|Juliet|Shirred|Two Piece|Overarm Seam|Leg O Mutton|Lantern|Oversized|Raglan|Dolman|Kimono|Peasant|Ruffle|Bishop|Cut On Cap|Half Circle|Flange|Fit/Flare|Short Cap|2-Pc Curved|3-Pc Curved|Flared Gored|Juliet Pointed|Slit|Short Flange|Off Shoulder|Binding|Draped|Ruched|Full Off Shoulder|Puffed Cap|Center Placket|Cape|Shaped Two Pc|Mock Two Piece")
        AddOptions(SleeveLengthBtns, "SleeveLenOption", "|Short|Elbow|Three Qtr|Wrist")
        AddOptions(SleeveSeamBtns, "SleeveSeam", "|Tapered|Straight|Curved|Wrist Dart|Elbow Dart|Flared|Cut On|Sewn On|Pinned On")
        AddOptions(SleeveHemShapeBtns, "SleeveHemShape", "|Straight|Curved|Gathered|Pleated|Notched|Pointed|Godet|Wing Tip")
        AddOptions(SleeveCuffBtns, "SleeveCuff", "No Cuff|Barrel|French|Band|Western|Flounce|Offset|Roll Up|Ribbing|Wing|Handkerchief|Stand Out|Angled|Tab|Mock French|Petal|Ruffle|Tie|Pleated|Shirt")
        AddOptions(SleeveRaglanBtns, "RaglanStyle", "|One Piece|Two Piece|No Dart")
        AddOptions(SleeveGodetBtns, "SleeveGodetStyle", "|Triangle|Semi-Circle|Circle")
        AddOptions(SleevePlacketBtns, "SleevePlacket", "No Placket|Tailored|Bias Bound")
        AddOptions(HemBtns, "HemlineTreatment", "None|Ruffle|Flounce|Graduated|Scallops|Points|Godets|Handkerchief|Ribbing|Pleats")
        AddOptions(HemShapeBtns, "HemShape", "|Straight|Curved|V-Front|V-Center|V-Side|Rounded|V-Back|Fish Tail|High/Low|V Front/Back")
        AddOptions(HemSweepBtns, "HemlineSweep", "|Straight|Flared|Tapered|Gores")
        AddOptions(TrainStyleBtns, "TrainStyle", "No Train|Cut On|Detachable")
        AddOptions(TrainHemBtns, "TrainHemline", "|Straight|Oval|Pointed")
        AddOptions(TrainWaistBtns, "TrainWaist", "|Fitted|Pleated|Gathered")
        AddOptions(GodetStyleBtns, "GodetStyle", "|Triangle|Semi-Circle|Circle")
        AddOptions(FWaistShapeBtns, "FWaistStyle", "|Straight|Pointed Up|Pointed Down")
        AddOptions(BWaistShapeBtns, "BWaistStyle", "|Straight|Pointed Up|Pointed Down")
        AddOptions(DressSkirtBtns, "LStyle", "|Classic|Pleated|Circle|Gathered|Gored|Yoked|Knife Pleats|Slinky|A-Line|Inset Hem|Handkerchief|Tiered|Chevron|Asymmetrical|Eight Panel|Flounced|Draped|Wrap|Box Pleats|Scarf Hem")
        AddOptions(LClosureBtns, "LClosure", "No Closure|Button Front|Wrap Front|Front Zipper|Back Zipper|Side Zipper|Back Button|Hidden Placket|Button Placket|Zipper Fly|Button Fly|||||||||||Side Button|Side Gusset|Side Placket")
        AddOptions(WaistBtns, "LWaist", "|Waistband|Facing|Full Elastic|Elastic Back|High Waist|Contoured|Elastic Front|Darts/Elastic|Yoked|Curved|Faced/Elastic")
        AddOptions(SkirtYokeBtns, "LYoke", "|Straight|Gathered|Gored|Pleated|Handkerchief|Draped|Circle")
        AddOptions(SkirtFlounceBtns, "SkirtFlounce", "|Circular|Gathered|Pleated|Handkerchief|Petal")
        AddOptions(TierBtns, "Tiers", "|3 Tiers|4 Tiers|5 Tiers")
        AddOptions(GoreBtns, "NumGores", "|8 Gore|10 Gore")
        AddOptions(WrapShapeBtns, "SkirtWrapShape", "|Straight|Diagonal|Rounded|Curved|Scalloped|Petal")
        AddOptions(LPockets, "LPocket", "No Pocket|Zip Pouch|Welt|Inseam|Control|Trouser|Western|Scoop|Slash|Jeans|Front Hip|Inset")
        grp = NewGroup("Settings")
        cmbLength = NewCombo(grp, "cmbLength", "FinLength")
        cmbFTorsoDartPosition = NewCombo(grp, "cmbFTorsoDartPosition", "FTorsoDartPosition")
        seBNeckLeftRight = NewSpin(grp, "seBNeckLeftRight", "BNeckWidth")
        seBNeckUpDown = NewSpin(grp, "seBNeckUpDown", "BNeckHeight")
        seFNeckLeftRight = NewSpin(grp, "seFNeckLeftRight", "FNeckWidth")
        seFNeckUpDown = NewSpin(grp, "seFNeckUpDown", "FNeckHeight")
        btnFNeckReset = NewButton(grp, "btnFNeckReset")
        btnBNeckReset = NewButton(grp, "btnBNeckReset")
        cmbFNeckDepth = NewCombo(grp, "cmbFNeckDepth", "FNeckDepth")
        cmbBNeckDepth = NewCombo(grp, "cmbBNeckDepth", "BNeckDepth")
        cmbNeckPoint = NewCombo(grp, "cmbNeckPoint", "NeckPoint")
        cmbNeckWidth = NewCombo(grp, "cmbNeckWidth", "NeckWidth")
        cmbButton = NewCombo(grp, "cmbButton", "ButtonWidth")
        cmbShoulderDartPos = NewCombo(grp, "cmbShoulderDartPos", "ShoulderDartPos")
        cmbFLDartLength = NewCombo(grp, "cmbFLDartLength", "LFDartLength")
        cmbBLDartLength = NewCombo(grp, "cmbBLDartLength", "LBDartLength")
        cmbFUDartLength = NewCombo(grp, "cmbFUDartLength", "UFDartLength")
        cmbBUDartLength = NewCombo(grp, "cmbBUDartLength", "UBDartLength")
        cmbFDartPosition = NewCombo(grp, "cmbFDartPosition", "FDartPosition")
        cmbBDartPosition = NewCombo(grp, "cmbBDartPosition", "BDartPosition")
        cmbBTorsoDartPosition = NewCombo(grp, "cmbBTorsoDartPosition", "BTorsoDartPosition")
        cmbShoulderLength = NewCombo(grp, "cmbShoulderLength", "ShoulderLength")
        cmbFYokeDepth = NewCombo(grp, "cmbFYokeDepth", "FYokeDepth")
        cmbBYokeDepth = NewCombo(grp, "cmbBYokeDepth", "BYokeDepth")
        cmbLYokeDepth = NewCombo(grp, "cmbLYokeDepth", "LYokeDepth")
        cmbCfWaistDepth = NewCombo(grp, "cmbCfWaistDepth", "CfWaistDepth")
        cmbCbWaistDepth = NewCombo(grp, "cmbCbWaistDepth", "CbWaistDepth")
        cmbHipDepth = NewCombo(grp, "cmbHipDepth", "HipDepth")
        cmbKickPleat = NewCombo(grp, "cmbKickPleat", "KickPleatHeight")
        cmbSleeveHemCir = NewCombo(grp, "cmbSleeveHemCir", "SleeveHemCir")
        cmbSleeveCuffWidth = NewCombo(grp, "cmbSleeveCuffWidth", "SleeveCuffWidth")
        cmbSleeveCuffLength = NewCombo(grp, "cmbSleeveCuffLength", "SleeveCuffLength")
        cmbSleeveLength = NewCombo(grp, "cmbSleeveLength", "SleeveLength")
        cmbSleeveHemWidth = NewCombo(grp, "cmbSleeveHemWidth", "SleeveHemWidth")
        cmbSleeveGathers = NewCombo(grp, "cmbSleeveGathers", "SleeveGathers")
        cmbSleeveFlare = NewCombo(grp, "cmbSleeveFlare", "SleeveFlare")
        cmbSleeveElbowCir = NewCombo(grp, "cmbSleeveElbowCir", "SleeveElbowCir")
        cmbSleeveElbowDepth = NewCombo(grp, "cmbSleeveElbowDepth", "SleeveElbowDepth")
        cmbSleevePleatWidth = NewCombo(grp, "cmbSleevePleatWidth", "SleevePleatWidth")
        cmbCollarBandWidth = NewCombo(grp, "cmbCollarBandWidth", "CollarBandWidth")
        cmbCollarBandHeight = NewCombo(grp, "cmbCollarBandHeight", "CollarBandHeight")
        cmbCollar = NewCombo(grp, "cmbCollar", "CollarWidth")
        cmbCollarPoints = NewCombo(grp, "cmbCollarPoints", "CollarPoint")
        cmbCollarSpread = NewCombo(grp, "cmbCollarSpread", "CollarSpread")
        cmbNotchWidth = NewCombo(grp, "cmbNotchWidth", "NotchWidth")
        cmbNotchDepth = NewCombo(grp, "cmbNotchDepth", "NotchDepth")
        cmbSsMove = NewCombo(grp, "cmbSsMove", "SSMove")
        cmbCfDrop = NewCombo(grp, "cmbCfDrop", "CfDrop")
        cmbCbDrop = NewCombo(grp, "cmbCbDrop", "CbDrop")
        cmbSsDrop = NewCombo(grp, "cmbSsDrop", "SsDrop")
        cmbLowWaist = NewCombo(grp, "cmbLowWaist", "LowWaist")
        cmbPleatWidth = NewCombo(grp, "cmbPleatWidth", "PleatWidth")
        cmbSkirtGathers = NewCombo(grp, "cmbSkirtGathers", "SkirtGathers")
        cmbGodetHeight = NewCombo(grp, "cmbGodetHeight", "GodetHeight")
        cmbGodetWidth = NewCombo(grp, "cmbGodetWidth", "GodetWidth")
        cmbRuffleWidth = NewCombo(grp, "cmbRuffleWidth", "RuffleWidth")
        cmbRuffleGathers = NewCombo(grp, "cmbRuffleGathers", "RuffleGathers")
        cmbTrainLength = NewCombo(grp, "cmbTrainLength", "TrainLength")
        cmbFHemDepth = NewCombo(grp, "cmbFHemDepth", "FrontHemDepth")
        cmbHipEase = NewCombo(grp, "cmbHipEase", "HipEase")
        cmbYokeGathers = NewCombo(grp, "cmbYokeGathers", "YokeGathers")
        chkDetachableSleeve = NewCheck(grp, "chkDetachableSleeve", "SleeveDetachable")
        chkSleeveGusset = NewCheck(grp, "chkSleeveGusset", "SleeveGusset")
        chkShoulderPlacket = NewCheck(grp, "chkShoulderPlacket", "ShoulderPlacket")
        chkCfBoxPleat = NewCheck(grp, "chkCfBoxPleat", "CFBoxPleat")
        chkCbBoxPleat = NewCheck(grp, "chkCbBoxPleat", "CbBoxPleat")
        chkSfBoxPleat = NewCheck(grp, "chkSfBoxPleat", "SsBoxPleat")
        chkFKickPleat = NewCheck(grp, "chkFKickPleat", "FKickPleat")
        chkBKickPleat = NewCheck(grp, "chkBKickPleat", "BKickPleat")
        cmbHemWidth = NewCombo(grp, "cmbHemWidth", "HemWidth")
        chkFYoke = NewCheck(grp, "chkFYoke", "FYoke")
        chkBYoke = NewCheck(grp, "chkBYoke", "BYoke")
        chkCollarBand = NewCheck(grp, "chkCollarBand", "CollarBand")
        chkFWaistPleats = NewCheck(grp, "chkFWaistPleats", "FWaistPleats")
        chkBWaistPleats = NewCheck(grp, "chkBWaistPleats", "BWaistPleats")
        cmdCapReset = NewButton(grp, "cmdCapReset")
        cmdCapUp = NewButton(grp, "cmdCapUp")
        cmdCapDown = NewButton(grp, "cmdCapDown")
        cmbFlare = NewCombo(grp, "cmbFlare", "HemFlare")
        cmbFlareDepth = NewCombo(grp, "cmbFlareDepth", "FlareDepth")
        cmbWaistband = NewCombo(grp, "cmbWaistband", "WaistbandWidth")
        cmbSleeveCapHeight = NewCombo(grp, "cmbSleeveCapHeight", "SleeveCapHeight")
        cmbCfExtension = NewCombo(grp, "cmbCfExtension", "CfExtension")
        cmbCbExtension = NewCombo(grp, "cmbCbExtension", "CbExtension")
    End Sub

    Private Function NewGroup(ByVal sName As String) As FlowLayoutPanel
        Dim grp As New FlowLayoutPanel With {.Name = "grp" & sName, .AutoSize = True, .MaximumSize = New Size(420, 0), .BorderStyle = BorderStyle.FixedSingle}
        grp.Controls.Add(New Label With {.Text = sName, .Width = 400})
        pnlOptions.Controls.Add(grp)
        Return grp
    End Function

    ''' <summary>
    ''' A group of option buttons for a control array: the button of each value is captioned with
    ''' its name in sCaptions; a value the code gives no name has no button on screen.
    ''' </summary>
    Private Sub AddOptions(ByVal arr As CheckEdit(), ByVal sName As String, ByVal sCaptions As String)
        Dim sCaption() As String = sCaptions.Split("|"c)
        Dim grp As FlowLayoutPanel = NewGroup(sName)
        For i As Integer = 0 To arr.GetUpperBound(0)
            arr(i) = NewOption(grp, i, If(i < sCaption.Length, sCaption(i), ""))
            AddHandler arr(i).Click, AddressOf OptionBtns_Click
        Next
        mGroups.Add(sName, arr)
    End Sub

    ''' <summary>
    ''' An option button of a group: its Tag is the value it chooses.
    ''' </summary>
    Private Function NewOption(ByVal grp As FlowLayoutPanel, ByVal i As Integer, ByVal sCaption As String) As CheckEdit
        Dim opt As New CheckEdit With {.Name = grp.Name.Substring(3) & i, .Text = sCaption, .Tag = i, .AutoSize = True, .Visible = sCaption <> ""}
        opt.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        opt.Properties.RadioGroupIndex = 1
        grp.Controls.Add(opt)
        Return opt
    End Function

    ''' <summary>
    ''' A check box captioned with the udtStyle field it sets.
    ''' </summary>
    Private Function NewCheck(ByVal grp As FlowLayoutPanel, ByVal sName As String, ByVal sField As String) As CheckEdit
        Dim chk As New CheckEdit With {.Name = sName, .Text = sField, .Tag = sField, .AutoSize = True}
        AddHandler chk.Click, AddressOf CheckBoxes_Click
        grp.Controls.Add(chk)
        Return chk
    End Function

    ''' <summary>
    ''' A box for a udtSetting value, after a label with the field's name.
    ''' </summary>
    Private Function NewCombo(ByVal grp As FlowLayoutPanel, ByVal sName As String, ByVal sField As String) As ComboBoxEdit
        Dim cmb As New ComboBoxEdit With {.Name = sName, .Width = 80, .Tag = sField}
        AddHandler cmb.Validated, AddressOf Settings_Validated
        AddSetting(grp, cmb)
        Return cmb
    End Function

    Private Function NewButton(ByVal grp As FlowLayoutPanel, ByVal sName As String) As SimpleButton
        Dim btn As New SimpleButton With {.Name = sName, .Text = sName, .AutoSize = True}
        grp.Controls.Add(btn)
        Return btn
    End Function

    Private Function NewSpin(ByVal grp As FlowLayoutPanel, ByVal sName As String, ByVal sField As String) As SpinEdit
        Dim se As New SpinEdit With {.Name = sName, .Width = 80, .Tag = sField}
        AddHandler se.Validated, AddressOf Settings_Validated
        AddSetting(grp, se)
        Return se
    End Function

    ''' <summary>
    ''' A setting's box beside a label with the name of its udtSetting field, kept together.
    ''' </summary>
    Private Sub AddSetting(ByVal grp As FlowLayoutPanel, ByVal c As Control)
        Dim pair As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        pair.Controls.Add(New Label With {.Text = CStr(c.Tag), .Width = 110, .TextAlign = ContentAlignment.MiddleRight})
        pair.Controls.Add(c)
        grp.Controls.Add(pair)
        mSettings.Add(c)
    End Sub

    ''' <summary>
    ''' Sets the field named sName of a style structure, where it has one.
    ''' </summary>
    Private Shared Sub SetField(Of T As Structure)(ByRef udt As T, ByVal sName As String, ByVal oValue As Object)
        Dim fi As FieldInfo = GetType(T).GetField(sName)
        If fi Is Nothing Then Exit Sub
        ' Typed ValueType so that the box is passed as it is, not copied.
        Dim o As ValueType = udt
        fi.SetValue(o, Convert.ChangeType(oValue, fi.FieldType))
        udt = DirectCast(o, T)
    End Sub

    ''' <summary>
    ''' An option chosen: the style takes its value (and the udtStyleText field of the same name
    ''' its caption), the navigation routine that reads it keeps the other options consistent, and
    ''' the buttons then show what the rules chose.
    ''' </summary>
    Private Sub OptionBtns_Click(sender As Object, e As EventArgs)
        Dim opt As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Or Not opt.Checked Then Exit Sub
        Dim sName As String = opt.Parent.Name.Substring(3)
        Try
            SetField(udtStyle, sName, opt.Tag)
            SetField(udtStyleText, sName, opt.Text)
            Select Case sName
                Case "UStyle"
                    If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)
                    ResetStyles()
                Case "FNeckline" : SetFrontNeckStyles()
                Case "BNeckline" : SetBackNeckStyles()
                Case "UClosure" : SetFrontClosureStyles()
                Case "BClosure" : SetBackClosureStyles()
                Case "CollarStyle", "ShawlType", "Lining" : SetCollarStyles()
                Case "FDarts" : EnableFrontNecklinesByStyle()
                Case "BDarts" : EnableBackDartsByStyle()
                Case "YokeSeam" : EnableNecklinesForYokes()
                Case "InsetPanel" : EnableCollarsTab()
                Case "SleeveStyle" : SetSleeveStyles()
                Case "SleeveSeam" : SetSleeveUnderarmStyles()
                Case "SleeveHemShape" : SetSleeveHemShape()
                Case "SleeveCuff" : SetSleeveCuffStyles()
                Case "RaglanStyle" : EnableRaglanSleeveStyles()
                Case "HemlineTreatment" : EnableHemShapeByStyle()
                Case "HemShape" : EnableHemlineTreatmentByStyle()
                Case "HemlineSweep" : SetSkirtHemSweepOptions()
                Case "LStyle" : SetDressWaistSkirtStyles()
                Case "LClosure" : SetSkirtWaistFitOptions()
                Case "LWaist" : SetSkirtWaistlineOptions()
                Case "LYoke" : SetSkirtYokeOptions()
                Case "NumGores" : SetSkirtGores()
            End Select
            ShowStyle()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A style check box ticked or cleared: the style takes it, then the routine that reads it.
    ''' </summary>
    Private Sub CheckBoxes_Click(sender As Object, e As EventArgs)
        Dim chk As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Then Exit Sub
        Try
            SetField(udtStyle, CStr(chk.Tag), chk.Checked)
            Select Case CStr(chk.Tag)
                Case "SleeveDetachable" : SetSleeveConvertible()
                Case "SleeveGusset" : SetSleeveStyles()
                Case "ShoulderPlacket" : EnableShoulderPlacketByStyle()
                Case "CollarBand" : SetCollarStyles()
                Case "FYoke", "BYoke" : EnableNecklinesForYokes()
                Case "CFBoxPleat", "CbBoxPleat", "SsBoxPleat", "FKickPleat", "BKickPleat" : EnablePleatsByStyle()
            End Select
            ShowStyle()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A setting typed into its box: the design takes it, in inches.
    ''' </summary>
    Private Sub Settings_Validated(sender As Object, e As EventArgs)
        Dim txt As TextBox = TryCast(sender, TextBox)
        If bIsLoading Or (txt IsNot Nothing AndAlso Not txt.Modified) Then Exit Sub
        Try
            SetField(udtSetting, CStr(CType(sender, Control).Tag), CDbl(CType(sender, Control).Text) / udtGlobal.dUnits)
            If txt IsNot Nothing Then txt.Modified = False
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the button of each group's value and the garment's, so a choice that a rule forced
    ''' shows on screen.
    ''' </summary>
    Private Sub ShowStyle()
        bIsLoading = True
        For Each kv As KeyValuePair(Of String, CheckEdit()) In mGroups
            Dim fi As FieldInfo = GetType(NewStyle).GetField(kv.Key)
            Dim ft As FieldInfo = GetType(NewStyleText).GetField(kv.Key)
            For Each opt As CheckEdit In kv.Value
                If fi IsNot Nothing Then
                    opt.Checked = CInt(opt.Tag) = CInt(fi.GetValue(udtStyle))
                ElseIf ft IsNot Nothing Then
                    opt.Checked = opt.Text <> "" And opt.Text = CStr(ft.GetValue(udtStyleText))
                End If
            Next
        Next
        For i As Integer = 1 To 8
            mGarmentBtns(i).Checked = i = giGarmentType
        Next
        bIsLoading = False
    End Sub

    ''' <summary>
    ''' Shows each setting in its box, in the user's units.
    ''' </summary>
    Private Sub ShowSettings()
        For Each c As Control In mSettings
            Dim fi As FieldInfo = GetType(NewStyleSetting).GetField(CStr(c.Tag))
            If fi IsNot Nothing Then c.Text = Math.Round(CDbl(fi.GetValue(udtSetting)) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Next
    End Sub

    ''' <summary>
    ''' The chart's measurements worked out, and the design and fit defaults loaded from them into
    ''' the settings the drafts read.
    ''' </summary>
    Private Sub LoadChartDefaults()
        DrawWomen()
        LoadFactoryDesignDefaultSettings()
        btnFitDefaults.PerformClick()
    End Sub

    ''' <summary>
    ''' A garment chosen: its defaults load (the length follows the garment) and the style options
    ''' are set for it.
    ''' </summary>
    Private Sub GarmentBtns_Click(sender As Object, e As EventArgs)
        Dim opt As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Or Not opt.Checked Then Exit Sub
        Try
            giGarmentType = CInt(opt.Tag)
            LoadChartDefaults()
            ResetStyles()
            ShowStyle()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A chart chosen from the list: its measurements load, and the defaults follow them.
    ''' </summary>
    Private Sub cmbCharts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCharts.SelectedIndexChanged
        Try
            udtMeas.ChartName = cmbCharts.Text
            LoadMeasurementChart()
            sbChartName.Caption = "Chart: " & udtMeas.ChartName
            LoadChartDefaults()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the factory fit defaults (and any saved for the chart) into the shell settings, puts
    ''' them into the design settings and shows them.
    ''' </summary>
    Private Sub btnFitDefaults_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitDefaults.ItemClick
        Try
            LoadFactoryFitDefaultsSettings()
            LoadShellDefaultSettings()
            SetNewFitDefaultsGlobals()
            ' The chosen necklines keep the depths they take.
            If udtStyle.FNeckline > 0 Then ChangeFrontNeckDepth()
            If udtStyle.BNeckline > 0 Then ChangeBackNeckDepth()
            ShowSettings()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the chosen style from the chart: bodice, neckline, collar, closures and facings.
    ''' </summary>
    Private Sub btnDraft_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDraft.ItemClick
        Try
            ' The setting whose box has the focus counts, as when its box is left.
            For Each c As Control In mSettings
                If c.ContainsFocus Then Settings_Validated(c, EventArgs.Empty)
            Next
            UpdateStyle()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the style sketch: the neckline extension and hemline treatment symbols on the front
    ''' view, the jumpsuit, peplum darts, hemline treatment and train symbols on the back view.
    ''' </summary>
    Private Sub btnSketch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSketch.ItemClick
        Dim iLength As Integer = 0
        Try
            gsDrawFrontCAD.ClearDrawing()
            gsDrawBackCAD.ClearDrawing()

            PMBGetNecklineExtensionDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatment()

            If giGarmentType = 5 Then PMBGetJumpsuitBackDrawing()
            If udtStyleText.UStyle = "Peplum" Then PMBGetPeplumBackDartsDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatmentBackDrawing()
            If udtStyle.TrainStyle > 0 Then PMBGetSkirtTrainBackDrawing(iLength)

            gsDrawFrontCAD.ZoomAllTool()
            gsDrawBackCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

End Class
