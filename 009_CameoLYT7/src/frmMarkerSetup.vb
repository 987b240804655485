' Shows a marker-setup summary screen before the yardage step. On load it applies the skin and
' copies the global rotate and lay-all flags into two check boxes. It then recounts the pieces to
' place across every style not marked "Deleted", sizes the global piece array from that count, and
' writes a formatted summary into a rich text box. The check boxes write their state straight back
' to the shared globals, so the choice outlives this form once it is disposed. The navigation
' buttons dispose this form and show the next or previous screen under the main MDI parent.
Imports DevExpress.LookAndFeel


Public Class frmMarkerSetup

    Private bIsLoading As Boolean = False

    Private Sub frmMarkerSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lRet As Int32

        bIsLoading = True
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' determine if need to resize the form for the skin
        Select Case udtGlobal.SkinName
            ' Only the Metropolis skin needs a larger form, 40 taller and 25 wider; every other
            ' skin keeps the designer size.
            Case "Metropolis"
                Me.Height += 40
                Me.Width += 25
            Case Else
                'nothing for now
        End Select

        ' Changing Checked here raises CheckedChanged only when the value differs from the
        ' designer default, and that handler writes the same value back to the global, so the
        ' round trip changes nothing.
        If gbRotateAllPatterns = True Then
            chkRotate.Checked = True
        Else
            chkRotate.Checked = False
        End If

        If gbLayAllPatterns = True Then
            chkLayAll.Checked = True
        Else
            chkLayAll.Checked = False
        End If

        'set total pieces to zero in case department changes in marker setup options
        udtLayout.TotalPieceCount = 0
        ' StyleNum and ModuleType must be set before LoadStyleRecord and LoadPatternRecord, which
        ' load the current style's data. Module 4 adds a per-size count, module 5 multiplies the
        ' piece count by that style's client count, and other modules add NumPieces once. For
        ' example, a module 5 style with 12 pieces and 3 clients adds 36.
        For lRet = 0 To udtLayout.StyleCount - 1
            If udtLayout.StylesList(lRet) <> "Deleted" Then
                udtStyle.StyleNum = udtLayout.StylesList(lRet)
                udtGlobal.ModuleType = udtLayout.ModuleList(lRet)
                LoadStyleRecord()
                LoadPatternRecord()
                If udtGlobal.ModuleType = 4 Then
                    ' Called before GetTotalPatternCount, which reads udtSizeRange.SizeCount and
                    ' giSizesQty for this style.
                    LoadSizeRangeRecord()
                    udtLayout.TotalPieceCount = udtLayout.TotalPieceCount + GetTotalPatternCount()
                ElseIf udtGlobal.ModuleType = 5 Then
                    udtLayout.TotalPieceCount = udtLayout.TotalPieceCount + (udtPatterns.NumPieces * giClientCount(lRet, lRet))
                Else
                    udtLayout.TotalPieceCount = udtLayout.TotalPieceCount + udtPatterns.NumPieces
                End If
            End If
        Next lRet

        ' ReDim without Preserve discards any earlier contents. VB bounds are inclusive, so the
        ' array is (StyleCount + 1) by (TotalPieceCount + 1).
        ReDim gsPieceArray(udtLayout.StyleCount, udtLayout.TotalPieceCount)

        ' Must run after the loop above, because the summary prints TotalPieceCount.
        GetMarkerCriteria()

        chkRotate.Visible = True
        chkLayAll.Visible = True


        bIsLoading = False

    End Sub

    Private Sub chkLayAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLayAll.CheckedChanged
        ' Also fires during Load when the check box is set from the global.
        gbLayAllPatterns = chkLayAll.Checked

    End Sub

    Private Sub chkRotate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRotate.CheckedChanged
        gbRotateAllPatterns = chkRotate.Checked
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick

        'Go to next screen...based on document program flow... it is the yardage screen
        Me.Dispose()
        frmYardage.MdiParent = frmMain
        frmYardage.Show()


    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick

        'Go back to last screen/material setup screen
        Me.Dispose()

        frmMaterialSetup.MdiParent = frmMain
        frmMaterialSetup.Show()

    End Sub


    ''' <summary>
    ''' Builds the summary by inserting text at the caret through SelectedText. SelectionFont is set
    ''' before each piece of text because it applies to the text inserted next: bold for labels,
    ''' regular for values. Measurements are rounded to udtGlobal.RoundUnits decimals, so 60.12345
    ''' with RoundUnits 2 prints as 60.12.
    ''' </summary>
    Private Sub GetMarkerCriteria()

        Dim lRet, lRet2 As Int32
        Dim lClientLoop As Int32
        Dim lClientAmt As Int32

        txtObjectInfo.SelectedText = vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Marker Name: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = udtLayout.Name & " " & vbLf & vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Material Name: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = udtLayout.MaterialName & " " & vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Material Group: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = udtLayout.MaterialGroup & " " & vbLf
        txtObjectInfo.SelectedText = vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Layout Width: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = Math.Round(udtLayout.FWidth, udtGlobal.RoundUnits) & " " & vbLf

        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Layout Length: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = Math.Round(udtLayout.FLength, udtGlobal.RoundUnits) & vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Top Selvage: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = Math.Round(udtLayout.TopSelvage, udtGlobal.RoundUnits) & vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Bottom Selvage: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = Math.Round(udtLayout.BottomSelvage, udtGlobal.RoundUnits) & vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Spread Type: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = udtLayout.SpreadType & vbLf
        txtObjectInfo.SelectedText = vbLf
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "   Total Patterns to Place: " & vbTab
        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
        txtObjectInfo.SelectedText = udtLayout.TotalPieceCount & vbLf & vbLf

        ' Lists every style slot, including ones marked "Deleted", numbered from 1.
        For lRet = 0 To udtLayout.StyleCount - 1
            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = "   Style " & lRet + 1 & ": " & vbTab & vbTab & vbTab
            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
            txtObjectInfo.SelectedText = udtLayout.StylesList(lRet) & vbLf
        Next lRet

        txtObjectInfo.SelectedText = vbLf

        ' Only module 4 styles have a size-range line.
        For lRet = 0 To udtLayout.StyleCount - 1
            If udtLayout.ModuleList(lRet) = 4 Then
                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                txtObjectInfo.SelectedText = "   Size Ranges: " & vbTab & vbTab
                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                txtObjectInfo.SelectedText = udtLayout.SizesList(lRet) & vbLf
            End If
        Next lRet

        'determine client
        txtObjectInfo.SelectedText = vbLf
        ' Module 5 styles print one line per client from row lRet of gsClientList. The count comes
        ' from the diagonal entry giClientCount(lRet, lRet), the same value the load loop
        ' multiplies by.
        For lRet = 0 To udtLayout.StyleCount - 1
            If udtLayout.ModuleList(lRet) = 5 Then
                lClientAmt = giClientCount(lRet, lRet)
                For lClientLoop = 0 To lClientAmt - 1

                    lRet2 = lClientLoop
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "   Client: " & vbTab & vbTab & vbTab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    txtObjectInfo.SelectedText = gsClientList(lRet, lRet2) & vbLf

                Next lClientLoop
            End If
        Next lRet

        ' Moves the caret back to the start so the box displays from its first line.
        txtObjectInfo.SelectionStart = 0  'put the text at the top of the boxes

    End Sub

    ''' <summary>
    ''' Counts the pieces to place for the currently loaded style, using row 0 of gbPatternList and
    ''' giSizesQty. Each selected pattern contributes the sum of its positive size quantities; zero
    ''' or negative quantities add nothing. For example, two selected patterns with size quantities
    ''' 2, 0 and 1 give 3 each, for a total of 6.
    ''' </summary>
    Private Function GetTotalPatternCount() As Int32

        Dim lPattLoop As Int32
        Dim lSizeLoop As Int32
        Dim lIterLoop As Int32
        Dim lPattNumGrade As Int32
        Dim lCount As Int32

        lPattNumGrade = 0
        lCount = 0

        For lPattLoop = 0 To udtPatterns.NumPieces - 1
            If gbPatternList(lPattNumGrade, lPattLoop) = True Then
                For lSizeLoop = 0 To udtSizeRange.SizeCount - 1
                    If giSizesQty(lPattNumGrade, lSizeLoop) > 0 Then
                        ' Adds one per unit, which is the same as adding the quantity itself.
                        For lIterLoop = 0 To giSizesQty(lPattNumGrade, lSizeLoop) - 1
                            lCount = lCount + 1
                        Next
                    End If
                Next
            End If
        Next

        GetTotalPatternCount = lCount

    End Function

    ''' <summary>
    ''' Opens the help form without closing this one.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As System.EventArgs) Handles btnHelp.ItemClick
        'show help
        frmHelp.Show()
    End Sub
End Class
