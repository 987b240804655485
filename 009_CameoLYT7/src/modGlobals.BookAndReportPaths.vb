

' Holds the body-type constants and the routine that turns a report type and the current body type
' into a report folder and an image folder. figWomen, figMen and figChildren (0, 1, 2) back the
' Book enum, whose values match udtGlobal.BodyType, so the nested Select Case blocks compare
' BodyType directly against Book members. GetReportsFilePath returns both folders through its
' ByRef arguments rather than as a return value. frmReport uses the "Style" report folder to build
' its default save name.
Partial Module modGlobals

    Public giClickCount As Integer = 0

    Friend Const figWomen As Integer = 0

    Friend Const figMen As Integer = 1

    Friend Const figChildren As Integer = 2

    ''' <summary>
    ''' Book members take their numbers from the fig constants, so changing a constant also changes
    ''' the enum value.
    ''' </summary>
    Friend Enum Book
        Women = figWomen
        Men = figMen
        Children = figChildren
    End Enum

    'This is used by the GetReportsFilePath function to set the path
    'to the appropriate reports folder, based on which publication is selected
    'in the Settings screen. The corresponding paths are added to each function below.
    Friend Sub GetReportsFilePath(sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)
        ' A report type that matches no Case leaves both ByRef arguments exactly as the caller
        ' passed them.
        Select Case sReportType
            Case "Summary"
                ' Summary is the only type whose report folder also depends on BodyType; a
                ' BodyType outside 0 to 2 leaves both paths unchanged here.
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sReportPath = gsSystemPath & "\Styles\Summaries\Women\"
                        sImagePath = gsSystemPath & "\Styles\Summaries\Women\Images\"
                    Case Book.Men
                        sReportPath = gsSystemPath & "\Styles\Summaries\Men\"
                        sImagePath = gsSystemPath & "\Styles\Summaries\Men\Images\"
                    Case Book.Children
                        sReportPath = gsSystemPath & "\Styles\Summaries\Children\"
                        sImagePath = gsSystemPath & "\Styles\Summaries\Children\Images\"
                End Select
            ' Example: "Style" with BodyType 1 gives sReportPath gsSystemPath &
            ' "\Styles\Reports\Styles\" and sImagePath gsSystemPath &
            ' "\Styles\Images\Sketches\Men\". For this type and the other body-dependent types
            ' below, an unknown BodyType sets only the report folder.
            Case "Style"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Sketches\Children\"
                End Select
            Case "Patterns"
                sReportPath = gsSystemPath & "\Styles\Reports\Patterns\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Patterns\Children\"
                End Select
            Case "MTF"
                ' MTF, Nests and Tech Drawing reports share the Styles report folder; only their
                ' image folders differ.
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\MTF\Children\"
                End Select
            Case "Nests"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Nests\Children\"
                End Select
            ' Tech drawing images sit directly under gsSystemPath, not under Styles.
            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select
            ' Tables and Vendor set no image folder, so sImagePath keeps whatever the caller
            ' passed in.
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
            ' Layout reports go to the Styles\Layouts folder itself, with no body subfolder, while
            ' their images are split by body type.
            Case "Layout"
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select
            ' Charts live directly under gsSystemPath, outside Styles.
            Case "Chart"
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"
        End Select
    End Sub

End Module
