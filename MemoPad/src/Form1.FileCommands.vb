' Runs the editor's file commands and the document's lifecycle. Open and close first check the
' control's Modified flag; when it is set, they write the current file name (or Untitled) into a
' task dialog's prompt and show it, and that dialog's ButtonClick handler then saves, discards or
' cancels. Closing paths store the quick-access toolbar layout and location under the current
' user's registry and stop the process with End. Selection changes refresh the page and word
' captions and show or hide the contextual ribbon pages. A third task dialog runs an asynchronous
' download of the selected address to a local file and relinks the selection to that file.
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Net

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Made visible only between the control's StartHeaderFooterEditing and
    ''' FinishHeaderFooterEditing events.
    ''' </summary>
    Friend WithEvents HeaderFooterToolsDesignRibbonPage1 As DevExpress.XtraRichEdit.UI.HeaderFooterToolsDesignRibbonPage
    ''' <summary>
    ''' These two table pages are shown only while the selection is inside a table, as decided by
    ''' the selection handler.
    ''' </summary>
    Friend WithEvents TableDesignRibbonPage1 As DevExpress.XtraRichEdit.UI.TableDesignRibbonPage
    Friend WithEvents TableLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage
    ''' <summary>
    ''' The category and its format page are shown only while a floating object is selected.
    ''' </summary>
    Friend WithEvents FloatingPictureToolsRibbonPageCategory1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsRibbonPageCategory
    Friend WithEvents FloatingPictureToolsFormatPage1 As DevExpress.XtraRichEdit.UI.FloatingPictureToolsFormatPage
    ''' <summary>
    ''' Close prompt. Its MainInstruction is rewritten before every Show so it names the current
    ''' file.
    ''' </summary>
    Friend WithEvents C1TaskDialog4 As C1.Win.C1Win7Pack.C1TaskDialog
    ''' <summary>
    ''' Open prompt. Its ButtonClick handler saves, loads or restores the title.
    ''' </summary>
    Friend WithEvents C1TaskDialog2 As C1.Win.C1Win7Pack.C1TaskDialog
    ''' <summary>
    ''' Download progress dialog. Its Initialized handler starts the download and the WebClient1
    ''' handlers update and close it.
    ''' </summary>
    Friend WithEvents C1TaskDialog3 As C1.Win.C1Win7Pack.C1TaskDialog
    ''' <summary>
    ''' Its FileName is both the local download target and the new hyperlink address, so it has to
    ''' hold a path before the download dialog is initialized.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' With no unsaved changes, stores the toolbar settings and ends the program. With changes, it
    ''' only fills in and shows the close prompt: nothing is saved, and the process ends here only
    ''' if showing the prompt throws.
    ''' </summary>
    Public Sub CloseMemoPad()
        If RichEditControl.Modified = True Then
            ' CurrentFileName holds the full path, so this prompt shows the folder too, unlike the
            ' title bar, which uses Path.GetFileName.
            If Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName <> "" Then

                Me.C1TaskDialog4.MainInstruction = "Do you want to save changes to " & Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"

            Else
                Me.C1TaskDialog4.MainInstruction = "Do you want to save changes to Untitled?"
            End If

            Try

                Me.C1TaskDialog4.Show()

            Catch ex As Exception
                ' If the prompt cannot be shown, the error is reported, the settings are stored
                ' and the program ends, so unsaved changes are lost on this path.
                MsgBox(ex.Message & " (Please submit this error to Talvivex at Talvivex@hotmail.co.uk, Thank you.)", vbExclamation, "ERROR!")
                ' The quick-access toolbar layout is written under the AccessBarItems subkey of
                ' the per-user key.
                Me.RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
                ' Only Above and Below are recorded; any other location leaves the ToolbarLocation
                ' value as it was.
                If Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
                ElseIf Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
                End If
                ' End follows at once and stops execution abruptly, without Dispose, Finalize or
                ' any other Visual Basic code, so everything to be kept must be written before it.
                Me.RibbonControl1.Toolbar.ShowCustomizeItem = True

                End

            End Try

        Else
            ' No unsaved changes: the same settings are stored and the process ends without any
            ' prompt.
            Me.RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
            If Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
            ElseIf Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
            End If
            Me.RibbonControl1.Toolbar.ShowCustomizeItem = True

            End
        End If

    End Sub

    ''' <summary>
    ''' Delegates to CreateNewDoc; any exception from it is shown in a message box rather than
    ''' passed on.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        'New
        Try

            CreateNewDoc()

        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, "Could not do the following command!")

        End Try
    End Sub

    ''' <summary>
    ''' A save that throws is reported and leaves both Modified and SavedDoc unchanged.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        'Save

        Try

            ' Clearing Modified stops the close and open prompts from asking again about content
            ' that was just saved; a cancelled Save As leaves the document unsaved.
            If RichEditControl.SaveDocument() Then
                RichEditControl.Modified = False
                SavedDoc = True
            End If

        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, "MemoPad")

        End Try
    End Sub

    ''' <summary>
    ''' With unsaved changes, shows the open prompt, whose ButtonClick handler does the loading;
    ''' otherwise it loads at once. The Open button handler below has the same body.
    ''' </summary>
    Sub OpenExistDoc()

        Try

            If RichEditControl.Modified = True Then

                If Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName <> "" Then
                    Me.C1TaskDialog2.MainInstruction = "Do you want to save changes to " & Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                Else
                    Me.C1TaskDialog2.MainInstruction = "Do you want to save changes to Untitled?"
                End If


                ' Nothing follows this in the branch; the choice is acted on in
                ' C1TaskDialog2_ButtonClick.
                Me.C1TaskDialog2.Show()


            Else
                ' EnableAll runs before the load. LoadDocument with no arguments lets the user
                ' pick the file.
                EnableAll()

                RichEditControl.LoadDocument()

            End If
        Catch ex As Exception

            ' An exception from the prompt or from loading lands here, and the Modified flag picks
            ' which recovery runs.
            If RichEditControl.Modified = True Then

                ' Loading failed. Yes saves the current document first and No discards it; either
                ' way a new A4 document titled Untitled.rtf follows. Cancel keeps the document.
                Dim answer As DialogResult = XtraMessageBox.Show("The current document, '" + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName) + "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    ' Only the new document depends on SaveDocument returning True; the Untitled
                    ' title and the A4 paper below are applied whether or not the save went
                    ' through.
                    If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled.rtf"
                    ' Section 0 is the document's first section, so its page is set to A4 paper.
                    RichEditControl.Document.Sections.Item(0).Page.PaperKind = System.Drawing.Printing.PaperKind.A4
                ElseIf answer = System.Windows.Forms.DialogResult.No Then
                    RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled.rtf"
                    RichEditControl.Document.Sections.Item(0).Page.PaperKind = System.Drawing.Printing.PaperKind.A4
                End If

            Else
                ' With no changes, the title takes the current file's name and a blank document
                ' then replaces the content.
                Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                RichEditControl.CreateNewDocument()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Repeats OpenExistDoc line for line, so a change to one belongs in the other too.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        'Open
        Try

            If RichEditControl.Modified = True Then

                If Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName <> "" Then
                    Me.C1TaskDialog2.MainInstruction = "Do you want to save changes to " & Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                Else
                    Me.C1TaskDialog2.MainInstruction = "Do you want to save changes to Untitled?"
                End If


                Me.C1TaskDialog2.Show()


            Else
                EnableAll()

                RichEditControl.LoadDocument()

            End If
        Catch ex As Exception

            If RichEditControl.Modified = True Then

                ' Same failure recovery as in OpenExistDoc: Yes or No leads to a new A4 document
                ' titled Untitled.rtf, and Cancel leaves everything as it is.
                Dim answer As DialogResult = XtraMessageBox.Show("The current document, '" + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName) + "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled.rtf"
                    RichEditControl.Document.Sections.Item(0).Page.PaperKind = System.Drawing.Printing.PaperKind.A4
                ElseIf answer = System.Windows.Forms.DialogResult.No Then
                    RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled.rtf"
                    RichEditControl.Document.Sections.Item(0).Page.PaperKind = System.Drawing.Printing.PaperKind.A4
                End If

            Else
                Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                RichEditControl.CreateNewDocument()
            End If

        End Try
    End Sub

    Private Sub RichEditControl_FinishHeaderFooterEditing(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HeaderFooterEditingEventArgs) Handles RichEditControl.FinishHeaderFooterEditing
        HeaderFooterToolsDesignRibbonPage1.Visible = False
    End Sub

    Private Sub RichEditControl_StartHeaderFooterEditing(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HeaderFooterEditingEventArgs) Handles RichEditControl.StartHeaderFooterEditing
        HeaderFooterToolsDesignRibbonPage1.Visible = True
    End Sub

    Public Sub view_PageCountChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs on every caret or selection move. Each part has its own Try or test, so a failure in
    ''' the page or word count still lets the ribbon pages update.
    ''' </summary>
    Private Sub RichEditControl_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditControl.SelectionChanged
        Try
            ' DirectCast throws when the active view is not page based; the empty Catch then
            ' leaves the page captions as they were.
            Dim view As DevExpress.XtraRichEdit.PageBasedRichEditView = DirectCast(RichEditControl.ActiveView, DevExpress.XtraRichEdit.PageBasedRichEditView)
            ' Removing before adding keeps a single subscription however often the selection
            ' changes, because delegates to the same method on the same form compare equal.
            RemoveHandler view.PageCountChanged, AddressOf view_PageCountChanged
            AddHandler view.PageCountChanged, New EventHandler(AddressOf view_PageCountChanged)

            ' Get the current page index.
            Dim pageIndex As Integer = view.CurrentPageIndex
            ' Get the total number of pages.
            Dim pageCount As Integer = view.PageCount
            ' CurrentPageIndex is zero based: index 2 in a 5-page document shows "Page 3 of 5",
            ' both here and in the PageDetails labels.
            BarButtonItem77.Caption = "Page " + CStr(pageIndex + 1) + " of " + CStr(pageCount)
            PageDetails.Label3.Text = "Page count:" + CStr(pageCount)
            PageDetails.Label6.Text = "Page " + CStr(pageIndex + 1) + " of " + CStr(pageCount)
        Catch ex As Exception

        End Try

        Try
            ' a variable that contains the number of words in all the text in the entire document given.
            Dim wordCount As Integer
            ' splits the entire given document text into words separated by spaces, tabs or line
            ' breaks; runs of separators give no empty words.
            Dim arrayGetWords() As String = RichEditControl.Document.Text.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            ' For example, "one two three" has an upper bound of 2 and counts as 3 words; an empty
            ' document gives no words.
            wordCount = UBound(arrayGetWords) + 1
            ' A one-word result shows "Words: 1"; "Words: 0" is shown instead only when the
            ' control's Text is empty.
            If wordCount = 1 Then
                If RichEditControl.Text = vbNullString Then
                    BarButtonItem78.Caption = "Words: 0"
                Else
                    BarButtonItem78.Caption = "Words: " + CStr(wordCount)
                End If
            Else
                BarButtonItem78.Caption = "Words: " + CStr(wordCount)
            End If
        Catch ex As Exception

        End Try

        ' The table design and layout pages follow the selection in and out of tables.
        If RichEditControl.IsSelectionInTable = True Then
            TableDesignRibbonPage1.Visible = True
            TableLayoutRibbonPage1.Visible = True
        Else
            TableDesignRibbonPage1.Visible = False
            TableLayoutRibbonPage1.Visible = False
        End If

        ' The floating picture category and its format page follow whether a floating object is
        ' selected.
        If RichEditControl.IsFloatingObjectSelected = True Then
            FloatingPictureToolsRibbonPageCategory1.Visible = True
            FloatingPictureToolsFormatPage1.Visible = True
        Else
            FloatingPictureToolsRibbonPageCategory1.Visible = False
            FloatingPictureToolsFormatPage1.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' WithEvents binds the download's progress and completion handlers. The download is started
    ''' from a dialog event on the UI thread, so those handlers update the dialog directly.
    ''' </summary>
    Friend WithEvents WebClient1 As WebClient

    ''' <summary>
    ''' Closing with unsaved changes is cancelled and the close prompt is shown. Without changes,
    ''' the settings are stored and the process ends from inside this handler.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If RichEditControl.Modified = True Then
            ' Cancel is set before the prompt, so the form stays open whatever the dialog does;
            ' only the error path below ends the process here.
            e.Cancel = True
            If Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName <> "" Then

                Me.C1TaskDialog4.MainInstruction = "Do you want to save changes to " & Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"

            Else
                Me.C1TaskDialog4.MainInstruction = "Do you want to save changes to Untitled?"
            End If

            Try

                Me.C1TaskDialog4.Show()

            Catch ex As Exception
                ' Same fallback as in CloseMemoPad: report, store the toolbar settings, then End.
                MsgBox(ex.Message & "(Please submit this error to Talvivex at Talvivex@hotmail.co.uk, Thank you.)", vbExclamation, "ERROR!")
                Me.RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
                If Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
                ElseIf Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
                End If
                Me.RibbonControl1.Toolbar.ShowCustomizeItem = True

                End

            End Try

        Else
            Me.RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
            If Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
            ElseIf Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
            End If
            Me.RibbonControl1.Toolbar.ShowCustomizeItem = True

            End
        End If
    End Sub

    ''' <summary>
    ''' Buttons are matched by custom button Name, so the dialog's buttons must be named exactly
    ''' "Save", "Don't Save" and "Cancel"; any other name does nothing.
    ''' </summary>
    Private Sub C1TaskDialog1_ButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1Win7Pack.TaskDialogButtonClickEventArgs) Handles C1TaskDialog1.ButtonClick
        Select Case e.CustomButton.Name
            Case "Save"
                Try
                    ' EnableAll runs before the save, even if the save is then cancelled.
                    EnableAll()
                    ' The title is set from the saved file and then reset to Untitled once the new
                    ' document replaces it. A cancelled Save As keeps the document.
                    If Not RichEditControl.SaveDocument() Then Exit Select
                    Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled"

                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")
                End Try
            Case "Don't Save"
                Try
                    ' The title is set before the new document is created, so it reads Untitled
                    ' even if creation throws.
                    Me.Text = "MemoPad 12.0 - Untitled"
                    EnableAll()
                    RichEditControl.CreateNewDocument()

                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")

                End Try
            Case "Cancel"
                Try
                    ' Cancel restores the title: Untitled when there is no file name, otherwise
                    ' only the file's name without its folder.
                    If Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                        Me.Text = "MemoPad 12.0 - Untitled"
                    Else
                        Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Same Name matching as the first dialog; each case has its own Try so an error is shown and
    ''' the dialog's choice ends there.
    ''' </summary>
    Private Sub C1TaskDialog2_ButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1Win7Pack.TaskDialogButtonClickEventArgs) Handles C1TaskDialog2.ButtonClick
        Select Case e.CustomButton.Name
            Case "Save"
                Try

                    ' The current document is saved before another one is loaded. If saving
                    ' throws or is cancelled, loading is skipped.
                    If Not RichEditControl.SaveDocument() Then Exit Select
                    ' The flags are cleared before LoadDocument, so if the user cancels the open,
                    ' the saved document stays marked as saved.
                    SavedDoc = True
                    RichEditControl.Modified = False
                    Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.LoadDocument()


                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")
                End Try
            Case "Don't Save"
                Try
                    ' The title changes to Untitled before the open dialog; if the user cancels
                    ' the open, the unsaved content remains under that title.
                    Me.Text = "MemoPad 12.0 - Untitled"
                    RichEditControl.LoadDocument()

                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")
                End Try
            Case "Cancel"
                Try
                    ' Path.GetFileName removes the folder, so only the file's name follows the
                    ' prefix.
                    Me.Text = "MemoPad 12.0 - " + Path.GetFileName(Me.RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "ERROR")
                End Try
        End Select
    End Sub

    Private Sub C1TaskDialog3_ButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1Win7Pack.TaskDialogButtonClickEventArgs) Handles C1TaskDialog3.ButtonClick
        ' Any other button click is routed to the first custom button, which stays disabled until the
        ' download completes; a click on that button itself is not routed again.
        If e.CustomButton IsNot C1TaskDialog3.CustomButtons(0) Then C1TaskDialog3.ClickButton(C1TaskDialog3.CustomButtons(0))
    End Sub

    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted
        Try

            ' Runs in its own Try, so an error while removing the old link does not skip the
            ' relinking below.
            If e.Error Is Nothing Then RichEditControl.Document.RemoveHyperlink(RichEditControl.Document.Selection)

        Catch ex As Exception

        End Try

        Try

            ' After the download, the selection links to the local file chosen in SaveFileDialog1
            ' rather than to the web address; a failed download is reported instead.
            If e.Error Is Nothing Then
                RichEditControl.Document.CreateHyperlink(RichEditControl.Document.Selection).NavigateUri = SaveFileDialog1.FileName
            Else
                MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "ERROR")
            End If

            ' The dialog is reset (button enabled, progress zeroed, footer restored) and closed
            ' after both success and failure, so the next download starts from the same state.
            C1TaskDialog3.CustomButtons(0).Enabled = True
            C1TaskDialog3.ProgressBar.Value = 0
            C1TaskDialog3.FooterText = "Please wait..."
            C1TaskDialog3.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub WebClient1_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WebClient1.DownloadProgressChanged
        ' ProgressPercentage is a value from 0 to 100, computed by WebClient from the bytes
        ' received so far.
        C1TaskDialog3.ProgressBar.Value = e.ProgressPercentage
        ' Shows received over total bytes: for example, 512 of 2048 gives "512/2048 Bytes
        ' Left...". TotalBytesToReceive is -1 when the server sends no length.
        C1TaskDialog3.FooterText = e.BytesReceived & "/" & e.TotalBytesToReceive & " Bytes Left..."
    End Sub

    ''' <summary>
    ''' Starts the download while the dialog is being set up, so the progress display and the
    ''' transfer begin together.
    ''' </summary>
    Private Sub C1TaskDialog3_Initialized(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TaskDialog3.Initialized
        Try
            'Disable Download Complete Button until the download is complete.
            C1TaskDialog3.CustomButtons(0).Enabled = False
            ' The progress bar starts from zero, whatever a previous download left.
            C1TaskDialog3.ProgressBar.Value = 0
            ' The selected text is used as the download address, so it must parse as an absolute
            ' URI. Otherwise the Uri constructor throws and the message box is shown instead of
            ' starting the download, and the dialog closes.
            WebClient1.DownloadFileAsync(New Uri(RichEditControl.Document.GetText(RichEditControl.Document.Selection)), SaveFileDialog1.FileName)

        Catch ex As Exception
            ' Covers a bad address as well as any error from starting the download; the dialog
            ' closes with no download running.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
            C1TaskDialog3.Close()
        End Try
    End Sub

End Class
