''' <summary>
''' Chooses the file extension and folder for opening a pattern base, and writes them to gsFileExt
''' and gsFilePath. udtGlobal.ModuleType picks the extension and the folder family, and
''' udtGlobal.BodyType (0 Women, 1 Men, 2 Children) picks the subfolder under gsSystemPath, so both
''' of these and gsSystemPath must be set before the call. Each path ends in a backslash, so a file
''' name can be appended directly. A BodyType outside 0 to 2 still sets gsFileExt but leaves
''' gsFilePath as it was.
''' </summary>
Module modFilePaths

    Friend Sub GetPatternFilePath()

        'called to open a pattern base
        'this is called depending on the application
        Select Case udtGlobal.ModuleType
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

            ' Example: ModuleType 3 with BodyType 1 gives ".rul" and gsSystemPath &
            ' "\Styles\Patterns\Rules\Men\".
            Case 3 'Grading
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

            ' ModuleType 4 is the value ModuleOption.GRD names, so graded nests open with the
            ' ".grd" extension from the Nests folders.
            Case 4 'Nesting
                gsFileExt = ".grd"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Patterns\Nests\Children\"
                End Select

            ' Plot layouts and marker layouts (ModType.glLYT) live under Styles\Layouts, outside
            ' Styles\Patterns.
            Case 6, 10 'Plot, Layout
                ' Example: a layout (10) with BodyType 0 gives ".lyt" and gsSystemPath &
                ' "\Styles\Layouts\Women\", the same result as a plot (6).
                gsFileExt = ".lyt"
                Select Case udtGlobal.BodyType
                    Case 0 'Women
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Women\"
                    Case 1 'Men
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Men\"
                    Case 2 'Children
                        gsFilePath = gsSystemPath & "\Styles\Layouts\Children\"
                End Select

            ' Any other ModuleType falls back to Style, the same as case 1.
            Case Else 'Style
                ' For example, a ModuleType of 0 or 7 gives ".gst" and the Base folders.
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
