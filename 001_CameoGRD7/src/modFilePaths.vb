''' <summary>
''' Builds folder paths under gsSystemPath, each ending in a backslash, for report files, their
''' images and style pattern files. GetReportsFilePath returns two folders through ByRef arguments,
''' chosen by the report type text and, for seven types, by udtGlobal.BodyType. An unmatched type or
''' body type leaves the argument as the caller passed it, and Tables and Vendor set no image
''' folder. Style, MTF, Nests and Tech Drawing share one report folder and differ only in images.
''' GetPatternFilePath writes the globals gsFilePath and gsFileExt instead, falling back to the base
''' pattern for unknown grading types and to Women for unknown body types.
''' </summary>
Module modFilePaths

    Friend Sub GetReportsFilePath(ByVal sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)

        Select Case sReportType

            Case "Style"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
                End Select

            Case "Patterns"
                sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
                End Select

            Case "MTF"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
                End Select

            Case "Nests"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
                End Select

            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select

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

            Case "Pattern Spec"
                sReportPath = gsSystemPath & "\Styles\Reports\PatternSpecs\"
                sImagePath = gsSystemPath & "\Styles\Images\PatternSpecs\"

            Case "Layout"
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case eBodyType.eMen
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case eBodyType.eChildren
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select

            Case "Chart"
                ' Garment Chart
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"

            Case "Summary"
                ' Summary of style data.
                Select Case udtGlobal.BodyType
                    Case eBodyType.Woman
                        sReportPath = gsSystemPath & "\Summaries\Women\"
                        sImagePath = gsSystemPath & "\Summaries\Women\Images\"
                    Case eBodyType.eMen
                        sReportPath = gsSystemPath & "\Summaries\Men\"
                        sImagePath = gsSystemPath & "\Summaries\Men\Images\"
                    Case eBodyType.eChildren
                        sReportPath = gsSystemPath & "\Summaries\Children\"
                        sImagePath = gsSystemPath & "\Summaries\Children\Images\"
                End Select

        End Select

    End Sub


    ''' <summary>
    ''' Sets gsFilePath (with a trailing backslash) and gsFileExt of the style pattern file for
    ''' udtGlobal.GradingType: 1 base pattern, 2 pattern with size tags, 3 pattern with rules attached,
    ''' 4 graded nest. The folder is the one of udtGlobal.BodyType.
    ''' </summary>
    Friend Sub GetPatternFilePath()
        Dim sFolder As String = ""

        Select Case udtGlobal.GradingType
            Case 2
                gsFileExt = ".tag"
                sFolder = "\Styles\Patterns\Tags\"
            Case 3
                gsFileExt = ".rul"
                sFolder = "\Styles\Patterns\Rules\"
            Case 4
                gsFileExt = ".grd"
                sFolder = "\Styles\Patterns\Nests\"
            Case Else
                gsFileExt = ".gst"
                sFolder = "\Styles\Patterns\Base\"
        End Select

        Select Case udtGlobal.BodyType
            Case eBodyType.eMen
                gsFilePath = gsSystemPath & sFolder & "Men\"
            Case eBodyType.eChildren
                gsFilePath = gsSystemPath & sFolder & "Children\"
            Case Else
                gsFilePath = gsSystemPath & sFolder & "Women\"
        End Select

    End Sub

End Module
