' Stand-in for DevExpress XtraRichEdit text converters and number converters (vendor library not served by any
' registry): a DocumentModel is a RichTextBox off screen, so plain text really becomes RTF; the ordinal
' based number converter writes English cardinal words. RtfWriter writes a RichTextBox's text and character
' formatting as RTF (Mono's own RTF writer mangles braces and non-ASCII characters).

Namespace DevExpress.XtraRichEdit
    Friend Module RtfWriter
        ''' <summary>Stands in the text for a picture; the n-th mark shows the n-th of the document's images.</summary>
        Friend Const ObjectMark As Char = ChrW(&HFFFC)

        ''' <summary>Writes the box's text as RTF. Plain ASCII text without RTF's special characters comes from the box's
        ''' own writer, less a paragraph mark just before its closing brace; other text run by run (this moves the box's selection).</summary>
        Friend Function Write(box As RichTextBox, Optional images As IList(Of Image) = Nothing) As String
            Dim text = box.Text
            If Not text.Any(Function(ch) AscW(ch) > 127 OrElse "\{}".IndexOf(ch) >= 0) Then
                Return System.Text.RegularExpressions.Regex.Replace(box.Rtf, "\\par(?=\s*\}\s*$)", "")
            End If
            Dim fonts As New List(Of String), colors As New List(Of Integer)
            Dim body As New System.Text.StringBuilder, last = "", picture = 0
            For i = 0 To text.Length - 1
                box.Select(i, 1)
                Dim f = If(box.SelectionFont, box.Font), color = box.SelectionColor.ToArgb(), offset = box.SelectionCharOffset
                If Not fonts.Contains(f.Name) Then fonts.Add(f.Name)
                If Not colors.Contains(color) Then colors.Add(color)
                Dim format = String.Format("\plain\f{0}\fs{1}{2}{3}{4}{5}\cf{6}{7} ", fonts.IndexOf(f.Name), CInt(f.SizeInPoints * 2),
                    If(f.Bold, "\b", ""), If(f.Italic, "\i", ""), If(f.Underline, "\ul", ""), If(f.Strikeout, "\strike", ""),
                    colors.IndexOf(color) + 1, If(offset > 0, "\up" & offset * 2, If(offset < 0, "\dn" & -offset * 2, "")))
                If format <> last Then body.Append(format) : last = format
                Dim c = text(i)
                If c = "\"c OrElse c = "{"c OrElse c = "}"c Then
                    body.Append("\"c).Append(c)
                ElseIf c = vbLf Then
                    body.Append("\par" & vbCrLf)
                ElseIf c = vbTab Then
                    body.Append("\tab ")
                ElseIf c = ObjectMark AndAlso images IsNot Nothing AndAlso picture < images.Count Then
                    Dim img = images(picture)
                    picture += 1
                    Using ms As New IO.MemoryStream
                        img.Save(ms, Imaging.ImageFormat.Png)
                        body.AppendFormat("{{\pict\pngblip\picw{0}\pich{1}\picwgoal{2}\pichgoal{3} {4}}}", img.Width, img.Height,
                            img.Width * 15, img.Height * 15, BitConverter.ToString(ms.ToArray()).Replace("-", ""))
                    End Using
                ElseIf AscW(c) < 128 Then
                    body.Append(c)
                Else
                    body.Append("\u" & If(AscW(c) > 32767, AscW(c) - 65536, AscW(c)) & "?")
                End If
            Next
            Return "{\rtf1\ansi\deff0{\fonttbl" & String.Concat(fonts.Select(Function(n, i) "{\f" & i & "\fnil " & n & ";}")) &
                "}{\colortbl;" & String.Concat(colors.Select(Function(a) String.Format("\red{0}\green{1}\blue{2};", (a >> 16) And 255, (a >> 8) And 255, a And 255))) &
                "}" & vbCrLf & body.ToString() & "}"
        End Function
    End Module
End Namespace

Namespace DevExpress.XtraRichEdit.Model
    Public Class DocumentModel : Implements IDisposable
        Friend ReadOnly Box As New RichTextBox

        Public Sub Dispose() Implements IDisposable.Dispose
            Box.Dispose()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls.Rtf
    ''' <summary>Loads an edit value into a document model as plain text (the one format MemoPad gives it).</summary>
    Public Class StringEditValueToDocumentModelConverter
        Public Sub New(format As XtraRichEdit.DocumentFormat, encoding As System.Text.Encoding)
        End Sub

        Public Sub ConvertToDocumentModel(model As XtraRichEdit.Model.DocumentModel, value As Object)
            model.Box.Text = CStr(value)
        End Sub
    End Class

    ''' <summary>Writes a document model out as RTF (the one format MemoPad asks for).</summary>
    Public Class DocumentModelToStringConverter
        Public Sub New(format As XtraRichEdit.DocumentFormat, encoding As System.Text.Encoding)
        End Sub

        Public Function ConvertToEditValue(model As XtraRichEdit.Model.DocumentModel) As Object
            Return XtraRichEdit.RtfWriter.Write(model.Box)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Utils.NumberConverters
    Public Enum NumberingFormat
        CardinalText
    End Enum

    Public Enum LanguageId
        English
    End Enum

    ''' <summary>Writes numbers as English cardinal words: 123 is "one hundred twenty-three".</summary>
    Public Class OrdinalBasedNumberConverter
        Private Shared ReadOnly Small As String() = Split("zero one two three four five six seven eight nine ten eleven twelve thirteen fourteen fifteen sixteen seventeen eighteen nineteen")
        Private Shared ReadOnly Tens As String() = Split("  twenty thirty forty fifty sixty seventy eighty ninety")
        Private Shared ReadOnly Scales As String() = {"", " thousand", " million", " billion", " trillion", " quadrillion", " quintillion"}

        Public Shared Function CreateConverter(format As NumberingFormat, language As LanguageId) As OrdinalBasedNumberConverter
            Return New OrdinalBasedNumberConverter
        End Function

        Public Function ConvertNumber(value As Long) As String
            If value < 0 Then Return "minus " & ConvertNumber(-CDec(value))
            Return ConvertNumber(CDec(value))
        End Function

        Private Function ConvertNumber(value As Decimal) As String
            If value = 0 Then Return Small(0)
            Dim parts As New List(Of String)
            Dim scale = 0
            While value > 0
                Dim group = CInt(value Mod 1000)
                If group > 0 Then parts.Insert(0, Hundreds(group) & Scales(scale))
                value = Decimal.Truncate(value / 1000)
                scale += 1
            End While
            Return String.Join(" ", parts)
        End Function

        Private Shared Function Hundreds(n As Integer) As String
            Dim words As New List(Of String)
            If n >= 100 Then words.Add(Small(n \ 100) & " hundred")
            n = n Mod 100
            If n >= 20 Then
                words.Add(Tens(n \ 10) & If(n Mod 10 > 0, "-" & Small(n Mod 10), ""))
            ElseIf n > 0 Then
                words.Add(Small(n))
            End If
            Return String.Join(" ", words)
        End Function
    End Class
End Namespace
