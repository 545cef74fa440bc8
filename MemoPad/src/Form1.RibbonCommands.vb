' Ribbon command handlers for the main editor form, most of them acting on the rich-edit control's
' document or opening a modal dialog, usually inside a Try block that discards any exception. The
' search and translate buttons send the selected text to a web page, or the whole document text
' when nothing is selected. A timer keeps the window title in step with the current file name, and
' each text change refreshes the line-count caption and the LastModified stamp. Zoom is kept in
' two-way sync between a trackbar and the editor's view: each side detaches the other's handler
' while it writes, so the updates do not echo back. Typing a closing % starts an autocorrect pass
' that scans back to the opening % and replaces a recognised placeholder with text from
' CalculateFunction.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Utils
Imports DevExpress.XtraRichEdit.Utils.NumberConverters
Imports DevExpress.XtraRichEdit.Model

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Stamped with the local time on every text change of the editor.
    ''' </summary>
    Public LastModified As DateTime
    ''' <summary>
    ''' Set to the message of an exception raised inside the editor just before the problem dialog
    ''' opens; the spell-checker handler shows the same dialog without updating it.
    ''' </summary>
    Public ErrorOcc As String

    ''' <summary>
    ''' Unlike most handlers here, a failure is shown to the user in a message box rather than
    ''' discarded.
    ''' </summary>
    Private Sub BarButtonItem22_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Try
            Me.RichEditControl.SaveDocument()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "MemoPad")
        End Try
    End Sub

    ''' <summary>
    ''' This method has no Handles clause, so it runs only if it is wired elsewhere; clicks on
    ''' BarButtonItem24 go to BarButtonItem24_ItemClick_1, which opens the save dialog.
    ''' </summary>
    Private Sub BarButtonItem24_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            RichEditControl.ShowPrintDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem33_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
    End Sub

    Private Sub BarButtonItem27_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
    End Sub

    Private Sub RibbonControl1_ApplicationButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonControl1.ApplicationButtonClick

        Try

            ' The backstage panel is assigned and shown only on the first click, while no dropdown
            ' is set; later clicks skip both the assignment and the explicit show call.
            If Not RibbonControl1.ApplicationButtonDropDownControl = Nothing Then

            Else
                Me.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                RibbonControl1.ShowApplicationButtonContentControl()

            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Form1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Try

            ' A title built from an empty file name is completed with "Untitled". Assigning
            ' Me.Text raises TextChanged again, but the new title no longer matches, so the
            ' recursion stops after one pass.
            If Me.Text = "MemoPad 12.0 - " Then Me.Text = "MemoPad 12.0 - Untitled"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Dim selectedText As String = ""
        Try


            ' An empty selection gives an empty string, and VB string comparison treats it as
            ' equal to Nothing, so the whole document is searched instead. Uri.EscapeDataString
            ' percent-encodes the text, e.g. "a&b c" becomes "a%26b%20c", so characters such as &
            ' cannot split the query.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://www.facebook.com/search.php?q=" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                selectedText = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://www.facebook.com/search.php?q=" & Uri.EscapeDataString(selectedText))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try


            ' Same selection-or-whole-document rule; here the escaped text goes after '#', into
            ' the URL fragment.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://www.google.co.uk/#hl=en&q=" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                Dim selectedText As String = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://www.google.co.uk/#hl=en&q=" & Uri.EscapeDataString(selectedText))
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Try


            ' Same rule, except that only the branch with a selection appends the category
            ' parameter, so the two branches build different query strings.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://www.ebay.co.uk/sch/i.html?_from=R40&_trksid=p5197.m570.l1313&_nkw=" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                Dim selectedText As String = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://www.ebay.co.uk/sch/i.html?_from=R40&_trksid=p5197.m570.l1313&_nkw=" & Uri.EscapeDataString(selectedText) & "&_sacat=See-All-Categories")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem18_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try


            ' Same selection-or-whole-document rule, with the escaped text as the p parameter.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://uk.search.yahoo.com/search;_ylt=AsoTh?p=" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                Dim selectedText As String = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://uk.search.yahoo.com/search;_ylt=AsoTh?p=" & Uri.EscapeDataString(selectedText))
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem19_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Try


            ' Same selection-or-whole-document rule, with the escaped text as the q parameter.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://www.bing.com/search?q=" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                Dim selectedText As String = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://www.bing.com/search?q=" & Uri.EscapeDataString(selectedText))
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem16_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try


            ' Same rule; the fixed auto|fr| prefix in the fragment sets the language pair, and the
            ' escaped text follows it.
            If RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection) = Nothing Then
                WebAddress.Open("http://translate.google.com/#auto|fr|" & Uri.EscapeDataString(RichEditControl.Document.Text))
            Else
                Dim selectedText As String = RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)

                WebAddress.Open("http://translate.google.com/#auto|fr|" & Uri.EscapeDataString(selectedText))
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This method has no Handles clause; clicks on BarButtonItem17 go to
    ''' BarButtonItem17_ItemClick_1. If it is wired, it hides the ribbon, switches the look and
    ''' feel, then shows the application button content.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            RibbonControl1.Visible = False
            DefaultLookAndFeel1.LookAndFeel.SetWindowsXPStyle()
            RibbonControl1.ShowApplicationButtonContentControl()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MultiplePagesControlContainer1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try


            ' Runs on every tick, so the title follows the save or open of a new file without
            ' other code touching it. GetFileName drops the folder, e.g. "C:\docs\notes.rtf" gives
            ' "MemoPad 12.0 - notes.rtf".
            If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = Nothing Then
                Me.Text = "MemoPad 12.0 - " & System.IO.Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
            Else
                Me.Text = "MemoPad 12.0 - Untitled"

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem21_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Try
            ' This button is disabled while the document is protected; see
            ' RichEditControl_DocumentProtectionChanged.
            Date_and_time.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem17_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Try
            Lock_this_doc_.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        ' The dialog result is discarded, so this handler itself writes nothing to disk.
        Me.SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This method has no Handles clause. ProgressPercentage feeds the bar, and the caption shows
    ''' raw byte counts; WebClient reports TotalBytesToReceive as -1 when the server gives no
    ''' length.
    ''' </summary>
    Private Sub WebClient2_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.C1TaskDialog3.ProgressBar.Value = e.ProgressPercentage
            Me.C1TaskDialog3.MainInstruction = "Currently downloaded: " & e.BytesReceived & " of " & e.TotalBytesToReceive & " bytes..."

        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebClient2_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            ' AsyncCompletedEventArgs covers success, cancellation and error alike, and none of
            ' these is inspected, so the dialog closes in every case.
            Me.C1TaskDialog3.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem34_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem34.ItemClick
        Try
            ' The selected text is used as the image location, so the selection must be a path or
            ' URL. The message box appears only if setting the location or opening the dialog
            ' throws here.
            DrgPic.PictureBox1.ImageLocation = Me.RichEditControl.Document.GetText(Me.RichEditControl.Document.Selection)
            DrgPic.ShowDialog()

        Catch ex As Exception
            MsgBox("Could not collect image for URL. Please try again!", vbOKOnly + MsgBoxStyle.Information, "Info")

        End Try
    End Sub

    Private Sub BarStaticItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarStaticItem2.ItemClick
        Try
            Feedback.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem35_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            GoogleImage.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' BarButtonItem77, 78 and 79 all open the same PageDetails dialog; only the 79 handler reports
    ''' a failure.
    ''' </summary>
    Private Sub BarButtonItem77_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem77.ItemClick
        Try
            PageDetails.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The subscribe and unsubscribe pairs below let each side of the zoom sync detach the other's
    ''' handler while it writes.
    ''' </summary>
    Private Sub SubscribeZoomTrackbarEvents()
        AddHandler RepositoryItemZoomTrackBar3.EditValueChanging, AddressOf OnZoomTrackBarEditValueChanging
    End Sub

    Private Sub UnsubscribeZoomTrackbarEvents()
        RemoveHandler RepositoryItemZoomTrackBar3.EditValueChanging, AddressOf OnZoomTrackBarEditValueChanging
    End Sub

    Private Sub SubscribeZoomChangedEvent()
        AddHandler RichEditControl.ZoomChanged, AddressOf OnZoomChanged
    End Sub

    Private Sub UnsubcribeZoomChangedEvent()
        RemoveHandler RichEditControl.ZoomChanged, AddressOf OnZoomChanged
    End Sub

    Private Sub OnZoomTrackBarEditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
        ' Fix truncates toward zero, e.g. a NewValue of 149.7 becomes 149 percent.
        OnZoomTrackBarEditValueChangedCore(Fix(e.NewValue))
    End Sub

    Private Sub OnZoomTrackBarEditValueChangedCore(ByVal value As Integer)
        UnsubcribeZoomChangedEvent()
        ' Converts a percentage to a factor, e.g. 150 gives 1.5. ZoomChanged is detached during
        ' the write, so OnZoomChanged does not push the value back into the trackbar. The
        ' Handles-based caption handler is not removed, so the caption still updates.
        RichEditControl.ActiveView.ZoomFactor = value / 100.0F
        SubscribeZoomChangedEvent()
    End Sub

    ''' <summary>
    ''' Reverse direction of the sync: a zoom change made in the editor is copied to the trackbar
    ''' while the trackbar's changing handler is detached.
    ''' </summary>
    Private Sub OnZoomChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim zoomFactor As Single = RichEditControl.ActiveView.ZoomFactor
        UnsubscribeZoomTrackbarEvents()
        UpdateZoomTrackbarCore(zoomFactor)
        SubscribeZoomTrackbarEvents()
    End Sub

    Private Sub UpdateZoomTrackbarCore(ByVal zoomFactor As Single)
        ' Math.Round uses banker's rounding, e.g. a factor of 1.125 gives 112.5, which rounds to
        ' 112 rather than 113.
        ZoomTrack.EditValue = CInt(Math.Round(zoomFactor * 100.0F))
    End Sub


    Private Sub UpdateZoomCaption(ByVal zoomFactor As Single)
        ' Uses the same rounding as the trackbar, so the caption and trackbar agree, e.g. a factor
        ' of 0.75 shows "75%".
        ZoomTrack.Caption = String.Format("{0}%", CInt(Math.Round(zoomFactor * 100.0F)))
    End Sub

    ''' <summary>
    ''' This handler is attached through Handles, so the SubscribeZoomChangedEvent and
    ''' UnsubcribeZoomChangedEvent pairs never detach it.
    ''' </summary>
    Private Sub richEditControl_ZoomChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RichEditControl.ZoomChanged
        UpdateZoomCaption(RichEditControl.ActiveView.ZoomFactor)
    End Sub

    Private Sub RichEditControl_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RichEditControl.TextChanged
        Try
            LastModified = DateTime.Now
            ' Counts paragraphs, not visual lines, so a long paragraph that wraps over several
            ' screen lines counts once.
            BarButtonItem79.Caption = "Lines: " & RichEditControl.Document.Paragraphs.Count

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem78_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem78.ItemClick
        Try
            PageDetails.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem79_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem79.ItemClick
        Try
            PageDetails.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "ERROR!")

        End Try
    End Sub

    Private Sub ZoomTrack_ShowingEditor(ByVal sender As Object, ByVal e As ItemCancelEventArgs)
    End Sub


    ''' <summary>
    ''' Lower-casing first makes every placeholder case-insensitive. A name that returns an empty
    ''' string is treated by RichEditControl_AutoCorrect as no replacement, so an unknown name, or a
    ''' setting that is empty, leaves the typed text unchanged.
    ''' </summary>
    Private Function CalculateFunction(ByVal name As String) As String
        name = name.ToLower()
        ' The index is 1 only for a token of at least three characters that starts and ends with
        ' %.
        Dim separatorIndex As Integer = If((name.Length > 2 AndAlso name(0) = "%"c AndAlso name.EndsWith("%")), 1, 0)
        If separatorIndex <> 0 Then
            Dim number As Integer
            ' The substring takes the characters between the two % signs, e.g. "%42%" gives "42",
            ' which the converter renders as English cardinal words. Inner text that is not a
            ' number falls through to the named cases below.
            If Integer.TryParse(name.Substring(separatorIndex, name.Length - 2), number) Then
                Dim nc As OrdinalBasedNumberConverter = OrdinalBasedNumberConverter.CreateConverter(NumberingFormat.CardinalText, LanguageId.English)
                Return nc.ConvertNumber(number)
            End If
        End If
        Select Case name

            Case "%date%"
                Dim d As DateTime = DateTime.Now

                ' The result follows the user's regional short date pattern, so the same day can
                ' appear differently on different machines.
                Return d.ToString(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern)

            Case "%time%"
                Dim d As DateTime = DateTime.Now

                Return d.ToString(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern)
            Case "%memopadlicense%"
                Return My.Settings.Serial
            Case "%memopadversion%"
                Return Application.ProductVersion
            Case "%memopadfullname%"
                Return My.Settings.FullName
            ' This token can only be reached because IsSeparator does not stop the backward scan
            ' at ( or ).
            Case "%(c)%"
                Return "©"
            Case Else

        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Decides where the autocorrect backward scan stops. Letters and digits return False, as do %,
    ''' ( and ); CR and LF return True, as does any punctuation, Unicode separator or whitespace.
    ''' </summary>
    Private Function IsSeparator(ByVal ch As Char) As Boolean
        Try


            Select Case ch
                ' '%' and the brackets of "%(c)%" count as punctuation for Char.IsPunctuation. Without
                ' this case the backward scan would stop before the opening % and no placeholder match.
                Case "%"c, "("c, ")"c
                    Return False
                Case ControlChars.Cr, ControlChars.Lf
                    Return True
            End Select

            If Char.IsPunctuation(ch) OrElse Char.IsSeparator(ch) OrElse Char.IsWhiteSpace(ch) Then
                Return True
            End If

        Catch ex As Exception

        End Try

        Return False
    End Function

    ''' <summary>
    ''' Runs as the user types. The replacement is applied only when the text at the caret starts
    ''' with % and a matching opening % is found before any separator. For example, typing the final
    ''' % of "%date%" widens the span one character at a time through "e%", "te%" and so on up to
    ''' "%date%", which is then replaced with the short date.
    ''' </summary>
    Private Sub RichEditControl_AutoCorrect(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.AutoCorrectEventArgs) Handles RichEditControl.AutoCorrect
        Try


            Dim info As AutoCorrectInfo = e.AutoCorrectInfo
            ' Clearing the info first means that any early exit, or a swallowed exception, leaves
            ' no autocorrect applied.
            e.AutoCorrectInfo = Nothing

            If info.Text.Length > 0 AndAlso info.Text(0) = "%"c Then

                ' DecrementStartPosition returns False at the start of the document, which ends
                ' the scan without a replacement.
                While info.DecrementStartPosition()
                    If IsSeparator(info.Text(0)) Then
                        Exit While
                    End If

                    If info.Text(0) = "%"c Then
                        Dim result As String = CalculateFunction(info.Text)

                        If Not String.IsNullOrEmpty(result) Then
                            info.ReplaceWith = result
                            e.AutoCorrectInfo = info
                        End If
                        ' The scan stops at the first opening % whether or not a result was found,
                        ' so an unknown token such as "%foo%" stays as typed.
                        Exit While
                    End If

                End While

            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub RichEditControl_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RichEditControl.EnabledChanged
        Try
            ' Keeps the thumbnail buttons in step with whether the editor is enabled.
            If Not RichEditControl.Enabled Then
                DisableThumnailButtons()
            ElseIf RichEditControl.Enabled Then
                EnableThumnailButtons()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RichEditControl_UnhandledException(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.RichEditUnhandledExceptionEventArgs) Handles RichEditControl.UnhandledException
        Try
            ErrorOcc = e.Exception.Message
            ProblemError.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem80_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem80.ItemClick
        Try
            SnackHelp.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SpellChecker1_UnhandledException(ByVal sender As Object, ByVal e As DevExpress.XtraSpellChecker.SpellCheckerUnhandledExceptionEventArgs) Handles SpellChecker1.UnhandledException
        Try
            ' Marks the spell-checker exception as handled; ErrorOcc is not updated here, so the
            ' dialog can only see whatever message was stored last.
            e.Handled = True
            ProblemError.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SpellChecker1_BeforeCheck(ByVal sender As Object, ByVal e As DevExpress.XtraSpellChecker.BeforeCheckEventArgs) Handles SpellChecker1.BeforeCheck

    End Sub

    Private Sub BarButtonItem82_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem82.ItemClick
        Try
            Dim zoomFactor As Single = RichEditControl.ActiveView.ZoomFactor

            ' The trackbar and caption are set to 100 before the view changes. Each
            ' remove-then-add pair re-attaches a handler that was detached and leaves an attached
            ' one attached.
            UpdateZoomTrackbarCore(1.0F)
            UpdateZoomCaption(1.0F)
            UnsubcribeZoomChangedEvent()
            UnsubscribeZoomTrackbarEvents()
            SubscribeZoomChangedEvent()
            SubscribeZoomTrackbarEvents()

            ' Setting the factor raises ZoomChanged, which writes the same 100 back to the
            ' trackbar and caption through the handlers re-attached above.
            RichEditControl.ActiveView.ZoomFactor = 1

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RibbonControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonControl1.Click

    End Sub

    ''' <summary>
    ''' Exposes the editor to code outside the form; it is also the sender passed with the two
    ''' events below.
    ''' </summary>
    Public ReadOnly Property RTBMain() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return RichEditControl
        End Get
    End Property

    Private Sub RichEditControl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichEditControl.MouseUp

    End Sub

    ''' <summary>
    ''' ShowPopupMenuEvent and ShowMiniToolbarEvent, tested below, are the backing delegates VB
    ''' generates for these events; each is Nothing while no handler is attached.
    ''' </summary>
    Public Event ShowPopupMenu As EventHandler
    Public Event ShowMiniToolbar As EventHandler

    Private Sub RaiseShowPopupMenu()
        If ShowPopupMenuEvent IsNot Nothing Then
            RaiseEvent ShowPopupMenu(RTBMain, EventArgs.Empty)
        End If
    End Sub

    Private Sub RaiseShowMiniToolbar()
        If ShowMiniToolbarEvent IsNot Nothing Then
            RaiseEvent ShowMiniToolbar(RTBMain, EventArgs.Empty)
        End If
    End Sub

    Private Sub ZoomTrack_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomTrack.EditValueChanged
    End Sub

    Private Sub RichEditControl_DocumentProtectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RichEditControl.DocumentProtectionChanged
        Try
            ' While the document is protected, the date-and-time button and the backstage menu
            ' item are disabled; both are enabled again when protection is removed.
            If RichEditControl.Document.IsDocumentProtected = True Then
                BarButtonItem21.Enabled = False
                BackstageControl.MenuItem1.Enabled = False
            Else
                BarButtonItem21.Enabled = True
                BackstageControl.MenuItem1.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
