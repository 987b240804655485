Option Strict Off
Option Explicit On

Imports CADEngineCameo
Imports System.IO
Imports FocusedTextBox
Module modCollectionsDraw
	
    ''' <summary>
    ''' Errors are logged and not rethrown, so a failure skips the rest of the drawing and page
    ''' updates for that call.
    ''' </summary>
    Friend Sub UpdateHistoricStyle()
        'set filename for HTML Design Settings page
        Dim sFile As String = gsSystemPath & "\Contents\HTML\Summary.htm"
        Try
            ' The bicep drop is cleared first, so the arm drop below equals the user setting
            ' alone.
            gdBicepArmDrop = 0 'initialize
            gdCapIncrement = 0 'initialize
            giFBodySide = 0 'initialize
            giBBodySide = 0 'initialize
            ' set gdBodyWidth and gdSloperBodyWidth to 1/2 chest circ
            ' +chest ease
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            'if extra ease is greater than 3, divide excess over 3 by 8
            If udtSetting.ChestEase > 3 Then gdDesignEase = (udtSetting.ChestEase - 3) / 8 Else gdDesignEase = 0
            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting 'add bicep drop to user input
            'call to modHistoricPatterns module
            Select Case udtStyle.CollectionName
                Case "PMB01-C"
                    DrawPMB01()
                Case "PMB02-C"
                    DrawPMB02()
                Case "PMB03-C"
                    DrawPMB03()
                Case "PMB04-C"
                    DrawPMB04()
            End Select
            ' After an armhole tool redraw the view is kept rather than zoomed. The flag is then
            ' cleared so the next update zooms again.
            If gbArmholeFlag = False Then gActiveCAD.ZoomAllTool() 'zooms extents
            gbCrotchToolFlag = False 'set measure crotch length tool flag back to false
            gbArmholeFlag = False 'set flag back to false
            gActiveCAD.RedrawTool() 'redraw screen
            ' These run after RedrawTool, once the pieces are drawn.
            Select Case udtStyle.CollectionName
                Case "PMB01-C"
                    GetPMB01Drawing()
                Case "PMB02-C"
                    GetPMB02Drawing()
                Case "PMB03-C"
                    GetPMB03Drawing()
                Case "PMB04-C"
                    GetPMB04Drawing()
            End Select
            HTMLDesignSettings() 'write  html
            ' Not binds looser than =, so this is true only when the file exists and the browser
            ' control is present.
            If (Not File.Exists(sFile) = False) And (Not webSummary Is Nothing) Then
                webSummary.Navigate(sFile) 'display  html
            End If
            ' PMB04-C gets no dimensions page.
            If Not udtStyle.CollectionName = "PMB04-C" Then
                sFile = gsSystemPath + "\Contents\HTML\Dimensions.htm"
                'call to modGarmentMeasurementsHTML module
                GarmentMeasurementsHTML() 'write  html
                If (Not File.Exists(sFile) = False) And (Not webDimensions Is Nothing) Then
                    webDimensions.Navigate(sFile) 'display  html
                End If
            End If
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex) 'log error
        End Try
    End Sub
    ''' <summary>
    ''' Same setup as UpdateHistoricStyle, but here the dimensions page is written for every
    ''' collection.
    ''' </summary>
    Friend Sub UpdateCollectionsStyle()
        'set filename for HTML Design Settings page
        Dim sFile As String = gsSystemPath & "\Contents\HTML\Summary.htm"
        Dim bArmholeError As Boolean = False 'set flag
        Try
            gdBicepArmdrop = 0 'initialize
            gdCapIncrement = 0 'initialize
            giFBodySide = 0 'initialize
            giBBodySide = 0 'initialize
            ' set gdBodyWidth and gdSloperBodyWidth to 1/2 chest circ
            ' +chest ease
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            'if extra ease is greater than 3, divide excess over 3 by 8
            If udtSetting.ChestEase > 3 Then
                gdDesignEase = (udtSetting.ChestEase - 3) / 8
            Else
                gdDesignEase = 0
            End If
            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting 'add bicep drop to user input
            'call to modCollectionsPatterns module
            Select Case udtStyle.CollectionName
                Case "PMB05-C"
                    Select Case giComponentFlag
                        Case Components.Sleeve
                            ' gdBicepArmDrop is still 0 at this point, so this equals
                            ' ArmDropSetting until the loop below raises it.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting 'add bicep drop to user input (sleeves only)
                            DrawPMB05()
                            Select Case udtStyle.SleeveStyle 'set drops based on sleeve style
                                ' These sleeve styles skip the armhole check. Styles in neither
                                ' list skip it too.
                                Case 8, 11, 12, 13, 15, 16, 17, 19, 20, 21, 24, 25
                                    'no armhole adjustment
                                Case 2 To 7, 9, 10, 14, 18, 22, 23, 26, 31, 46, 47
                                    'if armhole is too big, drop underarm of sleeve 1/8 inch at a time until flag is false or the drop exceeds 4 inches
                                    CalcArmhole(bArmholeError)
                                    ' The limit is tested before each step, so the drop can end up
                                    ' to 1/8 inch past 4. For example, starting at 3.5, five steps
                                    ' reach 4.125 and the loop stops even if the armhole still
                                    ' reports an error.
                                    While bArmholeError = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + CDbl(0.125)
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawPMB05()
                                        CalcArmhole(bArmholeError)
                                    End While
                            End Select
                            CollectionsDrawSleeve()
                            'show amount that crown is enlarged
                            If gbFullScreenFlag = False Then lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                        Case Components.Collar
                            CollectionsDrawCollar()
                        Case Components.Pocket
                            CollectionsDrawPocket()
                        Case Else
                            DrawPMB05()
                    End Select

                Case "PMB06-C"
                    ' PMB06-C has no sleeve or collar branch, so those components redraw the whole
                    ' pattern.
                    Select Case giComponentFlag
                        Case Components.Pocket
                            CollectionsDrawPocket()
                        Case Else
                            DrawPMB06()
                    End Select
                Case "PMB07-C"
                    Select Case giComponentFlag
                        Case Components.Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting 'add bicep drop to user input (sleeves only)
                            DrawPMB07()
                            Select Case udtStyle.SleeveStyle 'set drops based on sleeve style
                                Case 8, 11, 12, 13, 15, 16, 17, 19, 20, 21, 24, 25
                                    'no armhole adjustment
                                Case 2 To 7, 9, 10, 14, 18, 22, 23, 26, 31, 46, 47
                                    'if armhole is too big, drop underarm of sleeve 1/8 inch at a time until flag is false or the drop exceeds 4 inches
                                    CalcArmhole(bArmholeError)
                                    ' Same 1/8 inch step and 4 inch limit as the PMB05-C sleeve
                                    ' loop.
                                    While bArmholeError = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + CDbl(0.125)
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawPMB07()
                                        CalcArmhole(bArmholeError)
                                    End While
                            End Select
                            CollectionsDrawSleeve()
                            'show amount that crown is enlarged
                            If gbFullScreenFlag = False Then lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                        Case Components.Collar
                            CollectionsDrawCollar()
                        Case Components.Pocket
                            CollectionsDrawPocket()
                        Case Else
                            DrawPMB07()
                    End Select
                Case "PMB08-C"
                    Select Case giComponentFlag
                        Case Components.Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting 'add bicep drop to user input (sleeves only)
                            DrawPMB08()
                            Select Case udtStyle.SleeveStyle 'set drops based on sleeve style
                                Case 8, 11, 12, 13, 15, 16, 17, 19, 20, 21, 24, 25
                                    'no armhole adjustment
                                Case 2 To 7, 9, 10, 14, 18, 22, 23, 26, 31, 46, 47
                                    'if armhole is too big, drop underarm of sleeve 1/8 inch at a time until flag is false or the drop exceeds 4 inches
                                    CalcArmhole(bArmholeError)
                                    While bArmholeError = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + CDbl(0.125)
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawPMB08()
                                        CalcArmhole(bArmholeError)
                                    End While
                            End Select
                            ' Pants styles skip the sleeve drawing, but the cap ease label is
                            ' still set from gdCapDiff.
                            Select Case udtStyleText.UStyle
                                Case "Churidaar Pants", "Salwaar Pants"
                                Case Else
                                    CollectionsDrawSleeve()
                            End Select
                            'show amount that crown is enlarged
                            If gbFullScreenFlag = False Then lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                        Case Components.Collar
                            ' Pants styles also skip the collar drawing.
                            Select Case udtStyleText.UStyle
                                Case "Churidaar Pants", "Salwaar Pants"
                                Case Else
                                    CollectionsDrawCollar()
                            End Select
                        Case Components.Pocket
                            CollectionsDrawPocket()
                        Case Else
                            DrawPMB08()
                    End Select
            End Select
            If gbArmholeFlag = False Then gActiveCAD.ZoomAllTool() 'zooms extents
            gbCrotchToolFlag = False 'set measure crotch length tool flag back to false
            gbArmholeFlag = False 'set flag back to false
            gActiveCAD.RedrawTool() 'redraw screen
            HTMLDesignSettings() 'write  html
            ' Same existence and null check as in UpdateHistoricStyle.
            If (Not File.Exists(sFile) = False) And (Not webSummary Is Nothing) Then
                webSummary.Navigate(sFile) 'display  html
            End If
            sFile = gsSystemPath + "\Contents\HTML\Dimensions.htm"
            'call to modGarmentMeasurementsHTML module
            GarmentMeasurementsHTML() 'write  html
            If (Not File.Exists(sFile) = False) And (Not webDimensions Is Nothing) Then
                webDimensions.Navigate(sFile) 'display  html
            End If
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex) 'log error
        End Try
    End Sub
End Module
