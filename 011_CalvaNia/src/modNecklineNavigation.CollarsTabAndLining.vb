' Sets which collar-style and lining buttons are available for the current style and shows the
' collar width. The style name in udtStyleText picks the collar rule. For garment type 4,
' SetLiningOptions runs next and may disable lining buttons and force the Lining value. Both
' routines read and write the shared records in modStructures. The width is then written to
' cmbCollar, and SetCollarStyles runs last.
Imports DevExpress.RichEdit.Model
Imports System.Math
Imports DevExpress.Utils

Module modNecklineNavigation
    Friend Sub EnableCollarsTab()

        ' Trench Coat only disables button 12 and leaves every other collar button as earlier code
        ' set it.
        Select Case modStructures.udtStyleText.UStyle

            Case "Trench Coat"
                '9/17/2015

                modControlArrays.CollarBtns(12).Enabled = False
            Case "Criss Cross"

                ' The bulk call with False comes before the individual Enabled = True lines, so it
                ' cannot undo them.
                EnableCollarStyles(False)

                modControlArrays.CollarBtns(0).Enabled = True '2/19/09
                modControlArrays.CollarBtns(38).Enabled = True 'Mock Wrap
                modControlArrays.CollarBtns(22).Enabled = True 'Bias Cut Slip
                modControlArrays.CollarBtns(12).Enabled = True 'Collarless

            Case "Strapless", "Bustier"

                EnableCollarStyles(False)
                modControlArrays.CollarBtns(0).Enabled = True
                modControlArrays.CollarBtns(38).Enabled = True

            Case "Wrap Dress"

                EnableCollarStyles(False)
                modControlArrays.CollarBtns(0).Enabled = True '9/2/2014
                modControlArrays.CollarBtns(1).Enabled = True ' Sailor
                modControlArrays.CollarBtns(2).Enabled = True ' Tie
                modControlArrays.CollarBtns(4).Enabled = True ' Girl
                modControlArrays.CollarBtns(6).Enabled = True ' Draped
                modControlArrays.CollarBtns(21).Enabled = True ' Woven Tape

            Case "Crossover Wrap", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Evening Cloak", "Chemise",
                 "Mock Wrap", "Bias Cut Slip", "Sundress", "Halter", "Tie Top", "Bib Top", "One Shoulder", "Off Shoulder",
                 "Inset Yoke", "Belted", "Pleated", "Peasant", "Kimono Robe", "Bolero", "Shrug", "Hoodie", "Hooded Wrap",
                 "Scarf Wrap", "Pinafore Vest", "Bolero Vest", "Victorian", "Twist", "Corset 1", "Corset 2", "Corset 3",
                 "Corset 4", "Corset 5", "Corset 6"


                'All collar styles are disabled
                EnableCollarStyles(False)

            Case Else

                ' For any style not listed above, the neckline decides which collars are
                ' available, but only while gbSetCollars is False.
                If gbSetCollars = False Then

                    EnableCollarStylesByNeckline()

                End If

        End Select

        ' Lining rules are applied only when giGarmentType is 4.
        If giGarmentType = 4 Then SetLiningOptions() 'Must be called before SetColarStyle()

        ' A width of zero is treated as unset and becomes 2. The box shows the width times dUnits,
        ' rounded to RoundUnits digits; for example, 2 × 2.54 with RoundUnits 1 shows "5.1".
        If modStructures.udtSetting.CollarWidth = 0 Then modStructures.udtSetting.CollarWidth = 2
        cmbCollar.Text = Round(modStructures.udtSetting.CollarWidth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString

        SetCollarStyles()

        ' This runs after SetCollarStyles, so for necklines 34 and 35 the width box ends up
        ' enabled, whatever the earlier calls set.
        Select Case modStructures.udtStyle.FNeckline
            Case 34, 35
                '8/20/2014
                cmbCollar.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Unlined and 1/2 Lined stay available only for the listed styles with hem shape 1 or 6, a
    ''' neckline other than 29, and zero centre front and centre back extensions. Every other path
    ''' disables both buttons and forces Lining to 1, "Facings Only".
    ''' </summary>
    Friend Sub SetLiningOptions()

        Select Case modStructures.udtStyleText.UStyle

            Case "Classic", "Box", "Panel", "Cropped", "Peplum", "Swing", "Yoked Swing", "Cape", "Capelet", "Dolman", "Kimono", "Trench Coat" 'Needs checked for 1/2 lined, ect.

                Select Case modStructures.udtStyle.HemShape

                    Case 1, 6 'Square, Shirt

                        Select Case modStructures.udtStyle.FNeckline

                            Case 29 'Harem

                                modControlArrays.LiningBtns(1).Enabled = False 'Unlined
                                modControlArrays.LiningBtns(2).Enabled = False '1/2 Lined

                                'Facings Only
                                modStructures.udtStyle.Lining = 1
                                modStructures.udtStyleText.Lining = "Facings Only"
                                ' The numeric Lining value is also the index of the button that
                                ' gets checked.
                                modControlArrays.LiningBtns(modStructures.udtStyle.Lining).Checked = True

                            Case Else 'Not harem

                                ' Either extension being nonzero is enough to force Facings Only.
                                If modStructures.udtSetting.CfExtension <> 0 Or modStructures.udtSetting.CbExtension <> 0 Then 'Yes it is

                                    modControlArrays.LiningBtns(1).Enabled = False 'Unlined
                                    modControlArrays.LiningBtns(2).Enabled = False '1/2 Lined

                                    'Facings Only
                                    modStructures.udtStyle.Lining = 1
                                    modStructures.udtStyleText.Lining = "Facings Only"
                                    modControlArrays.LiningBtns(modStructures.udtStyle.Lining).Checked = True

                                Else 'Extension is 0, must no be a square hem

                                    ' This path enables the buttons but leaves Lining as it was,
                                    ' so a value forced earlier stays selected until it is changed
                                    ' elsewhere.
                                    modControlArrays.LiningBtns(1).Enabled = True 'Unlined
                                    modControlArrays.LiningBtns(2).Enabled = True '1/2 Lined

                                End If

                        End Select

                    ' Every hem shape except 1 and 6 falls here, whatever the neckline or
                    ' extensions.
                    Case Else 'Hem shape other than sqaure or shirt

                        modControlArrays.LiningBtns(1).Enabled = False 'Unlined
                        modControlArrays.LiningBtns(2).Enabled = False '1/2 Lined

                        'Facings Only
                        modStructures.udtStyle.Lining = 1
                        modStructures.udtStyleText.Lining = "Facings Only"
                        modControlArrays.LiningBtns(modStructures.udtStyle.Lining).Checked = True

                End Select

            ' Styles outside the list always get Facings Only, whatever their hem or neckline.
            Case Else

                modControlArrays.LiningBtns(1).Enabled = False 'Unlined
                modControlArrays.LiningBtns(2).Enabled = False '1/2 Lined

                'Facings Only
                modStructures.udtStyle.Lining = 1
                modStructures.udtStyleText.Lining = "Facings Only"
                modControlArrays.LiningBtns(modStructures.udtStyle.Lining).Checked = True

        End Select

    End Sub

End Module
