''' <summary>
''' Fills the skirt-style list with only the skirt styles that fit the current garment settings. A
''' wrap dress gets a fixed pair of styles. Otherwise the list is chosen by skirt length, then by
''' waist fit or closure type, and some styles are added only when both the front and back waist
''' style equal 1. The method reads the shared udtStyleText and udtStyle values and writes only to
''' lstSkirtStyles, so those values must be set before it is called.
''' </summary>
Module modLoadListBoxes
    ''' <summary>
    ''' Builds the whole list again on each call, so a caller can run it after any change to length,
    ''' waist fit, closure, dart count or waist styles. Any exception is routed to GeneralError
    ''' instead of being thrown back to the caller.
    ''' </summary>
    Friend Sub LoadDressSkirtsListBox()
        ' The same value is passed as the second argument of every Add call below, so all entries
        ' share it; change it here to change it for every style.
        Dim lngColor As Integer = 4         '*** lngColor for Pick style ***

        Try
            ' Clearing first stops entries from a previous call from piling up as duplicates. If
            ' ULength matches none of the cases below (for example 0), the list is left empty.
            lstSkirtStyles.Items.Clear()

            ' The wrap dress check comes from udtStyleText, not udtStyle, and it is tested before
            ' length. A wrap dress therefore gets only Classic and Gored, whatever its length,
            ' closure or waist style.
            If udtStyleText.UStyle = "Wrap Dress" Then
                lstSkirtStyles.Items.Add("Classic", lngColor)
                lstSkirtStyles.Items.Add("Gored", lngColor)
            Else
                ' Length picks the branch. Values 1 and 2 share one branch, 3 has its own, and 4
                ' has a shorter list. Any other value adds nothing.
                Select Case udtStyle.ULength
                    Case 1, 2     '*** Short & Medium Length Skirt & Wrap Dresses ***

                        ' For short and medium skirts, waist fit 2 is checked before closure.
                        ' Inside that case, UClosure has no effect on the list.
                        Select Case udtStyle.WaistFit
                            ' Fitted-waist list. Worked example: NumFTorsoDarts 0, FWaistStyle 1,
                            ' BWaistStyle 2 gives Classic, Gathered, Gored, Yoked, Inset Hem,
                            ' Tiered, Wrap (7 entries). With darts above 0 and both waist styles 1
                            ' it grows to 13 entries, adding Trouser Pleats, Knife Pleats, Circle,
                            ' Handkerchief, Eight Panel and Draped.
                            Case 2         '*** Fitted Waist Trim ***
                                lstSkirtStyles.Items.Add("Classic", lngColor)
                                ' Trouser Pleats depends on the front torso dart count, not on the
                                ' waist styles. This is the only place in the method where the
                                ' dart count is checked.
                                If udtStyle.NumFTorsoDarts > 0 Then
                                    lstSkirtStyles.Items.Add("Trouser Pleats", lngColor)
                                End If
                                ' Each of these guards needs both the front and the back waist
                                ' style to be 1. If either side has another value, every guarded
                                ' style in the branch is skipped, while the unguarded ones are
                                ' still added.
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Gathered", lngColor)
                                lstSkirtStyles.Items.Add("Gored", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Circle", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Yoked", lngColor)
                                lstSkirtStyles.Items.Add("Inset Hem", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Tiered", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Eight Panel", lngColor)
                                End If
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Draped", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Wrap", lngColor)
                            ' Any waist fit other than 2 falls through to a choice by closure
                            ' type.
                            Case Else
                                Select Case udtStyle.UClosure
                                    ' Closure values 0 and 5 give the longest list. Slinky,
                                    ' Asymmetrical and Flounced are offered only here among the
                                    ' short and medium lists. When both waist styles are 1, this
                                    ' branch adds 20 entries; otherwise it adds 13.
                                    Case 0, 5
                                        '*** Pullon or Pullover & Pull-on Href ***
                                        lstSkirtStyles.Items.Add("Classic", lngColor)
                                        lstSkirtStyles.Items.Add("Trouser Pleats", lngColor)
                                        lstSkirtStyles.Items.Add("Box Pleats", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Gathered", lngColor)
                                        lstSkirtStyles.Items.Add("Gored", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Circle", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Yoked", lngColor)
                                        lstSkirtStyles.Items.Add("Slinky", lngColor)
                                        lstSkirtStyles.Items.Add("A-Line", lngColor)
                                        lstSkirtStyles.Items.Add("Inset Hem", lngColor)
                                        lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Tiered", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Flounced", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Chevron", lngColor)
                                        lstSkirtStyles.Items.Add("Asymmetrical", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Eight Panel", lngColor)
                                        End If
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Draped", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Wrap", lngColor)
                                    ' The side-closure list matches the pull-on list up to Tiered,
                                    ' but it leaves out Flounced, Asymmetrical, Draped and Wrap.
                                    Case 3
                                        '*** Side Closures ***
                                        lstSkirtStyles.Items.Add("Classic", lngColor)
                                        lstSkirtStyles.Items.Add("Trouser Pleats", lngColor)
                                        lstSkirtStyles.Items.Add("Box Pleats", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Gathered", lngColor)
                                        lstSkirtStyles.Items.Add("Gored", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Circle", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Yoked", lngColor)
                                        lstSkirtStyles.Items.Add("Slinky", lngColor)
                                        lstSkirtStyles.Items.Add("A-Line", lngColor)
                                        lstSkirtStyles.Items.Add("Inset Hem", lngColor)
                                        lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Tiered", lngColor)
                                        lstSkirtStyles.Items.Add("Chevron", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Eight Panel", lngColor)
                                        End If
                                    ' Any closure value other than 0, 3 or 5 ends up here. This
                                    ' list leaves out Knife Pleats, Tiered, Chevron, Eight Panel,
                                    ' Slinky, Draped and Wrap. Circle and Handkerchief are added
                                    ' only when both waist styles are 1.
                                    Case Else
                                        '*** Front Closures ***
                                        lstSkirtStyles.Items.Add("Classic", lngColor)
                                        lstSkirtStyles.Items.Add("Trouser Pleats", lngColor)
                                        lstSkirtStyles.Items.Add("Box Pleats", lngColor)
                                        lstSkirtStyles.Items.Add("Gathered", lngColor)
                                        lstSkirtStyles.Items.Add("Gored", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Circle", lngColor)
                                        End If
                                        lstSkirtStyles.Items.Add("Yoked", lngColor)
                                        lstSkirtStyles.Items.Add("A-Line", lngColor)
                                        lstSkirtStyles.Items.Add("Inset Hem", lngColor)
                                        lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                            lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                        End If
                                End Select
                        End Select

                    ' Full-length skirts choose by closure directly, with no waist fit check. They
                    ' offer a single Pleated entry in place of the separate Trouser and Box Pleats
                    ' used for shorter lengths.
                    Case 3         '*** Full Length Skirts & Wrap Dresses ***

                        ' The closure groups match the shorter lengths: 0 and 5 are pull-on, 3 is
                        ' side, and anything else is front.
                        Select Case udtStyle.UClosure
                            Case 0, 5
                                '*** Pullon or Pullover & Pull-on Href ***
                                lstSkirtStyles.Items.Add("Classic", lngColor)
                                ' Worked example for full-length pull-on: when both waist styles
                                ' are 1, the list is Classic, Pleated, Knife Pleats, Gathered,
                                ' Gored, Circle, Yoked, Scarf Hem, Handkerchief, Flounced, Eight
                                ' Panel, Draped, Wrap (13 entries). Otherwise it has 7 entries:
                                ' Classic, Pleated, Gathered, Gored, Yoked, Scarf Hem, Wrap.
                                lstSkirtStyles.Items.Add("Pleated", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Gathered", lngColor)
                                lstSkirtStyles.Items.Add("Gored", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Circle", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Yoked", lngColor)
                                lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                End If
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Flounced", lngColor)
                                End If
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Eight Panel", lngColor)
                                End If
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Draped", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Wrap", lngColor)
                            ' Full-length side closure drops Flounced, Draped and Wrap from the
                            ' pull-on list but keeps Eight Panel when both waist styles are 1.
                            Case 3
                                '*** Side Closures ***
                                lstSkirtStyles.Items.Add("Classic", lngColor)
                                lstSkirtStyles.Items.Add("Pleated", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Gathered", lngColor)
                                lstSkirtStyles.Items.Add("Gored", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Circle", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Yoked", lngColor)
                                lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                End If
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Eight Panel", lngColor)
                                End If
                            ' Full-length front closure never offers Knife Pleats or Eight Panel.
                            ' Its guarded styles are only Circle and Handkerchief.
                            Case Else
                                '*** Front Closures ***
                                lstSkirtStyles.Items.Add("Classic", lngColor)
                                lstSkirtStyles.Items.Add("Pleated", lngColor)
                                lstSkirtStyles.Items.Add("Gathered", lngColor)
                                lstSkirtStyles.Items.Add("Gored", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Circle", lngColor)
                                End If
                                lstSkirtStyles.Items.Add("Yoked", lngColor)
                                lstSkirtStyles.Items.Add("Scarf Hem", lngColor)
                                If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                                    lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                                End If
                        End Select

                    ' The waistband length ignores closure and waist fit. Only the front and back
                    ' waist styles change what is offered.
                    Case 4         '*** WaistBand ***
                        lstSkirtStyles.Items.Add("Classic", lngColor)
                        ' When the waist styles are not both 1, only Classic, Gathered and Gored
                        ' remain (3 entries). When they are both 1, Knife Pleats, Circle,
                        ' Handkerchief, Draped and Wrap are added for 8 entries.
                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                            lstSkirtStyles.Items.Add("Knife Pleats", lngColor)
                        End If
                        lstSkirtStyles.Items.Add("Gathered", lngColor)
                        lstSkirtStyles.Items.Add("Gored", lngColor)
                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                            lstSkirtStyles.Items.Add("Circle", lngColor)
                        End If
                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                            lstSkirtStyles.Items.Add("Handkerchief", lngColor)
                        End If
                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                            lstSkirtStyles.Items.Add("Draped", lngColor)
                        End If
                        ' Unlike the other lengths, Wrap here is also subject to the waist style
                        ' check.
                        If udtStyle.FWaistStyle = 1 And udtStyle.BWaistStyle = 1 Then
                            lstSkirtStyles.Items.Add("Wrap", lngColor)
                        End If
                End Select
            End If

        Catch ex As Exception
            ' GetCurrentMethod is called inside the handler, so the name passed on is that of this
            ' method. Entries added before the failure stay in the list.
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception is handed to GeneralError with the method name and is not thrown
            ' again, so the caller carries on with whatever the list holds.
            GeneralError(sMethodName, ex)
        End Try
    End Sub
End Module
