''' <summary>
''' Builds folder paths and file extensions under the install folder held by gsSystemPath, chosen by
''' the current body type, module type and report or viewer name. GetSummaryFilePath returns its
''' path, GetReportsFilePath and GetHTMLPath fill ByRef arguments, and GetPatternFilePath writes the
''' globals gsFilePath and gsFileExt. Every routine reads shared state, so udtGlobal.BodyType,
''' udtGlobal.ModuleType and, for base styles, udtStyle must be set before the call. Folder paths
''' end with a backslash so a file name can be appended directly.
''' </summary>
Module modFilePaths

    ''' <summary>
    ''' Returns the style summary folder for the current body type, for example gsSystemPath &amp;
    ''' "\Styles\Summaries\Men\" when BodyType is Men.
    ''' </summary>
    Friend Function GetSummaryFilePath() As String

        Dim sSummaryPath As String = ""

        Select Case udtGlobal.BodyType
            Case modEnumerations.BodyTypes.Women
                sSummaryPath = gsSystemPath & "\Styles\Summaries\Women\"
            Case modEnumerations.BodyTypes.Men
                sSummaryPath = gsSystemPath & "\Styles\Summaries\Men\"
            Case modEnumerations.BodyTypes.Children
                sSummaryPath = gsSystemPath & "\Styles\Summaries\Children\"
            ' Any body type outside the three listed, including an unset value, falls through to
            ' the Women folder, so this function never returns an empty string.
            Case Else
                ' Default to Women if not set.
                sSummaryPath = gsSystemPath & "\Styles\Summaries\Women\"
        End Select

        Return sSummaryPath

    End Function

    ''' <summary>
    ''' Fills sReportPath with the folder for report files and sImagePath with the folder for the
    ''' images those reports use, based on the exact text of sReportType and, for several types, the
    ''' body type. An unmatched sReportType leaves both arguments as the caller passed them, and any
    ''' case that assigns no image path leaves sImagePath unchanged too.
    ''' </summary>
    Friend Sub GetReportsFilePath(ByVal sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)

        Select Case sReportType

            ' "Style", "MTF", "Nests" and "Tech Drawing" all share the Styles report folder and
            ' differ only in their image folder. For example "Nests" with BodyType Women gives
            ' gsSystemPath & "\Styles\Reports\Styles\" and gsSystemPath &
            ' "\Styles\Images\Nests\Women\".
            Case "Style"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                ' These inner selects have no Case Else, so an unrecognised body type sets the
                ' report path but leaves sImagePath untouched.
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
                End Select

            Case "Patterns"
                sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
                End Select

            Case "MTF"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
                End Select

            Case "Nests"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
                End Select

            ' Tech drawing images sit in a TechDrawings folder directly under gsSystemPath rather
            ' than under \Styles\Images.
            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select

            ' "Tables" and "Vendor" assign only sReportPath; sImagePath keeps whatever value the
            ' caller supplied.
            Case "Tables"
                sReportPath = gsSystemPath & "\Styles\Reports\Rule Tables\"

            Case "Vendor"
                sReportPath = gsSystemPath & "\Styles\Reports\Vendors\"

            Case "Client"
                sReportPath = gsSystemPath & "\Styles\Reports\Clients\"
                sImagePath = gsSystemPath & "\Styles\Reports\Clients\Photos\"

            ' "Material" and "Stripe" write reports to the same Materials folder but draw images
            ' from different folders.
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

            Case "Pattern Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\PatternSpecs\"
                sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\"

            ' Layout reports go to \Styles\Layouts\ itself, the parent of the per-body layout
            ' folders that GetPatternFilePath uses for .lyt files.
            Case "Layout"
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select

            Case "Chart"
                ' Garment Chart
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"

            ' Both paths are set only inside the body-type cases and are rooted at \Summaries
            ' under gsSystemPath, not at \Styles\Summaries as in GetSummaryFilePath; an
            ' unrecognised body type leaves both arguments unchanged.
            Case "Summary"
                ' Summary of style data.
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        sReportPath = gsSystemPath & "\Summaries\Women\"
                        sImagePath = gsSystemPath & "\Summaries\Women\Images\"
                    Case modEnumerations.BodyTypes.Men
                        sReportPath = gsSystemPath & "\Summaries\Men\"
                        sImagePath = gsSystemPath & "\Summaries\Men\Images\"
                    Case modEnumerations.BodyTypes.Children
                        sReportPath = gsSystemPath & "\Summaries\Children\"
                        sImagePath = gsSystemPath & "\Summaries\Children\Images\"
                End Select

        End Select

    End Sub

    Friend Sub GetHTMLPath(ByVal sReportType As String, ByRef sHTMLName As String)

        ' This routine will get the filename for the HTML file used for the HTML viewer.
        ' The sReportType should be the same as the case statement in GetReportsFilePath.
        ' The sHTMLName will include a fully qualified path with the filename to the file
        ' to be viewed.

        Select Case sReportType
            ' The names accepted here only partly match GetReportsFilePath: "Measure", "Costing",
            ' "Setting", "Print Help" and "Defaults" exist only here, while names such as
            ' "Patterns" or "Tables" have no case and leave sHTMLName unchanged.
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

    ''' <summary>
    ''' Sets gsFileExt and gsFilePath for the pattern file type of the current module and body type;
    ''' callers read both globals after the call. A body type outside the three listed leaves
    ''' gsFilePath at its previous value, while the extension is still updated.
    ''' </summary>
    Friend Sub GetPatternFilePath()

        ' Use the Module type to determine path and file type.

        Select Case udtGlobal.ModuleType
            Case modEnumerations.ModuleTypes.BaseModule
                ' Base Styles.
                Select Case udtStyle.Upgraded
                    Case True
                        Select Case udtStyle.StyleType
                            ' Only StyleType values 0, 1 and 2 are mapped; any other value leaves
                            ' gsFileExt as set by an earlier call.
                            Case 0
                                gsFileExt = ".cst"
                            Case 1
                                gsFileExt = ".mst"
                            Case 2
                                gsFileExt = ".gst"
                        End Select
                    Case Else
                        ' Styles that are not upgraded are set as Grade files.
                        gsFileExt = ".gst"
                End Select
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select

            ' Each remaining module type pairs one fixed extension with a per-body folder under
            ' \Styles\Patterns, except Documents, which uses \Styles\Layouts.
            Case modEnumerations.ModuleTypes.Rules
                ' Rules tables.
                gsFileExt = ".rul"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Children\"
                End Select
            Case modEnumerations.ModuleTypes.Tags
                ' Size Tags.
                gsFileExt = ".tag"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Children\"
                End Select
            Case modEnumerations.ModuleTypes.Users
                ' Clients/Markets
                gsFileExt = ".mtf"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Children\"
                End Select
            Case modEnumerations.ModuleTypes.Ordering
                ' Nests for Ordering
                gsFileExt = ".grd"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\"
                End Select

            Case modEnumerations.ModuleTypes.Documents
                ' Layouts
                gsFileExt = ".lyt"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Children\"
                End Select

            ' An unmatched module type is treated like a non-upgraded base style, with the .gst
            ' extension and the Base folder for the body type.
            Case Else
                ' Default is base pattern.
                gsFileExt = ".gst"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case modEnumerations.BodyTypes.Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case modEnumerations.BodyTypes.Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select
        End Select

    End Sub

End Module
