' Stand-in for DevExpress XtraPrinting's PDF export (vendor library not served by any registry): writes text
' lines as a PDF of A4 pages in Helvetica.
Namespace DevExpress.XtraPrinting

    Friend Module PdfWriter
        Private Const CharsPerLine As Integer = 90, LinesPerPage As Integer = 52

        Public Sub Write(ByVal filePath As String, ByVal paragraphs As String())
            ' Paragraphs wrapped at word boundaries into lines that fit the page width.
            Dim rows As New List(Of String)
            For Each paragraph As String In paragraphs
                Dim rest As String = paragraph
                Do While rest.Length > CharsPerLine
                    Dim cut As Integer = rest.LastIndexOf(" "c, CharsPerLine)
                    If cut <= 0 Then cut = CharsPerLine
                    rows.Add(rest.Substring(0, cut))
                    rest = rest.Substring(cut).TrimStart()
                Loop
                rows.Add(rest)
            Next
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(rows.Count / LinesPerPage)))

            ' Objects: 1 catalog, 2 page tree, 3 font, then per page a page object and its content stream.
            Dim objects As New List(Of String) From {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, pageCount).Select(Function(p) (4 + 2 * p) & " 0 R")) & "] /Count " & pageCount & " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
            For p As Integer = 0 To pageCount - 1
                Dim content As New Text.StringBuilder("BT /F1 11 Tf 14 TL 50 806 Td" & vbLf)
                For Each row As String In rows.Skip(p * LinesPerPage).Take(LinesPerPage)
                    content.Append("(").Append(row.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") '").Append(vbLf)
                Next
                content.Append("ET")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>")
                objects.Add("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream")
            Next

            ' Every character is one byte in WinAnsi, so string lengths are byte offsets.
            Dim pdf As New Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(pdf.Length)
                pdf.Append(i + 1).Append(" 0 obj").Append(vbLf).Append(objects(i)).Append(vbLf).Append("endobj").Append(vbLf)
            Next
            Dim xref As Integer = pdf.Length
            pdf.Append("xref").Append(vbLf).Append("0 ").Append(objects.Count + 1).Append(vbLf).Append("0000000000 65535 f ").Append(vbLf)
            For Each offset As Integer In offsets
                pdf.Append(offset.ToString("0000000000")).Append(" 00000 n ").Append(vbLf)
            Next
            pdf.Append("trailer").Append(vbLf).Append("<< /Size ").Append(objects.Count + 1).Append(" /Root 1 0 R >>").Append(vbLf)
            pdf.Append("startxref").Append(vbLf).Append(xref).Append(vbLf).Append("%%EOF").Append(vbLf)
            IO.File.WriteAllBytes(filePath, Text.Encoding.GetEncoding(1252).GetBytes(pdf.ToString()))
        End Sub
    End Module

End Namespace
