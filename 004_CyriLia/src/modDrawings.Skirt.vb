' Draws the front view of a skirt on the front CAD canvas by placing named drawing symbols chosen
' from the selected style, length, waist type, waist fit, hemline sweep, hemline treatment and
' closure. The canvas is hidden and cleared first. The style-specific body pieces go on next, then
' the hemline treatment for some styles, then the waistline treatment, zip extension and closure
' symbols, and then pockets. Last, the canvas is shown again, zoomed, and the back view is drawn.
' The work runs through shared module state (iLength, SymbolName, dpP0, udtStyle, udtStyleText,
' ReturnVal), so each step depends on GetDrawingLength having set iLength at the start.
Option Strict Off
Option Explicit On

Imports DevExpress.LookAndFeel.FluentDesignColors
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports CADEngineCameo.NET
Imports PLUSManaged.NET
Imports System.Linq.Expressions
Imports System.Net.WebRequestMethods
Imports System.Windows.Forms.LinkLabel
Imports System.Drawing.Design
Imports System.Security.Policy
Partial Module modDrawings

    ''' <summary>
    ''' Builds the whole front drawing in a fixed order of layers and then calls the back drawing.
    ''' Any exception is reported through GeneralError instead of reaching the caller.
    ''' </summary>
    Friend Sub GetSkirtDrawing()
        Try
            ' iLength drives every length branch below. Most styles treat only 3 as the long
            ' version and send every other value to Case Else, the knee version. Cabana is the
            ' exception: it tests 2 and 3 explicitly and places no length or sweep symbol for any
            ' other value.
            iLength = GetDrawingLength()

            ' The canvas stays hidden while symbols are placed. Both the normal path and the Catch
            ' block set it visible again, so a failure does not leave it hidden.
            gsDrawFrontCAD.Visible = False
            ' Clearing first stops this drawing's symbols from stacking on top of whatever was
            ' drawn before.
            gsDrawFrontCAD.ClearDrawing()

            ' The style is matched by exact text. A style name not listed here places no body
            ' symbols, but the waist, closure and pocket sections below still run for it.
            Select Case udtStyleText.LStyle
                Case "Classic"
                    'Draw the skirt front
                    SymbolName = "FittedLowerSide"
                    ' Every symbol in this routine is placed at the same point dpP0, so the pieces
                    ' are layered on one another rather than offset by this code.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        ' For the long length, the knee section, the long extension and the long
                        ' hem are all placed, which is three symbols. Any other length gets only
                        ' the knee section and the knee hem.
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "One Seam"
                    ' One Seam with waist type 2 places its gathers here, before the body. The
                    ' waistband branch further down forces the fit to 0 for One Seam, so the
                    ' gathers are not placed a second time. For example, One Seam with LWaist 2
                    ' and WaistFit 3 gets UnfittedGathers here, then Waistband later, and no
                    ' second gathers.
                    If udtStyle.LWaist = 2 Then
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    'Draw the skirt front
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Apart from the early gathers, One Seam places the same body symbols as
                    ' Classic.
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Circle skips FittedLowerSide and uses one complete symbol per length.
                Case "Circle"
                    'Draw the skirt front
                    Select Case iLength
                        Case 3
                            SymbolName = "CircleSkirtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CircleSkirtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Handkerchief"
                    'Draw the skirt front
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HandkerchiefKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Sarong, Slash Waist and Scarf Hem also each use one whole-front symbol per
                ' length, with no FittedLowerSide base.
                Case "Sarong"
                    Select Case iLength
                        Case 3
                            SymbolName = "SarongLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SarongSkirtFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Slash Waist"
                    Select Case iLength
                        Case 3
                            SymbolName = "SlashWaistLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SlashWaistKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Scarf Hem"
                    Select Case iLength
                        Case 3
                            SymbolName = "ScarfHemLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfHemKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Side Panel starts from the same straight body as Classic and then adds the panel
                ' pieces on top.
                Case "Side Panel"
                    'Draw the skirt front
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The panel follows the same pattern as the body. The long length adds both
                    ' the knee and long panel pieces, and every other length gets only the knee
                    ' piece.
                    Select Case iLength
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Stretch Yoke's body matches Classic. Its yoke is placed later, in the waist
                ' section, in place of the elastic or drawstring symbol.
                Case "Stretch Yoke"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Cabana"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Cabana has its own length piece. A length other than 2 or 3 places nothing
                    ' here.
                    Select Case iLength
                        Case 2
                            SymbolName = "CabanaKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CabanaLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Sweep 1 adds the straight skirt pieces and sweep 2 adds the flared pieces,
                    ' each only for length 2 or 3. Any other sweep value adds no sweep pieces.
                    ' Cabana is also absent from the hemline treatment list below.
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLongHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLongHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case "Flared"
                    'Draw the skirt front
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The flared knee piece is placed for every length. Length 3 adds the long
                    ' extension and long hem, and any other length gets the knee hem instead.
                    SymbolName = "FlaredKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "FlaredLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            Select Case udtStyleText.LStyle
                ' The hemline treatment is drawn only for these five styles, and only when a
                ' treatment greater than 0 is selected. Circle, Handkerchief, Sarong, Slash Waist,
                ' Scarf Hem and Cabana never get it.
                Case "Classic", "Side Panel", "Stretch Yoke", "Flared", "One Seam"
                    'Draw the hemline treatment
                    If udtStyle.HemlineTreatment > 0 Then
                        GetHemlineTreatmentDrawing()
                    End If
            End Select

            'Draw the waistline treatment
            Select Case udtStyle.LWaist
                ' Waist type 1 places nothing for Sarong and places the yoke for Stretch Yoke.
                ' Every other style gets the elastic waist plus gathers by fit: 2 is semi-fitted,
                ' 3 is unfitted, and any other fit adds no gathers.
                Case 1
                    Select Case udtStyleText.LStyle
                        Case "Sarong"
                        Case "Stretch Yoke"
                            SymbolName = "StretchYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.WaistFit
                                Case 2
                                    SymbolName = "SemiFittedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Ribbing always adds gathers by fit, with no exception by style.
                Case 4
                    SymbolName = "RibbingWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.WaistFit
                        Case 2
                            SymbolName = "SemiFittedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The drawstring waist adds no gathers. Stretch Yoke gets its yoke here as well.
                Case 3
                    Select Case udtStyleText.LStyle
                        Case "Stretch Yoke"
                            SymbolName = "StretchYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "DrawstringWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    SymbolName = "Waistband"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' For One Seam the fit is replaced by 0, which matches neither case. This
                    ' avoids repeating the gathers that One Seam already placed before its body.
                    Select Case If(udtStyleText.LStyle = "One Seam", 0, udtStyle.WaistFit)
                        Case 2
                            SymbolName = "SemiFittedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            Select Case udtStyleText.LStyle
                Case "Handkerchief", "Circle"
                    ' Handkerchief and Circle get the zip extension for every closure except 4,
                    ' while other styles get it only for closure 2. For example, Circle with
                    ' closure 2 gets the extension here plus ZipperButton below. With closure 4 it
                    ' gets no extension, only SideZipper.
                    If Not udtStyle.LClosure = 4 Then
                        SymbolName = "SkirtZipExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The long length adds a third extension piece below the knee piece.
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Case Else
                    Select Case udtStyle.LClosure
                        Case 2
                            SymbolName = "SkirtZipExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 3
                                    SymbolName = "SkirtZipExtensionLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' The closure symbol depends only on the closure value, whatever the style. Values
            ' other than 2 and 4 place no closure symbol.
            Select Case udtStyle.LClosure
                Case 2
                    SymbolName = "ZipperButton"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "SideZipper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Pockets come from GetPantsPocketDrawing, which is called here for skirts as well.
            GetPantsPocketDrawing()

            ' Deselecting before showing the canvas keeps placed symbols from appearing selected.
            ' The result goes into ReturnVal and is not checked in this routine.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            gsDrawFrontCAD.Visible = True
            ' Zooming after making the canvas visible fits the whole set of placed symbols into
            ' view.
            gsDrawFrontCAD.ZoomAllTool()

            ' The back view is drawn only after the front finishes, and inside the Try, so an
            ' error while drawing the back is also reported as this routine's error.
            GetSkirtBackDrawing()
        Catch ex As Exception
            ' Restores the canvas visibility that was switched off at the start, because an
            ' exception can skip the normal restore.
            gsDrawFrontCAD.Visible = True
            ' The current method's name is read through reflection so GeneralError can report
            ' which drawing routine failed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
