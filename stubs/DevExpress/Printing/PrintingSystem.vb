' Stand-in for DevExpress XtraPrinting (vendor library not served by any registry): a printing system holding
' the document a link creates from RTF, and exporting that document's content to PDF, HTML, MHT, RTF, XLS and
' XLSX (through NPOI), CSV, text and image files.
Namespace DevExpress.XtraPrinting

    Public Class PrintingSystem
        Inherits System.ComponentModel.Component

        Public ReadOnly Property Links As New List(Of Object)

        ' The document created by a link: its RTF and its paragraphs as plain text.
        Friend Rtf As String = ""
        Friend Lines As String() = {}

        Friend Sub SetDocument(ByVal rtfText As String)
            Rtf = rtfText
            Using box As New RichTextBox()
                box.Rtf = rtfText
                Lines = box.Text.TrimEnd(ControlChars.Cr, ControlChars.Lf).Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
            End Using
        End Sub

        Public Sub ExportToPdf(ByVal filePath As String)
            PdfWriter.Write(filePath, Lines)
        End Sub

        Public Sub ExportToHtml(ByVal filePath As String)
            IO.File.WriteAllText(filePath, Html())
        End Sub

        ' MHT: the HTML page as the one part of a MIME multipart/related message.
        Public Sub ExportToMht(ByVal filePath As String)
            Const Boundary As String = "----=_NextPart_000_0000"
            IO.File.WriteAllText(filePath, "MIME-Version: 1.0" & vbCrLf &
                "Content-Type: multipart/related; boundary=""" & Boundary & """; type=""text/html""" & vbCrLf & vbCrLf &
                "--" & Boundary & vbCrLf & "Content-Type: text/html; charset=""utf-8""" & vbCrLf &
                "Content-Transfer-Encoding: 8bit" & vbCrLf & "Content-Location: file:///document.html" & vbCrLf & vbCrLf &
                Html() & vbCrLf & "--" & Boundary & "--" & vbCrLf)
        End Sub

        Private Function Html() As String
            Dim body As New Text.StringBuilder()
            For Each line As String In Lines
                body.Append("<p>").Append(If(line = "", "&nbsp;", Net.WebUtility.HtmlEncode(line))).Append("</p>").Append(vbCrLf)
            Next
            Return "<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>Document</title></head><body>" & vbCrLf &
                body.ToString() & "</body></html>" & vbCrLf
        End Function

        Public Sub ExportToRtf(ByVal filePath As String)
            IO.File.WriteAllText(filePath, Rtf)
        End Sub

        Public Sub ExportToXls(ByVal filePath As String)
            WriteWorkbook(filePath, New NPOI.HSSF.UserModel.HSSFWorkbook())
        End Sub

        Public Sub ExportToXlsx(ByVal filePath As String)
            WriteWorkbook(filePath, New NPOI.XSSF.UserModel.XSSFWorkbook())
        End Sub

        ' One sheet, one row per paragraph in its first column.
        Private Sub WriteWorkbook(ByVal filePath As String, ByVal book As NPOI.SS.UserModel.IWorkbook)
            Dim sheet = book.CreateSheet("Document")
            For i As Integer = 0 To Lines.Length - 1
                sheet.CreateRow(i).CreateCell(0).SetCellValue(Lines(i))
            Next
            Using stream As New IO.FileStream(filePath, IO.FileMode.Create)
                book.Write(stream)
            End Using
        End Sub

        Public Sub ExportToCsv(ByVal filePath As String)
            IO.File.WriteAllLines(filePath, Lines.Select(Function(l) If(l.IndexOfAny({","c, """"c}) < 0, l, """" & l.Replace("""", """""") & """")))
        End Sub

        Public Sub ExportToText(ByVal filePath As String)
            IO.File.WriteAllLines(filePath, Lines)
        End Sub

        ' The text drawn black on white on a page-wide bitmap as tall as the text needs.
        Public Sub ExportToImage(ByVal filePath As String, ByVal format As System.Drawing.Imaging.ImageFormat)
            Const Width As Integer = 794, Margin As Integer = 48
            Dim text As String = String.Join(vbCrLf, Lines)
            Using font As New Font(FontFamily.GenericSansSerif, 11)
                Dim size As SizeF
                Using probe As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(probe)
                    size = g.MeasureString(text, font, Width - 2 * Margin)
                End Using
                Using page As New Bitmap(Width, CInt(Math.Ceiling(size.Height)) + 2 * Margin), g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    g.DrawString(text, font, Brushes.Black, New RectangleF(Margin, Margin, Width - 2 * Margin, size.Height + Margin))
                    If format.Equals(Imaging.ImageFormat.Emf) OrElse format.Equals(Imaging.ImageFormat.Wmf) Then
                        MetafileWriter.Write(filePath, page, format.Equals(Imaging.ImageFormat.Emf))
                    Else
                        page.Save(filePath, format)
                    End If
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>A link builds the printing system's document; its content is the RTF report header.</summary>
    Public Class Link
        Inherits System.ComponentModel.Component

        Public Property PrintingSystem As PrintingSystem
        Public Property RtfReportHeader As String = ""
        Public Property Landscape As Boolean
        Public Property EnablePageDialog As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal ps As PrintingSystem)
            PrintingSystem = ps
        End Sub

        Public Sub CreateDocument()
            PrintingSystem.SetDocument(RtfReportHeader)
        End Sub
    End Class

    Public Class PrintableComponentLink
        Inherits Link

        Public Property Component As Object
    End Class

End Namespace
