' Points the module's shared control variables and indexed arrays at the controls on
' frmAccessories, so that code working through those names acts on the accessories screen. The
' routine is a run of plain assignments covering the toolbar items, the three CAD views, the
' summary browser and style picture, the measurement combos, the pocket combos and the style
' option buttons. Because the variables are shared at module level, they refer to this form's
' controls from the time this routine runs until something reassigns them.
Imports DevExpress.XtraBars
Imports CADEngine.NET

Partial Module modControlArrays

    ''' <summary>
    ''' The assignments run in order inside one Try, so an exception part way through leaves the
    ''' earlier variables pointing at the accessories controls and the later ones unchanged.
    ''' </summary>
    Friend Sub LoadAccessoriesControlArrays()
        Try
            tbHome = frmAccessories.tbHome
            tbCharts = frmAccessories.tbCharts
            tbDefaults = frmAccessories.tbDefaults
            tbSave = frmAccessories.tbSave
            tbPrint = frmAccessories.tbPrint
            tbSloper = frmAccessories.tbSloper
            tbHelp = frmAccessories.tbHelp
            tbZoomAll = frmAccessories.tbZoomAll
            tbZoomWin = frmAccessories.tbZoomWin
            tbFullScreen = frmAccessories.tbFullScreen
            tbEase = frmAccessories.tbEase
            tbDecimal = frmAccessories.tbDecimal

            ' Each variable holds a reference to the form's own control object, so drawing through
            ' CAD1 to CAD3 changes what the accessories form shows.
            CAD1 = frmAccessories.CAD1
            CAD2 = frmAccessories.CAD2
            CAD3 = frmAccessories.CAD3
            webSummary = frmAccessories.webSummary
            picStyleFront = frmAccessories.picStylePicFront

            ' The length, width, depth, height, diameter and circumference names carry an A
            ' prefix, while the form's own combos have none; seams and opening sizes keep matching
            ' names.
            cmbALength = frmAccessories.cmbLength
            cmbAWidth = frmAccessories.cmbWidth
            cmbADepth = frmAccessories.cmbDepth
            cmbAHeight = frmAccessories.cmbHeight
            cmbADiameter = frmAccessories.cmbDiameter
            cmbACircum = frmAccessories.cmbCircum
            cmbSeams = frmAccessories.cmbSeams
            cmbOpenHeight = frmAccessories.cmbOpenHeight
            cmbOpenWidth = frmAccessories.cmbOpenWidth

            ' Only slots 1 and 5 of the pocket arrays are filled, and any other index keeps
            ' whatever it held before, which may be Nothing.
            cmbPocket(1) = frmAccessories.cmbPocket1
            cmbPocket(5) = frmAccessories.cmbPocket5

            ' A pocket's combo, height and width share one index across the three arrays, so slot
            ' 5 holds cmbPocket5, cmbPktHeight5 and cmbPktWidth5.
            cmbPocketHeight(1) = frmAccessories.cmbPktHeight1
            cmbPocketWidth(1) = frmAccessories.cmbPktWidth1
            cmbPocketHeight(5) = frmAccessories.cmbPktHeight5
            cmbPocketWidth(5) = frmAccessories.cmbPktWidth5

            ' StyleBtns 1 through 23 receive optStyle1 to optStyle23, with each index matching the
            ' control's number suffix, and index 0 is not assigned.
            StyleBtns(1) = frmAccessories.optStyle1
            StyleBtns(2) = frmAccessories.optStyle2
            StyleBtns(3) = frmAccessories.optStyle3
            StyleBtns(4) = frmAccessories.optStyle4
            StyleBtns(5) = frmAccessories.optStyle5
            StyleBtns(6) = frmAccessories.optStyle6
            StyleBtns(7) = frmAccessories.optStyle7
            StyleBtns(8) = frmAccessories.optStyle8
            StyleBtns(9) = frmAccessories.optStyle9
            StyleBtns(10) = frmAccessories.optStyle10
            StyleBtns(11) = frmAccessories.optStyle11
            StyleBtns(12) = frmAccessories.optStyle12
            StyleBtns(13) = frmAccessories.optStyle13
            StyleBtns(14) = frmAccessories.optStyle14
            StyleBtns(15) = frmAccessories.optStyle15
            StyleBtns(16) = frmAccessories.optStyle16
            StyleBtns(17) = frmAccessories.optStyle17
            StyleBtns(18) = frmAccessories.optStyle18
            StyleBtns(19) = frmAccessories.optStyle19
            StyleBtns(20) = frmAccessories.optStyle20
            StyleBtns(21) = frmAccessories.optStyle21
            StyleBtns(22) = frmAccessories.optStyle22
            StyleBtns(23) = frmAccessories.optStyle23

            StyleBtns(1) = frmAccessories.optStyle1
            StyleBtns(2) = frmAccessories.optStyle2
            StyleBtns(3) = frmAccessories.optStyle3
            StyleBtns(4) = frmAccessories.optStyle4
            StyleBtns(5) = frmAccessories.optStyle5
            StyleBtns(6) = frmAccessories.optStyle6
            StyleBtns(7) = frmAccessories.optStyle7
            StyleBtns(8) = frmAccessories.optStyle8
            StyleBtns(9) = frmAccessories.optStyle9
            StyleBtns(10) = frmAccessories.optStyle10
            StyleBtns(11) = frmAccessories.optStyle11
            StyleBtns(12) = frmAccessories.optStyle12
            StyleBtns(13) = frmAccessories.optStyle13
            StyleBtns(14) = frmAccessories.optStyle14
            StyleBtns(15) = frmAccessories.optStyle15
            StyleBtns(16) = frmAccessories.optStyle16
            StyleBtns(17) = frmAccessories.optStyle17
            StyleBtns(18) = frmAccessories.optStyle18
            StyleBtns(19) = frmAccessories.optStyle19
            StyleBtns(20) = frmAccessories.optStyle20
            StyleBtns(21) = frmAccessories.optStyle21
            StyleBtns(22) = frmAccessories.optStyle22
            StyleBtns(23) = frmAccessories.optStyle23

        Catch ex As Exception
            ' The method's own name is read by reflection and passed with the exception to
            ' GeneralError, so the report names this routine without a hard-coded string.
            Dim szCallerName As String
            szCallerName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(szCallerName, ex)
        End Try
    End Sub

End Module
