' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.IO

Partial Module modMeasures

    '**************************************************************************************
    '* Name: SetCalcCheckBoxes()
    '* Type: Subroutine
    '* Purpose: set the check boxes and the text boxes for any calculated measurements.  If
    '* the flags are True, the text boxes should be enabled.
    '**************************************************************************************
    Friend Sub SetCalcCheckBoxes()
        'Turn off any events on the form.
        gbCalcMeasures = False

        ' gbCalcMeasures is not set back to True anywhere in this routine.
        Dim bEnableText As Boolean

        ' A True flag means the value is entered by hand, so its box and label are enabled. False
        ' means CreateMeasurements fills the box with an estimate, so it is disabled.
        If Calc.BustRadius = True Then
            frmMeasure.chkBustRadius.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustRadius.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(18).Enabled = bEnableText
        frmMeasure.lblBustRadius.Enabled = bEnableText

        If Calc.BustMound = True Then
            frmMeasure.chkBustMound.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustMound.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(16).Enabled = bEnableText
        frmMeasure.lblBustMound.Enabled = bEnableText

        If Calc.BustCurve = True Then
            frmMeasure.chkBustCurve.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustCurve.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(17).Enabled = bEnableText
        frmMeasure.lblBustCurve.Enabled = bEnableText

        If Calc.BraBustCir = True Then
            frmMeasure.chkBraBustCir.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBraBustCir.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(14).Enabled = bEnableText
        frmMeasure.lblBraBustCir.Enabled = bEnableText

        If Calc.BraBustPt = True Then
            frmMeasure.chkBraBustPt.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBraBustPt.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(15).Enabled = bEnableText
        frmMeasure.lblBraBustPt.Enabled = bEnableText

    End Sub

    '**************************************************************************************
    '* Name: SetMeasureControls()
    '* Type: Subroutine
    '* Purpose: Set the enabled status of textboxes and labels on the measurement form
    '* from saved configuration data.
    '**************************************************************************************
    Friend Sub SetMeasureControls()
        ' Only indexes 14 to 18 change controls. Any other index still saves the configuration
        ' below.
        Select Case giMeasIndex
            Case 14
                'set the enabled status of the textbox and the label too.
                txtMeasure(14).Enabled = Calc.BraBustCir
                frmMeasure.lblBraBustCir.Enabled = Calc.BraBustCir
            Case 15
                'set the enabled status of the textbox and the label too.
                txtMeasure(15).Enabled = Calc.BraBustPt
                frmMeasure.lblBraBustPt.Enabled = Calc.BraBustPt
            Case 17
                'set the enabled status of the textbox and the label too.
                txtMeasure(17).Enabled = Calc.BustCurve
                frmMeasure.lblBustCurve.Enabled = Calc.BustCurve
            Case 16
                'set the enabled status of the textbox and the label too.
                txtMeasure(16).Enabled = Calc.BustMound
                frmMeasure.lblBustMound.Enabled = Calc.BustMound
            Case 18
                'set the enabled status of the textbox and the label too.
                txtMeasure(18).Enabled = Calc.BustRadius
                frmMeasure.lblBustRadius.Enabled = Calc.BustRadius
        End Select

        'Update the configuration settings file.
        UpdateConfigSettings()

    End Sub

End Module
