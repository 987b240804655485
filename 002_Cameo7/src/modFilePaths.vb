''' <summary>
''' Maps a report, help or pattern file kind to folders under gsSystemPath. GetReportsFilePath and
''' GetHTMLPath return results through ByRef arguments, while GetPatternFilePath writes the globals
''' gsFilePath and gsFileExt. Most image and pattern folders depend on udtGlobal.BodyType, where 0,
''' 1 and 2 pick the Women, Men and Children subfolders; other values match no case and leave the
''' target unchanged. Folder results end with a backslash so a file name can be appended directly,
''' while help results are full file paths. Callers must set gsSystemPath, BodyType and, for pattern
''' files, ModuleType beforehand.
''' </summary>
Module modFilePaths

    ''' <summary>
    ''' Sets the report folder and, for most types, the image folder for sReportType. A type with no
    ''' case, and any argument a case does not assign, keeps the caller's value, so sImagePath is
    ''' not cleared. For example, with gsSystemPath C:\App, Nests and BodyType 1 give
    ''' C:\App\Styles\Reports\Styles\ and C:\App\Styles\Images\Nests\Men\.
    ''' </summary>
    Friend Sub GetReportsFilePath(ByVal sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)

        Select Case sReportType

            Case Is = "Style"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                ' The report folder is set before the body type check, so an unknown body type
                ' still yields a report folder but no new image folder.
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
                End Select

            ' Pattern reports have their own report folder, and their images come from the
            ' Patterns image tree.
            Case Is = "Patterns"
                sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
                End Select

            ' MTF, Nests and Tech Drawing reuse the Styles report folder and differ only in where
            ' their images live.
            Case Is = "MTF"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
                End Select

            Case Is = "Nests"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
                End Select

            Case Is = "Summary"

                ' Here the report folder also depends on body type, so for a body type other than
                ' 0 to 2 neither argument is set. Images sit in an Images subfolder of each report
                ' folder.
                Select Case udtGlobal.BodyType
                    'grading is the same reports location
                    Case 0 'Women
                        sReportPath = gsSystemPath & "\Summaries\Women\"
                        sImagePath = gsSystemPath & "\Summaries\Women\Images\"
                    Case 1 'Men
                        sReportPath = gsSystemPath & "\Summaries\Men\"
                        sImagePath = gsSystemPath & "\Summaries\Men\Images\"
                    Case 2 'Children
                        sReportPath = gsSystemPath & "\Summaries\Children\"
                        sImagePath = gsSystemPath & "\Summaries\Children\Images\"
                End Select

            Case Is = "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        ' Tech drawing images are kept directly under the system folder, outside
                        ' Styles.
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select

            ' Rule tables and vendors have no images, so sImagePath stays as passed in.
            Case Is = "Tables"
                sReportPath = gsSystemPath & "\Styles\Reports\Rule Tables\"

            Case Is = "Vendor"
                sReportPath = gsSystemPath & "\Styles\Reports\Vendors\"

            Case Is = "Client"
                sReportPath = gsSystemPath & "\Styles\Reports\Clients\"
                ' Client photos are stored inside the client report folder rather than under
                ' Styles\Images.
                sImagePath = gsSystemPath & "\Styles\Reports\Clients\Photos\"

            Case Is = "Material"
                sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
                sImagePath = gsSystemPath & "\Styles\Images\Swatches\"

            ' Stripes share the Materials report folder with materials and differ only in the
            ' image folder.
            Case Is = "Stripe"
                sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
                sImagePath = gsSystemPath & "\Styles\Images\StripesPlaids\"

            ' Spec, Sewing Spec and Pattern Spec each have their own report folder and body-type
            ' image folders, so a new spec kind needs a case here and one in GetHTMLPath.
            Case Is = "Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\Specs\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Children\"
                End Select

            Case Is = "Sewing Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\SewingSpecs\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Children\"
                End Select

            Case Is = "Pattern Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\PatternSpecs\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Children\"
                End Select

            Case Is = "Layout"
                ' The Layout report folder is the parent of the body-type layout folders that
                ' GetPatternFilePath uses for plot files.
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case 1 'Men
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case 2 'Children
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select

            Case Is = "Chart"
                ' Charts ignore body type; both folders are fixed.
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"

            ' Costing sheets have no images, so only the report path is set.
            Case Is = "Costing"
                sReportPath = gsSystemPath & "\Styles\Reports\Costing\"

        End Select

    End Sub

    ''' <summary>
    ''' Returns a full help file path, not a folder. An unmatched type leaves sHTMLName unchanged.
    ''' Some types here, such as Measure and Setting, have no case in GetReportsFilePath,
    ''' and Patterns, MTF, Nests and Tables have no help page here.
    ''' </summary>
    Friend Sub GetHTMLPath(ByVal sReportType As String, ByRef sHTMLName As String)

        ' Each type maps to one fixed page under Contents\HTML and ignores body type.
        Select Case sReportType

            Case Is = "Measure"
                sHTMLName = gsSystemPath & "\Contents\HTML\Measures.htm"

            Case Is = "Style"
                sHTMLName = gsSystemPath & "\Contents\HTML\Style.htm"

            Case Is = "Vendor"
                sHTMLName = gsSystemPath & "\Contents\HTML\Vendor.htm"

            Case Is = "Client"
                sHTMLName = gsSystemPath & "\Contents\HTML\Client.htm"

            Case Is = "Chart"
                sHTMLName = gsSystemPath & "\Contents\HTML\Chart.htm"

            Case Is = "Material"
                sHTMLName = gsSystemPath & "\Contents\HTML\Material.htm"

            Case Is = "Stripe"
                sHTMLName = gsSystemPath & "\Contents\HTML\Stripe.htm"

            Case Is = "Spec"
                sHTMLName = gsSystemPath & "\Contents\HTML\Spec.htm"

            Case Is = "Sewing Spec"
                sHTMLName = gsSystemPath & "\Contents\HTML\SewingSpec.htm"

            Case Is = "Pattern Spec"
                sHTMLName = gsSystemPath & "\Contents\HTML\PatternSpec.htm"

            Case Is = "Costing"
                sHTMLName = gsSystemPath & "\Contents\HTML\Costing.htm"

            Case Is = "Layout"
                sHTMLName = gsSystemPath & "\Contents\HTML\Layout.htm"

            Case Is = "Setting"
                sHTMLName = gsSystemPath & "\Contents\HTML\Setting.htm"

            ' Print Help, Defaults and Viewer are help-only keys with no case in
            ' GetReportsFilePath.
            Case Is = "Print Help"
                sHTMLName = gsSystemPath & "\Contents\HTML\PrintHelp.htm"

            Case Is = "Summary"
                sHTMLName = gsSystemPath & "\Contents\HTML\Summary.htm"

            Case Is = "Defaults"
                sHTMLName = gsSystemPath & "\Contents\HTML\Defaults.htm"

            Case Is = "Viewer"
                sHTMLName = gsSystemPath & "\Contents\HTML\Viewer.htm"

        End Select

    End Sub

    ''' <summary>
    ''' Chooses the pattern folder and extension for the active module and stores them in gsFilePath
    ''' and gsFileExt. gsFileExt is set for every module type, but gsFilePath only for body types 0
    ''' to 2; otherwise the previous folder stays. For example, ModuleType 3 with BodyType 2 gives
    ''' .rul and gsSystemPath\Styles\Patterns\Rules\Children\.
    ''' </summary>
    Friend Sub GetPatternFilePath()

        'called to open a pattern base
        'this is called depending on the application
        Select Case udtGlobal.ModuleType
            ' The cases are not in numeric order, but each value is distinct, so the order does
            ' not affect which branch runs.
            Case 1 'Style
                gsFileExt = ".gst"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select

            Case 3 'Grading
                ' Grading rule files use .rul and sit in the Rules pattern folder.
                gsFileExt = ".rul"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Children\"
                End Select

            Case 2 'Tags
                gsFileExt = ".tag"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Children\"
                End Select

            ' MTF patterns live in the Clients pattern folder, not an MTF one.
            Case 5 'MTF
                gsFileExt = ".mtf"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Children\"
                End Select

            Case 4 'Nesting
                ' Nesting files use .grd and are read from the Nests pattern folder, which is
                ' separate from the Nests image folder used for reports.
                gsFileExt = ".grd"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\"
                End Select

            ' Plot layouts are stored outside Styles\Patterns, in the Styles\Layouts tree.
            Case 6 'Plot
                gsFileExt = ".lyt"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Children\"
                End Select

            ' Any module type other than 1 to 6, including 0, gets the same settings as Style, so
            ' gsFileExt is set on every call.
            Case Else 'Style
                gsFileExt = ".gst"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select
        End Select

    End Sub

End Module
