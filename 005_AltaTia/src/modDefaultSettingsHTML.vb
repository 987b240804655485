' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modDefaultsStructures
Imports AltaTia.modGarmentLengths
Imports AltaTia.modGlobals
Imports AltaTia.modStartUp
Imports AltaTia.modStructures
Imports AltaTia.modUtilties

Partial Module modDefaultSettingsHTML

    Private sBorderImage As String = ""
    Private sBodyText As String = ""

    ''' <summary>
    ''' Builds the whole defaults summary page and saves it. Values are read from udtDefault,
    ''' udtMeas, udtGlobal, udtSetting and udtStyle. Rows appear in the order they are appended, and
    ''' each helper call adds its rows at the point where it is called, so moving a call moves those
    ''' rows on the page. Besides writing the file, this sub also sets BackShoulderDartName,
    ''' SleeveLengthName, SkirtLengthName, SheathLengthName and PantLengthName on udtDefault, and
    ''' those values remain after the page is built.
    ''' </summary>
    Friend Sub GarmentDefaultSettingsHTML(iGarmentSettings As Integer)
        Dim sGarmentType As String = ""

        ' Both length routines are called before any row is built. Whatever they set on the shared
        ' structures is therefore in place before the sleeve and pant values are read below.
        GetDefaultPantLength()
        GetDefaultSleeveLength()

        ' The buffer is cleared here because it is module-level and lives between calls. Without
        ' this line, a second summary would be appended after the first, giving two full documents
        ' in one file.
        sBodyText = ""

        ' Each section's divider image is set just before that section is built. The header uses
        ' blue, General uses green, and every later section reuses red. The assignment is repeated
        ' so that one section can change its image without affecting the others.
        sBorderImage = "images/grdBlue.png"
        ' The garment type name is worked out once and reused in the Garment Type row and in the
        ' sheath length label further down.
        sGarmentType = GetGarmentType(udtDefault.GarmentType)
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        ' The chart name appears in three places: the title here, the header below, and the Chart
        ' row. Change all three together if its display changes.
        sBodyText &= "<title>Default Settings Summary:" + udtMeas.ChartName & "</title>" & vbNewLine
        ' This asks Internet Explorer-based renderers to use their newest document mode instead of
        ' an older compatibility mode.
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        ' The stylesheet and the images/ paths are relative. They resolve against the folder the
        ' page is saved in, so summary.css and the images folder must sit beside PMDefaults.htm.
        sBodyText &= "<link href=summary.css" + " " + "rel=" + Chr(34) & "stylesheet" & Chr(34) + " " + "type=" + Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine
        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Defaults Summary: " + udtMeas.ChartName & "</div>" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chart:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + udtMeas.ChartName & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + sGarmentType + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'GENERAL SECTION
        sBorderImage = "images/grdGreen.png"
        ' Each section starts with a full-width divider row showing the current sBorderImage,
        ' followed by a full-width heading row with the section name.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">General</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Seam allowance rows are added here, at the top of General before the ease rows. The
        ' garment type is passed in so the helper can decide how many seam rows to show.
        DefaultsSeamsHTML(udtDefault.GarmentType)

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chest Ease:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Each length is shown as the stored value times udtGlobal.dUnits, rounded to
        ' udtGlobal.RoundUnits decimal places. For example, 2 x 2.54 = 5.08 shows as 5.1 when
        ' RoundUnits is 1. Math.Round rounds halves to even by default, so 2.25 at one place shows
        ' 2.2, not 2.3. CStr uses the current culture, so the decimal separator can be a comma.
        ' Keep CStr in place when adding rows: '+' between a String and a number tries a numeric
        ' conversion instead of joining text.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waist Ease:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Ease:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Ease:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CrotchEase * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        ' Single-cell rows holding a non-breaking space act as vertical gaps between groups of
        ' settings. They carry no data.
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neck Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neck Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Split:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.NeckSplit * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neck Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neck Point:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Collar Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CollarWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ArmDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShoulderHeight * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShoulderPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side Arm Point:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SideArmPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side Waist Point:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SideWaistPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side Hip Point:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SideHipPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine


        'SLEEVES
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Sleeves</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hem Allowance:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveHemWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Elbow Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveElbowDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Elbow Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveElbowCir * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cap Height:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveCapHeight * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cuff Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveCuffWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cuff Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveCuffLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Arm-shape click rows are added here, after the cuff rows and before the Pockets divider,
        ' so they appear at the end of the Sleeves section.
        PrintArmShapeHTML()

        'POCKETS
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Pockets</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Opening:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Bag:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'End of Pockets section

        'DARTS
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Darts</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Front Dart Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.UFDartLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Front Dart Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.LFDartLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Back Dart Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.UBDartLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Back Dart Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.LBDartLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Dart Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BShoulderDartLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Override:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.DartOverride * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Vertical:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The "Dart Point Vertical" row reads ShldBust and the "Dart Point Horizontal" row reads
        ' BustApex. The labels and field names differ, so keep each label paired with its field
        ' when editing.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShldBust * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Horizontal:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BustApex * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Torso Dart Position:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BTorsoDartPosition * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Dart Position:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.FDartPosition * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Dart Position:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BDartPosition * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Num Front Torso Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The dart counts are whole numbers shown as stored. They are not multiplied by dUnits
        ' because they are counts, not lengths.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.NumFTorsoDarts) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Num Back Torso Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.NumBTorsoDarts) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Num Skirt/Pant Front Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.NumFWaistDarts) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Num Skirt/Pant Back Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.NumBWaistDarts) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The name is stored back on udtDefault, not only printed. It is recomputed from BDarts on
        ' every build, so it always matches the current setting after this sub runs.
        udtDefault.BackShoulderDartName = GetDefaultBackShoulderDartName()

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Back Dart:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + udtDefault.BackShoulderDartName + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'PANTS
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Pants/Skirts</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Movement:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SSMove * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hemline Movement:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PantHemMove * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Front Drop:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CfDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Drop:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CbDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Drop:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SsDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.FCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.BCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waist Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The "Waist Circumference" row reads LowWaist, and "Waistline Width" below reads
        ' WaistbandWidth. Keep these label-to-field pairings when editing.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.LowWaist * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Shape:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.HipShape * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.HipDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waistline Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.WaistbandWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PantKneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PantKneeWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' "Pants Flare" reads PantFlare and the next "Flare" row reads HemFlare. These are two
        ' separate settings shown one after the other.
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pants Flare:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.PantFlare * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flare:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.HemFlare * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flare Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Front Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CfExtension * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.CbExtension * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' This row depends on the style setting udtStyle.WildCut, not on the defaults. It appears
        ' only when that flag is True and is left out entirely otherwise.
        If udtStyle.WildCut = True Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + "Wild Cut" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' A local name is used here, so a PantCrotchCut outside 1 to 4 leaves it empty and the
        ' Crotch Cut cell shows nothing.
        Dim sCrotchCut As String = ""
        Select Case udtDefault.PantCrotchCut
            Case 1
                sCrotchCut = "Slack Cut"
            Case 2
                sCrotchCut = "Trouser Cut"
            Case 3
                sCrotchCut = "Jeans Cut"
            Case 4
                sCrotchCut = "Culotte Cut"
        End Select

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Cut:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + sCrotchCut + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Crotch-shape click rows are added here, directly after Crotch Cut and before the
        ' Hems/Lengths divider.
        PrintCrotchShapeHTML()

        'HEMS/LENGTHS
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Hems/Lengths</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The chosen name is written onto udtDefault. An option outside 1 to 4 leaves
        ' SleeveLengthName at whatever it held before, and that old text is what the next row
        ' shows.
        Select Case udtDefault.SleeveLengthOption
            Case 1
                udtDefault.SleeveLengthName = "Short"
            Case 2
                udtDefault.SleeveLengthName = "Elbow"
            Case 3
                udtDefault.SleeveLengthName = "Three Qtr"
            Case 4
                udtDefault.SleeveLengthName = "Wrist"
        End Select

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + udtDefault.SleeveLengthName + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Underarm Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveUnderarmLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Short Sleeve Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveShortLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Short Sleeve Hem Circ:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveShortHem * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Elbow Sleeve Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveElbowLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Elbow Sleeve Hem Circ:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveElbowHem * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Three Qtr Sleeve Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Three Qtr Sleeve Hem Circ:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Wrist Sleeve Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveWristLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Wrist Sleeve Hem Circ:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SleeveWristHem * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The skirt options run from 1 to 5. Any other value keeps the previous SkirtLengthName on
        ' udtDefault and shows it.
        Select Case udtDefault.SkirtLenOption
            Case 1
                udtDefault.SkirtLengthName = "Mini"
            Case 2
                udtDefault.SkirtLengthName = "Knee"
            Case 3
                udtDefault.SkirtLengthName = "Midi"
            Case 4
                udtDefault.SkirtLengthName = "Maxi"
            Case 5
                udtDefault.SkirtLengthName = "Floor"
        End Select

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + udtDefault.SkirtLengthName + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Skirt Hem Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Unlike most rows, this length is cut to a whole number with CInt instead of Math.Round
        ' with RoundUnits, so any fractional part is dropped from the display. CInt rounds halves
        ' to even: 24.5 shows 24 and 25.5 shows 26.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.FinLength * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Mini Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SkirtMiniLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SkirtKneeLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Midi Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SkirtMidiLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Maxi Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SkirtMaxiLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Floor Skirt Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.SkirtFloorLen * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "&nbsp;" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The sheath options run from 1 to 6, with an extra "Short" step ahead of the skirt names.
        ' Any other value keeps the previous SheathLengthName.
        Select Case udtDefault.SheathLenOption
            Case 1
                udtDefault.SheathLengthName = "Short"
            Case 2
                udtDefault.SheathLengthName = "Mini"
            Case 3
                udtDefault.SheathLengthName = "Knee"
            Case 4
                udtDefault.SheathLengthName = "Midi"
            Case 5
                udtDefault.SheathLengthName = "Maxi"
            Case 6
                udtDefault.SheathLengthName = "Floor"
        End Select

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The label is built from the garment type name worked out at the top. The same row reads
        ' as "<type> Length" for whichever garment type is being summarised.
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) + ">" & sGarmentType + " Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) + ">" + udtDefault.SheathLengthName + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Cb/Finished Hem Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Each sheath length on the page is the stored length plus udtMeas.Cb, converted and then
        ' cut to a whole number with CInt. For example, Cb 16 plus length 20.5 with dUnits 1 gives
        ' 36.5, which shows as 36. CInt rounds halves to even, so 37.5 would show 38. CInt throws
        ' an overflow error when the product falls outside the Integer range.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathFinLength + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Short Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Every sheath option row adds udtMeas.Cb the same way as the finished length above.
        ' Change this in all of them together, or the option rows will stop lining up with the
        ' Cb/Finished Hem figure.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathShortLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Mini Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathMiniLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathKneeLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Midi Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathMidiLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Maxi Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathMaxiLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Floor Sheath Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.SheathFloorLen + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "&nbsp;" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The pant options run from 1 to 5. Any other value keeps the previous PantLengthName on
        ' udtDefault and shows it.
        Select Case udtDefault.PantLengthOption
            Case 1
                udtDefault.PantLengthName = "Shorts"
            Case 2
                udtDefault.PantLengthName = "Bermuda"
            Case 3
                udtDefault.PantLengthName = "Knee"
            Case 4
                udtDefault.PantLengthName = "Capri"
            Case 5
                udtDefault.PantLengthName = "Pant"
        End Select

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + udtDefault.PantLengthName + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The inseam row shows PantsFinLength, converted and shown as a whole number through CInt.
        ' The pant hem circumference and each named pant option below follow the same whole-number
        ' rule.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantsFinLength * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The hem circumference is also shown as a whole number. With dUnits 1, a stored 14.5
        ' shows 14 and 15.5 shows 16, because CInt rounds halves to even.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantHemCir * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shorts Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantShortsLen * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shorts Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantShortsHem * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bermuda Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantBermudaLen * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bermuda Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantKneeLen * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantKneeHem * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Capri Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantCapriLen * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Capri Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantCapriHem * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ankle Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ankle Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'OVERLAY SETTINGS
        sBorderImage = "images/grdRed.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Overlay Settings</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Cb/Hem Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' As with the sheath rows, the overlay length is the stored ShellFinLength plus udtMeas.Cb
        ' before unit conversion. It is shown as a whole number through CInt, with halves rounded
        ' to even.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt((udtDefault.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Underarm Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Overlay sleeve values use the same RoundUnits rounding as the main sleeve rows. They
        ' come from the Shell fields, not the main sleeve fields.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShellSleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShellSleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShellKneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtDefault.ShellKneeWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Within the overlay section, the sleeve and knee rows use RoundUnits decimals, but the
        ' pant length and pant hem rows are cut to whole numbers with CInt. A single section
        ' therefore mixes two levels of precision.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.ShellPantLength * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Hem Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(CInt(udtDefault.ShellPantHemCir * udtGlobal.dUnits)) + "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "&nbsp;" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'FIT NOTES
        If udtDefault.FitNotes <> "" Then
            ' The notes cell spans both columns so that long text is not squeezed into the label
            ' column.
            sBodyText &= "<tr align=" & Chr(34) & "left" & Chr(34) & ">"
            sBodyText &= "<td class=" & Chr(34) & "textNotes" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">"
            sBodyText &= "<div>&nbsp;</div>" & vbNewLine
            sBodyText &= "<div><img src=" & Chr(34) & "images/grdGreenLg.png" & Chr(34) + "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Notes:</div>" & vbNewLine
            sBodyText &= "<br />"
            ' The note text is placed into the cell with markup characters encoded. Line breaks inside the notes are not
            ' turned into breaks, so they show as spaces in the rendered page.
            sBodyText &= "&nbsp;&nbsp;" + System.Net.WebUtility.HtmlEncode(udtDefault.FitNotes) & "<br />"
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "&nbsp;" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The closing tags are joined without line breaks. The final WriteLine adds a single
        ' trailing newline after the whole document.
        sBodyText &= "</table>"
        sBodyText &= "</body>"
        sBodyText &= "</html>"

        ' The finished page is written in one go to Contents\HTML\PMDefaults.htm under
        ' gsSystemPath. Append is False, so an earlier summary is replaced rather than added to.
        ' With this constructor the file is encoded as UTF-8, which matches the charset declared
        ' in the head. The Using block closes the file even when writing throws. An exception such
        ' as a missing folder or a locked file goes up to the caller, and no partial page is kept
        ' in its place.
        Using FileWriter As New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\PMDefaults.htm", False)
            With FileWriter
                Dim iLine As String = sBodyText
                ' The whole page is written as one string in a single call.
                .WriteLine(iLine)
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Adds the seam rows to the General section. Garment type 1 gets only the seam allowance row.
    ''' Every other type, including 0 and any unexpected value, also gets hem allowance and facing
    ''' width rows.
    ''' </summary>
    Friend Sub DefaultsSeamsHTML(iGarmentType As Integer)
        Dim sUnits As String = ""

        ' GetSeamsByUnits returns text that is placed in the cell as it stands, with no further
        ' rounding or unit conversion here.
        sUnits = GetSeamsByUnits()

        Select Case iGarmentType
            Case 1
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Seam Allowance:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + sUnits + "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            Case Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Seam Allowance:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + sUnits + "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hem Allowance:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                ' Hem and facing widths come from udtSetting, not udtDefault. They are always
                ' rounded to a fixed 3 decimal places, whatever RoundUnits is. For example, 1.25 x
                ' 2.54 = 3.175 keeps all three places.
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtSetting.HemWidth * udtGlobal.dUnits), 3)) + "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Facing Width:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(Math.Round((udtSetting.FacingWidth * udtGlobal.dUnits), 3)) + "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

        End Select

    End Sub

    ''' <summary>
    ''' Adds the arm-shape adjustments as signed click counts. These are shown raw and are not
    ''' multiplied by dUnits. The sign picks the label: positive level shows Up and negative shows
    ''' Down, and the number keeps its minus sign, so -2 appears as "-2 clicks" under Down. Zero
    ''' gives a combined label with "0 clicks".
    ''' </summary>
    Friend Sub PrintArmShapeHTML()
        If udtDefault.FChestLevel <> 0 Then
            If udtDefault.FChestLevel > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Up:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FChestLevel) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Down:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FChestLevel) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Up/Down:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' For the front, a positive width is labelled Left and a negative one Right.
        If udtDefault.FChestWidth <> 0 Then
            If udtDefault.FChestWidth > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Left:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FChestWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Right:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FChestWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Arm Left/Right:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtDefault.BChestLevel <> 0 Then
            If udtDefault.BChestLevel > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Up:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BChestLevel) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Down:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BChestLevel) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Up/Down:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' For the back, a positive width is labelled Right and a negative one Left, the reverse of
        ' the front rows. The two sides are worded as mirror images, so keep this pairing when
        ' editing either branch.
        If udtDefault.BChestWidth <> 0 Then
            If udtDefault.BChestWidth > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Right:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BChestWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Left:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BChestWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Arm Left/Right:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
    End Sub

    ''' <summary>
    ''' Turns udtDefault.BDarts into the label shown for the upper back dart. Values 0 to 4 each
    ''' have their own name. Any other value, including a negative one, falls back to "Shoulder",
    ''' the same as 1, so an out-of-range setting cannot be told apart from 1 on the page.
    ''' </summary>
    Friend Function GetDefaultBackShoulderDartName() As String
        
        Select Case udtDefault.BDarts
            Case 0
                Return "No Darts"
            Case 1
                Return "Shoulder"
            Case 2
                Return "Neckline"
            Case 3
                Return "Armscye"
            Case 4
                Return "Center Back"
            Case Else
                Return "Shoulder"
        End Select
    End Function

    ''' <summary>
    ''' Adds the crotch-shape adjustments using the same sign rules as the arm rows. Positive height
    ''' shows Up, negative shows Down, and zero shows "0 clicks" under a combined label. Values are
    ''' raw click counts and are not converted by dUnits.
    ''' </summary>
    Friend Sub PrintCrotchShapeHTML()
        If udtDefault.FCrotchHeight <> 0 Then
            If udtDefault.FCrotchHeight > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Up:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FCrotchHeight) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Down:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FCrotchHeight) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Up/Down:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' For the front crotch, a positive width is labelled Left and a negative one Right.
        If udtDefault.FCrotchWidth <> 0 Then
            If udtDefault.FCrotchWidth > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Left:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FCrotchWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Right:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.FCrotchWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Left/Right:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtDefault.BCrotchHeight <> 0 Then
            If udtDefault.BCrotchHeight > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Up:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BCrotchHeight) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Down:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BCrotchHeight) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Up/Down:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' For the back crotch, a positive width is labelled Right and a negative one Left,
        ' mirroring the front in the same way as the back arm rows.
        If udtDefault.BCrotchWidth <> 0 Then
            If udtDefault.BCrotchWidth > 0 Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Right:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BCrotchWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Left:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" + CStr(udtDefault.BCrotchWidth) & " clicks</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
        Else
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Left/Right </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">0 clicks</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
    End Sub

End Module
