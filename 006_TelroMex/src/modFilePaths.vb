''' <summary>
''' Works out, from a report type name, the folder a report is read from and the folder its images
''' come from, both under gsSystemPath. The results come back through the two ByRef arguments. For
''' Style, Patterns, MTF, Nests, Tech Drawing, Layout and Summary, the image folder also depends on
''' udtGlobal.BodyType. The 0, 1 and 2 body-type values pick the Women, Men and Children folders.
''' </summary>
Module modFilePaths

    ''' <summary>
    ''' An output is written only by a branch that matches, so callers should set both strings
    ''' before the call. If sReportType matches none of the literals, both outputs keep their
    ''' incoming values. Every path ends in a backslash, so a file name can be appended straight on.
    ''' </summary>
    Friend Sub GetReportsFilePath(ByVal sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)

        Select Case sReportType

            Case "Style"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                ' sReportPath is set before the body-type check. If udtGlobal.BodyType is outside
                ' 0, 1 and 2, the report path is still filled but sImagePath keeps its incoming
                ' value.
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
                ' MTF, Nests and Tech Drawing all use the same Styles report folder as Style. Only
                ' their image folders differ.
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

            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case modEnumerations.BodyTypes.Women
                        ' Tech drawing images sit directly under the system path, outside the
                        ' Styles tree that the other style images use.
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case modEnumerations.BodyTypes.Men
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case modEnumerations.BodyTypes.Children
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select

            Case "Tables"
                ' Tables and Vendor set only the report path, so sImagePath is left exactly as the
                ' caller passed it.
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

            Case "Pattern Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\PatternSpecs\"
                sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\"

            Case "Layout"
                ' Layout reports come from the Styles\Layouts folder rather than from under
                ' Styles\Reports.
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

            Case "Summary"
                ' Summary of style data.
                Select Case udtGlobal.BodyType
                    ' Summary is the only case where the report folder also depends on body type.
                    ' An unmatched body type therefore leaves both outputs unwritten. For example,
                    ' BodyType 1 gives gsSystemPath & "\Summaries\Men\" and gsSystemPath &
                    ' "\Summaries\Men\Images\".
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

End Module
