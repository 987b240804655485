Imports System.IO
Imports System.Reflection

''' <summary>
''' The report editor, ported from Cameo7's frmReport: its form is Cameo7's frmReport.Designer.vb and
''' .resx (compiled in by link).
''' </summary>
Public Class frmReport

	Dim sMsg As String = ""
	Dim sMsg1 As String = ""
	Dim iResponse As Integer = 0
	Dim bIsLoading As Boolean = False
	Dim sReportPath As String = ""
	Dim sImagePath As String = ""
	Dim bDocSaved As Boolean = False
	Dim sFormFlag As String = ""

	Private Sub frmReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

		Dim sMsg As String = ""
		Try
			bIsLoading = True

			'set skin
			Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
			BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
			Call LoadReportControlArrays()

			' Keep the calling screen's name before gsFormFlag is overwritten with this form's
			' name. Refresh uses it to pick which report to rebuild.
			sFormFlag = gsFormFlag
			gsFormFlag = Name
			gsHelpFlag = Name

			' Outside retail mode, the sample report is always loaded, whatever path the caller
			' set.
			If gbRetailMode = False Then gsReportDocLoad = gsSystemPath & "\Contents\HTML\SampleReport.htm"
			If gsReportDocLoad <> "" Then
				If File.Exists(gsReportDocLoad) Then
					Call RTFLoadDocument(gsReportDocLoad)
					Call SetRTFPageStyle()
					Call RTFAddPaginationFooter(gsFooter, True)
					' The RTF, PDF and DOCX exports do nothing while this flag is False. It is set
					' only when a file was actually loaded.
					bDocSaved = True
				End If
			End If

		Catch ex As Exception
			Call GeneralError(MethodBase.GetCurrentMethod().Name, ex)
		Finally
			' This is reset in Finally so that a failed load does not leave the form marked as
			' loading.
			bIsLoading = False
		End Try

	End Sub

	Private Sub btnBack_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBack.ItemClick, btnDone.ItemClick

		Try
			gsFormFlag = gsPrevFormLoadedFlag
			' Used once: later Done clicks elsewhere fall back to the welcome screen.
			gsPrevFormLoadedFlag = ""
			' Fall back to the welcome screen when there is no previous form, or when it is this
			' form, so Back never reopens the editor.
			If gsFormFlag = "" Or gsFormFlag = Name Then
				gsFormFlag = "frmWelcome"
			End If
			gbLandscapeMode = False
			Call ShowForm(gsFormFlag)
			' Dispose only after the next form has been shown. This instance is not reused.
			Me.Dispose()
		Catch ex As Exception
			Call GeneralError(MethodBase.GetCurrentMethod().Name, ex)
		End Try

	End Sub

	Private Sub btnHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick

		frmHelp.Show()
		frmHelp.BringToFront()

	End Sub

	''' <summary>
	''' An RPT file is the document saved in HTML format under a .rpt extension. Open reloads it
	''' through the HTML path. gsReportDocSave is a base path with no extension. This save has no
	''' retail-mode or loaded-document check.
	''' </summary>
	Private Sub btnSaveReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveReport.ItemClick

		'AS   DevExpress.XtraRichEdit.DocumentFormat.Html
		rtfEdit.SaveDocument(gsReportDocSave & ".rpt", DevExpress.XtraRichEdit.DocumentFormat.Html)
		sMsg = "The document has been saved as an Cameo Report .RPT file to " & gsReportDocSave
		iResponse = CustomBox(sMsg, 1)

	End Sub

	Private Sub btnSaveHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveHTML.ItemClick

		'AS   DevExpress.XtraRichEdit.DocumentFormat.Html

		rtfEdit.SaveDocument(gsReportDocSave & ".htm", DevExpress.XtraRichEdit.DocumentFormat.Html)
		sMsg = "The document has been saved as an HTML file to " & gsReportDocSave & ". Open Report in web browser?"
		iResponse = CustomBox(sMsg, 2)
		' Process.Start opens the saved file in the program associated with its extension.
		If iResponse = 2 Then Process.Start(gsReportDocSave & ".htm")

	End Sub

	Private Sub btnSaveRTF_Click(sender As Object, e As EventArgs) Handles btnSaveRTF.ItemClick

		If gbRetailMode = True Then
			If bDocSaved = True Then
				'RICH TEXT FORMAT(RTF)
				'AS   DevExpress.XtraRichEdit.DocumentFormat.Rtf
				rtfEdit.SaveDocument(gsReportDocSave & ".rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)
				sMsg = "The document has been saved as an RTF file to " & gsReportDocSave & vbNewLine & vbNewLine
				sMsg1 = "Open Report in Word?"
				iResponse = CustomBox(sMsg & sMsg1, 2)
				If iResponse = 2 Then Process.Start(gsReportDocSave & ".rtf")
			End If
		Else
			sMsg = "This program is running in evaluation mode.  This feature is not available."
			iResponse = CustomBox(sMsg, 1)
		End If

	End Sub

	Private Sub btnSavePDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSavePDF.ItemClick

		'PORTABLE DOCUMENT FORMAT(PDF)

		If gbRetailMode = True Then
			If bDocSaved = True Then
				rtfEdit.ExportToPdf(gsReportDocSave & ".pdf")
				sMsg = "The document has been saved as a PDF file to " & gsReportDocSave & vbNewLine & vbNewLine
				sMsg1 = "Open Report in Acrobat Reader?"
				iResponse = CustomBox(sMsg & sMsg1, 2)
				If iResponse = 2 Then Process.Start(gsReportDocSave & ".pdf")
			End If
		Else
			sMsg = "This program is running in evaluation mode.  This feature is not available."
			iResponse = CustomBox(sMsg, 1)
		End If

	End Sub

	Private Sub btnSaveDOCX_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveDOCX.ItemClick

		'OFFICE OPEN XML(DOCX)
		'AS   DevExpress.XtraRichEdit.DocumentFormat.OpenXml

		If gbRetailMode = True Then
			If bDocSaved = True Then
				rtfEdit.SaveDocument(gsReportDocSave & ".docx", DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
				sMsg = "The document has been saved as an DOCX file to " & gsReportDocSave & vbNewLine & vbNewLine
				sMsg1 = "Open Report in Word?"
				iResponse = CustomBox(sMsg & sMsg1, 2)
				If iResponse = 2 Then Process.Start(gsReportDocSave & ".docx")
			End If
		Else
			sMsg = "This program is running in evaluation mode.  This feature is not available."
			iResponse = CustomBox(sMsg, 1)
		End If

	End Sub

	Private Sub btnOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpen.ItemClick

		Dim sExt As String = ""
		Dim sFileName As String = ""

		Try
			If gbRetailMode = True Then
				CD1.DefaultExt = ".rpt"
				CD1.InitialDirectory = gsSystemPath & "\Styles\Reports\"
				CD1.Filter = "Cameo Report (*.rpt)|*.rpt|Word Document (*.rtf)|*.rtf|Word Document (*.docx)|*.docx|HTML (*.htm)|*.htm"
				CD1.AddExtension = True
				CD1.FileName = ""
				If CD1.ShowDialog = DialogResult.OK Then
					sExt = GetFileExtension(CD1.FileName)
					sFileName = CD1.FileName
					' RPT and HTM files hold HTML, so the page style and a blank pagination footer
					' are applied again after loading. RTF and DOCX load as they are.
					Select Case sExt
						Case ".rtf", ".docx" 'Rich Text Format or Open XML
							Call RTFLoadDocument(sFileName)
						Case ".rpt", ".htm"
							Call RTFLoadDocument(sFileName)
							Call SetRTFPageStyle()
							Call RTFAddPaginationFooter("", True)
					End Select
					' This is set after any confirmed dialog, which enables the exports.
					bDocSaved = True
				End If
			Else
				sMsg = "This program is running in evaluation mode.  This feature is not available."
				iResponse = CustomBox(sMsg, 1)
			End If

		Catch ex As Exception
			Call GeneralError(MethodBase.GetCurrentMethod().Name, ex)
		End Try

	End Sub

	Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick

		Call PrintRTFDocument(True)

	End Sub


	Private Sub btnRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick

		Dim sReportLoad As String = ""

		' sFormFlag holds the screen that opened this editor. For an unlisted screen, sReportLoad
		' stays empty.
		Select Case sFormFlag
			Case "frmMeasure"
				Call GetReportsFilePath("Chart", sReportPath, sImagePath)
				Call GetHTMLPath("Chart", sReportLoad)
				Call PrintMeasurementsHTML(sReportLoad)
		End Select

		' gsReportDocLoad is overwritten even when no report was generated. An empty path fails
		' File.Exists, so the current document stays on screen.
		gsReportDocLoad = sReportLoad
		If File.Exists(gsReportDocLoad) Then
			Call RTFLoadDocument(gsReportDocLoad)
			Call SetRTFPageStyle()
			Call RTFAddPaginationFooter(gsFooter, True)
		End If

	End Sub

	Private Sub btnBorders_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBorders.ItemClick

		' gbShowBorders is global, so the setting carries over to later instances of this form.
		' The caption names the action the next click will perform.
		gbShowBorders = Not gbShowBorders

		Select Case gbShowBorders

			Case True
				rtfEdit.Options.TableOptions.GridLines = DevExpress.XtraRichEdit.RichEditTableGridLinesVisibility.Visible
				btnBorders.Caption = "Hide Borders"

			Case False
				rtfEdit.Options.TableOptions.GridLines = DevExpress.XtraRichEdit.RichEditTableGridLinesVisibility.Hidden
				btnBorders.Caption = "Show Borders"

		End Select

	End Sub

End Class
