' Keeps the front and back dart list boxes in line with the chosen style and armhole type. Some
' style names force a fixed front dart setting or "No Darts", and drape or single armhole types
' disable the lists. Each Enable routine writes both the numeric dart code in udtStyle and its
' display text in udtStyleText. It then selects that text in the list box and calls the matching
' Set routine, which enables or disables the dependent dart boxes from the numeric code. Errors in
' the Enable routines go to GeneralError, while the Set routines have no handler.
Option Strict Off
Option Explicit On

Imports CADEngineCameo
Imports DevExpress.XtraEditors
Imports FocusedTextBox
Module modCollectionsDartsNavigation
	
    Friend Sub EnableCollectionsFrontDartsByStyle()
        ' Under Option Strict Off the 1 converts to True, so the list stays enabled unless a rule
        ' below clears it.
        Dim bEnableLstFrontDarts As Boolean = 1
        Try
            ' Dart shape is reset to 0 on every call, and only the Chevron and Curved Yokes branch
            ' sets it to 2.
            udtStyle.FDartShape = 0
            Select Case udtStyleText.UStyle 'set darts to "No Darts" based on style name
                Case "Chevron", "Curved Yokes"
                    bEnableLstFrontDarts = 0
                    udtStyle.FDarts = 4
                    udtStyleText.FDarts = "Shoulder"
                    udtStyle.FDartShape = 2
                Case "Deep Vee"
                    ' Deep Vee leaves the list enabled but preselects armscye darts as code 5.
                    udtStyle.FDarts = 5
                    udtStyleText.FDarts = "Armscye"
                Case "X Yoke"
                    bEnableLstFrontDarts = 0
                    udtStyle.FDarts = 7
                    udtStyleText.FDarts = "Center Front"
                Case "Asymmetry 2", "Asymmetry 3", "Camisole", "Deep Plunge", "Diamond Chemise", "Diamond Insets", "Flower Power 1", "Flower Power 2", "Kimono Yoke with Pleats", "Mondrian 1", "Mondrian 2", "Oversized Kimono", "Pie Wedge Top", "Princess with Inset Panel", "Princess Pleats", "Rectangles 2", "Scoop and Swoop", "Square Hemline Top", "Squared Away", "Stepped Inset Panel", "Teardrop Insets", "Triangles 1", "Yoked with Shirring", "Yoked with Placket"
                    bEnableLstFrontDarts = 0
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
            End Select
            ' This runs after the style switch, so it overrides any style setting; for example,
            ' Chevron with a Single armhole ends with FDarts 0 and "No Darts".
            If udtStyle.ArmholeType = Collections.Single Then
                bEnableLstFrontDarts = 0
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
            End If
            ' Drape armholes only disable the list and keep whatever dart value the style chose.
            If udtStyle.ArmholeType = Collections.DrapeFull Or udtStyle.ArmholeType = Collections.Single Or udtStyle.ArmholeType = Collections.DrapeHalfLining Then
                bEnableLstFrontDarts = 0
            End If
            lstFrontDarts.Enabled = bEnableLstFrontDarts
            ' The item is chosen by its display text, so FDarts text has to equal an entry in the
            ' list.
            lstFrontDarts.SelectedItem = udtStyleText.FDarts 'select front darts in listbox
            ' Runs last because SetCollectionsFrontDarts reads the udtStyle.FDarts value set
            ' above.
            SetCollectionsFrontDarts() 'enable/disable darts boxes based on darts selected
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex) 'log error
        End Try
    End Sub
    Friend Sub EnableCollectionsBackDartsByStyle()
        Dim bEnableLstBackDarts As Boolean = 1
        Try
            'set darts to "No Darts" based on style name
            Select Case udtStyleText.UStyle
                Case "Asymmetry 3", "Camisole", "Curved Yokes", "Deep Plunge", "Princess Pleats", "Diamond Insets", "Kimono Yoke with Pleats", "Princess with Inset Panel", "Oversized Kimono", "Teardrop Insets", "Square Hemline Top", "Diamond Chemise", "Yoked with Shirring", "Deep Vee", "Scoop and Swoop"
                    bEnableLstBackDarts = 0
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select
            ' Unlike the front darts, all three armhole types here also reset the back darts to
            ' "No Darts".
            If udtStyle.ArmholeType = Collections.DrapeFull Or udtStyle.ArmholeType = Collections.Single Or udtStyle.ArmholeType = Collections.DrapeHalfLining Then
                bEnableLstBackDarts = 0
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
            End If
            lstBackDarts.SelectedItem = udtStyleText.BDarts 'select back darts listbox
            ' A nonzero ShoulderLength disables the back dart list whatever the style, though the
            ' selection above is still made.
            If udtSetting.ShoulderLength = 0 Then
                lstBackDarts.Enabled = bEnableLstBackDarts
            Else
                lstBackDarts.Enabled = 0
            End If
            SetCollectionsBackDarts() 'disable/enable back dart box based on back darts selected
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex) 'log error
        End Try
    End Sub
    Friend Sub SetCollectionsFrontDarts()
        'set dart direction for all styles
        Select Case udtStyle.FDarts
            ' Any nonzero front dart code enables the five front dart adjustment boxes, and 0 ("No
            ' Darts") disables them.
            Case Is <> 0
                cmbDartOverride.Enabled = True
                cmbBustCupAdj.Enabled = True
                cmbDartPtVert.Enabled = True
                cmbDartPtHorz.Enabled = True
                cmbFUDartLength.Enabled = True
            Case Else
                cmbDartOverride.Enabled = 0
                cmbBustCupAdj.Enabled = 0
                cmbDartPtVert.Enabled = 0
                cmbDartPtHorz.Enabled = 0
                cmbFUDartLength.Enabled = 0
        End Select
        ' For garment type 20 with dart code 8, 9, 19 or 20, both torso dart counts are forced to
        ' 1 before the buttons are checked.
        Select Case giGarmentType
            Case 20
                Select Case udtStyle.FDarts
                    Case 8, 9, 19, 20 'dart at shoulder or armscye
                        udtStyle.NumFTorsoDarts = 1
                        udtStyle.NumBTorsoDarts = 1
                End Select
        End Select
        ' The torso dart counts are used as indexes into the button arrays, so they have to stay
        ' within those arrays' bounds.
        FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = 1 'check torso dart position
        BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = 1
    End Sub
    Friend Sub SetCollectionsBackDarts()
        Select Case udtStyle.BDarts
            ' Only back dart codes 1 to 4 enable the shoulder dart length box; for example, code 0
            ' disables it.
            Case 1 To 4 'armside,neckside,armside&neckside,armside&neckside up high
                cmbBShoulderDartLen.Enabled = True
            Case Else
                cmbBShoulderDartLen.Enabled = False
        End Select
    End Sub
End Module
