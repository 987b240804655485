' Sets up and drives the children's sloper screen: on load it points the global CAD handles at
' this form's three drawing controls, loads default settings and combo lists, resets style values
' for a new sloper, prepares the two preview drawings and draws the style. Nearly every handler
' follows one pattern: write a value into the shared udtSetting or udtStyle records, adjust a
' global flag, then call UpdateStyle to redraw from those records. The bIsLoading flag is True
' during the load setup so the crotch and armhole handlers do nothing while the form fills its
' controls. gbHideForm lets a reload skip all setup and keep the current drawings.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab

Imports CADEngineCameo.NET
Partial Public Class frmCSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Full setup runs only when gbHideForm is False; the window-size check, cursor reset, clearing
    ''' of gbHideForm and the delayed zooms run on every load, including one that skipped setup.
    ''' </summary>
    Private Sub frmCSlopers_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim sFile As String = ""
        Dim bln As Boolean = False
        Try

            ' gbHideForm is set back to False near the end of this method, so only the load right
            ' after it was set skips this setup.
            If gbHideForm = False Then

                'change loading flag
                bIsLoading = True

                'apply current skin
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

                'reset all variables
                gbPatternsSaved = False
                ' The global handles are pointed at this form's controls before any loader runs:
                ' CAD1 becomes the active drawing and CAD2 and CAD3 the front and back drawings.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                gsFormFlag = Me.Name
                giGarmentType = modGarmentType.eGarment.ChildrenSloper
                giComponentFlag = modComponentType.eComponent.Front
                gsPrevFormLoadedFlag = "frmCSlopers"

                'load frame control arrays
                LoadCSloperControlArrays()

                'load default settings
                LoadChildrenFactoryDefaultSettings()
                ' A fresh sloper takes its fit and design defaults into the settings, as the women's screen does.
                If gbLoadStyle = False Then
                    ' Skipped when gbLoadStyle is True, so the fit and design records are read
                    ' only for a fresh sloper.
                    LoadFitDefaultsRecord(modGarmentType.eGarment.ChildrenSloper)
                    LoadDesignDefaultsRecord(modGarmentType.eGarment.ChildrenSloper)
                End If
                ' Runs whether or not a style is being loaded, after the defaults above are in
                ' place.
                GetStretchReduction()

                'load combo boxes
                LoadChildrenSloperComboBoxes()

                'check for loaded style
                If gbLoadStyle = False Then

                    'dont set up defaults when loading style
                    udtSetting.SSMove = 0.0
                    ' These zeros are assigned after the default loaders, so for a fresh sloper
                    ' they replace anything those loaders put in the drop and crotch fields.
                    udtSetting.CfDrop = 0.0
                    udtSetting.CbDrop = 0.0
                    udtSetting.SsDrop = 0.0
                    udtSetting.FCrotchHeight = 0.0
                    udtSetting.BCrotchHeight = 0.0
                    udtSetting.FCrotchWidth = 0.0
                    udtSetting.BCrotchWidth = 0.0
                    udtSetting.FCrotchExt = 0.0
                    udtSetting.BCrotchExt = 0.0
                    ' The numbered udtStyle fields and their udtStyleText captions are set as
                    ' pairs here, so each side-tab caption matches the style value beside it.
                    udtDefault.GarmentType = modGarmentType.eGarment.ChildrenSloper

                    'reset style information
                    udtStyle.Description = ""
                    udtStyle.FrontView = ""
                    udtStyle.BackView = ""
                    udtStyle.Notes = ""
                    udtStyle.UStyle = modGarmentType.eGarment.ChildrenSloper
                    udtStyle.LStyle = modGarmentType.eLowGarment.NoBottom
                    udtStyle.FDarts = modDartFlags.eDartFlag.NoDart
                    udtStyle.BDarts = modDartFlags.eDartFlag.NoDart
                    udtStyle.HemShape = modFlareFlags.eHemShape.Straight
                    udtStyle.HemlineSweep = modFlareFlags.eFlareYardage.Fourty
                    udtStyle.LeotardLegStyle = modFlareFlags.eFlareLength.HipCut
                    udtStyle.WaistFit = modTorsoLength.eTorsoLength.Unfitted
                    udtStyleText.WaistFit = "Unfitted"

                    'text values for side tabs
                    udtStyleText.UStyle = "Top"
                    udtStyle.ULength = 1
                    udtStyleText.BDarts = "None"
                    udtStyle.NumFTorsoDarts = 0
                    udtStyle.NumBTorsoDarts = 0
                    udtStyle.UClosure = modClosureFlag.eClosureFlag.BackZipper
                    udtStyle.LClosure = modClosureFlag.eClosureFlag.BackZipper
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"
                    ' Later assignments win: FDarts, HemShape, SleeveSeam and SleeveHemShape are
                    ' each assigned more than once in this block, and the last value assigned is
                    ' what UpdateStyle sees.
                    udtStyle.FDarts = 0
                    udtStyle.FNeckline = modNecklineFlag.eFrontNeckLineFlag.Jewel
                    udtStyle.BNeckline = modNecklineFlag.eBackNecklineFlag.Jewel
                    udtStyleText.FNeckline = "Jewel"
                    udtStyleText.BNeckline = "Jewel"
                    udtStyleText.LDarts = "Darts"
                    udtStyle.LWaist = 1
                    udtStyleText.LeotardLegStyle = "Hip Cut"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    giArmPieceType = modComponentType.eComponent.NoPiece
                    giPantPieceType = modComponentType.eComponent.NoPiece
                    giNeckPieceType = modComponentType.eComponent.NoPiece
                    udtStyle.SleeveStyle = modSleeveFlags.eSleeveFlag.ShortSlv
                    udtStyle.SleeveSeam = modSleeveSeamFlags.eSleeveSeamFlag.Tapered
                    udtStyle.SleeveHemShape = modSleeveHemShapeFlags.eSleeveHemShapeFlag.Straight
                    udtStyle.ArmholeType = modArmholeFlags.eArmholeFlag.Set
                    udtStyle.HemlineTreatment = modHemlineFlags.eHemlineFlag.None
                    udtStyleText.HemlineTreatment = "None"

                End If

                'set up for controls
                EnableSloperControls()

                ' These sit outside the gbLoadStyle check, so even a loaded style starts with no
                ' crotch panel and with the manual armhole and crotch adjustments marked as off.
                udtStyle.CrotchPanel = False

                gbArmholeFlag = False
                gbCrotchToolFlag = False

                'change status bar text
                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName

                ' Both preview drawings are emptied and purged before the symbol file is loaded
                ' into them, so symbols from a previous style do not stay behind.
                CAD2.ClearDrawing()
                CAD2.PurgeErased()
                CAD2.UnloadUnusedSymbolDefinitions()
                CAD3.ClearDrawing()
                CAD3.PurgeErased()
                CAD3.UnloadUnusedSymbolDefinitions()
                ' The path is built by joining the drawings folder, the symbol file name and the
                ' drawings extension, so gsDrawingsPath must already end in a separator.
                sFile = gsDrawingsPath & "ChildrenSloperSymbols" & gsDrawingsExt

                'load dxf file 
                bln = CAD2.LoadDXFDefs(sFile)
                bln = CAD3.LoadDXFDefs(sFile)


                'set view
                CAD1.SetConstructionPoint(False)
                CAD1.SetHandlePoint(False)
                CAD1.SetPreviewMode(False)
                CAD1.ShowScrollBars(False)


                CAD2.SetConstructionPoint(False)
                CAD2.SetHandlePoint(False)
                CAD2.SetPreviewMode(True)
                CAD2.ShowScrollBars(False)

                CAD3.SetConstructionPoint(False)
                CAD3.SetHandlePoint(False)
                CAD3.SetPreviewMode(True)
                CAD3.ShowScrollBars(False)

                'draw style
                UpdateStyle()

                'reset loading flag
                bIsLoading = False

            End If

            'check status of screen
            If udtDisplay.Width < 1200 Then
                Me.WindowState = FormWindowState.Maximized
                Me.ControlBox = False
            End If

            frmMain.Cursor = Cursors.Default
            gbHideForm = False

            ' Each drawing asks for a delayed zoom-all of 50 so the views fit after the form has
            ' laid out; the Resize handler repeats the same calls.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

        Catch ex As Exception
            'reset cursor
            frmMain.Cursor = Cursors.Default

            ' Errors are passed to GeneralError with this method's name found through reflection,
            ' so the report names the handler that failed.
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Zoom-all is requested again for all three drawings each time the form changes size.
    ''' </summary>
    Private Sub frmSlopers_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub
    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        frmMain.sbShowMeas.Caption = ""
    End Sub

    ''' <summary>
    ''' The caption is cleared first and GetSelectedLengths then runs for the new selection;
    ''' deselecting only clears it.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        frmMain.sbShowMeas.Caption = ""
        Call GetSelectedLengths()
    End Sub
    ''' <summary>
    ''' Only the second tab page does any work; selecting the first page, or any other page, leaves
    ''' the screen unchanged.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sFile As String = ""
        Try


            If e.Page Is tabPatterns.TabPages(0) Then
                'user clicked "This Pattern" tab
                'don't need to do anything

            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                'user clicked "Pattern Rules" tab

                sFile = gsSystemPath & "\Contents\HTML\" & "Summary.htm"
                ' HTMLDesignSettings is called before the existence check and navigation, so
                ' anything it writes to Summary.htm is in place when the browser loads it; if the
                ' file is missing, nothing is shown and no error is raised.
                HTMLDesignSettings()

                'load file
                If System.IO.File.Exists(sFile) Then
                    Me.webSummary.Navigate(sFile)
                End If

            End If

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the waist ease list only for dress and for skirt or pants styles; for any other
    ''' style or unit setting the list and its text stay as they were.
    ''' </summary>
    Private Sub ChangeEaseComboBoxes()

        Dim dEase As Double = 0.0

        Select Case udtStyleText.UStyle

            Case "Dress Sloper", "Strapless Dress"

                'clear combo box
                Me.cmbWaistEase.Properties.Items.Clear()

                Select Case udtGlobal.iUnits

                    ' Fractions lists 0.25, 0.5, 0.75 and 1; steps of 0.25 are exact in binary, so
                    ' the loop reaches 1 exactly and includes it.
                    Case modUnits.eUnits.Fractions
                        dEase = 0.25
                        Do Until dEase > 1
                            Me.cmbWaistEase.Properties.Items.Add(dEase)
                            dEase += 0.25
                        Loop

                        'set current 
                        Me.cmbWaistEase.Text = udtSetting.WaistEase
                    Case modUnits.eUnits.Decimal
                        ' Decimal steps by 5/8, giving 0.625, 1.25, 1.875 and 2.5 before rounding;
                        ' here the current ease is multiplied by dUnits and rounded, while the
                        ' Fractions case shows it unscaled.
                        dEase = (5 / 8)
                        Do Until dEase > 2.5
                            Me.cmbWaistEase.Properties.Items.Add(Math.Round(dEase, udtGlobal.RoundUnits))
                            dEase += (5 / 8)
                        Loop

                        'set current 
                        Me.cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)
                End Select

            Case "Skirt Sloper", "Pants Sloper"

                'clear combo box
                Me.cmbWaistEase.Properties.Items.Clear()

                Select Case udtGlobal.iUnits

                    Case modUnits.eUnits.Fractions
                        ' Skirts and pants allow negative ease: -4 to 1 in quarters gives 21
                        ' items, and the decimal case, -10 to 2.5 in steps of 0.625, also gives
                        ' 21.
                        dEase = -4
                        Do Until dEase > 1
                            Me.cmbWaistEase.Properties.Items.Add(dEase)
                            dEase += 0.25
                        Loop

                        'set current 
                        Me.cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    Case modUnits.eUnits.Decimal
                        dEase = -10
                        Do Until dEase > 2.5
                            Me.cmbWaistEase.Properties.Items.Add(Math.Round(dEase, udtGlobal.RoundUnits))
                            dEase += (5 / 8)
                        Loop

                        'set current 
                        Me.cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select

        End Select

    End Sub
    Private Sub optStyleBtns(ByVal sender As Object, ByVal e As EventArgs) Handles optStyle8.Click, optStyle7.Click, optStyle5.Click, optStyle4.Click, optStyle2.Click, optStyle3.Click, optStyle6.Click, optStyle9.Click, optStyle1.Click

        ' Each style option button carries its style number in Tag and its caption in Text; these
        ' become the style value and its side-tab text.
        Dim iIndex As Integer = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        Dim sText As String = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text

        'update values
        udtStyle.UStyle = iIndex 'new style
        ' Controls are enabled for the new style before the redraw, so UpdateStyle sees both the
        ' new style value and the matching control state.
        udtStyleText.UStyle = sText 'text description

        'set up control allowance
        EnableSloperControls()

        'update style
        UpdateStyle()
    End Sub
    ''' <summary>
    ''' Zeroes the front crotch height and width and their spin editors and clears gbCrotchToolFlag,
    ''' so the redraw uses no manual crotch change.
    ''' </summary>
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click

        'check form loading
        If bIsLoading = True Then Exit Sub

        'reset values
        udtSetting.FCrotchHeight = 0.0
        udtSetting.FCrotchWidth = 0.0
        ' The spin handlers listen to Click rather than to value changes, so setting Value here
        ' does not run them again.
        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0

        'change flag
        gbCrotchToolFlag = False

        'redraw style
        UpdateStyle()

    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click

        'check form loading
        If bIsLoading = True Then Exit Sub

        'reset values
        udtSetting.BCrotchHeight = 0.0
        udtSetting.BCrotchWidth = 0.0
        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0

        'change flag
        gbCrotchToolFlag = False

        'redraw style
        UpdateStyle()
    End Sub
    ''' <summary>
    ''' On a click, the spin editor's current value is copied into the matching crotch setting,
    ''' gbCrotchToolFlag is set to True to mark a manual change, and the style is redrawn; the back
    ''' and left/right handlers below work the same way.
    ''' </summary>
    Private Sub btnFPantUpDown_Click(sender As Object, e As EventArgs) Handles seFPantUpDown.Click

        'check form loading
        If bIsLoading = True Then Exit Sub

        'get height
        udtSetting.FCrotchHeight = CType(seFPantUpDown.Value, Double)

        'change pant up/down
        gbCrotchToolFlag = True

        'redraw style
        UpdateStyle()
    End Sub

    Private Sub btnBPantUpDown_Click(sender As Object, e As EventArgs) Handles seBPantUpDown.Click
        'check form loading
        If bIsLoading = True Then Exit Sub

        'get height
        udtSetting.BCrotchHeight = CType(seBPantUpDown.Value, Double)

        'change pant up/down
        gbCrotchToolFlag = True

        'redraw style
        UpdateStyle()
    End Sub
    Private Sub btnFPantLeftRight_Click(sender As Object, e As EventArgs) Handles seFPantLeftRight.Click
        'check form loading
        If bIsLoading = True Then Exit Sub

        'get width
        udtSetting.FCrotchWidth = CType(seFPantLeftRight.Value, Double)

        'change pant left/right
        gbCrotchToolFlag = True

        'redraw style
        UpdateStyle()

    End Sub
    Private Sub btnBPantLeftRight_Click(sender As Object, e As EventArgs) Handles seBPantLeftRight.Click
        'check form loading
        If bIsLoading = True Then Exit Sub

        'get width
        udtSetting.BCrotchWidth = CType(seBPantLeftRight.Value, Double)

        'change pant left/right
        gbCrotchToolFlag = True

        'redraw style
        UpdateStyle()
    End Sub
    ''' <summary>
    ''' Mirrors the crotch reset for the armhole: chest level and width go to zero with their spin
    ''' editors, and clearing gbArmholeFlag marks that no manual armhole change is in effect.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click

        'check form loading
        If bIsLoading = True Then Exit Sub

        'reset values
        udtSetting.FChestLevel = 0.0
        udtSetting.FChestWidth = 0.0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0

        'change flag
        gbArmholeFlag = False

        'redraw style
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Back armhole reset works the same way, using the back chest level and width settings and the
    ''' back spin editors.
    ''' </summary>
    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click
        'check form loading
        If bIsLoading = True Then Exit Sub

        'reset values
        udtSetting.BChestLevel = 0.0
        udtSetting.BChestWidth = 0.0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0

        'change flag
        gbArmholeFlag = False

        'redraw style
        UpdateStyle()

    End Sub
End Class
