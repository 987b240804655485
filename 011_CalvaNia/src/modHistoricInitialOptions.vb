' Presets a garment's option codes and their display labels from the chosen style name in
' udtStyleText.UStyle, across two groups of historic styles handled by two procedures. Each
' matched style writes a numeric code into udtStyle and the matching label into udtStyleText,
' then, for some options, checks the radio button or selects the list entry that shows it. Button
' arrays are indexed by the numeric code and lists are selected by the label text, so the two
' fields must be kept in step. Style names not listed leave every option as it was, and any
' exception is passed with the procedure's name to GeneralError.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Module modHistoricInitialOptions

    ''' <summary>
    ''' Handles the first historic style group; it only overwrites the options a style dictates and
    ''' keeps all other user choices.
    ''' </summary>
    Friend Sub EnableHistoricPMB01OptionsByStyle()

        Try

            ' Enabled before the Select, so this happens for every call, even when the style name
            ' matches no case below.
            tbSloper.Enabled = True

            ' Cases match the exact style text; an unlisted or empty style name runs no branch.
            Select Case udtStyleText.UStyle
                Case "12th Early Gown"
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Sleeve 1"
                    ' The list is selected by label text, not by index, so the item "Sleeve 1"
                    ' must exist in lstSleeveStyles for the selection to show.
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

                Case "12th Bliaut Corsage"
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    ' The button array is indexed by the code just stored, so code 16 checks
                    ' BClosureBtns(16); an index outside the array throws and lands in the handler
                    ' below, leaving earlier assignments in place.
                    BClosureBtns(udtStyle.BClosure).Checked = True

                Case "14th Sideless Gown 2"
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square"
                    ' Uses the literal 6 rather than udtStyle.FNeckline; both must change together
                    ' or the checked button will disagree with the stored code.
                    FNeckBtns(6).Checked = True

                Case "15th Houppelande"
                    ' Reads the front neckline already in udtStyle, so it must be set before this
                    ' runs: FNeckline 1 gives collar 13 "Flat", any other value gives 0 "No
                    ' Collar".
                    If udtStyle.FNeckline = 1 Then
                        udtStyle.CollarStyle = 13
                        udtStyleText.CollarStyle = "Flat"
                    Else
                        udtStyle.CollarStyle = 0
                        udtStyleText.CollarStyle = "No Collar"
                    End If

                    ' Set after the If, so the flared seam applies on both collar paths.
                    udtStyle.SleeveSeam = 6
                    udtStyleText.SleeveSeam = "Flared"

                Case "15th Gown"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    ' Code 0 checks UClosureBtns(0), so the array needs an element at index 0 for
                    ' the no-closure choice.
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    ' Sleeve and collar codes here are stored without updating lstSleeveStyles or
                    ' lstCollarStyles, so those lists keep showing their earlier selection.
                    udtStyle.SleeveStyle = 6
                    udtStyleText.SleeveStyle = "Gown"

                    udtStyle.CollarStyle = 1
                    udtStyleText.CollarStyle = "Gown"

                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                Case "15th Kirtle"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"

                    UClosureBtns(udtStyle.UClosure).Checked = True

                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    udtStyle.SleeveStyle = 2
                    udtStyleText.SleeveStyle = "Set In"

                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"

                Case "15th Late Gown"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"

                    UClosureBtns(udtStyle.UClosure).Checked = True

                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square"
                    FNeckBtns(6).Checked = True

                    ' The back neckline has no button array updated here, unlike the front
                    ' neckline just above.
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square"

                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    ' NeckFinishBtns is indexed by the finish code, here element 1.
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True

                    udtStyle.SleeveSeam = 6
                    udtStyleText.SleeveSeam = "Flared"

                Case "Surcote 1"
                    ' Surcote 1 opens at the front with closure code 15, while Surcote 2 uses code
                    ' 1 and also sets a neck facing.
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                Case "Surcote 2"
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Buttons"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True
            End Select

        Catch ex As Exception
            ' GetCurrentMethod().Name yields this procedure's own name, so the error report
            ' identifies which style group failed.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the second historic style group; unlike the first procedure it leaves tbSloper
    ''' untouched and syncs the collar list once after the Select.
    ''' </summary>
    Friend Sub EnableHistoricPMB02OptionsByStyle()

        Try

            Select Case udtStyleText.UStyle

                Case "16th Empire Gown"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Sleeve 1"
                    ' Selected by label, so lstSleeveStyles must hold "Sleeve 1" for the entry to
                    ' show.
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

                Case "16th Mid Gown"
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                Case "16th Late Gown"
                    ' Sleeve code 2 is stored without a list update, so lstSleeveStyles keeps its
                    ' prior selection for this style.
                    udtStyle.SleeveStyle = 2
                    udtStyleText.SleeveStyle = "Set In"
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                Case "17th Early Gown 1"
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                Case "17th Early Gown 2"
                    udtStyle.SleeveCuff = 11
                    udtStyleText.SleeveCuff = "Stand Out"
                    ' Cuff list selection is by label text, here "Stand Out", matching code 11.
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    ' The lower closure has no button array in this module, so only the code and
                    ' label change.
                    udtStyle.LClosure = 5
                    udtStyleText.LClosure = "Side Zipper"
                Case "17th Mid Gown"
                    udtStyle.UClosure = 0
                    ' Code 0 checks UClosureBtns(0), the same button that other styles label "No
                    ' Closure".
                    udtStyleText.UClosure = "Cut on Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

                Case "17th Mantua"
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                    udtStyle.SleeveStyle = 8
                    udtStyleText.SleeveStyle = "Puff"
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                Case "18th Early Gown"
                    udtStyle.SleeveStyle = 8
                    udtStyleText.SleeveStyle = "Puff"
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                Case "18th Late Gown"
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    ' The label is assigned before the code here; order between the two fields has
                    ' no effect because neither is read until later.
                    udtStyleText.SleeveStyle = "Set In"
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                ' Only the fields change for this style; no closure button is checked, so the
                ' radio buttons still show the previous choice.
                Case "18th Chemise Reine"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                Case "19th Early Gown"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Gathered"
                    ' The list is selected by the label "Gathered", not by code 1, so the item
                    ' text must exist in lstSleeveStyles.
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                    udtStyle.SleeveCuff = 21
                    udtStyleText.SleeveCuff = "Binding"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff


                Case "19th Mid Gown 1"

                    ' Front and back dart codes are stored without any control update in this
                    ' procedure.
                    udtStyle.FDarts = 3
                    udtStyleText.FDarts = "Waist"
                    udtStyle.BDarts = 6
                    udtStyleText.BDarts = "Armscye Princess"

                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                    ' The collar label set here is shown through the single lstCollarStyles
                    ' assignment after the Select.
                    udtStyle.CollarStyle = 1
                    udtStyleText.CollarStyle = "Scalloped"

                    udtStyle.SleeveSeam = 3
                    udtStyleText.SleeveSeam = "Curved"
                    udtStyle.SleeveCuff = 16
                    udtStyleText.SleeveCuff = "Ruffle"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

                Case "19th Mid Gown 2"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.CollarStyle = 1
                    udtStyleText.CollarStyle = "Peter Pan"
                    udtStyle.SleeveStyle = 2
                    udtStyleText.SleeveStyle = "Set In"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                Case "19th Late Gown"
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    udtStyle.CollarStyle = 1
                    udtStyleText.CollarStyle = "Stand"
                    ' Sleeve code 46 and its label are stored only; lstSleeveStyles is not updated
                    ' for this style.
                    udtStyle.SleeveStyle = 46
                    udtStyleText.SleeveStyle = "Two Piece"
                    udtStyle.SleeveSeam = 3
                    udtStyleText.SleeveSeam = "Curved"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    ' The neck finish code is stored without checking NeckFinishBtns, unlike the
                    ' Cloak branch's closure buttons.
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"

                Case "Cloak"
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    ' Code 0 checks BClosureBtns(0), so the array needs an element at index 0.
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.NeckFinish = 3
                    udtStyleText.NeckFinish = "Binding"
                Case "Surcote 3"
                    ' Surcote 3 and Surcote 4 share collar and sleeve style codes and differ only
                    ' in sleeve seam and hem shape.
                    udtStyle.CollarStyle = 5
                    udtStyleText.CollarStyle = "Stand"
                    udtStyle.SleeveStyle = 5
                    udtStyleText.SleeveStyle = "Surcote"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 2
                    udtStyleText.SleeveHemShape = "Curved"
                Case "Surcote 4"
                    udtStyle.CollarStyle = 5
                    udtStyleText.CollarStyle = "Stand"
                    udtStyle.SleeveStyle = 5
                    udtStyleText.SleeveStyle = "Surcote"
                    udtStyle.SleeveSeam = 3
                    udtStyleText.SleeveSeam = "Curved"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
            End Select

            ' Runs for every style, matched or not: after "Surcote 3" it selects "Stand", and for
            ' an unmatched style it reselects whatever collar label was already stored.
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

        Catch ex As Exception
            ' The exception and this procedure's name go to GeneralError; assignments made before
            ' the failure are not undone.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        End Try

    End Sub

End Module
