' Stand-in for DevExpress XtraRichEdit: a RichTextBox that loads and saves RTF, HTML, text and plain DOCX, with the document calls the programs make.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.Office
    Public Enum DocumentUnit
        Document
        Inch
        Millimeter
        Centimeter
        Point
    End Enum
End Namespace

Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        Custom = 0
        Letter = 1
        Legal = 5
        A4 = 9
    End Enum
End Namespace

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
        Mht
        WordML
        OpenDocument
        Doc
    End Enum

    Public Enum RichEditTableGridLinesVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Class TableOptions
        Public Property GridLines As RichEditTableGridLinesVisibility
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property TableOptions As New TableOptions
    End Class

    Public Class RichEditAppearance
        Public ReadOnly Property Text As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>Reads and writes the document formats as text: RTF through the rich text box, HTML as kept or as plain paragraphs, DOCX as plain paragraphs.</summary>
    Friend Module DocumentIO
        Friend Function Detect(path As String, content As String) As DocumentFormat
            If content.TrimStart().StartsWith("{\rtf") Then Return DocumentFormat.Rtf
            Select Case IO.Path.GetExtension(If(path, "")).ToLowerInvariant
                Case ".htm", ".html", ".rpt" : Return DocumentFormat.Html
                Case ".docx" : Return DocumentFormat.OpenXml
            End Select
            If Regex.IsMatch(content, "<\s*(html|body|p|div|table)\b", RegexOptions.IgnoreCase) Then Return DocumentFormat.Html
            Return DocumentFormat.PlainText
        End Function

        Friend Function HtmlToText(html As String) As String
            Dim s = Regex.Replace(html, "<(script|style|head)\b.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\s*[\r\n]+\s*", " ")
            s = Regex.Replace(s, "<\s*(br|/p|/div|/tr|/h[1-6]|/li)\b[^>]*>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<\s*/t[dh]\s*>", vbTab, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            Return Net.WebUtility.HtmlDecode(s).Trim(ControlChars.Lf)
        End Function

        Friend Function TextToHtml(text As String) As String
            Dim sb As New StringBuilder("<html><body>" & vbCrLf)
            For Each l In text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                sb.Append("<p>").Append(Net.WebUtility.HtmlEncode(l)).Append("</p>" & vbCrLf)
            Next
            sb.Append("</body></html>")
            Return sb.ToString
        End Function

        Friend Function DocxToText(bytes As Byte()) As String
            Using ms As New MemoryStream(bytes), zip As New Compression.ZipArchive(ms, Compression.ZipArchiveMode.Read)
                Dim entry = zip.GetEntry("word/document.xml")
                If entry Is Nothing Then Return ""
                Using r As New StreamReader(entry.Open())
                    Dim xml = r.ReadToEnd()
                    xml = Regex.Replace(xml, "</w:p>", vbLf)
                    xml = Regex.Replace(xml, "<w:tab/>", vbTab)
                    xml = Regex.Replace(xml, "<[^>]+>", "")
                    Return Net.WebUtility.HtmlDecode(xml).TrimEnd(ControlChars.Lf)
                End Using
            End Using
        End Function

        Friend Function TextToDocx(text As String) As Byte()
            Using ms As New MemoryStream
                Using zip As New Compression.ZipArchive(ms, Compression.ZipArchiveMode.Create, True)
                    Dim add = Sub(name As String, part As String)
                                  Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                                      w.Write(part)
                                  End Using
                              End Sub
                    add("[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/word/document.xml"" ContentType=""application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml""/></Types>")
                    add("_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""word/document.xml""/></Relationships>")
                    Dim body As New StringBuilder
                    For Each l In text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                        body.Append("<w:p><w:r><w:t xml:space=""preserve"">").Append(Security.SecurityElement.Escape(l)).Append("</w:t></w:r></w:p>")
                    Next
                    add("word/document.xml", "<?xml version=""1.0"" encoding=""UTF-8""?><w:document xmlns:w=""http://schemas.openxmlformats.org/wordprocessingml/2006/main""><w:body>" & body.ToString & "</w:body></w:document>")
                End Using
                Return ms.ToArray
            End Using
        End Function
    End Module

    ''' <summary>A rich text box holding the document; HTML loaded into it is kept and saved back as it was while the text is unchanged.</summary>
    Public Class RichEditControl
        Inherits RichTextBox

        Private mHtml As String
        Private mHtmlText As String
        Private mDocument As Document

        Public ReadOnly Property Options As New RichEditControlOptions
        Public ReadOnly Property Appearance As New RichEditAppearance
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property MenuManager As Object

        Public ReadOnly Property Document As Document
            Get
                If mDocument Is Nothing Then mDocument = New Document(Me)
                Return mDocument
            End Get
        End Property

        Public Property HtmlText As String
            Get
                ' Once the text is edited, or when the content was not loaded as HTML, the HTML is
                ' rebuilt as one plain paragraph per line. Formatting set in the box is therefore
                ' not exported, unlike DevExpress, which exports formatted HTML.
                If mHtml IsNot Nothing AndAlso mHtmlText = Text Then Return mHtml
                Return DocumentIO.TextToHtml(Text)
            End Get
            Set(value As String)
                LoadText(If(value, ""), DocumentFormat.Html)
            End Set
        End Property

        Public Property RtfText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                LoadText(If(value, ""), DocumentFormat.Rtf)
            End Set
        End Property

        Friend Sub LoadText(content As String, format As DocumentFormat)
            mHtml = Nothing
            Select Case format
                Case DocumentFormat.Rtf
                    Try
                        Rtf = content
                    Catch ex As ArgumentException
                        Text = content
                    End Try
                Case DocumentFormat.Html
                    Text = DocumentIO.HtmlToText(content)
                    mHtml = content
                    mHtmlText = Text
                Case Else
                    Text = content
            End Select
        End Sub

        Public Function LoadDocument(fileName As String) As Boolean
            Return LoadDocument(fileName, DocumentFormat.Undefined)
        End Function

        Public Function LoadDocument(fileName As String, format As DocumentFormat) As Boolean
            Dim bytes = File.ReadAllBytes(fileName)
            If format = DocumentFormat.Undefined AndAlso Path.GetExtension(fileName).ToLowerInvariant = ".docx" Then format = DocumentFormat.OpenXml
            LoadBytes(bytes, fileName, format)
            Return True
        End Function

        Public Function LoadDocument(stream As Stream, format As DocumentFormat) As Boolean
            Using ms As New MemoryStream
                stream.CopyTo(ms)
                LoadBytes(ms.ToArray, Nothing, format)
            End Using
            Return True
        End Function

        Private Sub LoadBytes(bytes As Byte(), fileName As String, format As DocumentFormat)
            ' DOCX is read by pulling only the text out of word/document.xml, one line per
            ' paragraph. Fonts, tables and pictures in the file are lost, while DevExpress loads
            ' DOCX with its formatting.
            If format = DocumentFormat.OpenXml Then
                LoadText(DocumentIO.DocxToText(bytes), DocumentFormat.PlainText)
                Return
            End If
            Dim content As String
            Using r As New StreamReader(New MemoryStream(bytes), Encoding.Default, True)
                content = r.ReadToEnd
            End Using
            If format = DocumentFormat.Undefined Then format = DocumentIO.Detect(fileName, content)
            LoadText(content, format)
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            File.WriteAllBytes(fileName, SaveBytes(format))
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            Dim b = SaveBytes(format)
            stream.Write(b, 0, b.Length)
        End Sub

        Private Function SaveBytes(format As DocumentFormat) As Byte()
            Select Case format
                Case DocumentFormat.Rtf : Return Encoding.Default.GetBytes(Rtf)
                Case DocumentFormat.Html : Return Encoding.UTF8.GetBytes(HtmlText)
                ' Each line becomes an unformatted paragraph, so a DOCX saved here carries no
                ' formatting, unlike DevExpress, which writes the document's fonts, colors and
                ' alignment.
                Case DocumentFormat.OpenXml : Return DocumentIO.TextToDocx(Text)
                ' Mht, WordML, OpenDocument and Doc also fall here and are saved as UTF-8 plain
                ' text in this stub, while DevExpress writes each of those formats.
                Case Else : Return Encoding.UTF8.GetBytes(Text)
            End Select
        End Function

        Public Sub ExportToPdf(fileName As String)
            ' Only the plain Text reaches the PDF writer, so formatting and footers set on the
            ' document are not in the file, unlike DevExpress, which exports the laid-out
            ' document.
            DevExpress.XtraPrinting.PrintDevice.WritePdf(fileName, DevExpress.XtraPrinting.PrintDevice.TextLines(Text))
        End Sub

        Public Sub ExportToPdf(stream As Stream)
            Dim tmp = Path.GetTempFileName
            ExportToPdf(tmp)
            Dim b = File.ReadAllBytes(tmp)
            stream.Write(b, 0, b.Length)
            File.Delete(tmp)
        End Sub

        Private Sub PrintPages()
            Using f As New Font("Arial", 10)
                DevExpress.XtraPrinting.PrintDevice.Output(DevExpress.XtraPrinting.PrintDevice.Render(Nothing, DevExpress.XtraPrinting.PrintDevice.TextLines(Text), Nothing, f))
            End Using
        End Sub

        Public Sub Print()
            PrintPages()
        End Sub

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            ResumeLayout()
        End Sub

    End Class

    ''' <summary>A document without a window: a rich edit control that is never shown, with its text laid out in pages of lines.</summary>
    Public Class RichEditDocumentServer
        Implements IDisposable

        Friend ReadOnly Editor As New RichEditControl

        Public ReadOnly Property Document As Document
            Get
                Return Editor.Document
            End Get
        End Property

        Public ReadOnly Property DocumentLayout As New DevExpress.XtraRichEdit.API.Layout.DocumentLayout(Me)

        Public Property Text As String
            Get
                Return Editor.Text
            End Get
            Set(value As String)
                Editor.Text = value
            End Set
        End Property

        Public Property HtmlText As String
            Get
                Return Editor.HtmlText
            End Get
            Set(value As String)
                Editor.HtmlText = value
            End Set
        End Property

        Public Property RtfText As String
            Get
                Return Editor.RtfText
            End Get
            Set(value As String)
                Editor.RtfText = value
            End Set
        End Property

        Public Function LoadDocument(fileName As String) As Boolean
            Return Editor.LoadDocument(fileName)
        End Function

        Public Function LoadDocument(fileName As String, format As DocumentFormat) As Boolean
            Return Editor.LoadDocument(fileName, format)
        End Function

        Public Function LoadDocument(stream As Stream, format As DocumentFormat) As Boolean
            Return Editor.LoadDocument(stream, format)
        End Function

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Editor.SaveDocument(fileName, format)
        End Sub

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            Editor.SaveDocument(stream, format)
        End Sub

        Public Sub ExportToPdf(fileName As String)
            Editor.ExportToPdf(fileName)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Editor.Dispose()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.API.Layout

    Public Class FixedRange
        Public Sub New(start As Integer, length As Integer)
            Me.Start = start
            Me.Length = length
        End Sub

        Public ReadOnly Property Start As Integer
        Public ReadOnly Property Length As Integer
    End Class

    Public Class LayoutPageArea
        Friend Sub New(range As FixedRange)
            Me.Range = range
        End Sub

        Public ReadOnly Property Range As FixedRange
    End Class

    Public Class LayoutPageAreaCollection
        Inherits List(Of LayoutPageArea)
    End Class

    Public Class LayoutPage
        Friend Sub New(index As Integer, range As FixedRange)
            Me.Index = index
            PageAreas = New LayoutPageAreaCollection From {New LayoutPageArea(range)}
        End Sub

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property PageAreas As LayoutPageAreaCollection
    End Class

    ''' <summary>Pages of the document: 50 lines each, a form feed starting a new page.</summary>
    Public Class DocumentLayout
        ''' <summary>
        ''' Pages are cut by line count alone, ignoring page size, margins and fonts. DevExpress
        ''' lays pages out from the formatted content, so page counts and ranges can differ from it.
        ''' </summary>
        Private Const LinesPerPage As Integer = 50
        Private ReadOnly mServer As DevExpress.XtraRichEdit.RichEditDocumentServer

        Friend Sub New(server As DevExpress.XtraRichEdit.RichEditDocumentServer)
            mServer = server
        End Sub

        Private Function Pages() As List(Of FixedRange)
            Dim text = mServer.Text
            Dim list As New List(Of FixedRange)
            Dim start = 0, lines = 0
            For i = 0 To text.Length - 1
                If text(i) = ControlChars.Lf Then lines += 1
                If lines >= LinesPerPage OrElse text(i) = ControlChars.FormFeed Then
                    list.Add(New FixedRange(start, i + 1 - start))
                    start = i + 1
                    lines = 0
                End If
            Next
            If start < text.Length OrElse list.Count = 0 Then list.Add(New FixedRange(start, text.Length - start))
            Return list
        End Function

        Public Function GetPage(pageIndex As Integer) As LayoutPage
            Dim p = Pages()
            If pageIndex < 0 OrElse pageIndex >= p.Count Then Return Nothing
            Return New LayoutPage(pageIndex, p(pageIndex))
        End Function

    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum ParagraphAlignment
        Left
        Right
        Center
        Justify
    End Enum

    Public Class DocumentPosition
        Public Sub New(position As Integer)
            Me.Position = position
        End Sub

        Friend ReadOnly Position As Integer

        Public Function ToInt() As Integer
            Return Position
        End Function

        Public Overrides Function ToString() As String
            Return Position.ToString
        End Function
    End Class

    Public Class DocumentRange
        Public Sub New(start As Integer, length As Integer)
            Me.Start = New DocumentPosition(start)
            Me.Length = length
        End Sub

        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property Length As Integer

        Public ReadOnly Property [End] As DocumentPosition
            Get
                Return New DocumentPosition(Start.Position + Length)
            End Get
        End Property
    End Class

    Public Class CharacterProperties
        Friend Range As DocumentRange
        Public Property Bold As Boolean?
        Public Property Italic As Boolean?
        Public Property FontSize As Single?
        Public Property FontName As String
        Public Property ForeColor As Color?
        Public Property BackColor As Color?
    End Class

    Public Class ParagraphProperties
        Friend Range As DocumentRange
        Public Property Alignment As ParagraphAlignment?
    End Class

    Public Class Field
        Friend Sub New(range As DocumentRange, code As String)
            Me.Range = range
            Me.Code = code
        End Sub

        Public ReadOnly Property Range As DocumentRange
        Public ReadOnly Property Code As String
    End Class

    Public Class FieldCollection
        Inherits List(Of Field)

        Friend Owner As SubDocument

        Public Overloads Function Create(position As DocumentPosition, code As String) As Field
            ' The field is stored as the literal text 1 with its code kept aside, whereas
            ' DevExpress inserts a real field whose code it evaluates.
            Dim r = Owner.InsertText(position, "1")
            Dim f As New Field(r, code)
            Add(f)
            Return f
        End Function

        ''' <summary>
        ''' Does nothing here, so field results never change, whereas DevExpress recalculates each
        ''' field's result.
        ''' </summary>
        Public Sub Update()
        End Sub
    End Class

    ''' <summary>A text part of a document (the body, or a header or footer) with the range calls made on it.</summary>
    Public MustInherit Class SubDocument
        Public Sub New()
            Fields = New FieldCollection With {.Owner = Me}
        End Sub

        Public ReadOnly Property Fields As FieldCollection

        Friend MustOverride Property Content As String

        Friend Overridable Sub Replace(start As Integer, length As Integer, text As String)
            Dim c = Content
            start = Math.Max(0, Math.Min(start, c.Length))
            length = Math.Max(0, Math.Min(length, c.Length - start))
            Content = c.Substring(0, start) & text & c.Substring(start + length)
        End Sub

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, Content.Length)
            End Get
        End Property

        Public Function CreatePosition(start As Integer) As DocumentPosition
            Return New DocumentPosition(start)
        End Function

        Public Function CreateRange(start As Integer, length As Integer) As DocumentRange
            Return New DocumentRange(start, length)
        End Function

        Public Function CreateRange(start As DocumentPosition, length As Integer) As DocumentRange
            Return New DocumentRange(start.Position, length)
        End Function

        Public Function GetText(range As DocumentRange) As String
            Dim c = Content
            Dim s = Math.Max(0, Math.Min(range.Start.Position, c.Length))
            Return c.Substring(s, Math.Max(0, Math.Min(range.Length, c.Length - s)))
        End Function

        Public Function InsertText(position As DocumentPosition, text As String) As DocumentRange
            Replace(position.Position, 0, text)
            Return New DocumentRange(Math.Min(position.Position, Content.Length - text.Length), text.Length)
        End Function

        Public Sub Delete(range As DocumentRange)
            Replace(range.Start.Position, range.Length, "")
        End Sub

        Public Function BeginUpdateCharacters(range As DocumentRange) As CharacterProperties
            Return New CharacterProperties With {.Range = range}
        End Function

        Public Overridable Sub EndUpdateCharacters(properties As CharacterProperties)
        End Sub

        Public Function BeginUpdateParagraphs(range As DocumentRange) As ParagraphProperties
            Return New ParagraphProperties With {.Range = range}
        End Function

        Public Overridable Sub EndUpdateParagraphs(properties As ParagraphProperties)
        End Sub

        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub
    End Class

    Friend Class TextSubDocument
        Inherits SubDocument

        Private mText As String = ""

        Friend Overrides Property Content As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property
    End Class

    Public Class SectionMargins
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class

    Public Class SectionPage
        Public Property Landscape As Boolean
        Public Property PaperKind As DevExpress.Drawing.Printing.DXPaperKind
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Section
        Private ReadOnly mFooter As New TextSubDocument

        ''' <summary>
        ''' Margins, page size, orientation and paper kind are only stored in this stub; nothing
        ''' here reads them for layout, printing or saving, while in DevExpress they shape the page.
        ''' </summary>
        Public ReadOnly Property Margins As New SectionMargins
        Public ReadOnly Property Page As New SectionPage
        Public Property DifferentFirstPage As Boolean

        ''' <summary>
        ''' The footer is a separate text holder that no save, print or export here reads, so text
        ''' put in it never appears in output, unlike a DevExpress section footer.
        ''' </summary>
        Public Function BeginUpdateFooter() As SubDocument
            Return mFooter
        End Function

        Public Sub EndUpdateFooter(document As SubDocument)
        End Sub

        ''' <summary>
        ''' Empty here, whereas in DevExpress it makes this section reuse the previous section's
        ''' footer.
        ''' </summary>
        Public Sub LinkFooterToPrevious()
        End Sub

    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
    End Class

    ''' <summary>The body of a rich edit control: its text, with character formatting applied to the control's selection.</summary>
    Public Class Document
        Inherits SubDocument

        Private ReadOnly mEditor As DevExpress.XtraRichEdit.RichEditControl

        Friend Sub New(editor As DevExpress.XtraRichEdit.RichEditControl)
            mEditor = editor
            Sections = New SectionCollection From {New Section}
        End Sub

        Public ReadOnly Property Sections As SectionCollection
        Public Property Unit As DevExpress.Office.DocumentUnit

        Public Property Text As String
            Get
                Return mEditor.Text
            End Get
            Set(value As String)
                mEditor.Text = value
            End Set
        End Property

        Public Property HtmlText As String
            Get
                Return mEditor.HtmlText
            End Get
            Set(value As String)
                mEditor.HtmlText = value
            End Set
        End Property

        Public Property RtfText As String
            Get
                Return mEditor.RtfText
            End Get
            Set(value As String)
                mEditor.RtfText = value
            End Set
        End Property

        Friend Overrides Property Content As String
            Get
                Return mEditor.Text
            End Get
            Set(value As String)
                mEditor.Text = value
            End Set
        End Property

        Friend Overrides Sub Replace(start As Integer, length As Integer, text As String)
            Dim len = mEditor.TextLength
            mEditor.Select(Math.Max(0, Math.Min(start, len)), Math.Max(0, Math.Min(length, len - start)))
            mEditor.SelectedText = text
        End Sub

        ''' <summary>
        ''' BackColor is set by callers but never applied here, unlike DevExpress, which colors the
        ''' range's background.
        ''' </summary>
        Public Overrides Sub EndUpdateCharacters(properties As CharacterProperties)
            Dim r = properties.Range
            mEditor.Select(r.Start.Position, r.Length)
            Dim f = If(mEditor.SelectionFont, mEditor.Font)
            Dim style = f.Style
            If properties.Bold.HasValue Then style = If(properties.Bold.Value, style Or FontStyle.Bold, style And Not FontStyle.Bold)
            If properties.Italic.HasValue Then style = If(properties.Italic.Value, style Or FontStyle.Italic, style And Not FontStyle.Italic)
            mEditor.SelectionFont = New Font(If(properties.FontName, f.FontFamily.Name), If(properties.FontSize, f.Size), style)
            If properties.ForeColor.HasValue Then mEditor.SelectionColor = properties.ForeColor.Value
        End Sub

        Public Overrides Sub EndUpdateParagraphs(properties As ParagraphProperties)
            If Not properties.Alignment.HasValue Then Return
            mEditor.Select(properties.Range.Start.Position, properties.Range.Length)
            Select Case properties.Alignment.Value
                Case ParagraphAlignment.Center : mEditor.SelectionAlignment = HorizontalAlignment.Center
                Case ParagraphAlignment.Right : mEditor.SelectionAlignment = HorizontalAlignment.Right
                ' Justify falls to Left here because the rich text box has no justify setting,
                ' while DevExpress justifies the paragraph.
                Case Else : mEditor.SelectionAlignment = HorizontalAlignment.Left
            End Select
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ties the rich-edit bar items to the editor they work on.</summary>
    Public Class RichEditBarController
        Inherits DevExpress.Utils.ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
        Public ReadOnly Property BarItems As New RichEditBarItems(Me)
    End Class

    Public Class RichEditBarItems
        Inherits List(Of DevExpress.XtraBars.BarItem)

        Private ReadOnly mController As RichEditBarController

        Friend Sub New(controller As RichEditBarController)
            mController = controller
        End Sub

        Public Overloads Sub Add(item As DevExpress.XtraBars.BarItem)
            MyBase.Add(item)
            Dim c = TryCast(item, RichEditCommandItem)
            If c IsNot Nothing Then c.Controller = mController
        End Sub
    End Class

    ''' <summary>A bar button that runs its editing command on the controller's editor after raising ItemClick.</summary>
    Public Class RichEditCommandItem
        Inherits DevExpress.XtraBars.BarButtonItem

        Friend Controller As RichEditBarController

        Public Sub New()
            Caption = CommandCaption(Me)
        End Sub

        ' The command's name as words (ToggleFontBoldItem: "Font Bold"): the caption of an item the form gives none.
        Friend Shared Function CommandCaption(item As Object) As String
            Dim sName = Regex.Replace(item.GetType().Name, "^(Toggle|Change)|Section|Item$", "")
            Return Regex.Replace(sName, "(?<=[a-z])(?=[A-Z])", " ")
        End Function

        Protected Overridable Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
        End Sub

        Protected Overrides Sub OnClick()
            MyBase.OnClick()
            If Controller IsNot Nothing AndAlso Controller.Control IsNot Nothing Then Execute(Controller.Control)
        End Sub

        Protected Shared Sub ToggleStyle(editor As DevExpress.XtraRichEdit.RichEditControl, style As FontStyle)
            Dim f = If(editor.SelectionFont, editor.Font)
            editor.SelectionFont = New Font(f, f.Style Xor style)
        End Sub
    End Class

    Public Class CutItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.Cut()
        End Sub
    End Class

    Public Class CopyItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.Copy()
        End Sub
    End Class

    Public Class PasteItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.Paste()
        End Sub
    End Class

    Public Class UndoItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.Undo()
        End Sub
    End Class

    Public Class ToggleFontBoldItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            ToggleStyle(editor, FontStyle.Bold)
        End Sub
    End Class

    Public Class ToggleFontItalicItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            ToggleStyle(editor, FontStyle.Italic)
        End Sub
    End Class

    Public Class ToggleFontUnderlineItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            ToggleStyle(editor, FontStyle.Underline)
        End Sub
    End Class

    Public Class ZoomInItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.ZoomFactor = Math.Min(5.0F, editor.ZoomFactor * 1.25F)
        End Sub
    End Class

    Public Class ZoomOutItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.ZoomFactor = Math.Max(0.2F, editor.ZoomFactor / 1.25F)
        End Sub
    End Class

    Public Class InsertPageBreakItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            editor.SelectedText = ControlChars.FormFeed
        End Sub
    End Class

    ''' <summary>
    ''' Has no Execute, so clicking it only raises ItemClick, unlike DevExpress, which opens a
    ''' dialog to insert a picture.
    ''' </summary>
    Public Class InsertPictureItem
        Inherits RichEditCommandItem
    End Class

    ''' <summary>
    ''' Likewise does nothing on click beyond ItemClick, whereas DevExpress opens its symbol dialog.
    ''' </summary>
    Public Class InsertSymbolItem
        Inherits RichEditCommandItem
    End Class

    Public Class ShowFontFormItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            Using dlg As New FontDialog With {.Font = If(editor.SelectionFont, editor.Font)}
                If dlg.ShowDialog() = DialogResult.OK Then editor.SelectionFont = dlg.Font
            End Using
        End Sub
    End Class

    Public Class ChangeFontColorItem
        Inherits RichEditCommandItem
        Protected Overrides Sub Execute(editor As DevExpress.XtraRichEdit.RichEditControl)
            Using dlg As New ColorDialog With {.Color = editor.SelectionColor}
                If dlg.ShowDialog() = DialogResult.OK Then editor.SelectionColor = dlg.Color
            End Using
        End Sub
    End Class

    Public Class ChangeSectionPageMarginsItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Sub New()
            Caption = RichEditCommandItem.CommandCaption(Me)
        End Sub
    End Class

    Public Class ChangeSectionPageOrientationItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Sub New()
            Caption = RichEditCommandItem.CommandCaption(Me)
        End Sub
    End Class

    Public Class ChangeSectionPaperKindItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Sub New()
            Caption = RichEditCommandItem.CommandCaption(Me)
        End Sub
    End Class

    Public Class ToggleTableAutoFitItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Sub New()
            Caption = RichEditCommandItem.CommandCaption(Me)
        End Sub
    End Class

    ''' <summary>
    ''' This item and the other margin, orientation and table autofit command items below do nothing
    ''' on click beyond ItemClick, while in DevExpress each changes the section or table.
    ''' </summary>
    Public Class SetNormalSectionPageMarginsItem
        Inherits RichEditCommandItem
    End Class

    Public Class SetNarrowSectionPageMarginsItem
        Inherits RichEditCommandItem
    End Class

    Public Class SetModerateSectionPageMarginsItem
        Inherits RichEditCommandItem
    End Class

    Public Class SetWideSectionPageMarginsItem
        Inherits RichEditCommandItem
    End Class

    Public Class SetPortraitPageOrientationItem
        Inherits RichEditCommandItem
    End Class

    Public Class SetLandscapePageOrientationItem
        Inherits RichEditCommandItem
    End Class

    Public Class ToggleTableAutoFitContentsItem
        Inherits RichEditCommandItem
    End Class

    Public Class ToggleTableAutoFitWindowItem
        Inherits RichEditCommandItem
    End Class

    Public Class ChangeFontNameItem
        Inherits DevExpress.XtraBars.BarEditItem
    End Class

    Public Class ChangeFontSizeItem
        Inherits DevExpress.XtraBars.BarEditItem
    End Class

    Public Class CommonBar
        Inherits DevExpress.XtraBars.Bar

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design

    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

    Public Class RepositoryItemRichEditStyleEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design

    Public Class RepositoryItemBorderLineStyle
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

    Public Class RepositoryItemBorderLineWeight
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace
