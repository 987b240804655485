''' <summary>
''' Shows, hides and unloads the program's MDI child screens by name, and names the garment types
''' for the designers' Styles columns and picture folders.
''' </summary>
Module modStartUp

    ''' <summary>
    ''' Shows the screen named sFormFlag as an MDI child of frmMain and makes gsFormFlag name it.
    ''' A designer hidden by HideForm keeps gbHideForm set, so its Load skips the setup.
    ''' Errors go to GeneralError and are not rethrown.
    ''' </summary>
    Friend Sub ShowForm(sFormFlag As String)

        Try
            Select Case sFormFlag

                Case "frmWelcome"
                    With frmWelcome
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmWDesigner"
                    gsFormFlag = sFormFlag
                    With frmWDesigner
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmMDesigner"
                    gsFormFlag = sFormFlag
                    With frmMDesigner
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmCDesigner"
                    gsFormFlag = sFormFlag
                    With frmCDesigner
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmSave"
                    With frmSave
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmPrint"
                    With frmPrint
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmEditor"
                    With frmEditor
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmSettings"
                    With frmSettings
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the screen named by gsFormFlag without disposing it; for a designer gbHideForm is set
    ''' so that showing it again keeps its sketch and options.
    ''' </summary>
    Friend Sub HideForm()
        Select Case gsFormFlag
            Case "frmWelcome"
                frmWelcome.Hide()
            Case "frmWDesigner"
                frmWDesigner.Hide()
                gbHideForm = True
            Case "frmMDesigner"
                frmMDesigner.Hide()
                gbHideForm = True
            Case "frmCDesigner"
                frmCDesigner.Hide()
                gbHideForm = True
            Case "frmSave"
                frmSave.Hide()
            Case "frmPrint"
                frmPrint.Hide()
            Case "frmSettings"
                frmSettings.Hide()
        End Select
    End Sub

    ''' <summary>
    ''' Disposes the default instance of the screen named by gsPrevFormLoadedFlag, so the next
    ''' ShowForm of it gets a fresh form.
    ''' </summary>
    Friend Sub UnloadPrevFormLoaded()
        Select Case gsPrevFormLoadedFlag
            Case "frmWelcome"
                frmWelcome.Dispose()
            Case "frmWDesigner"
                frmWDesigner.Dispose()
            Case "frmMDesigner"
                frmMDesigner.Dispose()
            Case "frmCDesigner"
                frmCDesigner.Dispose()
            Case "frmSave"
                frmSave.Dispose()
            Case "frmPrint"
                frmPrint.Dispose()
            Case "frmSettings"
                frmSettings.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' The stem of the designer database's Styles columns (stem &amp; "Images", stem &amp; "Tags") for a
    ''' women's garment type (the ribbon Tag 2-12).
    ''' </summary>
    Friend Function GetWomenGarmentTypeForDesigner(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 2
                Return "Blouse"
            Case 3
                Return "Dress"
            Case 4
                Return "Jacket"
            Case 5
                Return "Jumpsuit"
            Case 6
                Return "Pants"
            Case 7
                Return "Sheath"
            Case 8
                Return "Skirt"
            Case 9
                Return "Accessories"
            Case 10
                Return "Foundation"
            Case 11
                Return "Activewear"
            Case 12
                Return "Swimwear"
            Case Else
                Return "Tops"
        End Select
    End Function

    Friend Function GetMenGarmentTypeForDesigner(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 2
                Return "Shirt"
            Case 14
                Return "Historic"
            Case Else
                Return GetWomenGarmentTypeForDesigner(iGarmentType)
        End Select
    End Function

    Friend Function GetChildrenGarmentTypeForDesigner(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 2
                Return "Top"
            Case 13
                Return "Infant"
            Case 15
                Return "Toddler"
            Case Else
                Return GetWomenGarmentTypeForDesigner(iGarmentType)
        End Select
    End Function

    ''' <summary>
    ''' The Styles caption column and the picture sub-folder under Drawings\Designer\Women\.
    ''' </summary>
    Friend Function GetWomenGarmentTypeForSave(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 2
                Return "Tops"
            Case 3
                Return "Dresses"
            Case 4
                Return "Jackets"
            Case 5
                Return "Jumpsuits"
            Case 6
                Return "Pants"
            Case 7
                Return "Sheaths"
            Case 8
                Return "Skirts"
            Case 9
                Return "Accessories"
            Case 10
                Return "Foundations"
            Case 11
                Return "Activewear"
            Case 12
                Return "Swimwear"
            Case Else
                Return "Tops"
        End Select
    End Function

    Friend Function GetMenGarmentTypeForSave(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 14
                Return "Historic"
            Case Else
                Return GetWomenGarmentTypeForSave(iGarmentType)
        End Select
    End Function

    Friend Function GetChildrenGarmentTypeForSave(iGarmentType As Integer) As String
        Select Case iGarmentType
            Case 13
                Return "Infants"
            Case 15
                Return "Toddlers"
            Case Else
                Return GetWomenGarmentTypeForSave(iGarmentType)
        End Select
    End Function

End Module
