''' <summary>
''' Sets up and shows an RTF editor document through module-level objects held elsewhere: rtfEdit,
''' the print link and the printing system. RTFLoadDocument reads a file into a temporary document
''' server and drops a trailing last page that holds only line breaks. It then passes the result
''' into rtfEdit as an RTF stream. SetRTFPageStyle sets paper size and margins from the unit
''' setting, RTFAddPaginationFooter adds a centred page-number footer, and PrintRTFDocument builds
''' and shows the preview. Every routine catches its exceptions and passes them to GeneralError with
''' its own method name.
''' </summary>
Module modPrintRTF

    Friend Sub PrintRTFDocument(ByVal bModal As Boolean)
        Dim modal As Boolean = True

        Try

            ' The preview form is styled before CreateDocument and the Show calls, so the window
            ' opens with these settings.
            ctrlPrintSys.PreviewFormEx.AllowFormSkin = True
            ctrlPrintSys.PreviewFormEx.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ctrlPrintSys.PreviewFormEx.MinimizeBox = False
            ctrlPrintSys.PreviewFormEx.MaximizeBox = False
            ctrlPrintSys.PreviewFormEx.ShowInTaskbar = False
            ctrlPrintSys.PreviewFormEx.HelpButton = True

            ctrlPrintLink.CreateDocument()
            ctrlPrintLink.PrintingSystem.ExecCommand(52)

            ' modal is fixed at True, so True opens a blocking preview dialog and False opens a
            ' preview hosted as an MDI child of frmMain.
            Select Case bModal
                Case modal
                    ctrlPrintLink.ShowPreviewDialog()
                Case Else
                    ctrlPrintSys.PreviewFormEx.MdiParent = frmMain
                    ctrlPrintLink.ShowPreview()
            End Select

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(SubName, ex)
        End Try

    End Sub

    Friend Sub SetRTFPageStyle()
        'PURPOSE: Sub to set the document and page properties of the RTF editor
        Dim lMarginLeft As Single = 0.5 : Dim lMarginRight As Single = 0.5 : Dim lMarginTop As Single = 0.5 : Dim lMarginBottom As Single = 0.75
        Try

            rtfEdit.Document.Sections(0).Page.Landscape = gbLandscapeMode

            ' Only 0 (inches, Letter) and 1 (millimetres, A4) are handled; any other value leaves
            ' unit, paper size and margins unchanged, though landscape is still applied.
            Select Case udtGlobal.iUnits
                Case 0
                    'INCHES
                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Inch
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Letter
                    rtfEdit.Document.Sections(0).Margins.Left = lMarginLeft
                    rtfEdit.Document.Sections(0).Margins.Right = lMarginRight
                    rtfEdit.Document.Sections(0).Margins.Top = lMarginTop
                    rtfEdit.Document.Sections(0).Margins.Bottom = lMarginBottom
                Case 1
                    'MILLIMETERS
                    lMarginLeft = 13 : lMarginRight = 13 : lMarginTop = 13 : lMarginBottom = 19
                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    rtfEdit.Document.Sections(0).Margins.Left = lMarginLeft
                    rtfEdit.Document.Sections(0).Margins.Right = lMarginRight
                    rtfEdit.Document.Sections(0).Margins.Top = lMarginTop
                    rtfEdit.Document.Sections(0).Margins.Bottom = lMarginBottom
            End Select

            ' Only left and right change for the viewer. Top and bottom keep the values set for
            ' the unit system. 250 and 175 are documents (1/300 inch), taken into the unit set above.
            If gsFormFlag = "frmViewer" Then
                ' Worked values: in inches the left margin is 250/300 = 0.833 and the right is
                ' 175/300 = 0.583. In millimetres they are about 21.17 and 14.82. For any other
                ' unit the factor is 1, so the raw 250 and 175 are used.
                Dim sPerDoc As Single = If(rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Inch, 1 / 300.0F, If(rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter, 25.4F / 300, 1))
                rtfEdit.Document.Sections(0).Margins.Left = 250 * sPerDoc : rtfEdit.Document.Sections(0).Margins.Right = 175 * sPerDoc
            End If

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(SubName, ex)
        End Try
    End Sub

    Friend Sub RTFLoadDocument(ByVal filePath As String)
        'PURPOSE: Sub to load the RTF editor with a document (RTF file) created with another application: i.e., Microsoft Word
        Try

            ' Loading into a separate server lets the page count and trimming happen without
            ' touching rtfEdit, which is only replaced at the end.
            Using tempServer As DevExpress.XtraRichEdit.RichEditDocumentServer = New DevExpress.XtraRichEdit.RichEditDocumentServer()

            tempServer.LoadDocument(filePath)
            Dim cnt As Integer = 0

            'Count the pages of the document.
            Dim page As DevExpress.XtraRichEdit.API.Layout.LayoutPage = tempServer.DocumentLayout.GetPage(cnt)

            ' GetPage returns Nothing past the last laid-out page, so cnt ends equal to the page
            ' count, or 0 for an empty layout.
            Do Until page Is Nothing
                cnt += 1
                page = tempServer.DocumentLayout.GetPage(cnt)
            Loop

            If cnt > 1 Then
                'If the document contains more than one page, check if the last page contains only the footer. 

                'Get the LayoutPageArea collection for the last page. 
                Dim areas As DevExpress.XtraRichEdit.API.Layout.LayoutPageAreaCollection = tempServer.DocumentLayout.GetPage(cnt - 1).PageAreas

                'Get the range that contains the contents of page areas. 
                Dim lastPageDr As DevExpress.XtraRichEdit.API.Native.DocumentRange = tempServer.Document.CreateRange(areas(0).Range.Start - 1, areas(areas.Count - 1).Range.Start + areas(areas.Count - 1).Range.Length - areas(0).Range.Start + 1)

                'Get the contents of the last page. 
                Dim lastPageText As String = tempServer.Document.GetText(lastPageDr)
                ' The page is removed only when nothing but CR, LF and whitespace remains.
                If lastPageText.Replace(ControlChars.Cr, "").Replace(ControlChars.Lf, "").Trim() = "" Then
                    'If the last page does not contain any characters except of the newline character, remove it. 
                    tempServer.Document.Delete(lastPageDr)
                End If
            End If

            Using msPrint As System.IO.MemoryStream = New System.IO.MemoryStream()
                tempServer.SaveDocument(msPrint, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                ' The stream must be rewound after saving, or LoadDocument would start reading at
                ' its end.
                msPrint.Seek(0, System.IO.SeekOrigin.Begin)

                rtfEdit.LoadDocument(msPrint, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            End Using
            End Using

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(SubName, ex)
        End Try
    End Sub

    Friend Sub RTFAddPaginationFooter(ByVal sFooter As String, ByVal bWatermark As Boolean)
        Try
            rtfEdit.BeginUpdate()

            Dim sec As DevExpress.XtraRichEdit.API.Native.Section = rtfEdit.Document.Sections(0)
            Dim footer As DevExpress.XtraRichEdit.API.Native.SubDocument = sec.BeginUpdateFooter()
            ' Text goes at the current end of the footer, so any existing footer content is kept
            ' and this text follows it.
            Dim dr As DevExpress.XtraRichEdit.API.Native.DocumentRange = footer.InsertText(footer.CreatePosition(footer.Range.End.ToInt()), sFooter + " ")

            Dim field As DevExpress.XtraRichEdit.API.Native.Field = footer.Fields.Create(footer.CreatePosition(footer.Range.End.ToInt()), "PAGE")

            ' Formatting is applied to the whole footer range after the PAGE field is inserted, so
            ' the page number is bold 8 pt as well.
            Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = footer.BeginUpdateCharacters(footer.Range)
            cp.Bold = True
            cp.FontSize = 8
            cp.FontName = "Verdana"
            cp.ForeColor = Color.DarkSlateGray
            footer.EndUpdateCharacters(cp)

            Dim pp As DevExpress.XtraRichEdit.API.Native.ParagraphProperties = footer.BeginUpdateParagraphs(footer.Range)
            pp.Alignment = DevExpress.XtraRichEdit.API.Native.ParagraphAlignment.Center
            footer.EndUpdateParagraphs(pp)

            sec.DifferentFirstPage = False
            ' Updating fields computes the PAGE result before the footer edit is committed.
            footer.Fields.Update()
            sec.EndUpdateFooter(footer)
            rtfEdit.EndUpdate()

            'Set the footer for all the sections
            For i As Integer = 1 To rtfEdit.Document.Sections.Count - 1
                Dim section As DevExpress.XtraRichEdit.API.Native.Section = rtfEdit.Document.Sections(i)
                ' 0.25 inch, converted when the document unit is millimetres.
                section.Margins.Top = If(rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter, 0.25F * 25.4F, 0.25F)
                ' Later sections share section 0's footer through the link; the loop does nothing
                ' when the document has a single section.
                section.LinkFooterToPrevious()
                section.DifferentFirstPage = False
            Next


        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(SubName, ex)
        End Try
    End Sub
End Module
