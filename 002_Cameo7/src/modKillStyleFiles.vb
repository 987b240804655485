' Deletes the temporary HTML pages, or the pattern, report and image files that belong to the
' current style, from folders under gsSystemPath. Most paths combine gsSystemPath, a subfolder
' chosen by udtGlobal.BodyType, and a name taken from udtStyle, udtCosting or udtSpecSheet, so
' those globals must already describe the style being removed. Every deletion is guarded by
' File.Exists, so a missing file is skipped. Nothing here catches exceptions, so if Kill fails on
' a file that does exist, the routine stops there and any later files stay.
Imports System.IO

Module modKillStyleFiles
    ''' <summary>
    ''' Removes sixteen fixed pages from Contents\HTML whose names do not depend on the style or
    ''' body type. Kill raises an error when its file is missing, which is why every call is
    ''' preceded by File.Exists.
    ''' </summary>
    Friend Sub KillTempFiles()

        If File.Exists(gsSystemPath & "\Contents\HTML\Style.htm") Then Kill(gsSystemPath & "\Contents\HTML\Style.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Vendor.htm") Then Kill(gsSystemPath & "\Contents\HTML\Vendor.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Client.htm") Then Kill(gsSystemPath & "\Contents\HTML\Client.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Chart.htm") Then Kill(gsSystemPath & "\Contents\HTML\Chart.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Material.htm") Then Kill(gsSystemPath & "\Contents\HTML\Material.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Stripe.htm") Then Kill(gsSystemPath & "\Contents\HTML\Stripe.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Spec.htm") Then Kill(gsSystemPath & "\Contents\HTML\Spec.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\SewingSpec.htm") Then Kill(gsSystemPath & "\Contents\HTML\SewingSpec.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Costing.htm") Then Kill(gsSystemPath & "\Contents\HTML\Costing.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Setting.htm") Then Kill(gsSystemPath & "\Contents\HTML\Setting.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Help.htm") Then Kill(gsSystemPath & "\Contents\HTML\Help.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Layout.htm") Then Kill(gsSystemPath & "\Contents\HTML\Layout.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Measure.htm") Then Kill(gsSystemPath & "\Contents\HTML\Measure.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Defaults.htm") Then Kill(gsSystemPath & "\Contents\HTML\Defaults.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then Kill(gsSystemPath & "\Contents\HTML\Summary.htm")
        If File.Exists(gsSystemPath & "\Contents\HTML\Viewer.htm") Then Kill(gsSystemPath & "\Contents\HTML\Viewer.htm")

    End Sub
    ''' <summary>
    ''' Deletes only the .gst file named after udtStyle.StyleNum in the Base folder for the current
    ''' body type. For example, StyleNum 1234 with BodyType Men targets
    ''' Styles\Patterns\Base\Men\1234.gst. KillStyleFiles repeats this as its first step.
    ''' </summary>
    Friend Sub KillPatternSheetFile()
        Dim FilePath As String = ""

        Select Case udtGlobal.BodyType
            Case eBodyType.Women
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Women\" & udtStyle.StyleNum & ".gst"
            Case eBodyType.Men
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Men\" & udtStyle.StyleNum & ".gst"
            Case eBodyType.Children
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Children\" & udtStyle.StyleNum & ".gst"
        End Select

        ' If BodyType matches none of the three cases, FilePath keeps its initial value and no
        ' body-type folder is targeted.
        If File.Exists(FilePath) Then Kill(FilePath)

    End Sub

    ''' <summary>
    ''' Deletes the four per-style pattern files, all named by udtStyle.StyleNum in the body-type
    ''' subfolder: .gst under Base, .tag under Tags, .rul under Rules and .grd under Nests.
    ''' </summary>
    Friend Sub KillStyleFiles()
        Dim FilePath As String = ""

        Select Case udtGlobal.BodyType
            Case eBodyType.Women
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Women\" & udtStyle.StyleNum & ".gst"
            Case eBodyType.Men
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Men\" & udtStyle.StyleNum & ".gst"
            Case eBodyType.Children
                FilePath = gsSystemPath & "\Styles\Patterns\Base\Children\" & udtStyle.StyleNum & ".gst"
        End Select
        If File.Exists(FilePath) Then Kill(FilePath)

        ' Each block rebuilds FilePath from the same BodyType and StyleNum and changes only the
        ' folder and extension. The deletions run in this fixed order, so an exception from one
        ' Kill leaves the later files in place.
        Select Case udtGlobal.BodyType
            Case eBodyType.Women
                FilePath = gsSystemPath & "\Styles\Patterns\Tags\Women\" & udtStyle.StyleNum & ".tag"
            Case eBodyType.Men
                FilePath = gsSystemPath & "\Styles\Patterns\Tags\Men\" & udtStyle.StyleNum & ".tag"
            Case eBodyType.Children
                FilePath = gsSystemPath & "\Styles\Patterns\Tags\Children\" & udtStyle.StyleNum & ".tag"
        End Select
        If File.Exists(FilePath) Then Kill(FilePath)

        Select Case udtGlobal.BodyType
            Case eBodyType.Women
                FilePath = gsSystemPath & "\Styles\Patterns\Rules\Women\" & udtStyle.StyleNum & ".rul"
            Case eBodyType.Men
                FilePath = gsSystemPath & "\Styles\Patterns\Rules\Men\" & udtStyle.StyleNum & ".rul"
            Case eBodyType.Children
                FilePath = gsSystemPath & "\Styles\Patterns\Rules\Children\" & udtStyle.StyleNum & ".rul"
        End Select
        If File.Exists(FilePath) Then Kill(FilePath)

        Select Case udtGlobal.BodyType
            Case eBodyType.Women
                FilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\" & udtStyle.StyleNum & ".grd"
            Case eBodyType.Men
                FilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\" & udtStyle.StyleNum & ".grd"
            Case eBodyType.Children
                FilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\" & udtStyle.StyleNum & ".grd"
        End Select

        If File.Exists(FilePath) Then Kill(FilePath)

    End Sub
    ''' <summary>
    ''' Deletes the report outputs and images tied to the current style. Style reports are named by
    ''' StyleNum, costing reports by udtCosting.Name, and spec and sewing spec reports by
    ''' udtSpecSheet.Name. It also deletes the sketch, tech drawing, pattern, nest and layout
    ''' images. Each report is removed in .htm, .rtf and .pdf form.
    ''' </summary>
    Friend Sub KillStyleReports()
        Dim FolderPath As String = ""
        Dim ImagePath As String = ""
        Dim FilePath As String = ""

        ' Style reports share one folder for all body types, so only StyleNum tells them apart.
        FolderPath = gsSystemPath & "\Styles\Reports\Styles\"
        FilePath = FolderPath & udtStyle.StyleNum & ".htm"
        If File.Exists(FilePath) Then Kill(FilePath)
        FilePath = FolderPath & udtStyle.StyleNum & ".rtf"
        If File.Exists(FilePath) Then Kill(FilePath)
        FilePath = FolderPath & udtStyle.StyleNum & ".pdf"
        If File.Exists(FilePath) Then Kill(FilePath)

        'Now Delete Images
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
        End Select
        ' udtStyle.Sketch is appended to the folder as it stands, with no extension added, so it
        ' must hold the complete file name.
        If File.Exists(ImagePath & udtStyle.Sketch) Then Kill(ImagePath & udtStyle.Sketch)

        'Techdrawing Images
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\TechDrawings\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\TechDrawings\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\TechDrawings\Children\"
        End Select
        ' TechDrawing is used the same way, as a complete file name inside the body-type
        ' TechDrawings folder.
        If File.Exists(ImagePath & udtStyle.TechDrawing) Then Kill(ImagePath & udtStyle.TechDrawing)

        '*******************************************************
        'COSTING REPORTS
        '*******************************************************
        FolderPath = gsSystemPath & "\Styles\Reports\Costing\"

        'First delete Reports
        FilePath = FolderPath & udtCosting.Name & ".htm"
        ' Costing reports are keyed by udtCosting.Name rather than StyleNum, so udtCosting must
        ' already be loaded for this style.
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtCosting.Name & ".rtf"
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtCosting.Name & ".pdf"
        If File.Exists(FilePath) Then Kill(FilePath)

        '*******************************************************
        'SPEC REPORT AND IMAGES
        '*******************************************************
        FolderPath = gsSystemPath & "\Styles\Reports\Specs\"

        'First delete Reports
        FilePath = FolderPath & udtSpecSheet.Name & ".htm"
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtSpecSheet.Name & ".rtf"
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtSpecSheet.Name & ".pdf"
        If File.Exists(FilePath) Then Kill(FilePath)

        'Now Delete Images
        GetReportsFilePath("Spec", FolderPath, ImagePath)

        ' ImagePath is passed to GetReportsFilePath with FolderPath for the "Spec" kind. Whatever
        ' folder ImagePath holds afterwards is joined to each of udtSpecSheet's three image names.
        If File.Exists(ImagePath & udtSpecSheet.Image1) Then Kill(ImagePath & udtSpecSheet.Image1)
        If File.Exists(ImagePath & udtSpecSheet.Image2) Then Kill(ImagePath & udtSpecSheet.Image2)
        If File.Exists(ImagePath & udtSpecSheet.Image3) Then Kill(ImagePath & udtSpecSheet.Image3)

        '*******************************************************
        'SEWING SPEC REPORT AND IMAGES
        '*******************************************************
        FolderPath = gsSystemPath & "\Styles\Reports\SewingSpecs\"

        'First delete Reports
        FilePath = FolderPath & udtSpecSheet.Name & "_Sewing.htm"
        ' Sewing specs reuse udtSpecSheet.Name with a _Sewing suffix. For example, the name Shirt
        ' gives Shirt_Sewing.htm, .rtf and .pdf in Reports\SewingSpecs.
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtSpecSheet.Name & "_Sewing.rtf"
        If File.Exists(FilePath) Then Kill(FilePath)

        FilePath = FolderPath & udtSpecSheet.Name & "_Sewing.pdf"
        If File.Exists(FilePath) Then Kill(FilePath)

        'Now Delete Images
        GetReportsFilePath("Sewing Spec", FolderPath, ImagePath)

        ' These are the same three image names as in the spec block, checked in the folder that
        ' GetReportsFilePath gives for "Sewing Spec".
        If File.Exists(ImagePath & udtSpecSheet.Image1) Then Kill(ImagePath & udtSpecSheet.Image1)
        If File.Exists(ImagePath & udtSpecSheet.Image2) Then Kill(ImagePath & udtSpecSheet.Image2)
        If File.Exists(ImagePath & udtSpecSheet.Image3) Then Kill(ImagePath & udtSpecSheet.Image3)

        '*******************************************************
        'Kill Pattern Image
        '*******************************************************
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
        End Select
        ' Pattern, nest and layout images are named StyleNum plus a fixed suffix, so StyleNum 1234
        ' gives 1234_Pattern.png here and 1234_Nest.png and 1234_Layout.png below.
        If File.Exists(ImagePath & udtStyle.StyleNum & "_Pattern.png") Then Kill(ImagePath & udtStyle.StyleNum & "_Pattern.png")

        '*******************************************************
        'MTF image
        '*******************************************************
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
        End Select

        '*******************************************************
        'Kill Nest image
        '*******************************************************
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
        End Select
        If File.Exists(ImagePath & udtStyle.StyleNum & "_Nest.png") Then Kill(ImagePath & udtStyle.StyleNum & "_Nest.png")

        '*******************************************************
        'Kill Layout image
        '*******************************************************
        Select Case udtGlobal.BodyType
            Case eBodyType.Women : ImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
            Case eBodyType.Men : ImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
            Case eBodyType.Children : ImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
        End Select
        If File.Exists(ImagePath & udtStyle.StyleNum & "_Layout.png") Then Kill(ImagePath & udtStyle.StyleNum & "_Layout.png")

    End Sub
End Module
