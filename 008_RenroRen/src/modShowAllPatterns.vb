' Prepares the two preview views, CAD2 and CAD3, for one garment, and also prints a pattern and
' saves a drawing as a symbol. Each of the three loaders first clears both views and gives them
' identical text height and display flags. It then chooses a list of .las files by giGarmentType,
' passes each file to CAD2 and then to CAD3, and calls that garment's drawing routine last. The
' loaders differ in the base path they read from, the enum they match against and the error
' routine they report to. They all depend on shared globals (giGarmentType, udtText and the
' drawing paths), which must be set before the call, while PrintStyle and CreateBlocks write under
' gsSystemPath's Contents folder. Option Strict Off allows implicit narrowing and late binding, so
' the enum comparisons and assignments below compile without explicit casts.
Option Strict Off
Option Explicit On

Imports CADEngine.NET

''' <summary>
''' Loads garment symbol libraries into the CAD2 and CAD3 views for the women's, children's and
''' men's lines. It also prints the current pattern and saves a drawing as a symbol. Every routine
''' here catches its own exceptions and hands them to an error routine, so none is raised to the
''' caller.
''' </summary>
Module modShowAllPatterns

    ''' <summary>
    ''' Assigning Nothing to a String leaves sMsg as a null reference rather than an empty string,
    ''' so any code that reads it must allow for null.
    ''' </summary>
    Dim sMsg As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer gives the type's default value, so iResponse starts at 0.
    ''' </summary>
    Private iResponse As Integer = Nothing
    ''' <summary>
    ''' Women's line loader. It clears both drawing views, gives them the same text height and
    ''' display settings, loads the libraries for giGarmentType from gsWDrawingsPath, and then
    ''' builds the garment drawing. A garment type with no matching Case leaves both views cleared,
    ''' with no libraries loaded and no drawing built.
    ''' </summary>
    Friend Sub VELROVEXLoadDrawingSymbolFiles()
        ' strDxfFile is reassigned before each pair of loads, so at any point it holds the path
        ' most recently given to both views; it is built by plain concatenation, with no check
        ' that the file exists.
        Dim strDxfFile As String = ""
        ' After the Select, blnStatus holds only the result of the last CAD3 load in the chosen
        ' case, or its initial False if no case matched.
        Dim blnStatus As Boolean = False

        ' The view reset, the settings and every load share one Try block. An exception part way
        ' through skips all the remaining loads and the drawing call, and the views keep whichever
        ' libraries had already been loaded.
        Try

            'clear the CADs
            CAD2.ClearDrawing()
            CAD2.PurgeErased()

            ' ClearDrawing and PurgeErased run before the unused definitions are unloaded, so
            ' symbols that only the old drawing used are no longer referenced and can be dropped
            ' before the new libraries load.
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            ' CAD3 gets exactly the same reset as CAD2, so both views start empty before the same
            ' libraries go into each. Keeping the two sequences identical is what lets the drawing
            ' routines rely on the same symbols existing in both views.
            CAD3.ClearDrawing()
            CAD3.PurgeErased()

            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)

            'set symbol size
            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            ' Both views receive the same display flags. All three loaders repeat this block, so a
            ' change to view setup has to be made in the CAD3 block and in the other two loaders
            ' as well, or the views and garment lines will behave differently.
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)

            ' The text height comes from the shared udtText record, so changing udtText.TextHeight
            ' before calling any loader changes the symbol text size in both views together.
            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' Within each case, every library is loaded into both CAD2 and CAD3, and the drawing
            ' routine is called last, after all the libraries it draws from are in place. Each
            ' load overwrites blnStatus and nothing branches on it, so a missing or unreadable
            ' library does not stop the later loads or the drawing call.
            Select Case giGarmentType
                ' giGarmentType is matched against VELSANIAEnum members. The children's loader
                ' matches against the same enum, so one value selects the same kind of garment in
                ' both, but each loader reads its libraries from its own folder and calls its own
                ' drawing routine.
                Case VELSANIAEnum.Accessories
                    ' File names are appended straight to gsWDrawingsPath, so that path must end
                    ' with a backslash. For example, "C:\Lib\W\" gives
                    ' "C:\Lib\W\BoutiqueAccessories.las".
                    strDxfFile = gsWDrawingsPath & "BoutiqueAccessories.las"

                    ' Each library is given to both views in turn, CAD2 first and CAD3 second, so
                    ' each view receives it separately from the same path.
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    ' Accessories needs only the single BoutiqueAccessories library before its
                    ' drawing routine runs, so it is the shortest women's case.
                    VELROVEXGetAccessoriesDrawing()

                ' Blouse, Dress and Sheath load the same twelve libraries in the same order before
                ' their own drawing routine runs.
                Case VELSANIAEnum.Blouse
                    ' Twelve libraries load here in a fixed order, each into CAD2 and then CAD3,
                    ' which makes 24 LoadDXFDefs calls before VELROVEXGetBlouseDrawing. Keep the
                    ' order when editing so this case stays in step with Dress and Sheath.
                    strDxfFile = gsWDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The Blouse drawing is built only after the twelfth library, SideseamSymbols,
                    ' has reached both views.
                    VELROVEXGetBlouseDrawing()

                ' Dress repeats the Blouse list line for line. Adding a library to one of these
                ' cases does not add it to the other, so shared changes must be copied by hand.
                Case VELSANIAEnum.Dress
                    strDxfFile = gsWDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' Only the drawing routine differs from the Blouse case; the libraries loaded
                    ' beforehand are identical.
                    VELROVEXGetDressDrawing()

                ' Jacket's list begins with the same twelve libraries, in the same order, as
                ' Blouse and Dress.
                Case VELSANIAEnum.Jacket
                    'load the correct symbols
                    strDxfFile = gsWDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The jacket drawing routine is the last step in this case; nothing after it
                    ' touches the views before the Select ends.
                    VELROVEXGetJacketDrawing()

                ' Jumpsuit combines top and pant libraries. It adds PantSymbols and PantHemlines
                ' right after DartSymbols and leaves out SkirtSymbols and HemlineSymbols, which
                ' makes twelve libraries in all.
                Case VELSANIAEnum.Jumpsuit
                    strDxfFile = gsWDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"

                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' By this call, both views hold the top, pant, collar, sleeve, pocket and side
                    ' seam libraries loaded above.
                    VELROVEXGetJumpsuitDrawing()

                ' Pants loads only four libraries, starting with PantSymbols instead of
                ' TopSymbols, and has no neckline, collar, sleeve or side seam set.
                Case VELSANIAEnum.Pants
                    strDxfFile = gsWDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The pants drawing relies only on the pant, dart, pant hemline and pocket
                    ' libraries loaded just above.
                    VELROVEXGetPantsDrawing()

                Case VELSANIAEnum.Sheath
                    strDxfFile = gsWDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' Sheath's twelve loads match Blouse and Dress, so all three cases must be
                    ' edited together to stay identical.
                    VELROVEXGetSheathDrawing()

                ' Skirt uses five libraries (SkirtSymbols, DartSymbols, HemlineSymbols,
                ' PocketSymbols and SideseamSymbols), all of which also appear in the Blouse list.
                Case VELSANIAEnum.Skirt
                    strDxfFile = gsWDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    VELROVEXGetSkirtDrawing()

                ' Foundation draws only from the three PMV libraries and shares none with the
                ' women's cases above it.
                Case VELSANIAEnum.Foundation
                    strDxfFile = gsWDrawingsPath & "PMVFoundationSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PMVBraSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PMVPantySymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELROVEXGetFoundationDrawing()

                ' Activewear loads fourteen libraries. It mixes the PMV top and activewear skirt
                ' sets with the shared dart, pant, neckline, collar, sleeve, pocket, hemline and
                ' side seam sets, and it also loads PMVPantySymbols, which Foundation and Swimwear
                ' use as well.
                Case VELSANIAEnum.Activewear
                    'load the correct symbols
                    strDxfFile = gsWDrawingsPath & "PMVTopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PMVActivewearSkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PMVPantySymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The activewear drawing runs once all fourteen libraries are in both views.
                    VELROVEXGetActivewearDrawing()

                ' Swimwear loads three libraries: PMVSwimwearSymbols, the shared NecklineSymbols
                ' and PMVPantySymbols.
                Case VELSANIAEnum.Swimwear

                    strDxfFile = gsWDrawingsPath & "PMVSwimwearSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsWDrawingsPath & "PMVPantySymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' This is the last women's case; a giGarmentType that matches none of the
                    ' cases above reaches End Select with both views reset and empty.
                    VELROVEXGetSwimwearDrawing()

            End Select

        Catch ex As Exception
            ' GetCurrentMethod supplies this method's name, which is passed with the exception so
            ' the report shows where the failure happened.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Control returns normally after GeneralError, so the caller cannot tell from this Sub
            ' whether the libraries were loaded or the drawing was built.
            Call GeneralError(sFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Children's line loader. It follows the same steps as the women's loader, but reads from
    ''' gsCDrawingsPath and adds the Infant and Toddler types. An unmatched garment type leaves both
    ''' views cleared with nothing drawn. Failures go to GeneralErrorNoDialog instead of
    ''' GeneralError.
    ''' </summary>
    Friend Sub VELSANIALoadDrawingSymbolFiles()

        ' The reset below follows the same order as the women's loader (clear, purge erased,
        ' unload unused definitions), and it must keep that order for the same reason.
        Try
            'clear the CADs
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            ' Unused definitions are dropped only after the drawing is cleared and erased entities
            ' are purged, so symbols used only by the previous garment are no longer referenced.
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)

            'set symbol size
            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            ' The display flags match those in the other two loaders exactly, so a view set up by
            ' any loader looks the same apart from its content.
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)

            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' Unlike in the women's loader, these locals are declared inside the Try with no
            ' initial value, and strDxfFile is assigned before every use.
            Dim strDxfFile As String
            Dim blnStatus As Boolean

            Select Case giGarmentType
                ' The women's loader matches on the same VELSANIAEnum values, but this loader
                ' reads from gsCDrawingsPath and calls VELSANIA-prefixed drawing routines in place
                ' of VELROVEX-prefixed ones.
                Case VELSANIAEnum.Accessories
                    ' gsCDrawingsPath must end with a backslash, because file names are appended
                    ' directly.
                    strDxfFile = gsCDrawingsPath & "ChildAccessories.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    ' ChildAccessories is the only library this case loads before the drawing
                    ' call.
                    VELSANIAGetAccessoriesDrawing()

                Case VELSANIAEnum.Blouse
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "TopSymbols.las"
                    ' With gsCDrawingsPath "C:\Lib\C\", strDxfFile now holds
                    ' "C:\Lib\C\TopSymbols.las". The eleven pairs that follow keep the same file
                    ' names and order as the women's Blouse list.
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The children's Blouse drawing runs after the same twelve loads used in the
                    ' women's Blouse case, all read from the children's folder.
                    VELSANIAGetBlouseDrawing()

                Case VELSANIAEnum.Dress
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The children's Dress list is identical to the children's Blouse list, so
                    ' these two cases differ only in the drawing routine they call.
                    VELSANIAGetDressDrawing()

                ' Children's Jacket loads the same twelve libraries, in the same order, as
                ' children's Blouse and Dress.
                Case VELSANIAEnum.Jacket
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELSANIAGetJacketDrawing()

                ' Children's Jumpsuit loads the twelve libraries of the women's Jumpsuit and then
                ' a thirteenth, PantySymbols, whose name has no PMV prefix, unlike the panty
                ' library in the women's folder.
                Case VELSANIAEnum.Jumpsuit
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)


                    ' PantySymbols comes after SideseamSymbols, so it is the last library loaded
                    ' before VELSANIAGetJumpsuitDrawing runs; the children's Swimwear case loads
                    ' the same file.
                    strDxfFile = gsCDrawingsPath & "PantySymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELSANIAGetJumpsuitDrawing()

                ' These are the same four libraries, in the same order, as the women's Pants case,
                ' read from gsCDrawingsPath.
                Case VELSANIAEnum.Pants
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELSANIAGetPantsDrawing()

                ' These are the same five libraries, in the same order, as the women's Skirt case.
                Case VELSANIAEnum.Skirt
                    strDxfFile = gsCDrawingsPath & "SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELSANIAGetSkirtDrawing()

                ' Children's Swimwear loads two libraries whose names have no PMV prefix and,
                ' unlike the women's Swimwear case, it does not load NecklineSymbols.
                Case VELSANIAEnum.Swimwear
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "SwimwearSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PantySymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    VELSANIAGetSwimwearDrawing()

                ' Infant loads ten libraries, with InfantSymbols second after TopSymbols. It
                ' leaves out DartSymbols, LapelCollarSymbols and SkirtSymbols, which the
                ' children's Blouse set includes.
                Case VELSANIAEnum.Infant
                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "InfantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SideseamSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    ' The infant drawing is built only once all ten libraries are in CAD2 and
                    ' CAD3.
                    VELSANIAGetInfantsDrawing()

                ' Toddler uses its own libraries for tops, skirts, pants and pockets, alongside
                ' the shared neckline, collar, sleeve and cuff libraries.
                Case VELSANIAEnum.Toddler

                    'load the correct symbols
                    strDxfFile = gsCDrawingsPath & "ToddlerSymbols.las"
                    ' ToddlerSymbols loads first in place of TopSymbols, followed by the toddler
                    ' skirt and pant sets before the shared libraries.
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "ToddlerSkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "ToddlerPantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    ' ToddlerPocketSymbols is the seventh of ten libraries. Toddler loads no dart,
                    ' hemline or side seam library, so the toddler drawing can only use the sets
                    ' listed in this case.
                    strDxfFile = gsCDrawingsPath & "ToddlerPocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsCDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The toddler drawing runs after the tenth library, SleeveCuffSymbols, has
                    ' reached both views.
                    VELSANIAGetToddlersDrawing()

            End Select

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' This loader reports to GeneralErrorNoDialog, while the women's and men's loaders
            ' report to GeneralError; either way the exception does not reach the caller.
            Call GeneralErrorNoDialog(sFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Men's line loader. It follows the same steps, but matches giGarmentType against CYVERAEnum and
    ''' reads from gsMDrawingsPath, so giGarmentType must hold a men's value when this runs. An
    ''' unmatched type leaves both views cleared with nothing drawn.
    ''' </summary>
    Friend Sub CYVERALoadDrawingSymbolFiles()

        ' The reset and display block matches the other two loaders, so the men's views start in
        ' the same state as the women's and children's views.
        Try
            'clear the CADs
            CAD2.ClearDrawing()
            CAD2.PurgeErased()

            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            CAD3.ClearDrawing()
            CAD3.PurgeErased()

            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)

            'set symbol size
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

            Dim strDxfFile As String
            Dim blnStatus As Boolean

            ' The match is on CYVERAEnum, and with Option Strict Off it compiles whatever enum set
            ' giGarmentType. A value chosen for the women's or children's loaders selects a men's
            ' case only if its underlying value equals a CYVERAEnum member.
            Select Case giGarmentType
                Case CYVERAEnum.Accessories
                    ' gsMDrawingsPath must end with a backslash, because file names are appended
                    ' directly.
                    strDxfFile = gsMDrawingsPath & "MensAccessories.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)
                    ' MensAccessories is the only library loaded for men's accessories.
                    CYVERAGetAccessoriesDrawing()

                ' Shirt loads ten libraries: the women's Blouse list without SkirtSymbols and
                ' SideseamSymbols.
                Case CYVERAEnum.Shirt
                    strDxfFile = gsMDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveSymbols.las"

                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PocketSymbols.las"

                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "HemlineSymbols.las"

                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' CYVERAGetShirtDrawing runs last, once all ten libraries are loaded into CAD2
                    ' and CAD3.
                    CYVERAGetShirtDrawing()

                ' Men's Jacket loads the same ten libraries, in the same order, as Shirt, so the
                ' two cases differ only in their drawing routine.
                Case CYVERAEnum.Jacket
                    strDxfFile = gsMDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    CYVERAGetJacketDrawing()

                ' Men's Jumpsuit loads eleven libraries: the women's Jumpsuit list without
                ' SideseamSymbols.
                Case CYVERAEnum.Jumpsuit
                    strDxfFile = gsMDrawingsPath & "TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "CollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "RaglanCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "LapelCollarSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "SleeveCuffSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)


                    strDxfFile = gsMDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' The men's jumpsuit drawing is built after PocketSymbols, the eleventh
                    ' library, is in both views.
                    CYVERAGetJumpsuitDrawing()

                ' These are the same four libraries, in the same order, as the women's and
                ' children's Pants cases, read from gsMDrawingsPath.
                Case CYVERAEnum.Pants
                    'load the correct symbols
                    strDxfFile = gsMDrawingsPath & "PantSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PantHemlines.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "PocketSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    CYVERAGetPantsDrawing()
                Case CYVERAEnum.HistoricShirts
                    ' Historic libraries are read from a Historic subfolder under gsMDrawingsPath,
                    ' so that folder must sit beside the other men's libraries.
                    strDxfFile = gsMDrawingsPath & "Historic\TopSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    ' Eight libraries come from the Historic folder. With gsMDrawingsPath
                    ' "C:\Lib\M\", this second one resolves to
                    ' "C:\Lib\M\Historic\FoundationSymbols.las".
                    strDxfFile = gsMDrawingsPath & "Historic\FoundationSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\DartSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\NecklineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\SleeveSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\SkirtSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\HemlineSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                    strDxfFile = gsMDrawingsPath & "Historic\AccessoriesSymbols.las"
                    blnStatus = CAD2.LoadDXFDefs(strDxfFile)
                    blnStatus = CAD3.LoadDXFDefs(strDxfFile)

                Case CYVERAEnum.HistoricFoundations

                Case CYVERAEnum.HistoricJackets
                Case CYVERAEnum.HistoricPants

            End Select

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Like the women's loader, the men's loader reports to GeneralError, passing its own
            ' method name so the report identifies this routine.
            Call GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the pattern held in the temporary print file, using the user's settings from
    ''' udtPrint. Printing happens only in retail mode. Help generation and deletion of the
    ''' temporary file happen in every mode.
    ''' </summary>
    Friend Sub PrintStyle()
        Dim blnStatus As Boolean = False
        ' PrintFile reads the pattern from this path, so the pattern must already be written there
        ' before PrintStyle is called. gsSystemPath is expected without a trailing backslash.
        Dim sPrintFileName As String = gsSystemPath & "\Contents\TempPrint.pat"

        ' GeneratePrintHelpHTML is called before any print setting. In retail mode, the help it
        ' produces is therefore in place by the time SetPrintHelpFile receives gsPrintHelpHTML.
        Try
            'load the print help
            GeneratePrintHelpHTML()

            ' Outside retail mode, udtPrint.PrintScale keeps whatever value it had, because it is
            ' overwritten only inside this branch.
            If gbRetailMode Then
                'set the print options 
                udtPrint.PrintScale = ePrintScale.PrintScaleNone

                ' PrintScale is set to PrintScaleNone on every retail print, so any scale saved
                ' earlier in udtPrint is replaced before it reaches SetPrintScale, and the new
                ' value stays in udtPrint after the routine returns.
                frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
                frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
                ' AllToBlack and LineWidth are passed straight from udtPrint, unlike PrintScale,
                ' which was just overwritten.
                frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)

                frmPrint.CADAll.SetPrintSetup(True)              'optional calling of windows print setup dialog

                frmPrint.CADAll.EnablePrintScale(True)           'enable or disable scales 
                frmPrint.CADAll.EnableTileSelect(True)           'enable or disable tile selection
                frmPrint.CADAll.EnablePieceSelect(True)          'enable or disable piece selection

                ' When PrintMarks is off, the mark style stored in udtPrint is ignored for this
                ' print.
                If udtPrint.PrintMarks Then
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)    'set the reference mark style
                Else
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)                        'disable  the print marks
                End If


                ' All print settings above must be applied before this call to take effect for
                ' this print.
                frmPrint.CADAll.PrintFile(sPrintFileName)
            End If

            ' The temporary print file is deleted in both modes: after printing in retail mode,
            ' and straight away otherwise. If no file exists at that path, Kill raises
            ' FileNotFoundException and the error is reported through GeneralError.
            Kill(sPrintFileName)
        Catch ex As Exception
            ' Failures in print setup, in PrintFile or in Kill all land here. If PrintFile throws,
            ' Kill is skipped and TempPrint.pat stays on disk.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFuncName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Turns everything in gCAD into one symbol named sSymName and saves the drawing as a .pat file
    ''' in the Contents folder under gsSystemPath. On return, nothing in gCAD is selected and the
    ''' view is zoomed to the whole drawing.
    ''' </summary>
    Friend Sub CreateBlocks(ByVal sSymName As String, ByVal gCAD As CADControl)
        ' blnStatus takes each call's result in turn, so at the end it holds only the SaveLAS
        ' result. No step checks it, so a failed selection or symbol creation still goes on to the
        ' save.
        Dim blnStatus As Boolean = False
        ' gsSystemPath is expected without a trailing backslash, because the string added here
        ' begins with one.
        Dim sPath As String = gsSystemPath & "\Contents\"

        ' SelectAll is called both before and after ExplodeTool, so the symbol is built from
        ' whatever entities exist once the explode has finished, not from the set selected before
        ' it.
        Try
            ' Unused definitions and erased entities are removed first, so they are not carried
            ' into the symbol or the saved file.
            gCAD.PurgeErased()
            gCAD.UnloadUnusedSymbolDefinitions()

            'select it
            blnStatus = gCAD.SelectAll()

            'explode it
            gCAD.ExplodeTool()

            'select it
            blnStatus = gCAD.SelectAll()

            'save it
            blnStatus = gCAD.SymbolCreateAutoRefPoint(sSymName)
            ' Deselecting before the zoom and save leaves gCAD with no selection when the routine
            ' returns.
            blnStatus = gCAD.DeSelectAll()

            ' The zoom comes after the symbol is created and the selection is cleared, and before
            ' SaveLAS writes the file.
            gCAD.ZoomAllTool()
            ' The symbol name doubles as the file name, so sSymName must be a valid Windows file
            ' name. For example, gsSystemPath "C:\App" and sSymName "Bodice" give
            ' "C:\App\Contents\Bodice.pat".
            sPath = sPath & sSymName & ".pat"

            'save it
            blnStatus = gCAD.SaveLAS(sPath)

        Catch ex As Exception
            ' If the exception comes before SaveLAS, no .pat file is written, but gCAD may already
            ' hold the new symbol or still have entities selected, since no step is undone here.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sFuncName, ex)
        End Try
    End Sub

End Module
