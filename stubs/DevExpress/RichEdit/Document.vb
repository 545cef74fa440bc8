' Stand-in for DevExpress XtraRichEdit.API.Native (vendor library not served by any registry): the document API
' MemoPad calls. Document works on the RichEditControl's RichTextBox; a header or footer is a SubDocument holding
' its own text; sections hold the page settings set on them.
Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum HeaderFooterType
        First
    End Enum

    Public Enum StrikeoutType
        None
        [Single]
    End Enum

    Public Class DocumentPosition
        Private ReadOnly fPos As Integer
        Friend Sub New(pos As Integer)
            fPos = pos
        End Sub
        Public Function ToInt() As Integer
            Return fPos
        End Function
    End Class

    Public Class DocumentRange
        Friend Sub New(start As Integer, length As Integer)
            Me.Start = New DocumentPosition(start)
            Me.End = New DocumentPosition(start + length)
            Me.Length = length
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
    End Class

    Public Class Field
    End Class

    Public Class FieldCollection : Inherits List(Of Field)
        ''' <summary>
        ''' Position and code are ignored here. The new field is only added to the list, while the
        ''' library's field collection inserts a field with that code into the document text.
        ''' </summary>
        Public Overloads Function Add(position As DocumentPosition, code As String) As Field
            Dim f As New Field
            Add(f)
            Return f
        End Function

        ''' <summary>Brings field results up to date; the fields MemoPad adds have blank codes, whose result is empty.</summary>
        Public Sub Update()
        End Sub
    End Class

    ''' <summary>A part of the document with its own text, such as a header or footer.</summary>
    Public Class SubDocument
        Private fText As String = ""

        Public ReadOnly Property Fields As New FieldCollection

        Public Overridable ReadOnly Property Text As String
            Get
                Return fText
            End Get
        End Property

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, Text.Length)
            End Get
        End Property

        Public Function CreatePosition(start As Integer) As DocumentPosition
            Return New DocumentPosition(start)
        End Function

        Public Function GetText(range As DocumentRange) As String
            Dim t = Text
            Dim s = Math.Min(range.Start.ToInt(), t.Length)
            Return t.Substring(s, Math.Min(range.Length, t.Length - s))
        End Function

        Public Overridable Function InsertText(position As DocumentPosition, text As String) As DocumentRange
            fText = fText.Insert(position.ToInt(), text)
            Return New DocumentRange(position.ToInt(), text.Length)
        End Function
    End Class

    Public Class SectionPage
        Public Property PaperKind As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4
        Public Property Landscape As Boolean
    End Class

    ''' <summary>Page margins in documents units (1/300 inch).</summary>
    Public Class SectionMargins
        Public Property Left As Single = 300
        Public Property Right As Single = 300
        Public Property Top As Single = 300
        Public Property Bottom As Single = 300
    End Class

    Public Class Section
        Private ReadOnly fControl As RichEditControl
        ''' <summary>
        ''' Header and footer text is kept only in these dictionaries. Nothing here shows it on
        ''' pages, prints it or writes it into the RTF, as the library does.
        ''' </summary>
        Private ReadOnly fHeaders As New Dictionary(Of HeaderFooterType, SubDocument)
        Private ReadOnly fFooters As New Dictionary(Of HeaderFooterType, SubDocument)

        Friend Sub New(control As RichEditControl)
            fControl = control
        End Sub

        Public ReadOnly Property Page As New SectionPage
        Public ReadOnly Property Margins As New SectionMargins
        Public Property DifferentFirstPage As Boolean

        Private Function BeginUpdate(parts As Dictionary(Of HeaderFooterType, SubDocument), type As HeaderFooterType) As SubDocument
            If Not parts.ContainsKey(type) Then parts(type) = New SubDocument
            fControl.RaiseHeaderFooterEditing(True)
            Return parts(type)
        End Function

        Public Function BeginUpdateHeader(type As HeaderFooterType) As SubDocument
            Return BeginUpdate(fHeaders, type)
        End Function

        Public Function BeginUpdateFooter(type As HeaderFooterType) As SubDocument
            Return BeginUpdate(fFooters, type)
        End Function

        ''' <summary>
        ''' The header argument is ignored, and ending an update only raises
        ''' FinishHeaderFooterEditing, whereas the library's EndUpdateHeader finishes the update of
        ''' the given subdocument.
        ''' </summary>
        Public Sub EndUpdateHeader(header As SubDocument)
            fControl.RaiseHeaderFooterEditing(False)
        End Sub

        Public Sub EndUpdateFooter(footer As SubDocument)
            fControl.RaiseHeaderFooterEditing(False)
        End Sub
    End Class

    Public Class SectionCollection : Inherits List(Of Section) : End Class

    Public Class ParagraphCollection
        Private ReadOnly fBox As RichTextBox
        Friend Sub New(box As RichTextBox)
            fBox = box
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return fBox.Text.Split(ChrW(10)).Length
            End Get
        End Property
    End Class

    Public Class Hyperlink
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As DocumentRange
        Public Property NavigateUri As String
    End Class

    ''' <summary>Formatting collected between BeginUpdateCharacters and EndUpdateCharacters; unset values stay as they are.</summary>
    Public Class CharacterProperties
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
        Friend ReadOnly Range As DocumentRange
        Public Property FontName As String
        Public Property FontSize As Single?
        Public Property ForeColor As Color?
        Public Property Bold As Boolean?
        Public Property Italic As Boolean?
        Public Property AllCaps As Boolean?
        Public Property Strikeout As StrikeoutType?
        Public Property Subscript As Boolean?
        Public Property Superscript As Boolean?
    End Class

    ''' <summary>The main document: the text of the control's RichTextBox.</summary>
    Public Class Document : Inherits SubDocument
        Private ReadOnly fControl As RichEditControl

        Friend Sub New(control As RichEditControl)
            fControl = control
            Sections.Add(New Section(control))
            Paragraphs = New ParagraphCollection(control.Box)
        End Sub

        Private ReadOnly Property Box As RichTextBox
            Get
                Return fControl.Box
            End Get
        End Property

        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Paragraphs As ParagraphCollection
        Friend ReadOnly Property Hyperlinks As New List(Of Hyperlink)
        Friend ReadOnly Property Images As New List(Of Image)

        Public Overrides ReadOnly Property Text As String
            Get
                Return Box.Text
            End Get
        End Property

        ''' <summary>Nothing in the stand-in protects a document.</summary>
        Public ReadOnly Property IsDocumentProtected As Boolean
            Get
                Return False
            End Get
        End Property

        Public Property Selection As DocumentRange
            Get
                Return New DocumentRange(Box.SelectionStart, Box.SelectionLength)
            End Get
            Set(value As DocumentRange)
                Box.Select(value.Start.ToInt(), value.Length)
            End Set
        End Property

        Public ReadOnly Property CaretPosition As DocumentPosition
            Get
                Return New DocumentPosition(Box.SelectionStart)
            End Get
        End Property

        Public Overrides Function InsertText(position As DocumentPosition, text As String) As DocumentRange
            Box.Select(position.ToInt(), 0)
            Box.SelectedText = text
            Return New DocumentRange(position.ToInt(), Box.SelectionStart - position.ToInt())
        End Function

        Public Function InsertRtfText(position As DocumentPosition, rtfText As String) As DocumentRange
            Dim before = Box.TextLength
            Box.Select(position.ToInt(), 0)
            Box.SelectedRtf = rtfText
            Return New DocumentRange(position.ToInt(), Box.TextLength - before)
        End Function

        Public Sub InsertImage(position As DocumentPosition, image As Image)
            ReplaceRange(position.ToInt(), 0, image)
        End Sub

        ''' <summary>Puts text, or an image, in place of a stretch of the text. The RichTextBox can't draw pictures under
        ''' Mono, so an image shows as an object mark in the text and is written out as a picture in the RTF.</summary>
        Friend Sub ReplaceRange(start As Integer, length As Integer, replacement As Object)
            Box.Select(start, length)
            Dim img = TryCast(replacement, Image)
            If img IsNot Nothing Then Images.Insert(Box.Text.Substring(0, start).Count(Function(c) c = ObjectMark), img)
            Box.SelectedText = If(img Is Nothing, CStr(replacement), ObjectMark)
        End Sub

        Public Function BeginUpdateCharacters(range As DocumentRange) As CharacterProperties
            Return New CharacterProperties(range)
        End Function

        ''' <summary>Applies the properties that were set to their range, keeping the selection.</summary>
        Public Sub EndUpdateCharacters(cp As CharacterProperties)
            fControl.Quietly(Sub() ApplyCharacters(cp))
            fControl.Modified = True
        End Sub

        Private Sub ApplyCharacters(cp As CharacterProperties)
            Box.Select(cp.Range.Start.ToInt(), cp.Range.Length)
            ' AllCaps rewrites the stored text in capitals, and AllCaps = False does nothing. In
            ' the library, AllCaps is a display format that leaves the characters as they are.
            If cp.AllCaps = True Then Box.SelectedText = Box.SelectedText.ToUpper() : Box.Select(cp.Range.Start.ToInt(), cp.Range.Length)
            Dim f = If(Box.SelectionFont, Box.Font)
            Dim style = f.Style
            If cp.Bold.HasValue Then style = If(cp.Bold.Value, style Or FontStyle.Bold, style And Not FontStyle.Bold)
            If cp.Italic.HasValue Then style = If(cp.Italic.Value, style Or FontStyle.Italic, style And Not FontStyle.Italic)
            If cp.Strikeout.HasValue Then style = If(cp.Strikeout.Value <> StrikeoutType.None, style Or FontStyle.Strikeout, style And Not FontStyle.Strikeout)
            Dim size = If(cp.FontSize, f.SizeInPoints)
            Box.SelectionFont = New Font(If(cp.FontName, f.Name), size, style)
            If cp.ForeColor.HasValue Then Box.SelectionColor = cp.ForeColor.Value
            ' Superscript and subscript only shift the characters up or down by a third of the
            ' font size and keep that size, while the library also draws them smaller.
            If cp.Superscript = True Then
                Box.SelectionCharOffset = CInt(size / 3)
            ElseIf cp.Subscript = True Then
                Box.SelectionCharOffset = -CInt(size / 3)
            ElseIf cp.Subscript.HasValue OrElse cp.Superscript.HasValue Then
                Box.SelectionCharOffset = 0
            End If
        End Sub

        ''' <summary>Makes the range a link: shown blue and underlined, its target kept in NavigateUri.</summary>
        Public Function CreateHyperlink(range As DocumentRange) As Hyperlink
            Dim link As New Hyperlink(range)
            Hyperlinks.Add(link)
            StyleLink(range, True)
            Return link
        End Function

        Public Sub RemoveHyperlink(range As DocumentRange)
            For Each link In Hyperlinks.Where(Function(h) h.Range.Start.ToInt() < range.End.ToInt() AndAlso h.Range.End.ToInt() > range.Start.ToInt()).ToList()
                Hyperlinks.Remove(link)
                StyleLink(link.Range, False)
            Next
        End Sub

        Private Sub StyleLink(range As DocumentRange, link As Boolean)
            fControl.Quietly(Sub()
                                 Box.Select(range.Start.ToInt(), range.Length)
                                 Dim f = If(Box.SelectionFont, Box.Font)
                                 Box.SelectionFont = New Font(f, If(link, f.Style Or FontStyle.Underline, f.Style And Not FontStyle.Underline))
                                 Box.SelectionColor = If(link, Color.Blue, Box.ForeColor)
                             End Sub)
            fControl.Modified = True
        End Sub
    End Class

End Namespace
