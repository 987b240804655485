' Turns CAD layers into blocks and mirrors a layer's entities. CreateBlocks makes a block, named
' by a running counter, from each layer numbered 0 to 255 that holds data. MirrorPiece mirrors one
' layer through MirrorSelectedBP. Both pick out a layer the same way: set a selection filter for
' it, select all, act on the selection, then clear the filter and deselect, so later selections
' are not limited to that layer.
Option Strict Off
Option Explicit On
Imports System.IO

Module modFormRoutines

    ''' <summary>
    ''' Makes a block of every layer that holds entities on oCAD.
    ''' </summary>
    Friend Sub CreateBlocks(ByVal oCAD As CADEngine.NET.CADControl)
        ' Static keeps the counter between calls, so block names keep rising from 1 and a later
        ' call never reuses an earlier name. For example, three layers with data on the first call
        ' give blocks 1, 2 and 3, and the next call starts at 4.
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
                    ' The block takes whatever SelectAll selected, which the active filter limits
                    ' to this layer.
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
            ' The mirror runs only when SelectAll reports success; either way, the filter is
            ' cleared and preview mode is turned back on below.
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

End Module
