' Points the module's shared control variables and button arrays at the matching controls on
' frmSwimwear, so code that works through those shared names acts on this form's toolbar buttons,
' CAD views, web panes, style pictures, combo boxes, spin editors and option buttons.
' LoadSwimwearControlArrays binds them all in one pass and must run before any code reads these
' names for this form. Any exception raised during binding goes to GeneralError with the method's
' name.
Partial Module modControlArrays

    Friend Sub LoadSwimwearControlArrays()
        Try

            tbHome = frmSwimwear.tbHome
            tbCharts = frmSwimwear.tbCharts
            tbDefaults = frmSwimwear.tbDefaults
            tbSave = frmSwimwear.tbSave
            tbPrint = frmSwimwear.tbPrint
            tbSloper = frmSwimwear.tbSloper
            tbHelp = frmSwimwear.tbHelp
            tbZoomAll = frmSwimwear.tbZoomAll
            tbZoomWin = frmSwimwear.tbZoomWin
            tbFullScreen = frmSwimwear.tbFullScreen
            tbEase = frmSwimwear.tbEase
            tbDecimal = frmSwimwear.tbDecimal

            CAD1 = frmSwimwear.CAD1
            CAD2 = frmSwimwear.CAD2
            CAD3 = frmSwimwear.CAD3

            webSummary = frmSwimwear.webSummary
            webDimensions = frmSwimwear.webDimensions

            ' The front and back style pictures come from controls named picStylePicFront and
            ' picStylePicBack, not from controls with the shared names.
            picStyleFront = frmSwimwear.picStylePicFront
            picStyleBack = frmSwimwear.picStylePicBack

            cmbStretch = frmSwimwear.cmbStretch
            cmbSeams = frmSwimwear.cmbSeams
            cmbHipDepth = frmSwimwear.cmbHipDepth
            cmbRuffleWidth = frmSwimwear.cmbRuffleWidth

            ' Option-button arrays are filled from index 1 upward and index 0 is left unset, so
            ' each option's number matches its array slot; for example, optStyle2 sits in
            ' StyleBtns(2).
            StyleBtns(1) = frmSwimwear.optStyle1
            StyleBtns(2) = frmSwimwear.optStyle2
            StyleBtns(3) = frmSwimwear.optStyle3

            BodiceStyleBtns(1) = frmSwimwear.optBodiceStyle1
            BodiceStyleBtns(2) = frmSwimwear.optBodiceStyle2
            BodiceStyleBtns(3) = frmSwimwear.optBodiceStyle3
            BodiceStyleBtns(4) = frmSwimwear.optBodiceStyle4

            PantyBtns(1) = frmSwimwear.optPanties1
            PantyBtns(2) = frmSwimwear.optPanties2
            PantyBtns(3) = frmSwimwear.optPanties3
            PantyBtns(4) = frmSwimwear.optPanties4
            PantyBtns(5) = frmSwimwear.optPanties5

            ' UFDartBtns is filled from the optStyleline buttons, not from controls named for
            ' darts.
            UFDartBtns(1) = frmSwimwear.optStyleline1
            UFDartBtns(2) = frmSwimwear.optStyleline2
            UFDartBtns(3) = frmSwimwear.optStyleline3

            LeotardLegCutBtns(1) = frmSwimwear.optLegCut1
            LeotardLegCutBtns(2) = frmSwimwear.optLegCut2
            LeotardLegCutBtns(3) = frmSwimwear.optLegCut3
            LeotardLegCutBtns(4) = frmSwimwear.optLegCut4
            LeotardLegCutBtns(5) = frmSwimwear.optLegCut5

            cmbCrotchWidth = frmSwimwear.cmbCrotchWidth
            cmbStrapWidth = frmSwimwear.cmbStrapWidth
            cmbFNeckDepth = frmSwimwear.cmbFNeckDepth
            cmbBNeckDepth = frmSwimwear.cmbBNeckDepth

            ' Neck adjusters come as up/down and left/right pairs for back and front, and each
            ' side has its own reset button.
            seBNeckUpDown = frmSwimwear.seBNeckUpDown
            seBNeckLeftRight = frmSwimwear.seBNeckLeftRight
            seFNeckUpDown = frmSwimwear.seFNeckUpDown
            seFNeckLeftRight = frmSwimwear.seFNeckLeftRight

            btnFNeckReset = frmSwimwear.btnFNeckReset
            btnBNeckReset = frmSwimwear.btnBNeckReset

            seBArmUpDown = frmSwimwear.seBArmUpDown
            seBArmLeftRight = frmSwimwear.seBArmLeftRight
            seFArmUpDown = frmSwimwear.seFArmUpDown
            seFArmLeftRight = frmSwimwear.seFArmLeftRight

            btnFArmReset = frmSwimwear.btnFArmReset
            btnBArmReset = frmSwimwear.btnBArmReset

        Catch ex As Exception
            ' The method name is read through reflection so GeneralError can report where the
            ' failure happened.
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
