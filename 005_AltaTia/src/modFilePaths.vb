''' <summary>
''' Every path here is gsSystemPath plus a part that starts with a backslash, so gsSystemPath is
''' expected without a trailing backslash. Folder results end in a backslash, so a file name can be
''' appended directly.
''' </summary>
Module modFilePaths

  '------------------------------------------------------------------------------------------------------------------
  ' This function passes back the Collections folder based on the selected collection
  '------------------------------------------------------------------------------------------------------------------
  Friend Sub GetCollectionsFilePath(sCollection As String, ByRef sImagePath As String)

    ' An unmatched collection name leaves sImagePath unchanged.
    Select Case sCollection
      Case "MainStyles"
        sImagePath = gsSystemPath & "\Drawings\VELROVEX7\Collections\Main\"

      Case "PMB01-C"
        sImagePath = gsSystemPath & "\Drawings\VELROVEX7\Collections\Historic\MainStyles\"

      ' PMB01-C and PMB02-C resolve to the same folder.
      Case "PMB02-C"
        sImagePath = gsSystemPath & "\Drawings\VELROVEX7\Collections\Historic\MainStyles\"

      Case "PMB03-C"
        sImagePath = gsSystemPath & "\Drawings\VELROVEX7\Collections\Historic\Foundation\"

      Case "PMB04-C"
        sImagePath = gsSystemPath & "\Drawings\VELROVEX7\Collections\Historic\Accessories\"

    End Select

  End Sub

  '------------------------------------------------------------------------------------------------------------------
  ' This function passes back the Report path and any report images based on body type
  '------------------------------------------------------------------------------------------------------------------
  Friend Sub GetReportsFilePath(sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)

    ' For an unlisted report type, or a body type other than Women, Men or Children, the matching
    ' ByRef argument is not assigned and keeps the value the caller passed in.
    Select Case sReportType

      Case "Summary"
        ' Summary is the only report type whose report folder, as well as its image folder,
        ' depends on body type.
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sReportPath = gsSystemPath & "\Styles\Summaries\Women\"
            sImagePath = gsSystemPath & "\Styles\Summaries\Women\Images\"
          Case eBodyType.Men
            sReportPath = gsSystemPath & "\Styles\Summaries\Men\"
            sImagePath = gsSystemPath & "\Styles\Summaries\Men\Images\"
          Case eBodyType.Children
            sReportPath = gsSystemPath & "\Styles\Summaries\Children\"
            sImagePath = gsSystemPath & "\Styles\Summaries\Children\Images\"
        End Select

      ' Style, MTF, Nests and Tech Drawing share one report folder and differ only in their image
      ' folders.
      Case "Style"
        sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
        End Select

      Case "Patterns"
        sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
        End Select

      Case "MTF"
        sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
        End Select

      Case "Nests"
        sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
        End Select

      Case "Tech Drawing"
        sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\TechDrawings\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\TechDrawings\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\TechDrawings\Children\"
        End Select

      ' Tables and Vendor set only the report path; sImagePath is left as the caller passed it.
      Case "Tables"
        sReportPath = gsSystemPath & "\Styles\Reports\Rule Tables\"

      Case "Vendor"
        sReportPath = gsSystemPath & "\Styles\Reports\Vendors\"

      Case "Client"
        sReportPath = gsSystemPath & "\Styles\Reports\Clients\"
        sImagePath = gsSystemPath & "\Styles\Reports\Clients\Photos\"

      Case "Material"
        sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
        sImagePath = gsSystemPath & "\Styles\Images\Swatches\"

      Case "Stripe"
        sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
        sImagePath = gsSystemPath & "\Styles\Images\StripesPlaids\"

      Case "Spec"
        sReportPath = gsSystemPath & "\Styles\Reports\Specs\"
        sImagePath = gsSystemPath & "\Styles\Images\Specs\"

      Case "Sewing Spec"
        sReportPath = gsSystemPath & "\Styles\Reports\SewingSpecs\"
        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\"

      ' This report folder is the parent of the body-type folders that GetPatternFilePath uses for
      ' .lyt files.
      Case "Layout"
        sReportPath = gsSystemPath & "\Styles\Layouts\"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
          Case eBodyType.Men
            sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
          Case eBodyType.Children
            sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
        End Select

      Case "Chart"
        sReportPath = gsSystemPath & "\Charts\"
        sImagePath = gsSystemPath & "\Charts\Photos\"

    End Select

  End Sub

  '------------------------------------------------------------------------------------------------------------------
  ' This function passes back the HTML file name based on what needs to be opened
  '------------------------------------------------------------------------------------------------------------------
  Friend Sub GetHTMLPath(sReportType As String, ByRef sHTMLName As String)

    ' Unlike the other routines, this passes back a full file name rather than a folder. An
    ' unlisted type leaves sHTMLName unchanged, and Patterns, Tables, Nests and Tech Drawing have
    ' no page here.
    Select Case sReportType
      Case "Measure"
        sHTMLName = gsSystemPath & "\Contents\HTML\Measures.htm"
      Case "Style"
        sHTMLName = gsSystemPath & "\Contents\HTML\Style.htm"
      Case "Vendor"
        sHTMLName = gsSystemPath & "\Contents\HTML\Vendor.htm"
      Case "Client"
        sHTMLName = gsSystemPath & "\Contents\HTML\Client.htm"
      Case "Chart"
        sHTMLName = gsSystemPath & "\Contents\HTML\Chart.htm"
      Case "Material"
        sHTMLName = gsSystemPath & "\Contents\HTML\Material.htm"
      Case "Stripe"
        sHTMLName = gsSystemPath & "\Contents\HTML\Stripe.htm"
      Case "Spec"
        sHTMLName = gsSystemPath & "\Contents\HTML\Spec.htm"
      Case "Sewing Spec"
        sHTMLName = gsSystemPath & "\Contents\HTML\SewingSpec.htm"
      Case "Costing"
        sHTMLName = gsSystemPath & "\Contents\HTML\Costing.htm"
      Case "Layout"
        sHTMLName = gsSystemPath & "\Contents\HTML\Layout.htm"
      Case "Setting"
        sHTMLName = gsSystemPath & "\Contents\HTML\Setting.htm"
      Case "Print Help"
        sHTMLName = gsSystemPath & "\Contents\HTML\PrintHelp.htm"
      Case "Summary"
        sHTMLName = gsSystemPath & "\Contents\HTML\Summary.htm"
      Case "Defaults"
        sHTMLName = gsSystemPath & "\Contents\HTML\Defaults.htm"
    End Select

  End Sub

  '------------------------------------------------------------------------------------------------------------------
  ' This function passes back the Module and BodyTypes based patterns folders
  '------------------------------------------------------------------------------------------------------------------
  Friend Sub GetPatternFilePath()

    ' Results go to the globals gsFilePath and gsFileExt, not to parameters. For example, Base
    ' with Women gives gsSystemPath & "\Styles\Patterns\Base\Women\", and files there use ".gst".
    Select Case udtGlobal.ModuleType
      Case eModule.Base
        ' The extension is set before the body type is checked. For a body type other than Women,
        ' Men or Children, gsFileExt changes but gsFilePath keeps its earlier value.
        gsFileExt = ".gst"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
        End Select

      Case eModule.BaseRules
        gsFileExt = ".rul"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Children\"
        End Select

      Case eModule.Tags
        gsFileExt = ".tag"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Children\"
        End Select

      ' MTF pattern files are kept under the Clients folder for each body type.
      Case eModule.MTF
        gsFileExt = ".mtf"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Children\"
        End Select

      Case eModule.Nests
        gsFileExt = ".grd"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\"
        End Select

      Case eModule.Layouts
        gsFileExt = ".lyt"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Layouts\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Layouts\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Layouts\Children\"
        End Select

      ' Any module not listed above gets the same extension and folders as Base.
      Case Else
        gsFileExt = ".gst"
        Select Case udtGlobal.BodyType
          Case eBodyType.Women
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
          Case eBodyType.Men
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
          Case eBodyType.Children
            gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
        End Select

    End Select

  End Sub

End Module
