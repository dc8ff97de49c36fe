' Stand-in for the GrapeCity ActiveReports renderer: a section report whose sections are lines of
' text, laid out in pages; a viewer that shows the pages; a PDF export that hands the writing on
' to PDFsharp with the IPA Gothic font; and a printer that is a folder, PRINTER beside the
' program, holding one text file per print job.

Namespace GrapeCity.ActiveReports

    Public Class FetchEventArgs
        Inherits EventArgs
        ''' <summary>Set True when there is no further record.</summary>
        Public EOF As Boolean
    End Class

    ''' <summary>A band of the report: the lines its Format handler leaves in Lines.</summary>
    Public Class Section
        Public ReadOnly Lines As New List(Of String)
        Public Event Format As EventHandler

        Friend Function Render(ByVal report As SectionReport) As List(Of String)
            Lines.Clear()
            RaiseEvent Format(report, EventArgs.Empty)
            Return Lines
        End Function
    End Class

    Public Class SectionReport
        Public ReadOnly PageHeader As New Section()
        Public ReadOnly Detail As New Section()
        Public ReadOnly PageFooter As New Section()
        ''' <summary>Lines an A4 page holds, header and footer included.</summary>
        Private Const LinesPerPage As Integer = 60
        Public Event ReportStart As EventHandler
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public ReadOnly Property Document As New SectionDocument()
        Public ReadOnly Property PageNumber As Integer
            Get
                Return Document.Pages.Count
            End Get
        End Property

        ''' <summary>Fetches every record and lays header, details and footer out in pages.</summary>
        Public Sub Run()
            Document.Pages.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            Dim page As Page = Nothing
            Dim intFooter As Integer
            Do
                Dim eArgs As New FetchEventArgs()
                RaiseEvent FetchData(Me, eArgs)
                Dim lstDetail As New List(Of String)
                If Not eArgs.EOF Then lstDetail.AddRange(Detail.Render(Me))
                If page Is Nothing OrElse page.Lines.Count + lstDetail.Count + intFooter > LinesPerPage Then
                    If page IsNot Nothing Then page.Lines.AddRange(PageFooter.Render(Me))
                    page = New Page()
                    Document.Pages.Add(page)
                    page.Lines.AddRange(PageHeader.Render(Me))
                    intFooter = PageFooter.Render(Me).Count
                End If
                page.Lines.AddRange(lstDetail)
                If eArgs.EOF Then Exit Do
            Loop
            page.Lines.AddRange(PageFooter.Render(Me))
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section

    Public Class Page
        Public ReadOnly Lines As New List(Of String)
    End Class

    Public Class Printer
        Public PrinterName As String = ""
    End Class

    Public Class SectionDocument
        Public ReadOnly Pages As New List(Of Page)
        Public ReadOnly Printer As New Printer()

        ''' <summary>The stand-in printer: the pages go, a form feed between them, to PRINTER\name_time.txt.</summary>
        Public Sub Print(ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean)
            Dim strFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PRINTER")
            Directory.CreateDirectory(strFolder)
            Dim strFile As String = Path.Combine(strFolder, Printer.PrinterName & "_" & Format(Now, "yyyyMMddHHmmssfff") & ".txt")
            File.WriteAllText(strFile, String.Join(vbFormFeed, Pages.Select(Function(p) String.Join(vbCrLf, p.Lines) & vbCrLf)))
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    Public Class PdfExport
        Private Const C_FONT_FILE As String = "/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf"

        ''' <summary>Serves IPA Gothic for every face PDFsharp asks for.</summary>
        Private Class IpaFontResolver
            Implements PdfSharp.Fonts.IFontResolver

            Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
                Return New PdfSharp.Fonts.FontResolverInfo("IPAGothic")
            End Function

            Public Function GetFont(ByVal faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
                Return File.ReadAllBytes(C_FONT_FILE)
            End Function
        End Class

        ''' <summary>Writes each page of the document as an A4 page of text.</summary>
        Public Sub Export(ByVal document As SectionDocument, ByVal filePath As String)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then
                PdfSharp.Fonts.GlobalFontSettings.FontResolver = New IpaFontResolver()
            End If
            Dim font As New PdfSharp.Drawing.XFont("IPAGothic", 9)
            Using pdf As New PdfSharp.Pdf.PdfDocument()
                For Each page As Page In document.Pages
                    Dim pdfPage As PdfSharp.Pdf.PdfPage = pdf.AddPage()
                    pdfPage.Size = PdfSharp.PageSize.A4
                    Using gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(pdfPage)
                        For intI As Integer = 0 To page.Lines.Count - 1
                            gfx.DrawString(page.Lines(intI), font, PdfSharp.Drawing.XBrushes.Black, 30, 40 + intI * 12.5)
                        Next
                    End Using
                Next
                pdf.Save(filePath)
            End Using
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>Shows the pages of a document, one after another.</summary>
    Public Class Viewer
        Inherits UserControl

        Private ReadOnly txtPages As New TextBox()

        Public Sub New()
            txtPages.Multiline = True
            txtPages.ReadOnly = True
            txtPages.WordWrap = False
            txtPages.ScrollBars = ScrollBars.Both
            txtPages.Dock = DockStyle.Fill
            txtPages.Font = New Font("IPAGothic", 9)
            Me.Controls.Add(txtPages)
        End Sub

        Public WriteOnly Property Document As SectionDocument
            Set(ByVal value As SectionDocument)
                txtPages.Text = String.Join(vbCrLf & New String("-"c, 100) & vbCrLf, value.Pages.Select(Function(p) String.Join(vbCrLf, p.Lines)))
                txtPages.Select(0, 0)
            End Set
        End Property

    End Class

End Namespace
