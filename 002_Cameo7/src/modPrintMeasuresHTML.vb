' Builds printable HTML pages by appending markup to one module-level string and then writing that
' string to the path the caller passes. There are three pages: a filled-in body measurement chart,
' a blank chart with underscore placeholders, and a client record. Each Friend entry point clears
' the string, adds the head and table rows from the shared udtMeas, udtOptionalChart, udtClient
' and udtGlobal structures, and calls private helpers that append to the same string, so the
' helpers only make sense partway through an entry point's run. PrintCompanyInfo always adds the
' footer last, just before the closing body and html tags. The stylesheet and banner images are
' referenced relative to the written file, while photos and the logo are referenced by full
' file-system path. Because the string and the image fields are shared at module level, only one
' page can be built at a time.
#Region "Imports"
Imports System.IO
#End Region

Module modPrintMeasuresHTML

  '*****************************************************************************************************
  '
  ' Modules: modPrintMeasuresHtml.bas
  '
  ' Purpose: Send body measurements to printing in HTML Format <pre>, <book>, <div>, <table>...
  '                                  
  ' Created: 8/2019
  '
  '*****************************************************************************************************
  Dim sBodyText As String = ""
  ''' <summary>
  ''' Path of the banner image for the next separator row. It is read at the moment each row is
  ''' appended, so assigning a new value only affects rows built afterwards. Every method that draws
  ''' a banner sets it first, and PrintCompanyInfo overwrites it with the gray footer image.
  ''' </summary>
  Dim sBorderImage As String = ""
  ''' <summary>
  ''' Caption shown under a measurement photo. LoadMeasPics sets it just before passing it to
  ''' PlaceImageBelow. PrintClientHTML declares a local of the same name, so that method never
  ''' touches this field.
  ''' </summary>
  Dim sImageTitle As String = ""
  ''' <summary>
  ''' Full path of the image being placed. LoadMeasPics sets it for each photo and PrintCompanyInfo
  ''' sets it for the logo. PrintClientHTML and PlaceImageBelow use local names that hide it, so
  ''' their values never reach this field.
  ''' </summary>
  Dim sImageName As String = ""

  '******************************************************************************
  '
  ' Procedure:  PrintMeasurementsHtml
  '
  ' Purpose: Prints the current body measurementsfrom the measurements screen
  '
  '******************************************************************************
  Friend Sub PrintMeasurementsHTML(ByVal sHTMLName As String)

    Dim bAssignTextBlank As Boolean = True

    ' Builds the filled-in chart for the record in udtMeas and writes it to sHTMLName. The string
    ' must start empty because every helper appends to it; without the reset the page would follow
    ' the previous report's text. Rows come in a fixed order: header, program, optional date,
    ' units, optional seated flag, the common measurements, body-type rows, optional data, notes,
    ' photos, then the footer.
    sBodyText = ""
    '-- Start bookmark, <pre> & font or image formatting
    sBodyText += "<!doctype html>" & vbCrLf
    sBodyText += "<html>" & vbCrLf
    sBodyText += "<head>" & vbCrLf
    ' The first element of ChartName names the chart in both the browser title and the header div
    ' below, and is inserted exactly as stored.
    sBodyText += "<title>Body Measurements: " & modStructures.udtMeas.ChartName(0) & "</title>" & vbCrLf
    ' The X-UA-Compatible meta asks Internet Explorer to render with its newest engine. The
    ' charset meta matches the UTF-8 that StreamWriter writes by default, so accented names and
    ' notes display correctly.
    sBodyText += "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & ">" & vbCrLf
    sBodyText += "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf
    ' clients.css and the images folder are relative references, so they resolve against the
    ' folder that holds the written file. Styling and banners only appear when that folder
    ' contains them.
    sBodyText += "<link href= clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
    sBodyText += "</head>" & vbCrLf
    sBodyText += "<body>" & vbCrLf


    '-- Blue Border banner image
    sBorderImage = "images/grdBlueLg.png"


    ' The outer table opened here stays open through every measurement row and the optional
    ' section. It is closed either at the end of PrintOptionalMeasurements or in the Else branch
    ' further down, so exactly one of those two paths must run.
    sBodyText += "<table>" & vbCrLf
    sBodyText += "<tr>" & vbCrLf
    ' colspan 3 lets the header text and its banner span the label and value columns of the rows
    ' that follow.
    sBodyText += "<td  colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Body Measurements: " & modStructures.udtMeas.ChartName(0) & "</div>" & vbCrLf
    ' The blue banner path is copied into the markup now. The empty alt marks the image as
    ' decorative, so screen readers skip it.
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' The program row is fixed text and does not depend on any record field.
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Program:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">Cameo v7</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    ' The Date Saved row is left out when the record has no date string. When present, the date is
    ' shown as stored, not reformatted.
    If udtMeas.DateEntered <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Date Saved:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & udtMeas.DateEntered & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Units:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' iUnits only chooses the label: 0 prints Inches and 1 prints Centimeters. Any other value
    ' leaves the value cell empty but still closes it. The numbers further down are scaled
    ' separately through dUnits, so the label and the values depend on different fields.
    Select Case udtGlobal.iUnits
      Case 0
        sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">Inches</div>" & vbCrLf
      Case 1
        sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">Centimeters</div>" & vbCrLf
    End Select
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Now only print 'yes' if seated figure
    Select Case udtMeas.SeatedFigure
      ' Only a True seated flag adds a row; False adds nothing, so the chart never prints "No".
      Case True
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Seated Figure:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">Yes</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
      Case Else
    End Select

    '-- Green Border banner image
    sBorderImage = "images/grdGreenLg.png"

    '-- Bust
    sBodyText += "<tr>" & vbCrLf
    ' A full-width green banner row separates the header block from the measurement rows.
    sBodyText += "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Chest Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' Every measurement cell uses the same formula: the stored value times udtGlobal.dUnits,
    ' rounded by Math.Round to udtGlobal.RoundUnits decimal places, then turned into text in the
    ' current culture's number format. Math.Round rounds halves to even by default, so a stored
    ' 36.125 with a factor of 1 and 2 places prints 36.12, not 36.13. With 0 places, 36.5 prints
    ' 36. Changing dUnits or RoundUnits changes every row at once.
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Bodice
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Center Back Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Back Shoulder Width:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Back Shoulder Slope:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Neck & Armscye
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Neck Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Pant
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Natural Waist:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Hip Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Crotch Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Sleeve
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Shoulder to Wrist:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bicep Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Height
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Height:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' Height goes through the same scaling and rounding as the lengths and circumferences above.
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Age (Children only)
    If udtGlobal.BodyType = 2 Then
      ' Only BodyType 2 gets the Age row. Age is printed exactly as stored, with no unit scaling
      ' or rounding, because it is not a length.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Age:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & udtMeas.Age & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Breasts (Women Only)
    If udtGlobal.BodyType = 0 Then
      ' BodyType 0 adds seven rows here. Each is scaled and rounded like the common rows except
      ' Bra Cup Size, which is text printed as stored. Body types other than 0 and 2 get neither
      ' this block nor the Age row.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Depth:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Point:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Cup Size:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & udtMeas.BraCupSize & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Bust Circumference:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Bust Point:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Mound:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Curve:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Radius:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Optional Measurements
    LoadOptionalMeasurementChart()
    ' LoadOptionalMeasurementChart runs on the line above, before this check and before
    ' PrintOptionalMeasurements reads udtOptionalChart, so keep it ahead of both. VB's And does
    ' not short-circuit, so CheckForOptionalData is called even when OptionalDataFlag is False.
    ' Both must be True for the optional section to print. Whichever branch runs closes the outer
    ' table: PrintOptionalMeasurements adds its own closing tag, and the Else adds it here.
    If (udtGlobal.OptionalDataFlag And CheckForOptionalData()) = True Then
      PrintOptionalMeasurements()
    Else
      ' Reached only when the optional section is not printed; it closes the outer table that
      ' PrintOptionalMeasurements would otherwise close.
      sBodyText += "</table>" & vbCrLf
    End If

    '-- Notes
    If udtMeas.Notes <> "" Then
      ' Notes get their own two-column table after the measurement table is closed, and only when
      ' the note text is non-empty. The text is inserted as stored, and HTML collapses its line
      ' breaks into spaces, so a multi-line note renders as one paragraph.
      sBodyText += "<table>" & vbCrLf
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div  class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Notes:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & udtMeas.Notes & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      sBodyText += "</table>" & vbCrLf
    End If

    '-- Photos
    If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
      ' This test wraps the photo rows in their own table. LoadMeasPics repeats the same test, but
      ' here it is already known to be true. A photo whose file does not exist adds no image row,
      ' yet the Body Photos header row is still added.
      sBodyText += "<table>" & vbCrLf
      LoadMeasPics()
      sBodyText += "</table>" & vbCrLf
    End If

    ' The footer is appended to the same module string through PrintCompanyInfo's ByRef parameter.
    ' It must come after all content and before the closing body tag.
    PrintCompanyInfo(sBodyText)

    '-- End bookmark, <pre> & font or image formatting
    sBodyText += "</body>" & vbCrLf
    sBodyText += "</html>" & vbCrLf

    ' An empty path skips the write, and the finished markup stays in sBodyText until the next
    ' report clears it.
    If sHTMLName <> "" Then
      ' False overwrites any existing file instead of appending. The Using block closes the file
      ' even if WriteLine throws. An invalid or locked path makes the constructor raise an
      ' exception that this method does not catch. WriteLine adds one line break after the closing
      ' html tag.
      Using sr As New StreamWriter(sHTMLName, False)
        sr.WriteLine(sBodyText)
      End Using
    End If

  End Sub

  '******************************************************************************
  '
  ' Procedure:  PrintOptionalMeasurements
  '
  ' Purpose: If the client uses optional measurements then we must add those to 
  '          the chart
  '
  '******************************************************************************
  Private Sub PrintOptionalMeasurements()

    ' Appends an Optional Data header with a blue banner, then one row for each optional
    ' measurement whose value is non-zero. Zero therefore means "not taken" and such rows drop out
    ' of the chart; negative values still print. This runs inside the outer table opened by
    ' PrintMeasurementsHTML and adds the closing table tag itself, so the caller must not close
    ' the table again on this path.
    sBorderImage = "images/grdBlueLg.png"

    sBodyText += "<tr>" & vbCrLf
    ' Here the textHeader class is on the cell rather than on the inner div, so the Optional Data
    ' caption and its banner are styled through the cell.
    sBodyText += "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div>Optional Data</div>" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Center Back Length Options    
    If udtOptionalChart.ShortLength <> 0 Then
      ' Each fixed optional row uses the same scale-and-round formula as the main chart, so its
      ' value is in the same units as the rest of the page and follows the same half-to-even
      ' rounding.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Center Back/Top Length:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.ShortLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    ' The three center-back lengths are tested independently, so any combination of them can
    ' appear, in the fixed order top, knee, floor.
    If udtOptionalChart.KneeLength <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Center Back/Knee Length:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.KneeLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    If udtOptionalChart.FloorLength <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Center Back/Floor Length:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.FloorLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print Pant Inseam if not zero
    If udtOptionalChart.InseamLength <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Pant Inseam Length:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.InseamLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    If udtOptionalChart.KneeDepth <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Knee Depth:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print Side Seam to Floor if not zero
    If udtOptionalChart.SideseamFloor <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Sideseam to Floor:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.SideseamFloor * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print UnderBust Circ
    If udtOptionalChart.UnderBust <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Underbust Circum:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.UnderBust * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print Low Waist Circ
    If udtOptionalChart.HighHipCir <> 0 Then
      ' The row labeled Low Waist Circum takes its value from udtOptionalChart.HighHipCir.
      ' Changing the label text here does not change which field is read.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Low Waist Circum:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.HighHipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print Underarm to Elbow
    If udtOptionalChart.ElbowLength <> 0 Then
      ' The elbow and wrist rows are tested separately, so one can print without the other.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Underarm to Elbow:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.ElbowLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'Print Underarm to Wrist
    If udtOptionalChart.WristLength <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Underarm to Wrist:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.WristLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    'DEFINED USER MEASUREMENTS
    '------------------------------------------------------------------------------------------------------------------------
    'Define text for user measurements 1-10
    If udtOptionalChart.Meas1 <> 0 Then
      ' User-defined rows 1 to 10 work alike. Each appears when its numeric MeasN is non-zero, and
      ' its label is MeasTextN followed by a colon and a space. If MeasTextN is empty, the row
      ' still prints with just ": " as its label. Labels are inserted as stored.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText1 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 2
    If udtOptionalChart.Meas2 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText2 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 3
    If udtOptionalChart.Meas3 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText3 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 4
    If udtOptionalChart.Meas4 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText4 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 5
    If udtOptionalChart.Meas5 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText5 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 6
    If udtOptionalChart.Meas6 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText6 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 7
    If udtOptionalChart.Meas7 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText7 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 8
    If udtOptionalChart.Meas8 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText8 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 9
    If udtOptionalChart.Meas9 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText9 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas9 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 10
    If udtOptionalChart.Meas10 <> 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & udtOptionalChart.MeasText10 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas10 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    ' Closes the outer table opened in PrintMeasurementsHTML. This is why the caller appends its
    ' own closing tag only in the Else branch.
    sBodyText += "</table>" & vbCrLf

  End Sub

  '******************************************************************************
  '
  ' Procedure:  PrintBlankMeasurementChart
  '
  ' Purpose: Prints a blank body measurements chart
  '
  '******************************************************************************
  Friend Sub PrintBlankMeasurementChartHTML(ByVal sHTMLName As String)

    ' Builds a chart with the same row layout as PrintMeasurementsHTML but with underscore
    ' placeholders in every value cell, so it can be printed and filled in by hand. Only the
    ' choice of rows still reads live state: the Date Saved row depends on udtMeas.DateEntered,
    ' the Age and bust blocks on udtGlobal.BodyType, and the optional section on
    ' udtGlobal.OptionalDataFlag. Like the filled chart, it clears the shared string first and
    ' skips writing the file when sHTMLName is empty.
    sBodyText = ""
    '-- Start bookmark, <pre> & font or image formatting
    sBodyText += "<!doctype html>" & vbCrLf
    sBodyText += "<html>" & vbCrLf
    sBodyText += "<head>" & vbCrLf
    ' The title carries no chart name because no record values are printed on this page.
    sBodyText += "<title>Body Measurements</title>" & vbCrLf
    sBodyText += "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & ">" & vbCrLf
    sBodyText += "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf
    sBodyText += "<link href=clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
    sBodyText += "</head>" & vbCrLf
    sBodyText += "<body>" & vbCrLf

    '-- Blue Border banner image
    sBorderImage = "images/grdBlueLg.png"


    sBodyText += "<table>" & vbCrLf
    sBodyText += "<tr>" & vbCrLf
    ' The blank chart puts textHeader on the header cell, whereas the filled chart puts it on the
    ' inner div.
    sBodyText += "<td  class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div>Body Measurements</div>" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Program:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' The program cell is a placeholder here, whereas the filled chart prints fixed program text.
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    ' This row appears only when the current record has a date, yet it shows the placeholder
    ' rather than that date.
    If udtMeas.DateEntered <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Date Saved:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Units:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    ' Unlike the filled chart, the Seated Figure row is always present so it can be answered by
    ' hand.
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Seated Figure:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Green Border banner image
    sBorderImage = "images/grdGreenLg.png"

    '-- Bust
    sBodyText += "<tr>" & vbCrLf
    ' The green banner row sits in the same place as in the filled chart, so both pages line up
    ' when compared.
    sBodyText += "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Chest Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' Each measurement cell holds the same nine-underscore placeholder, giving hand-written values
    ' a fixed line to sit on.
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Bodice
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Center Back Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Back Shoulder Width:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Back Shoulder Slope:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Neck & Armscye
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Neck Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Pant
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Natural Waist:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Hip Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Crotch Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Sleeve
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Shoulder to Wrist:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bicep Circumference:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Height
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Height:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Age (Children only)
    If udtGlobal.BodyType = 2 Then
      ' The same body type rules as the filled chart apply: 2 adds the Age row and 0 adds the
      ' seven bust rows, all with placeholders.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Age:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Breasts (Women Only)
    If udtGlobal.BodyType = 0 Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Depth:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Point:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Cup Size:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Bust Circumference:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bra Bust Point:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Mound:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Curve:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Bust Radius:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textDataLabel" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Optional Measurements
    If udtGlobal.OptionalDataFlag = True Then
      ' Only the flag decides here; CheckForOptionalData is not consulted.
      ' LoadOptionalMeasurementChart is not called in this method, so the user-defined labels come
      ' from whatever udtOptionalChart already holds.
      PrintBlankOptionalMeasurements()
    End If

    ' Closes the outer table on both paths, because PrintBlankOptionalMeasurements leaves the
    ' table open. This is the reverse of the filled chart, where the optional helper closes it.
    sBodyText += "</table>" & vbCrLf

    '-- Gray line Border banner image
    sBorderImage = "images/grdGrayLg.png"

    ' The footer is added after the table closes, with the same ByRef arrangement as the filled
    ' chart; PrintCompanyInfo picks its own gray banner.
    PrintCompanyInfo(sBodyText)


    '-- End bookmark, <pre> & font or image formatting
    sBodyText += "</body>" & vbCrLf
    sBodyText += "</html>" & vbCrLf

    If sHTMLName <> "" Then
      ' As with the filled chart, an existing file is replaced, and the Using block releases the
      ' handle even when the write fails.
      Using sr As New StreamWriter(sHTMLName, False)
        sr.WriteLine(sBodyText)
      End Using
    End If

  End Sub


  '******************************************************************************
  '
  ' Procedure: PrintBlankOptionalMeasurements
  '
  ' Purpose: If the client uses optional measurements then we must add those to 
  '          the chart
  '
  '******************************************************************************
  Private Sub PrintBlankOptionalMeasurements()

    ' Appends the Optional Data header and all nine fixed optional rows unconditionally, each with
    ' a placeholder. It then adds one user-defined row for each of DMeasText1 to DMeasText10 that
    ' is non-empty. Its cells use the textLabel and textData classes instead of textClientLabel
    ' and textDataLabel, so clients.css styles them with different rules. It does not close the
    ' table; PrintBlankMeasurementChartHTML does that right after the call.
    sBorderImage = "images/grdBlueLg.png"

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div>Optional Data</div>" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Center Back Length Options    
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' The fixed optional labels match those in PrintOptionalMeasurements, so a blank sheet and a
    ' filled one list the same items in the same order.
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Top Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Knee Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Floor Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print Pant Inseam
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Inseam Length:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print Side Seam to Floor
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam to Floor:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print UnderBust Circ
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underbust Circum:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print Low Waist Circ
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Low Waist Circum:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print Underarm to Elbow
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Elbow:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'Print Underarm to Wrist
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Wrist:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    'DEFINED USER MEASUREMENTS
    '------------------------------------------------------------------------------------------------------------------------
    'Define text for user measurements 1-10
    If udtOptionalChart.DMeasText1 <> "" Then
      ' Here the labels come from the DMeasText fields, not the MeasText fields the filled chart
      ' uses. A row depends on its label being set rather than on a value, because the blank chart
      ' prints no values.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText1 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 2
    If udtOptionalChart.DMeasText2 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText2 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 3
    If udtOptionalChart.DMeasText3 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText3 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 4
    If udtOptionalChart.DMeasText4 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText4 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 5
    If udtOptionalChart.DMeasText5 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText5 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 6
    If udtOptionalChart.DMeasText6 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText6 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 7
    If udtOptionalChart.DMeasText7 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText7 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 8
    If udtOptionalChart.DMeasText8 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText8 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 9
    If udtOptionalChart.DMeasText9 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText9 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If
    '-- Meas 10
    If udtOptionalChart.DMeasText10 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText10 & ": </div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

  End Sub
  ''' <summary>
  ''' Appends a Body Photos header row, then one image row for each photo name that is set in
  ''' udtMeas and exists on disk, in the fixed order front, side, back. Each path is the folder
  ''' obtained through GetReportsFilePath followed directly by the stored file name. For example,
  ''' "Charts\" plus "front.jpg" gives "Charts\front.jpg", but "Charts" plus "front.jpg" gives
  ''' "Chartsfront.jpg". Any exception is logged through GeneralErrorNoDialog without a dialog, any
  ''' rows already appended stay in place, and the caller still closes the table.
  ''' </summary>
  Private Sub LoadMeasPics()
    Dim sClientPath As String = ""
    ' sFilePath starts as a single quote character and is passed to GetReportsFilePath along with
    ' sClientPath; the photo paths below use whatever sFilePath holds after that call.
    Dim sFilePath As String = Chr(39)

    Try
      GetReportsFilePath("Chart", sClientPath, sFilePath)

      ' This repeats the caller's test. When no photo name is set, nothing at all is appended, not
      ' even the header.
      If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

        sBorderImage = "images/grdBlueLg.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The header sits in a single cell without colspan, so it shares the one column used by
        ' the image rows below.
        sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Body Photos</div>" & vbCrLf
        sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        If udtMeas.Photo1 <> "" Then
          ' Concatenation is the only path building here; no separator is inserted between folder
          ' and file name.
          sImageName = sFilePath & udtMeas.Photo1
          sImageTitle = "Front View"
          ' A name that is set but has no file on disk is skipped with no message. PlaceImageBelow
          ' checks existence again before opening the file.
          If System.IO.File.Exists(sImageName) = True Then
            PlaceImageBelow(sImageName, sImageTitle)
          End If
        End If

        If udtMeas.Photo2 <> "" Then
          sImageName = sFilePath & udtMeas.Photo2
          sImageTitle = "Side View"
          If System.IO.File.Exists(sImageName) = True Then
            PlaceImageBelow(sImageName, sImageTitle)
          End If
        End If

        If udtMeas.Photo3 <> "" Then
          sImageName = sFilePath & udtMeas.Photo3
          sImageTitle = "Back View"
          If System.IO.File.Exists(sImageName) = True Then
            PlaceImageBelow(sImageName, sImageTitle)
          End If
        End If
      End If

    Catch ex As Exception
      ' The reflected method name tells the error log which routine failed.
      Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
      GeneralErrorNoDialog(currentMethod, ex)
    End Try
  End Sub


  ''' <summary>
  ''' Builds a client record page from udtClient: a header with the client's name, the entry date,
  ''' each contact field that is non-empty, notes, the active flag, an optional photo, and the
  ''' company footer. LoadCompanyInfo runs before any markup is built, and the footer from
  ''' PrintCompanyInfo reads udtCompany. Unlike the chart methods, this one writes the file without
  ''' checking sHTMLName, so an empty name makes the StreamWriter constructor throw an
  ''' ArgumentException that is not caught here.
  ''' </summary>
  Friend Sub PrintClientHTML(ByVal sHTMLName As String)

    Dim sClientPath As String = ""
    Dim sFilePath As String = ""
    ' These locals hide the module fields of the same names, so placing the client photo leaves
    ' the module's sImageTitle and sImageName unchanged.
    Dim sImageTitle As String = ""
    Dim sImageName As String

    LoadCompanyInfo()


    sBodyText = ""
    sBodyText += "<!doctype html>" & vbCrLf
    sBodyText += "<html>" & vbCrLf
    sBodyText += "<head>" & vbCrLf
    ' The browser title joins last and first name with an underscore, while the visible header
    ' below shows first name, a space, then last name.
    sBodyText += "<title>Client Record: " & udtClient.LastName & "_" & udtClient.FirstName & "</title>" & vbCrLf
    sBodyText += "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbCrLf
    sBodyText += "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf
    sBodyText += "<link href=clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
    sBodyText += "</head>" & vbCrLf
    sBodyText += "<body>" & vbCrLf

    '-- Dark blue border banner image
    sBorderImage = "images/grdBlueLg.png"

    sBodyText += "<table>"
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Client Record: " & udtClient.FirstName & " " & udtClient.LastName & "</div>" & vbCrLf
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf

    '-- Date
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Date:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' The date row has no condition, so it prints even when DateEntered is empty. Client rows use
    ' the textClientData class rather than the chart's textDataLabel.
    sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.DateEntered & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    '-- Company
    If udtClient.CompanyName <> "" Then
      ' Each contact field from here on adds its row only when non-empty, so a sparse record gives
      ' a short table. Both address lines use the same Address label, so two Address rows can
      ' appear one after the other.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Company:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.CompanyName & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Title
    If udtClient.Title <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Title:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Title & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Address1
    If udtClient.Address1 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Address:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Address1 & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Address2
    If udtClient.Address2 <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Address:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Address2 & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- City
    If udtClient.City <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">City:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.City & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- State
    If udtClient.State <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">State:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.State & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Zip
    If udtClient.Zip <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Zip/Postal Code:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Zip & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Country
    If udtClient.Country <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Country:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Country & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Telephone
    If udtClient.Telephone <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Telephone:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Telephone & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Fax
    If udtClient.Fax <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Fax:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Fax & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Email
    If udtClient.Email <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Email:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Email & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Website URL
    If udtClient.URL <> "" Then
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Website:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.URL & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    '-- Notes
    If udtClient.Notes <> "" Then
      ' Client notes, like chart notes, are inserted as stored, and HTML rendering merges their
      ' line breaks into spaces.
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Notes:</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "<td>" & vbCrLf
      sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & udtClient.Notes & "</div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
    End If

    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    sBodyText += "<div class=" & Chr(34) & "textClientLabel" & Chr(34) & ">Active:</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "<td>" & vbCrLf
    ' GetYesNo turns ChartActive into the printed text. This row has no condition and always ends
    ' the contact table.
    sBodyText += "<div class=" & Chr(34) & "textClientData" & Chr(34) & ">" & GetYesNo(udtClient.ChartActive) & "</div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf


    ' The contact table closes here so the photo can go in a second table with its own green
    ' banner.
    sBodyText += "</table>"

    '-- Green Border banner image
    sBorderImage = "images/grdGreenLg.png"

    ' The second table opens whether or not a photo name is set; with no name it closes again with
    ' no rows, which renders as nothing.
    sBodyText += "<table>" & vbCrLf

    '-- Photo
    If udtClient.Photo <> "" Then
      ' GetReportsFilePath is asked for the "Client" folder only when a photo name is set. As with
      ' measurement photos, that folder and the file name are joined directly.
      Call GetReportsFilePath("Client", sClientPath, sFilePath)
      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td  class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbCrLf
      sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf

      sImageName = sFilePath & udtClient.Photo
      ' The non-breaking space keeps first and last name on one line under the photo. The caption
      ' passes through PlaceImageBelow unchanged, so the entity reaches the page as HTML.
      sImageTitle = udtClient.FirstName & "&nbsp;" & udtClient.LastName
      ' If the file does not exist, the green banner row stays but no image row follows.
      If System.IO.File.Exists(sImageName) = True Then
        PlaceImageBelow(sImageName, sImageTitle)
      End If


    End If

    sBodyText += "</table>" & vbCrLf

    PrintCompanyInfo(sBodyText)

    '-- End bookmark, <pre> & font or image formatting
    sBodyText += "</body>"
    sBodyText += "</html>"

    ' False overwrites an existing file, and the Using block releases the handle even when the
    ' write fails.
    Using sr As New StreamWriter(sHTMLName, False)
      sr.WriteLine(sBodyText)
    End Using

  End Sub

  ''' <summary>
  ''' Appends the footer in two parts: a table with a gray banner, then a table whose first cell
  ''' lists udtCompany's name and contact lines and whose optional second cell shows the logo. The
  ''' ByRef parameter has the same name as the module field and hides it inside this method, but
  ''' every caller here passes the module's sBodyText, so the appends land in the same string. It
  ''' sets the module's sBorderImage and sImageName, overwriting whatever a caller set before.
  ''' </summary>
  Friend Sub PrintCompanyInfo(ByRef sBodyText As String)

    '--HTML--

    Dim grHeight As Double
    Dim grWidth As Double
    grHeight = 1
    grWidth = 1

    Dim sStyleClass As String = ""

    ' gbLandscapeMode picks both the wider gray banner and the landscape footer style class, so
    ' the two always change together.
    If gbLandscapeMode = True Then
      sBorderImage = "images/grdGrayXLg.png"
      ' sStyleClass holds a whole class attribute and is inserted directly into the td tags below.
      sStyleClass = "class=" & Chr(34) & "textStyleFooterLandscape" & Chr(34)
    Else
      sBorderImage = "images/grdGrayLg.png"
      sStyleClass = "class=" & Chr(34) & "textStyleFooter" & Chr(34)
    End If

    sBodyText += "<table>" & vbCrLf
    sBodyText += "<tr>" & vbCrLf
    ' colspan 4 lets the gray banner span the text cell plus the three-column logo cell of the
    ' next table.
    sBodyText += "<td colspan=" & Chr(34) & "4" & Chr(34) & ">" & vbCrLf
    sBodyText += "<div>&nbsp;</div>"
    sBodyText += "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
    sBodyText += "</td>" & vbCrLf
    sBodyText += "</tr>" & vbCrLf
    sBodyText += "</table>" & vbCrLf

    sBodyText += "<table>" & vbCrLf
    sBodyText += "<tr>" & vbCrLf
    sBodyText += "<td " & sStyleClass & ">" & vbCrLf
    sBodyText += "<div>&nbsp;</div>" & vbCrLf

    Dim sBusName As String
    sBusName = udtCompany.Name
    ' The company name line has no condition and prints even when empty.
    sBodyText += "<div>" & sBusName & "</div>" & vbCrLf
    ' Each optional line is gated on its first field only. Address2 prints only when Address1 is
    ' set, State and ZipCode only with City, and Fax only with Phone, each joined by a
    ' non-breaking space.
    If udtCompany.Address1 <> "" Then
      sBodyText += "<div>" & udtCompany.Address1 & "&nbsp;" & udtCompany.Address2 & "</div>" & vbCrLf
    End If

    If udtCompany.City <> "" Then
      sBodyText += "<div>" & udtCompany.City & "&nbsp;" & udtCompany.State & "&nbsp;" & udtCompany.ZipCode & "</div>" & vbCrLf
    End If

    If udtCompany.Phone <> "" Then
      sBodyText += "<div>" & udtCompany.Phone & "&nbsp;" & udtCompany.Fax & "</div>" & vbCrLf
    End If

    ' The email and website line has no condition, so it prints a lone slash between spaces when
    ' both fields are empty.
    sBodyText += "<div>" & udtCompany.Email & "&nbsp;/&nbsp;" & udtCompany.Website & "</div>" & vbCrLf
    sBodyText += "<div>&nbsp;</div>" & vbCrLf

    sBodyText += "</td>" & vbCrLf

    Dim bm As System.Drawing.Bitmap
    Dim dHeightFactor As Double
    Dim dWidthFactor As Double


    ' The logo is read from Styles\Reports under gsSystemPath. If the logo name is empty or the
    ' file does not exist, the row has only the text cell.
    If udtCompany.Logo <> "" Then
      sImageName = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
      If System.IO.File.Exists(sImageName) Then

        ' The bitmap is opened only to read its pixel size. If the file is not a readable image,
        ' the constructor throws, and since nothing here catches it the exception reaches the
        ' caller.
        bm = New System.Drawing.Bitmap(sImageName)
        dHeightFactor = 1
        dWidthFactor = 1
        ' For a side longer than 75 pixels, the factor (side − 75) / 75 + 1 equals side / 75, so
        ' dividing by it brings that side to exactly 75. Height and width are scaled separately. A
        ' logo 300 wide and 150 tall gets factors 4 and 2 and shows at 75 × 75. A 60 × 40 logo
        ' keeps factors of 1 and shows at its own size.
        If bm.Height > 75 Then
          dHeightFactor = (bm.Height - 75) / 75 + 1
        End If
        If bm.Width > 75 Then
          dWidthFactor = (bm.Width - 75) / 75 + 1
        End If

        ' The logo cell spans three columns, is centered, and uses the same footer style attribute
        ' as the text cell.
        sBodyText += "<td " & sStyleClass & "colspan=" & Chr(34) & "3" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & ">" & vbCrLf
        ' The sizes are rounded to whole pixels with CInt, so they carry no decimal separator. The src is the full
        ' file-system path built above, not a path relative to the page.
        sBodyText += "<div><img src=" & Chr(34) & sImageName & Chr(34) & "alt=" & Chr(34) & "vendor.example" & Chr(34) & " width=" & Chr(34) & CInt(bm.Width / dWidthFactor) & Chr(34) & " height=" & Chr(34) & CInt(bm.Height / dHeightFactor) & Chr(34) & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        ' Dispose releases the lock on the logo file once its size has been read, so the file can
        ' be replaced while the program runs.
        bm.Dispose()

      End If
    End If

    ' The row and table close whether or not a logo cell was added.
    sBodyText += "</tr>" & vbCrLf
    sBodyText += "</table>" & vbCrLf


  End Sub

  ''' <summary>
  ''' Appends one centered table row with the image and its caption below it, scaled so the shown
  ''' width is at most 700 pixels. The factor comes from width alone and divides both sides, so
  ''' proportions are kept. For example, 1400 × 1050 gives (1400 − 700) / 700 + 1 = 2 and shows at
  ''' 700 × 525, while 640 × 480 keeps a factor of 1. The parameters hide the module fields of the
  ''' same names. If the file does not exist, nothing is appended.
  ''' </summary>
  Private Sub PlaceImageBelow(ByVal sImageName As String, ByVal sImageTitle As String)
    '-- Scale image
    Dim dHeightFactor As Double
    Dim bm As System.Drawing.Bitmap
    dHeightFactor = 1
    If File.Exists(sImageName) Then
      bm = New System.Drawing.Bitmap(sImageName)
      If bm.Width > 700 Then
        dHeightFactor = (bm.Width - 700) / 700 + 1
      End If

      sBodyText += "<tr>" & vbCrLf
      sBodyText += "<td align=" & Chr(34) & "center" & Chr(34) & ">" & vbCrLf
      ' The src is the full file-system path the caller built, so the page shows the image only on
      ' a machine where that path exists. The sizes are whole pixels from CInt.
      sBodyText += "<div><img src=" & Chr(34) & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & " width=" & Chr(34) & CInt(bm.Width / dHeightFactor) & Chr(34) & " height=" & Chr(34) & CInt(bm.Height / dHeightFactor) & Chr(34) & " /></div>" & vbCrLf
      ' The caption is inserted as passed, so HTML entities in it, such as the non-breaking space
      ' from PrintClientHTML, render as intended.
      sBodyText += "<div class=" & Chr(34) & "textImage" & Chr(34) & ">" & sImageTitle & "</div>"
      sBodyText += "</td>" & vbCrLf
      sBodyText += "</tr>" & vbCrLf
      ' Dispose releases the image file once its size has been read, so the file is not held open
      ' after the page is built.
      bm.Dispose()
    End If

  End Sub

End Module
