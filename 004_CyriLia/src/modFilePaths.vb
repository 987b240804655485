' Turns a report type string, or the current module type, together with the current body type,
' into folder and help-page paths, all built by appending fixed segments to gsSystemPath.
' GetReportsFilePath and GetHTMLPath return their results through ByRef arguments, while
' GetPatternFilePath writes the shared globals gsFileExt and gsFilePath. Each routine reads
' udtGlobal, so gsSystemPath and udtGlobal.BodyType must be set before the call, and
' udtGlobal.ModuleType must also be set for patterns. Nothing is cached, so after BodyType or
' ModuleType changes a caller has to call again to get matching paths. Unmatched inputs leave the
' outputs as they were rather than clearing them.
Option Explicit On
Imports CADEngineCameo.NET
Module modFilePaths
    ''' <summary>
    ''' This sets the report and image folders for a report type and the current BodyType, and every
    ''' path ends in a backslash so a file name can be appended. For example, "Spec" with BodyType 1
    ''' gives sImagePath = gsSystemPath &amp; "\Styles\Images\Specs\Men\". An unknown type, or a
    ''' BodyType outside 0 to 2, leaves the ByRef values as the caller passed them.
    ''' </summary>
    Friend Sub GetReportsFilePath(ByVal sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)
        ' Only the listed strings are matched, and each must match the whole string, so "Styles"
        ' or "Measure" falls through and leaves both ByRef values untouched. Measure and Costing
        ' have help pages in GetHTMLPath but no case here.
        Select Case sReportType
            Case "Style"
                ' BodyType 0, 1 and 2 map to the Women, Men and Children folders throughout this
                ' module.
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                ' sReportPath is assigned before the BodyType test, so with BodyType 3 the report
                ' folder is still set while sImagePath keeps the caller's value. The same order
                ' holds in each per-body type below except Summary.
                Select Case udtGlobal.BodyType
                    Case 0
                        ' The Style image folder is Sketches, so BodyType 0 gives
                        ' Styles\Images\Sketches\Women\.
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
                End Select
            Case "Patterns"
                ' Unlike Style, MTF, Nests and Tech Drawing, Patterns has its own report folder,
                ' Reports\Patterns.
                sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
                End Select
            ' Summary is the only type whose report folder depends on BodyType. With a BodyType
            ' outside 0 to 2, neither path is set.
            Case "Summary"
                Select Case udtGlobal.BodyType
                    Case 0
                        sReportPath = gsSystemPath & "\Styles\Summaries\Women\"
                        ' The image folder is nested inside the report folder, so BodyType 0 gives
                        ' Styles\Summaries\Women\ and Styles\Summaries\Women\Images\, and the two
                        ' strings must be edited together to keep that nesting.
                        sImagePath = gsSystemPath & "\Styles\Summaries\Women\Images\"
                    Case 1
                        sReportPath = gsSystemPath & "\Styles\Summaries\Men\"
                        sImagePath = gsSystemPath & "\Styles\Summaries\Men\Images\"
                    Case 2
                        sReportPath = gsSystemPath & "\Styles\Summaries\Children\"
                        sImagePath = gsSystemPath & "\Styles\Summaries\Children\Images\"
                End Select
            ' MTF, Nests and Tech Drawing share the Styles report folder and differ only in their
            ' image folder.
            Case "MTF"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
                End Select
            Case "Nests"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
                End Select
            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case 0
                        ' Tech drawings sit directly under the system path, not under Styles.
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select
            ' Tables and Vendor set no image path, so sImagePath keeps the caller's value.
            Case "Tables"
                sReportPath = gsSystemPath & "\Styles\Reports\Rule Tables\"
            Case "Vendor"
                sReportPath = gsSystemPath & "\Styles\Reports\Vendors\"
            Case "Client"
                sReportPath = gsSystemPath & "\Styles\Reports\Clients\"
                ' Client photos sit inside the Clients report folder and, like Material, Stripe
                ' and Chart, do not depend on BodyType.
                sImagePath = gsSystemPath & "\Styles\Reports\Clients\Photos\"
            Case "Material"
                sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
                sImagePath = gsSystemPath & "\Styles\Images\Swatches\"
            Case "Stripe"
                ' Stripe shares the Materials report folder with Material, and only the image
                ' folder tells them apart: StripesPlaids instead of Swatches.
                sReportPath = gsSystemPath & "\Styles\Reports\Materials\"
                sImagePath = gsSystemPath & "\Styles\Images\StripesPlaids\"
            Case "Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\Specs\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\Specs\Children\"
                End Select

            Case "Sewing Spec"
                ' Folder names drop the space in the type name, so "Sewing Spec" with BodyType 1
                ' gives Reports\SewingSpecs\ and Images\SewingSpecs\Men\.
                sReportPath = gsSystemPath & "\Styles\Reports\SewingSpecs\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\SewingSpecs\Children\"
                End Select
            Case "Pattern Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\PatternSpecs\"
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\Children\"
                End Select
            Case "Layout"
                ' This is the parent of the per-body Layouts folders that GetPatternFilePath uses
                ' for .lyt files.
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                ' Layout image folders are per body under Images\Layouts, while its report folder
                ' stays the shared parent for every BodyType.
                Select Case udtGlobal.BodyType
                    Case 0
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case 1
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case 2
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select
            Case "Chart"
                ' Chart paths sit directly under gsSystemPath, outside Styles, and are the same
                ' for every BodyType.
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"
        End Select
    End Sub
    ''' <summary>
    ''' This maps a report type to its help page. A type with no Case here, such as Patterns or
    ''' Tables, leaves sHTMLName unchanged.
    ''' </summary>
    Friend Sub GetHTMLPath(ByVal sReportType As String, ByRef sHTMLName As String)
        ' Unlike the folder paths above, each result here is a full .htm file path under
        ' Contents\HTML and ignores BodyType. The file name is the type with spaces removed, so
        ' "Print Help" gives PrintHelp.htm. The one exception is Measure, which maps to the plural
        ' Measures.htm.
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
            Case "Pattern Spec"
                sHTMLName = gsSystemPath & "\Contents\HTML\PatternSpec.htm"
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
            Case "Viewer"
                sHTMLName = gsSystemPath & "\Contents\HTML\Viewer.htm"

        End Select

    End Sub

    ''' <summary>
    ''' This sets the globals gsFileExt and gsFilePath from ModuleType and BodyType. The extension
    ''' is always set, but a BodyType outside 0 to 2 leaves gsFilePath at its previous value.
    ''' </summary>
    Friend Sub GetPatternFilePath()

        ' Each branch sets gsFileExt first and then picks the folder by BodyType, so the extension
        ' follows ModuleType even when the folder is left over from an earlier call. For example,
        ' Rule with BodyType 1 gives .rul and Styles\Patterns\Rules\Men\. Tag with BodyType 3
        ' gives .tag, with whatever folder gsFilePath already held.
        Select Case udtGlobal.ModuleType
            Case Cameo3DModuleType.Base
                gsFileExt = ".gst"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select
            Case Cameo3DModuleType.Rule
                gsFileExt = ".rul"
                Select Case udtGlobal.BodyType
                    Case 0
                        ' Folder names here are plural (Rules, Tags, Nests) while the module type
                        ' names are singular.
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Rules\Children\"
                End Select
            Case Cameo3DModuleType.Tag
                gsFileExt = ".tag"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Tags\Children\"
                End Select
            ' MTF pattern files are stored in the Clients folders.
            Case Cameo3DModuleType.MTF
                gsFileExt = ".mtf"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Clients\Children\"
                End Select
            Case Cameo3DModuleType.Nest
                ' Nest files use the .grd extension.
                gsFileExt = ".grd"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\"
                End Select
            ' Layout files live under Styles\Layouts, not under Styles\Patterns.
            Case Cameo3DModuleType.Layout
                gsFileExt = ".lyt"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Children\"
                End Select
            ' Any other module type gets the same extension and folders as Base.
            Case Else
                ' This branch repeats Base exactly, so any change to the Base extension or folders
                ' has to be made here too to keep the two in step.
                gsFileExt = ".gst"
                Select Case udtGlobal.BodyType
                    Case 0
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Women\"
                    Case 1
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Men\"
                    Case 2
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Base\Children\"
                End Select
        End Select

    End Sub

End Module
