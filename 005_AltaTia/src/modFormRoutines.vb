' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.IO

Partial Module modFormRoutines

    ''' <summary>
    ''' Default pocket height and width for a pocket style (inches).
    ''' </summary>
    Friend Sub GetDefaultPocketSizes(ByVal sPocket As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sPocket
            Case "Jeans", "Baseball"
                dHeight = 6 : dWidth = 5.5
            Case "Cargo", "Bellows", "Box", "Accordion"
                dHeight = 7.5 : dWidth = 6.5
            Case Else
                dHeight = 7 : dWidth = 6
        End Select
    End Sub

    ''' <summary>
    ''' Default flap height and width for a flap style (inches).
    ''' </summary>
    Friend Sub GetDefaultFlapSizes(ByVal sFlap As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sFlap
            Case "Pointed", "Chevron", "Diamond", "Triangle"
                dHeight = 3 : dWidth = 6
            Case Else
                dHeight = 2.5 : dWidth = 6
        End Select
    End Sub

    ''' <summary>
    ''' Fills the accessories' pocket and flap combos with the styles the pocket routines draw.
    ''' </summary>
    Friend Sub LoadAccessoriesComboBoxes()
        frmAccessories.cmbPocket1.Properties.Items.Clear()
        frmAccessories.cmbPocket1.Properties.Items.AddRange(New String() {"No Pocket", "Accordion", "Angled", "Banded", "Baseball", "Bellows", "Box", "Cargo", "Chevron", "Diamond", "Gathered", "Gusset", "Jeans", "Patch", "Vee Patch", "Zip Patch"})
        frmAccessories.cmbPocket5.Properties.Items.Clear()
        frmAccessories.cmbPocket5.Properties.Items.AddRange(New String() {"No Flap", "Bellows", "Chevron", "Diamond", "Pleated", "Pointed", "Rectangle", "Round", "Scalloped", "Slant", "Tab", "Triangle", "Tucked", "Tulip"})
    End Sub

    ''' <summary>
    ''' Mirrors the entities of one layer about the line dpP0-dpP1, keeping the original.
    ''' </summary>
    Friend Sub MirrorPiece(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Try
            Dim bRet As Boolean
            gActiveCAD.SetPreviewMode(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.SetLayer(-1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
            If bRet Then
                Call MirrorSelectedBP(dpP0, dpP1, True)
            End If
            Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            Call gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes a block of every layer that holds entities on oCAD.
    ''' </summary>
    Friend Sub CreateBlocks(ByVal oCAD As CADEngine.NET.CADControl)
        Static i As Integer
        Dim iLayer As Integer
        Dim bSuccess As Boolean

        Try
            If i = 0 Then i = 1
            For iLayer = 0 To 255
                bSuccess = oCAD.DeSelectAll()
                bSuccess = oCAD.GetLayerHasData(iLayer)
                If bSuccess = True Then
                    oCAD.SetLayer(-1, iLayer)
                    bSuccess = oCAD.SetSelectionFilter(-1, iLayer, -1, -1, -1)
                    oCAD.SetSelectionFilterActive(True)
                    bSuccess = oCAD.SelectAll()
                    Dim sBlockName As String = CStr(i)
                    i = i + 1
                    bSuccess = oCAD.SymbolCreateAutoRefPoint(sBlockName)
                    oCAD.SetDoNotExplodeDef(sBlockName, False)
                    oCAD.ClearSelectionFilter()
                    oCAD.SetSelectionFilterActive(False)
                    bSuccess = oCAD.DeSelectAll()
                End If
            Next iLayer
            oCAD.ZoomAllTool()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when the current chart has a row of optional measurements.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean
        Return CheckForOptionalMeasurementRecord()
    End Function

    ''' <summary>
    ''' Fills the historic screen's ease combos with 0 to 4 in eighths.
    ''' </summary>
    Friend Sub LoadEaseComboBoxes()
        Dim d As Double
        For Each cmb As DevExpress.XtraEditors.ComboBoxEdit In New DevExpress.XtraEditors.ComboBoxEdit() {frmHistoric.cmbChestEase, frmHistoric.cmbWaistEase, frmHistoric.cmbHipEase, frmHistoric.cmbCrotchEase}
            cmb.Properties.Items.Clear()
            For d = 0 To 4 Step 0.125
                cmb.Properties.Items.Add(Format(d * udtGlobal.dUnits, "0.000"))
            Next
        Next
    End Sub

End Module
