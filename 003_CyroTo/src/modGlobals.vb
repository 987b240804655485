''' <summary>
''' Holds the program-wide constants, folder paths, connection strings and arrays that the other
''' modules read and write. It also holds GetReportsFilePath, which turns a report type and the
''' current udtGlobal.BodyType into a report folder and an image folder under the application path.
''' gsSystemPath and gsWinVer are filled once when the module initializes. The database strings and
''' gsCameoPrevPath start empty and must be set before the routines that use them run; the charts
''' module, for one, reads gsPhotosData for every query and builds its photo folder from
''' gsCameoPrevPath.
''' </summary>
Module modGlobals
    Friend Const VELROVEX6 As Integer = 1       'Metric
    Friend Const VELSANIA6 As Integer = 2       'Standard measurement system
    Friend Const CYVERA6 As Integer = 3       'Malaysian
    Friend Const BLB6 As Integer = 4       'British
    Friend Const FENTEVEX6 As Integer = 5       'Korean
    Friend intMsgReturn As Integer 'This is for determining which response button was pressed on a message form.
    Friend sSpecTemplateNames As String() 'Holds the names of the spec templates through the selection form.
    Friend giStyleCount As Integer
    ''' <summary>
    ''' ErrorLog reads this to place error.txt, and GetReportsFilePath uses it as the root of every
    ''' folder it returns.
    ''' </summary>
    Friend gsSystemPath As String = My.Application.Info.DirectoryPath() 'Cameo application path 
    ''' <summary>
    ''' Written into the header of every error report.
    ''' </summary>
    Friend gsWinVer As String = My.Computer.Info.OSFullName
    ''' <summary>
    ''' Empty until set. modChartsPhotosUpdate appends \Charts\Photos\ to it to find the old chart
    ''' photos.
    ''' </summary>
    Friend gsCameoPrevPath As String = ""
    ''' <summary>
    ''' The one folder the wizard takes the v6 files from; SUITE_V6_FOLDER names it on a machine
    ''' without the Windows path below.
    ''' </summary>
    Friend gsCameo6Path As String = If(Environment.GetEnvironmentVariable("SUITE_V6_FOLDER"), "C:\Cameo 6.0")
    Friend gsNewDBPath As String = ""
    ''' <summary>
    ''' Both version flags start False.
    ''' </summary>
    Friend gbCameo5 As Boolean = False
    Friend gbCameo6 As Boolean = False
    Friend gbRotateOnPlace As Boolean       'allow to rotate a piece in the Pattern view
    Friend gbRotateAllPatterns As Boolean   'allow to rotate all pieces in the Pattern view
    Friend gbLayAllPatterns As Boolean      'all all pieces can be placed in the marker
    ''' <summary>
    ''' Starts as Nothing, so code reading it must check for Nothing before taking its length.
    ''' </summary>
    Friend pictureData() As Byte = Nothing
    Friend gsStylesData As String = ""
    Friend gsLibStylesData As String = ""
    Friend gsGradingData As String = ""
    Friend gsSpecsData As String = ""
    Friend gsMaterialsData As String = ""
    Friend gsSpecTemplatesData As String = ""
    ''' <summary>
    ''' .sdf is the SQL Server Compact file extension, in line with the SqlCe classes used for the
    ''' chart and photo databases.
    ''' </summary>
    Friend gsChartsExt As String = ".sdf"
    Friend gsCurrCulture As String = "" 'Holds the current computer culture in use by cameo

    'Prev (Cameo6) photos database path
    Friend gsPhotosData As String = ""

    'ConfigFlags Values
    Friend Const modBasePatterns As Integer = 1
    ''' <summary>
    ''' Together with modBasePatterns these run from 1 to 9 with no gaps.
    ''' </summary>
    Friend Const modTags As Integer = 2
    Friend Const modRules As Integer = 3
    Friend Const modNested As Integer = 4
    Friend Const modClients As Integer = 5
    Friend Const modMarkerPatterns As Integer = 6
    Friend Const modMarkers As Integer = 7
    Friend Const modTechDrawing As Integer = 8
    Friend Const modLayouts As Integer = 9

    ''' <summary>
    ''' Style kinds start at 0, while most other constant groups here start at 1.
    ''' </summary>
    Friend Const styCustom As Integer = 0
    Friend Const styMTF As Integer = 1
    Friend Const styGraded As Integer = 2

    ''' <summary>
    ''' MsgBoxOk and MsgNo are both 1, and MsgBoxYesNo and MsgYes are both 2, so the meaning of a
    ''' value depends on where it is used.
    ''' </summary>
    Friend Const MsgBoxOk As Integer = 1
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1

    ''' <summary>
    ''' Body types are numbered 0 to 2. Book reuses these values, so the Select Case blocks in
    ''' GetReportsFilePath compare udtGlobal.BodyType against 0, 1 and 2.
    ''' </summary>
    Friend Const figWomen As Integer = 0
    Friend Const figMen As Integer = 1
    Friend Const figChildren As Integer = 2

    Friend Enum Book
        Women = figWomen
        Men = figMen
        Children = figChildren
    End Enum

    ''' <summary>
    ''' Chart kinds are 1 and 2.
    ''' </summary>
    Friend Const chartClient As Integer = 1
    Friend Const chartBase As Integer = 2

    Friend Const GradeMGR As Integer = 1
    Friend Const GradeCALRAFEN As Integer = 2
    Friend Const GradePGR As Integer = 3

    ''' <summary>
    ''' Garment types run from 1 to 15 with no gaps.
    ''' </summary>
    Friend Const gtSloper As Integer = 1
    Friend Const gtTop As Integer = 2
    Friend Const gtDress As Integer = 3
    Friend Const gtJacket As Integer = 4
    Friend Const gtJumpsuit As Integer = 5
    Friend Const gtPants As Integer = 6
    Friend Const gtSheath As Integer = 7
    Friend Const gtSkirt As Integer = 8
    Friend Const gtAccessories As Integer = 9
    Friend Const gtFoundation As Integer = 10
    Friend Const gtActivewear As Integer = 11
    Friend Const gtSwimwear As Integer = 12
    Friend Const gtInfants As Integer = 13
    Friend Const gtHistoric As Integer = 14
    Friend Const gtCollections As Integer = 15

    ''' <summary>
    ''' Relative image paths with forward slashes, for five border colours in three sizes: plain, Lg
    ''' and XLg.
    ''' </summary>
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    Friend Const sRedBorder As String = "images/grdRed.png"
    Friend Const sGreenBorder As String = "images/grdGreen.png"
    Friend Const sGoldBorder As String = "images/grdGold.png"
    Friend Const sGrayBorder As String = "images/grdGray.png"
    Friend Const sBlueBorderLg As String = "images/grdBlueLg.png"
    Friend Const sRedBorderLg As String = "images/grdRedLg.png"
    Friend Const sGreenBorderLg As String = "images/grdGreenLg.png"
    Friend Const sGoldBorderLg As String = "images/grdGoldLg.png"
    Friend Const sGrayBorderLg As String = "images/grdGrayLg.png"
    Friend Const sBlueBorderXLg As String = "images/grdBlueXLg.png"
    Friend Const sRedBorderXLg As String = "images/grdRedXLg.png"
    Friend Const sGreenBorderXLg As String = "images/grdGreenXLg.png"
    Friend Const sGoldBorderXLg As String = "images/grdGoldXLg.png"
    Friend Const sGrayBorderXLg As String = "images/grdGrayXLg.png"

    ''' <summary>
    ''' A VB array bound is the last index, so this has four slots, 0 to 3.
    ''' </summary>
    Friend gbUpdateStylePhoto(3) As Boolean 'For loading photos in Styles
    ''' <summary>
    ''' Six slots, 0 to 5.
    ''' </summary>
    Friend picPhoto(5) As PictureBox 'holds loaded photos in styles
    ''' <summary>
    ''' Four slots, 0 to 3.
    ''' </summary>
    Friend picMeasPhoto(3) As PictureBox 'holds loaded photos in Charts
    Friend gsNewFilePath As String = ""
    Friend gsFileExt As String = ""
    Friend gsOldFilePath As String = ""

    Friend iMGRTableCount As Integer = 0
    Friend iCALRAFENTableCount As Integer = 0
    ''' <summary>
    ''' Each (100) array has 101 slots, indexes 0 to 100, and each (100, 100) array below has 101 by
    ''' 101.
    ''' </summary>
    Friend sMGRTableNames(100) As String
    Friend sCALRAFENTableNames(100) As String
    Friend iSpecTemplateCount As Integer = 0
    Friend iSpecTableCount As Integer = 0
    Friend giMarkerOrderCount As Integer = 0
    Friend sSpecTableNames(100) As String
    Friend gsStyleNums(100) As String
    Friend giBodyType(100) As Integer
    Friend giSizesQty(100, 100) As Integer
    Friend gsClientList(100, 100) As String
    Friend giClientCount(100, 100) As Integer
    Friend giSizesSelected(100, 100) As String
    Friend gsSizesQty(100, 100) As String
    ''' <summary>
    ''' 21 by 21 slots, indexes 0 to 20 on each side.
    ''' </summary>
    Friend gsPieceArray(20, 20) As String
    Friend gbPatternList(100, 100) As Boolean
    Friend giPatternCount(100, 100) As Integer
    Friend giSizesCount(100, 100) As Integer

    'This is used by the GetReportsFilePath function to set the path
    'to the appropriate reports folder, based on which publication is selected
    'in the Settings screen. The corresponding paths are added to each function below.
    Friend Sub GetReportsFilePath(sReportType As String, ByRef sReportPath As String, ByRef sImagePath As String)
        ' Both output paths are ByRef and are set only in the matching branch, so a report type
        ' with no Case, or a BodyType other than 0, 1 or 2, leaves them as the caller passed them.
        ' Example: "Patterns" with BodyType 1 gives gsSystemPath & "\Styles\Reports\Patterns\" and
        ' gsSystemPath & "\Styles\Images\Patterns\Men\".
        Select Case sReportType
            Case "Summary"
                ' Summary is the only type whose report folder also depends on the body type.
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
            ' Style, MTF, Nests and Tech Drawing share the \Styles\Reports\Styles\ report folder
            ' and differ only in the image folder.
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
            Case "Tech Drawing"
                sReportPath = gsSystemPath & "\Styles\Reports\Styles\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        ' Tech drawings sit directly under the application path, not under
                        ' \Styles\.
                        sImagePath = gsSystemPath & "\TechDrawings\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\TechDrawings\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\TechDrawings\Children\"
                End Select
            ' Tables and Vendor set only sReportPath, so sImagePath keeps whatever the caller
            ' passed.
            Case "Tables"
                sReportPath = gsSystemPath & "\Styles\Reports\Rule Tables\"
            Case "Vendor"
                sReportPath = gsSystemPath & "\Styles\Reports\Vendors\"
            Case "Client"
                sReportPath = gsSystemPath & "\Styles\Reports\Clients\"
                sImagePath = gsSystemPath & "\Styles\Reports\Clients\Photos\"
            ' Material and Stripe share the Materials report folder but use different image
            ' folders.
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
            Case "Layout"
                ' Layout reports go to \Styles\Layouts\ rather than under \Styles\Reports\.
                sReportPath = gsSystemPath & "\Styles\Layouts\"
                Select Case udtGlobal.BodyType
                    Case Book.Women
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Women\"
                    Case Book.Men
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Men\"
                    Case Book.Children
                        sImagePath = gsSystemPath & "\Styles\Images\Layouts\Children\"
                End Select
            ' This is the same \Charts\Photos\ subfolder that modChartsPhotosUpdate reads, but
            ' rooted at gsSystemPath instead of gsCameoPrevPath.
            Case "Chart"
                sReportPath = gsSystemPath & "\Charts\"
                sImagePath = gsSystemPath & "\Charts\Photos\"
        End Select
    End Sub
End Module
