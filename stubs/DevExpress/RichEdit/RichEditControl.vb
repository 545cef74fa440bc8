' Stand-in for DevExpress XtraRichEdit (vendor library not served by any registry): the RichEditControl MemoPad
' edits in, a Control hosting a Windows Forms RichTextBox, with its documents, views, options, events and the
' typing-time AutoCorrect (the AutoCorrect event and the replace table of IAutoCorrectService).

Namespace DevExpress.XtraRichEdit

    Public Enum RichEditViewType
        Simple
        PrintLayout
    End Enum

    Public Enum DocumentFormat
        PlainText
        Rtf
    End Enum

    Public Class DocumentSaveOptions
        Public Property CurrentFileName As String = ""
        Public Property CurrentFormat As DocumentFormat = DocumentFormat.Rtf
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions
    End Class

    Public Class HeaderFooterEditingEventArgs : Inherits EventArgs : End Class

    Public Class RichEditUnhandledExceptionEventArgs : Inherits EventArgs
        Public Sub New(ex As Exception)
            Exception = ex
        End Sub
        Public ReadOnly Property Exception As Exception
    End Class

    ''' <summary>The text range the AutoCorrect event offers: at first the character just typed.</summary>
    Public Class AutoCorrectInfo
        Private ReadOnly fDoc As API.Native.Document
        Friend Start As Integer
        Friend ReadOnly [End] As Integer

        Friend Sub New(doc As API.Native.Document, start As Integer, [end] As Integer)
            fDoc = doc : Me.Start = start : Me.End = [end]
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return fDoc.Text.Substring(Start, [End] - Start)
            End Get
        End Property

        ''' <summary>Widens the range one character to the left; False at the start of the document.</summary>
        Public Function DecrementStartPosition() As Boolean
            If Start = 0 Then Return False
            Start -= 1
            Return True
        End Function

        ''' <summary>A String or an Image put in place of the range.</summary>
        Public Property ReplaceWith As Object
    End Class

    Public Class AutoCorrectEventArgs : Inherits EventArgs
        Friend Sub New(info As AutoCorrectInfo)
            AutoCorrectInfo = info
        End Sub
        Public Property AutoCorrectInfo As AutoCorrectInfo
    End Class

    Public Class AutoCorrectReplaceInfo
        Friend ReadOnly What As String
        Friend ReadOnly [With] As Object

        Public Sub New(replaceWhat As String, replaceWith As String)
            What = replaceWhat : [With] = replaceWith
        End Sub

        Public Sub New(replaceWhat As String, image As Image)
            What = replaceWhat : [With] = image
        End Sub
    End Class

    Public Class AutoCorrectReplaceInfoCollection : Inherits List(Of AutoCorrectReplaceInfo)
        Public Overloads Sub Add(replaceWhat As String, replaceWith As String)
            Add(New AutoCorrectReplaceInfo(replaceWhat, replaceWith))
        End Sub
    End Class

    ''' <summary>The replace tables in force: a word typed before a separator is looked up in them.</summary>
    Friend Class AutoCorrectService : Implements Services.IAutoCorrectService
        Private ReadOnly fTables As New List(Of AutoCorrectReplaceInfoCollection)
        Private fTable As AutoCorrectReplaceInfoCollection

        Public Sub SetReplaceTable(table As AutoCorrectReplaceInfoCollection) Implements Services.IAutoCorrectService.SetReplaceTable
            If fTable IsNot Nothing Then fTables.Remove(fTable)
            fTable = table
            If table IsNot Nothing Then fTables.Insert(0, table)
        End Sub

        Public Sub RegisterProvider(provider As AutoCorrectReplaceInfoCollection) Implements Services.IAutoCorrectService.RegisterProvider
            fTables.Add(provider)
        End Sub

        Friend Function Find(word As String) As AutoCorrectReplaceInfo
            Dim all = fTables.SelectMany(Function(t) t)
            Return If(all.FirstOrDefault(Function(i) i.What = word),
                      all.FirstOrDefault(Function(i) String.Equals(i.What, word, StringComparison.OrdinalIgnoreCase)))
        End Function
    End Class

    ''' <summary>A view of the document; ZoomFactor (1 = 100%) zooms the text box.</summary>
    Public Class RichEditView
        Protected ReadOnly Control As RichEditControl
        Private fZoom As Single = 1

        Friend Sub New(control As RichEditControl, zoom As Single)
            Me.Control = control : fZoom = zoom
        End Sub

        Public Property ZoomFactor As Single
            Get
                Return fZoom
            End Get
            Set(value As Single)
                value = Math.Max(0.1F, Math.Min(value, 10.0F))
                If value = fZoom Then Return
                fZoom = value
                Control.Box.ZoomFactor = value
                Control.RaiseZoomChanged()
            End Set
        End Property
    End Class

    ''' <summary>The print layout: pages of the first section's paper size, filled line by line.</summary>
    Public Class PageBasedRichEditView : Inherits RichEditView
        Private fLastCount As Integer = 1

        Friend Sub New(control As RichEditControl, zoom As Single)
            MyBase.New(control, zoom)
        End Sub

        Public Event PageCountChanged As EventHandler

        Private ReadOnly Property LinesPerPage As Integer
            Get
                Dim s = Control.Document.Sections(0)
                Dim inches = If(s.Page.PaperKind = Drawing.Printing.PaperKind.Letter, If(s.Page.Landscape, 8.5, 11), If(s.Page.Landscape, 8.27, 11.69))
                ' Pages are estimated, not laid out as in the library. The margins are read in
                ' documents units (300 per inch), and a line is taken as 1.2 times the box's
                ' default font size. For example, A4 portrait with 300-unit margins gives (11.69 -
                ' 2) * 72 ≈ 697.7 points, and with a 10-point font that is 697.7 / 12, truncated
                ' to 58 lines per page.
                Dim points = (inches - (s.Margins.Top + s.Margins.Bottom) / 300) * 72
                Return Math.Max(1, CInt(Fix(points / (Control.Box.Font.SizeInPoints * 1.2))))
            End Get
        End Property

        Public ReadOnly Property CurrentPageIndex As Integer
            Get
                Return Control.Box.GetLineFromCharIndex(Control.Box.SelectionStart) \ LinesPerPage
            End Get
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                Return Control.Box.GetLineFromCharIndex(Control.Box.TextLength) \ LinesPerPage + 1
            End Get
        End Property

        Friend Sub CheckPageCount()
            Dim n = PageCount
            If n = fLastCount Then Return
            fLastCount = n
            RaiseEvent PageCountChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RichEditControl : Inherits Control
        Friend ReadOnly Box As New RichTextBox With {.Dock = DockStyle.Fill, .HideSelection = False, .AcceptsTab = True}
        Private ReadOnly fAutoCorrect As New AutoCorrectService
        Private fView As RichEditView
        Private fViewType As RichEditViewType
        Private fLoading, fQuiet As Boolean

        Public Event AutoCorrect As EventHandler(Of AutoCorrectEventArgs)
        Public Event DocumentClosing As ComponentModel.CancelEventHandler
        Public Event DocumentLoaded As EventHandler
        Public Event EmptyDocumentCreated As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event ZoomChanged As EventHandler
        Public Event DocumentProtectionChanged As EventHandler
        Public Event StartHeaderFooterEditing As EventHandler(Of HeaderFooterEditingEventArgs)
        Public Event FinishHeaderFooterEditing As EventHandler(Of HeaderFooterEditingEventArgs)
        Public Event UnhandledException As EventHandler(Of RichEditUnhandledExceptionEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.Selectable, True)
            Document = New API.Native.Document(Me)
            ActiveViewType = RichEditViewType.PrintLayout
            Controls.Add(Box)
            Box.Font = Font
            AddHandler Box.TextChanged, Sub() Guard(AddressOf OnBoxTextChanged)
            AddHandler Box.SelectionChanged, Sub() If Not fQuiet Then Guard(Sub() RaiseEvent SelectionChanged(Me, EventArgs.Empty))
            AddHandler Box.KeyPress, Sub(s, e) Guard(Sub() OnBoxKeyPress(e))
            AddHandler Box.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Public ReadOnly Property Document As API.Native.Document
        Public ReadOnly Property Options As New RichEditControlOptions

        ''' <summary>Font is the font of text without a font of its own. The text box's text always has its own, so only
        ''' an empty document takes Font (typing starts in it); text already there keeps its formatting.</summary>
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If Box.TextLength = 0 Then Box.Font = Font
        End Sub

        Public ReadOnly Property ActiveView As RichEditView
            Get
                Return fView
            End Get
        End Property

        Public Property ActiveViewType As RichEditViewType
            Get
                Return fViewType
            End Get
            Set(value As RichEditViewType)
                If fView IsNot Nothing AndAlso value = fViewType Then Return
                fViewType = value
                Dim zoom = If(fView Is Nothing, 1.0F, fView.ZoomFactor)
                fView = If(value = RichEditViewType.PrintLayout, New PageBasedRichEditView(Me, zoom), New RichEditView(Me, zoom))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public ReadOnly Property RtfText As String
            Get
                Dim rtf As String = Nothing
                Quietly(Sub() rtf = RtfWriter.Write(Box, Document.Images))
                Return rtf
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Box.ReadOnly
            End Get
            Set(value As Boolean)
                Box.ReadOnly = value
            End Set
        End Property

        Public Property Modified As Boolean

        ''' <summary>There are no tables or floating objects in a RichTextBox, so neither can be selected.</summary>
        Public ReadOnly Property IsSelectionInTable As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsFloatingObjectSelected As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Only the AutoCorrect service is offered, and a request for any other service type gives
        ''' Nothing, whereas the library's control provides many services.
        ''' </summary>
        Public Overloads Function GetService(Of T)() As T
            If TypeOf CObj(fAutoCorrect) Is T Then Return CType(CObj(fAutoCorrect), T)
            Return Nothing
        End Function

        Public Sub ClearUndo()
            Box.ClearUndo()
        End Sub

        ''' <summary>Replaces the document with the given content without counting it as an edit. PNG pictures become
        ''' object marks with their images (the RichTextBox can't show pictures under Mono).</summary>
        Private Sub Replace(content As String, rtf As Boolean)
            fLoading = True
            Try
                Document.Hyperlinks.Clear()
                Document.Images.Clear()
                If rtf Then
                    Box.Rtf = System.Text.RegularExpressions.Regex.Replace(content, "\{\\pict\\pngblip[^ ]* ([0-9A-Fa-f\s]+)\}", AddressOf TakePicture)
                    Guard(AddressOf OnBoxTextChanged) ' Mono's RichTextBox raises no TextChanged when its Rtf is set.
                Else
                    Box.Text = content
                End If
            Finally
                fLoading = False
            End Try
            Modified = False
            Box.ClearUndo()
        End Sub

        Private Function TakePicture(m As System.Text.RegularExpressions.Match) As String
            Dim hex = System.Text.RegularExpressions.Regex.Replace(m.Groups(1).Value, "\s", "")
            Dim bytes = Enumerable.Range(0, hex.Length \ 2).Select(Function(i) Convert.ToByte(hex.Substring(i * 2, 2), 16)).ToArray()
            Document.Images.Add(Image.FromStream(New IO.MemoryStream(bytes)))
            Return "\u-4?"
        End Function

        Private Function CloseDocument() As Boolean
            Dim e As New ComponentModel.CancelEventArgs
            RaiseEvent DocumentClosing(Me, e)
            Return Not e.Cancel
        End Function

        Public Sub CreateNewDocument()
            If Not CloseDocument() Then Return
            Replace("", False)
            Options.DocumentSaveOptions.CurrentFileName = ""
            RaiseEvent EmptyDocumentCreated(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Opens an RTF file, or any other file as plain text.</summary>
        Public Sub LoadDocument(fileName As String)
            Dim content = IO.File.ReadAllText(fileName, System.Text.Encoding.Default)
            If Not CloseDocument() Then Return
            ' The format comes from the content rather than the file name: text starting with
            ' {\rtf loads as RTF and anything else as plain text, whatever the extension. The file
            ' is read in the system default encoding.
            Dim rtf = content.StartsWith("{\rtf")
            Replace(content, rtf)
            Options.DocumentSaveOptions.CurrentFileName = fileName
            Options.DocumentSaveOptions.CurrentFormat = If(rtf, DocumentFormat.Rtf, DocumentFormat.PlainText)
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
        End Sub

        Private Const FileFilter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        Public Sub LoadDocument()
            Using d As New OpenFileDialog With {.Filter = FileFilter}
                If d.ShowDialog(FindForm()) = DialogResult.OK Then LoadDocument(d.FileName)
            End Using
        End Sub

        ''' <summary>Writes the document to its file (asks for one when it has none); False when the user cancels.</summary>
        Public Function SaveDocument() As Boolean
            Dim o = Options.DocumentSaveOptions
            If o.CurrentFileName = "" Then Return SaveDocumentAs()
            IO.File.WriteAllBytes(o.CurrentFileName, System.Text.Encoding.Default.GetBytes(If(o.CurrentFormat = DocumentFormat.PlainText, Box.Text, RtfText)))
            Modified = False
            Return True
        End Function

        Public Function SaveDocumentAs() As Boolean
            Dim o = Options.DocumentSaveOptions
            Using d As New SaveFileDialog With {.Filter = FileFilter, .FileName = IO.Path.GetFileName(o.CurrentFileName),
                .FilterIndex = If(o.CurrentFormat = DocumentFormat.PlainText, 2, 1)}
                If d.ShowDialog(FindForm()) <> DialogResult.OK Then Return False
                o.CurrentFileName = d.FileName
                ' Only a .txt extension saves as plain text, and every other name saves as RTF,
                ' whereas the library's control also picks other formats from the extension.
                o.CurrentFormat = If(IO.Path.GetExtension(d.FileName).ToLower() = ".txt", DocumentFormat.PlainText, DocumentFormat.Rtf)
            End Using
            Return SaveDocument()
        End Function

        Private fPrintFrom As Integer

        ''' <summary>Asks for a printer and prints the text page by page inside the margins.</summary>
        Public Sub ShowPrintDialog()
            Using pd As New Drawing.Printing.PrintDocument, d As New PrintDialog With {.Document = pd, .UseEXDialog = True}
                AddHandler pd.BeginPrint, Sub() fPrintFrom = 0
                AddHandler pd.PrintPage, AddressOf PrintPage
                If d.ShowDialog(FindForm()) = DialogResult.OK Then pd.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Each page draws the plain text in the box's default font inside the printer's margin
        ''' bounds. Character formatting, pictures, headers and footers, and the section's paper and
        ''' margin settings are not used, unlike the library, which prints the laid-out document.
        ''' </summary>
        Private Sub PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
            Dim rest = Box.Text.Substring(fPrintFrom)
            Dim chars, lines As Integer
            e.Graphics.MeasureString(rest, Box.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
            e.Graphics.DrawString(rest.Substring(0, chars), Box.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
            fPrintFrom += chars
            e.HasMorePages = chars > 0 AndAlso fPrintFrom < Box.TextLength
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        ''' <summary>Runs the control's own handling; an exception in it is reported as UnhandledException.</summary>
        Private Sub Guard(action As Action)
            Try
                action()
            Catch ex As Exception
                RaiseEvent UnhandledException(Me, New RichEditUnhandledExceptionEventArgs(ex))
            End Try
        End Sub

        ''' <summary>Runs an action that moves the selection, then puts the selection back, raising no SelectionChanged.</summary>
        Friend Sub Quietly(action As Action)
            Dim start = Box.SelectionStart, length = Box.SelectionLength
            fQuiet = True
            Try
                action()
            Finally
                Box.Select(start, length)
                fQuiet = False
            End Try
        End Sub

        Friend Sub RaiseZoomChanged()
            RaiseEvent ZoomChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseHeaderFooterEditing(start As Boolean)
            If start Then
                RaiseEvent StartHeaderFooterEditing(Me, New HeaderFooterEditingEventArgs)
            Else
                RaiseEvent FinishHeaderFooterEditing(Me, New HeaderFooterEditingEventArgs)
            End If
        End Sub

        ''' <summary>An edit or a new document moves the selection, so SelectionChanged follows (the RichTextBox raises
        ''' none when its selection collapses or its text is replaced).</summary>
        Private Sub OnBoxTextChanged()
            If Not fLoading Then Modified = True
            OnTextChanged(EventArgs.Empty)
            TryCast(fView, PageBasedRichEditView)?.CheckPageCount()
            If Not fQuiet Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Types the character itself, then offers the AutoCorrect event and the replace table.</summary>
        Private Sub OnBoxKeyPress(e As KeyPressEventArgs)
            Dim ch = e.KeyChar
            If Box.ReadOnly OrElse (Char.IsControl(ch) AndAlso ch <> vbCr AndAlso ch <> vbTab) Then Return
            e.Handled = True
            If ch = vbCr Then ch = vbLf
            Dim caret = Box.SelectionStart + 1
            Box.SelectedText = ch
            ' Under Mono the caret can land before a character typed where the line wraps: it is put after it.
            Box.Select(caret, 0)
            Dim args As New AutoCorrectEventArgs(New AutoCorrectInfo(Document, caret - 1, caret))
            RaiseEvent AutoCorrect(Me, args)
            Dim info = args.AutoCorrectInfo
            If info IsNot Nothing AndAlso info.ReplaceWith IsNot Nothing Then
                Document.ReplaceRange(info.Start, info.End - info.Start, info.ReplaceWith)
            ElseIf Char.IsWhiteSpace(ch) OrElse Char.IsPunctuation(ch) Then
                Dim text = Box.Text
                Dim start = caret - 1
                While start > 0 AndAlso Not Char.IsWhiteSpace(text(start - 1))
                    start -= 1
                End While
                Dim found = If(start < caret - 1, fAutoCorrect.Find(text.Substring(start, caret - 1 - start)), Nothing)
                If found IsNot Nothing Then
                    Document.ReplaceRange(start, caret - 1 - start, found.With)
                    Box.SelectionStart += 1
                End If
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Services
    Public Interface IAutoCorrectService
        Sub SetReplaceTable(table As AutoCorrectReplaceInfoCollection)
        Sub RegisterProvider(provider As AutoCorrectReplaceInfoCollection)
    End Interface
End Namespace
