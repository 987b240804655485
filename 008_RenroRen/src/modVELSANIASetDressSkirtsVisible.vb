Option Explicit On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Ribbon
Imports System.Reflection

Module modVELSANIASetDressSkirtsVisible
    Private iIndex As Integer = 0
    Private GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Never reassigned in this module, so every SetGalleryItemVisible call below hides an item and
    ''' none is shown again.
    ''' </summary>
    Private bVisible As Boolean = False

    'VELSANIASetSkirtComponentsVisible( sStyleGroup)
    '
    'SYNOPSIS           Sets preset Style Gallery's Skirt component options to False for different preset styles, hems and waist options.
    '
    'PARAMETERS         sStyleGroup As String - a string variable representing the description of the Style Gallery group heading
    '
    'COMMENTS           The items on the Style Gallery are populated when the form is loading. All of the itema are visible when the form is opened
    '                   for the first time. This sub sets the relevant options not appropriate for the waist, hem and style preset selected Visible
    '                   property to False. GalleryItemGroups hold the collections that can be set to Visible or not visible.
    '
    ' MODIFIED          October 1, 2009
    '
    Friend Sub VELSANIASetDressSkirtComponentsVisible(sStyleGroup As String)
        Try
            ' Only the first group of the style gallery is examined. GalleryGrp keeps this
            ' reference after the sub returns, and VELSANIADressWaistSkirtDartsVisible relies on it.
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            ' Matches on the style text rather than the numeric udtStyle fields. A style not
            ' listed here leaves every item as it was.
            Select Case udtStyleText.LStyle
                Case "Pleated"
                    Select Case sStyleGroup
                        Case "Hemline Sweep"
                            SetGalleryItemVisible(GalleryGrp, GalleryItemSkirtShape.Pleated, bVisible)
                    End Select

                Case "Gathered"
                    Select Case sStyleGroup
                        Case "Hemline Sweep"
                            SetGalleryItemVisible(GalleryGrp, GalleryItemSkirtShape.Gathered, bVisible)
                    End Select

                Case "Gored"
                    Select Case sStyleGroup
                        Case "Hem Shape"
                            SetGalleryItemVisible(GalleryGrp, GalleryItemGored.GoredA, bVisible)
                    End Select

                Case "Wrap"
                    Select Case sStyleGroup
                    End Select
            End Select
        Catch ex As Exception
            ' Errors are reported through GeneralError under this sub's name and are not raised to
            ' the caller.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block, so errors go to the caller. GalleryGrp is used as
    ''' VELSANIASetDressSkirtComponentsVisible last set it. Call that first, or the module's initial
    ''' empty group is used.
    ''' </summary>
    Friend Sub VELSANIADressWaistSkirtDartsVisible(sStyleGroup As String)
        '
        'NOTE: These options should only be shown when the dress waist is contoured and skirt
        'is fullness allocated. Should only show waist skirt darts options that are relevant to the understitch lining
        'not the waist fit
        '
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.LStyle
                    Case 1, 2
                        Select Case sStyleGroup
                            Case "Num Front Waist Darts"
                                SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                            Case "Num Back Waist Darts"
                                SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                        End Select
                End Select
        End Select

        ' Checked independently of the waist fit, so item 0 is hidden when ULength is 2 even if
        ' the block above already hid it.
        If udtStyle.ULength = 2 Then  'Maternity is a two part hem so should be turned off
            Select Case sStyleGroup
                Case "Num Front Waist Darts"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                Case "Num Back Waist Darts"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
            End Select
        End If
    End Sub

End Module
