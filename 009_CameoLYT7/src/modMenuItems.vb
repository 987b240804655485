' Sets the enabled state and hover hints of the frmYardage toolbox buttons. EnableToolbox copies
' the shared udtConstraint permission flags onto the buttons, unless gbOverride is set while
' enabling, in which case every listed button is turned on. SetToolTips fills each button's Hint
' from string resources, so hint text is changed in the resources and not here. Both routines
' reach the buttons through the frmYardage default instance, so they act on whichever instance
' that is when they are called.
Imports CameoLYT7.modStructures
Imports DevExpress.XtraBars
Imports CameoLYT7.modGlobals
Imports CameoLYT7.modErrorCode
Imports CameoLYT7.modUtilities
Imports CameoLYT7.modCommands

Module modMenuItems
    ' 
    '-------------------------------------------------------------------------------------------------------------------
    ':PROCEDURE:    EnableToolBox
    ':DESCRIPTION:  Enables selected tools on the main toolbox.
    ':PARAMETERS:   bEnabled:  Tells whether or not to enable or disable the tools.
    ':RETURNS:      N/A
    ':MODIFIED:     10/29/2007
    '
    ':STARTBLOCK--------------------------------------------------------------------------------------------------------
    Friend Sub EnableToolbox(ByVal bEnabled As Boolean)

        ' Named True so the Select Case branches on bEnabled and gbOverride read as on/off states.
        Const ON_NOW As Boolean = True


        ' With gbOverride off, both values of bEnabled give the same result: each button ends up
        ' exactly as its udtConstraint flag allows, so passing False does not force the buttons
        ' off.
        Select Case bEnabled

            Case False
                'Set the tools on the toolbox from the layout constraints
                frmYardage.btnCopy.Enabled = udtConstraint.AllowCopy
                frmYardage.btnFlipH.Enabled = udtConstraint.AllowHFlip
                frmYardage.btnFlipV.Enabled = udtConstraint.AllowVFlip
                frmYardage.btnRotate.Enabled = udtConstraint.AllowRotate
                ' Paired buttons share one permission, so tilt in either direction is allowed or
                ' refused together; both scale buttons likewise follow AllowScale.
                frmYardage.btnTiltMinus.Enabled = udtConstraint.AllowTilt
                frmYardage.btnTiltPlus.Enabled = udtConstraint.AllowTilt
                frmYardage.btnScaleUp.Enabled = udtConstraint.AllowScale
                frmYardage.btnScaleDown.Enabled = udtConstraint.AllowScale
                frmYardage.btnMirror.Enabled = udtConstraint.AllowMirror
                ' All four nudge buttons follow the single AllowMove flag, so these constraints
                ' cannot limit movement to one axis.
                frmYardage.btnUp.Enabled = udtConstraint.AllowMove
                frmYardage.btnDown.Enabled = udtConstraint.AllowMove
                frmYardage.btnLeft.Enabled = udtConstraint.AllowMove
                frmYardage.btnRight.Enabled = udtConstraint.AllowMove

            Case Is = ON_NOW
                ' The override is read only when enabling. With gbOverride True, all thirteen
                ' buttons are enabled whatever the constraints say; with bEnabled False, the
                ' override has no effect.
                If gbOverride = False Then

                    'Needed to add an additional  check here as the disabled tools were also being 
                    'disabled in the Yardage Menu
                    frmYardage.btnCopy.Enabled = udtConstraint.AllowCopy
                    frmYardage.btnFlipH.Enabled = udtConstraint.AllowHFlip
                    frmYardage.btnFlipV.Enabled = udtConstraint.AllowVFlip
                    frmYardage.btnRotate.Enabled = udtConstraint.AllowRotate
                    frmYardage.btnTiltMinus.Enabled = udtConstraint.AllowTilt
                    frmYardage.btnTiltPlus.Enabled = udtConstraint.AllowTilt
                    frmYardage.btnScaleUp.Enabled = udtConstraint.AllowScale
                    frmYardage.btnScaleDown.Enabled = udtConstraint.AllowScale
                    frmYardage.btnMirror.Enabled = udtConstraint.AllowMirror
                    frmYardage.btnUp.Enabled = udtConstraint.AllowMove
                    frmYardage.btnDown.Enabled = udtConstraint.AllowMove
                    frmYardage.btnLeft.Enabled = udtConstraint.AllowMove
                    frmYardage.btnRight.Enabled = udtConstraint.AllowMove

                ElseIf gbOverride = ON_NOW Then
                    'Enable all the tools on the toolbox
                    frmYardage.btnCopy.Enabled = True
                    frmYardage.btnFlipH.Enabled = True
                    frmYardage.btnFlipV.Enabled = True
                    frmYardage.btnRotate.Enabled = True
                    frmYardage.btnTiltMinus.Enabled = True
                    frmYardage.btnTiltPlus.Enabled = True
                    frmYardage.btnScaleUp.Enabled = True
                    frmYardage.btnScaleDown.Enabled = True
                    frmYardage.btnMirror.Enabled = True
                    frmYardage.btnUp.Enabled = True
                    frmYardage.btnDown.Enabled = True
                    frmYardage.btnLeft.Enabled = True
                    frmYardage.btnRight.Enabled = True
                End If

        End Select

    End Sub
    ' 
    '---------------------------------------------------------------------
    ':PROCEDURE:         SetToolTips
    ':DESCRIPTION:       Sets the tooltips for the Layout tools  
    ':PARAMETERS:        na   
    ':RETURNS:           na  
    ':MODIFIED:         10/16/2013
    ' 
    ':START--------------------------------------------------------------------------------------------------------------
    Friend Sub SetToolTips()

        ' Bug #25
        frmYardage.btnSave.Hint = My.Resources.str11005
        frmYardage.btnDone.Hint = My.Resources.str11008
        frmYardage.btnConstraints.Hint = My.Resources.str11004
        frmYardage.btnShowStripes.Hint = My.Resources.str11010
        frmYardage.btnOverride.Hint = My.Resources.str11011
        frmYardage.btnUndo.Hint = My.Resources.str11070
        frmYardage.btnSelectAll.Hint = My.Resources.str11072
        frmYardage.btnSizeSelect.Hint = My.Resources.str11120
        frmYardage.btnUnits.Hint = My.Resources.str11141

        ' Hints for the tools whose enabled state EnableToolbox controls, followed by the zoom
        ' tools, which EnableToolbox leaves alone.
        frmYardage.btnCopy.Hint = My.Resources.str11025
        frmYardage.btnFlipH.Hint = My.Resources.str11079
        frmYardage.btnFlipV.Hint = My.Resources.str11080
        frmYardage.btnRotate.Hint = My.Resources.str11029
        frmYardage.btnScaleUp.Hint = My.Resources.str11030
        frmYardage.btnTiltMinus.Hint = My.Resources.str11012
        frmYardage.btnTiltPlus.Hint = My.Resources.str11013
        frmYardage.btnMirror.Hint = My.Resources.str11144
        frmYardage.btnUp.Hint = My.Resources.str11145
        frmYardage.btnDown.Hint = My.Resources.str11146
        frmYardage.btnLeft.Hint = My.Resources.str11147
        frmYardage.btnRight.Hint = My.Resources.str11148
        frmYardage.btnZoomAll.Hint = My.Resources.str11037
        frmYardage.btnZoomWindow.Hint = My.Resources.str11038
        frmYardage.btnZoomSelected.Hint = My.Resources.str11123

        ' Each assignment stands on its own, so the order of these hint lines does not change the
        ' result.
        frmYardage.btnCalculate.Hint = My.Resources.str11143
        frmYardage.btnHelp.Hint = My.Resources.str11064

    End Sub

End Module
