''' <summary>
''' Builds and saves the torso pattern drawing for the selected collection, and prepares the preview
''' CAD controls with symbol libraries. Both routines dispatch on udtStyle.CollectionName to one of
''' four collection-specific routines, and a name that matches none of them draws nothing. The
''' shared ReturnVal is overwritten by each load or save call, and only the torso save result is
''' published, through gbTorsoFile. Exceptions in either routine go to GeneralError instead of
''' propagating.
''' </summary>
Module modCollectionsShowAllPatterns
	Private iResponse As Integer
	Private ReturnVal As Boolean
	
	Friend Sub CreateCollectionsPatternFiles()
    Try

      ' Armhole type 4 forces sleeve style 1 before drawing, so the collection routines already
      ' see the adjusted style.
      If udtStyle.ArmholeType = 4 Then
        udtStyle.SleeveStyle = 1
      End If

      giComponentFlag = 1

      ' The drawing routines work through gActiveCAD, so it must point at CADTorso before the
      ' dispatch.
      gActiveCAD = CADTorso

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

      ' Blocks are built only when something was drawn; an unmatched collection name leaves the
      ' drawing empty.
      If gActiveCAD.IsDrawingEmpty() = False Then
        CreateBlocks(gActiveCAD)
      End If

      ' An empty torso drawing is not saved, and gbTorsoFile becomes False.
      If CADTorso.IsDrawingEmpty = False Then
        ReturnVal = CADTorso.SaveLAS(gsSystemPath & "\Contents\torso" & ".las")
      Else
        ReturnVal = False
      End If

      gbTorsoFile = ReturnVal

      ' Resets the active drawing in case a collection routine switched it.
      gActiveCAD = CADTorso

    Catch pExcept As Exception

      Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, pExcept)

    End Try
	End Sub

  Friend Sub LoadCollectionsDrawingSymbols()
    Dim ActualFilename As String = ""

    Try

      CAD1.SetTextHeight(-1, udtText.TextHeight)
      CAD1.SetConstructionPoint(False)

      CAD1.SetPreviewMode(True)
      CAD1.ShowScrollBars(False)
      CAD1.SetHandlePoint(False)

      ' CAD2 and CAD3 are cleared and purged before the symbol libraries are reloaded, so unused
      ' definitions from an earlier run are dropped.
      CAD2.ClearDrawing()
      CAD2.PurgeErased()
      CAD2.UnloadUnusedSymbolDefinitions()
      CAD2.SetConstructionPoint(False)

      CAD3.ClearDrawing()
      CAD3.PurgeErased()
      CAD3.UnloadUnusedSymbolDefinitions()
      CAD3.SetConstructionPoint(False)

      CAD2.SetTextHeight(-1, udtText.TextHeight)
      CAD2.SetConstructionPoint(False)

      CAD2.SetPreviewMode(True)
      CAD2.ShowScrollBars(False)
      CAD2.SetHandlePoint(False)

      CAD3.SetTextHeight(-1, udtText.TextHeight)
      CAD3.SetConstructionPoint(False)

      CAD3.SetPreviewMode(True)
      CAD3.ShowScrollBars(False)
      CAD3.SetHandlePoint(False)

      ' Each library loads into both CAD2 and CAD3; the results overwrite each other and go
      ' unchecked, so a failed load does not stop the rest.
      ActualFilename = gsDrawingsPath & "Historic\TopSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\FoundationSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\DartSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\NecklineSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\SleeveSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\SkirtSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\HemlineSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ActualFilename = gsDrawingsPath & "Historic\AccessoriesSymbols.las"
      ReturnVal = CAD2.LoadDXFDefs(ActualFilename)
      ReturnVal = CAD3.LoadDXFDefs(ActualFilename)

      ' Collection drawings are fetched only after every symbol library has loaded.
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

    Catch pExcept As Exception

      Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, pExcept)

    End Try

  End Sub

End Module
