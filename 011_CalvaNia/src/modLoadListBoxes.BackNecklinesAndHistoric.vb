' Fills four garment-style choice lists from the shared udtStyleText record, picking each set of
' names by the stored style and, for three of the lists, then preselecting the value already
' stored there. Each method clears its list before adding names, so calling it again rebuilds the
' choices instead of appending to them. The sleeve-cuff list reads udtStyleText.SleeveStyle as
' well as UStyle, so it reflects whichever sleeve style is stored at the moment it is called.
' Every method catches any exception, reports it through GeneralError with its own name, and
' returns without rethrowing.
Imports DevExpress.XtraEditors
Partial Module modLoadListBoxes
    ''' <summary>
    ''' Back neckline choices depend only on UStyle: "Raglan" gets seven names, "Off Shoulder" and
    ''' "Strapped" get two each, and any other style, including an empty or unrecognised one, gets
    ''' the full eight, the only list with "Curved Vee".
    ''' </summary>
    Friend Sub LoadBackNecklinesListBox()
        ' Passed as the second argument of every Items.Add call in this method; each method has
        ' its own constant (6, 5, 7, 3), so changing one leaves the other lists unaffected.
        Const ITEMHEIGHT As Integer = 6

        Try
            lstBNeckStyles.Items.Clear()

            Select Case udtStyleText.UStyle
                Case "Raglan"
                    lstBNeckStyles.Items.Add("Jewel", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Scoop", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Straight Vee", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Square", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Keyhole", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Diamond", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Triangle", ITEMHEIGHT)
                Case "Off Shoulder"
                    lstBNeckStyles.Items.Add("Scoop", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Straight Vee", ITEMHEIGHT)
                Case "Strapped"
                    lstBNeckStyles.Items.Add("Scoop", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Square", ITEMHEIGHT)
                Case Else
                    lstBNeckStyles.Items.Add("Jewel", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Scoop", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Straight Vee", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Curved Vee", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Square", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Keyhole", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Diamond", ITEMHEIGHT)
                    lstBNeckStyles.Items.Add("Triangle", ITEMHEIGHT)
            End Select

            ' Both branches assign the stored BNeckline, so the result is the same for every
            ' style; the assignment comes after the list is rebuilt because Clear discarded any
            ' earlier items.
            Select Case udtStyleText.UStyle
                Case "Off Shoulder", "Strapped"
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
                Case Else
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
            End Select
        Catch ex As Exception
            ' GetCurrentMethod().Name yields this method's own name, "LoadBackNecklinesListBox",
            ' so the report shows where it failed; since nothing is rethrown, any names added
            ' before the failure stay in the list.
            Dim StrModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrModName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sleeve choices follow UStyle; each named historic style gets its own short list, and any
    ''' other style falls back to "No Sleeve" plus the numbered "Sleeve 1" to "Sleeve 10".
    ''' </summary>
    Friend Sub LoadHistoricSleevesListBox()
        Const ITEMHEIGHT As Integer = 5

        Try
            lstSleeveStyles.Items.Clear()

            Select Case udtStyleText.UStyle

                Case "11th Gown"
                    lstSleeveStyles.Items.Add("Sleeve 1", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 2", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 3", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 4", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 5", ITEMHEIGHT)
                Case "12th Early Gown"
                    lstSleeveStyles.Items.Add("Sleeve 1", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 2", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 3", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 4", ITEMHEIGHT)
                Case "Pellison 2"
                    lstSleeveStyles.Items.Add("Sleeve 1", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 2", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 3", ITEMHEIGHT)
                ' "19th Early Gown", "Classic Chemise" and "Shift" all offer "Gathered"; once that
                ' choice is stored, LoadHistoricSleeveCuffsListBox uses its Gathered list whatever
                ' the style is.
                Case "19th Early Gown"
                    lstSleeveStyles.Items.Add("Gathered", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Split", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Shirred", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Cut On Cuff", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Juliet", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Winged", ITEMHEIGHT)
                Case "Classic Chemise"
                    lstSleeveStyles.Items.Add("Straight", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Gathered", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Tapered", ITEMHEIGHT)
                Case "Shift"
                    lstSleeveStyles.Items.Add("Gathered", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Tapered", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Cap", ITEMHEIGHT)
                ' Only this fallback offers "No Sleeve"; every named style above always lists a
                ' sleeve.
                Case Else
                    lstSleeveStyles.Items.Add("No Sleeve", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 1", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 2", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 3", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 4", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 5", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 6", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 7", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 8", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 9", ITEMHEIGHT)
                    lstSleeveStyles.Items.Add("Sleeve 10", ITEMHEIGHT)
            End Select

            ' Preselects the stored SleeveStyle after the list is refilled, since Clear removed
            ' the items that were there before.
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
        Catch ex As Exception
            Dim StrModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrModName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cuff choices are chosen in two steps: the stored sleeve style is checked first, and only if
    ''' it does not decide the list is UStyle used.
    ''' </summary>
    Friend Sub LoadHistoricSleeveCuffsListBox()
        Const ITEMHEIGHT As Integer = 7
        Try
            'Add item to Sleeve Cuffs list box based on style name
            lstSleeveCuffStyles.Items.Clear()
            ' A "Gathered" sleeve overrides the garment style: with UStyle "18th Late Gown" and
            ' SleeveStyle "Gathered", the list gets the five names here rather than Band, Barrel
            ' and Flounce from the style branch below.
            Select Case udtStyleText.SleeveStyle
                Case "Gathered"
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)

                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    ' Exit Sub is needed because the second Select would otherwise append a
                    ' style-based list after these five names; the empty Case Else lets every
                    ' other sleeve style fall through to that Select.
                    Exit Sub
                Case Else
            End Select

            ' Reached only when the sleeve style is not "Gathered". Several styles share a branch,
            ' and "19th Early Gown" and "Shift" produce the same five names as the Gathered list.
            Select Case udtStyleText.UStyle
                Case "17th Mid Gown", "17th Mantua", "18th Early Gown"
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Fold Back", ITEMHEIGHT)
                Case "18th Late Gown"
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)
                Case "19th Early Gown"
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)
                Case "Classic Chemise", "Yoked Chemise", "Raglan Chemise"
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                Case "Dolman Chemise", "17th Early Gown 2", "19th Mid Gown 1", "19th Mid Gown 2", "19th Late Gown"
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Stand Out", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Fold Back", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)
                Case "Shift"
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)
                ' The fallback offers all seven cuff finishes, so an unlisted or empty style gets
                ' the widest choice.
                Case Else
                    lstSleeveCuffStyles.Items.Add("No Finish", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Barrel", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Band", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Stand Out", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Fold Back", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstSleeveCuffStyles.Items.Add("Flounce", ITEMHEIGHT)
            End Select

            ' Same preselection as on the early-exit path, so the stored cuff is applied whichever
            ' way the list was built.
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
        Catch ex As Exception
            Dim StrModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrModName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collar choices follow UStyle alone, and unlike the other three lists no stored value is
    ''' selected after filling.
    ''' </summary>
    Friend Sub LoadHistoricCollarsListBox()
        Const ITEMHEIGHT As Integer = 3

        Try
            'Add items to Collar list box based on style name
            lstCollarStyles.Items.Clear()

            Select Case udtStyleText.UStyle
                Case "19th Mid Gown 1"
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Scalloped", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Pelerine", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Flat", ITEMHEIGHT)
                Case "19th Mid Gown 2"
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Peter Pan", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Stand", ITEMHEIGHT)
                Case "19th Late Gown"
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Stand", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Peter Pan", ITEMHEIGHT)
                Case "Chemisette"
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Stand", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Peter Pan", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Ruffle", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Flat", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Scalloped", ITEMHEIGHT)
                Case "Partlet", "Sleeveless Partlet"
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Cut On Stand", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Sewn On Stand", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Peter Pan", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Flat", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Scalloped", ITEMHEIGHT)
                    lstCollarStyles.Items.Add("Ruffle", ITEMHEIGHT)
                ' Styles without a named branch get a single "No Collar" entry.
                Case Else
                    lstCollarStyles.Items.Add("No Collar", ITEMHEIGHT)
            End Select

        Catch ex As Exception
            ' Reports under "LoadHistoricCollarsListBox" and returns normally, so the caller
            ' cannot tell from the call that the load failed.
            Dim StrModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrModName, ex)
        End Try
    End Sub


End Module
