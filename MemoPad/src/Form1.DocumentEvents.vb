' Keeps the window title, the ribbon and the rich edit document in step as documents are created,
' loaded, saved, replaced and closed. Most handlers rebuild the title from RichEditControl's
' current file name, so that name is the state they all read. A command that would replace a
' modified document first sets a task dialog's main instruction and shows that dialog. If that
' path throws, a Yes/No/Cancel message box takes over and does the saving or discarding itself. On
' load, marker text inside the document picks the ribbon page to select and, through DisableAll,
' whether the other pages are hidden; quitting goes through C1TaskDialog4, which stores the quick
' access toolbar in the registry and then ends the program.
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.XtraBars.Ribbon

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' With RibbonPage1, these make up the eight pages that DocumentLoaded, DisableAll and
    ''' EnableAll show and hide; WithEvents lets handlers bind to them through Handles clauses.
    ''' </summary>
    Friend WithEvents HomeRibbonPage1 As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents InsertRibbonPage1 As DevExpress.XtraRichEdit.UI.InsertRibbonPage
    Friend WithEvents PageLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage
    Friend WithEvents MailingsRibbonPage1 As DevExpress.XtraRichEdit.UI.MailingsRibbonPage
    Friend WithEvents ViewRibbonPage1 As DevExpress.XtraRichEdit.UI.ViewRibbonPage
    Friend WithEvents ReviewRibbonPage1 As DevExpress.XtraRichEdit.UI.ReviewRibbonPage
    Friend WithEvents ReferencesRibbonPage1 As DevExpress.XtraRichEdit.UI.ReferencesRibbonPage

#Region "Events"

#Region "File Events"


    ''' <summary>
    ''' Matches the closing prompt's custom buttons by their Name text, so a renamed button no
    ''' longer matches any case. Save and Don't Save both end the program with End after storing the
    ''' toolbar, while Cancel only refreshes the title and leaves MemoPad running. Any exception not
    ''' handled inside a case is dropped by the outer Catch.
    ''' </summary>
    Private Sub C1TaskDialog4_ButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1Win7Pack.TaskDialogButtonClickEventArgs) Handles C1TaskDialog4.ButtonClick
        Try
            Select Case e.CustomButton.Name
                Case "Save"
                    Try
                        ' A cancelled Save As keeps MemoPad open with the document unsaved.
                        If Not RichEditControl.SaveDocument() Then Exit Select
                        ' Reached only after a successful save, so CurrentFileName holds the saved
                        ' path and the title shows just its file name, e.g. C:\Docs\notes.rtf
                        ' gives "MemoPad 12.0 - notes.rtf".
                        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                        ' The toolbar layout and its location are written before End, because
                        ' nothing after End runs; both go under the MemoPad key in
                        ' HKEY_CURRENT_USER.
                        RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
                        ' Only the Above and Below locations write a value; any other location
                        ' leaves the previously stored ToolbarLocation as it was.
                        If RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Above Then
                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
                        ElseIf RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Below Then
                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
                        End If
                        RibbonControl1.Toolbar.ShowCustomizeItem = True
                        Try
                            ' NewFeatures.rtf in the program folder is removed on exit; if
                            ' checking or deleting it throws, the Catch runs End, so the program
                            ' still ends without showing the error.
                            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\NewFeatures.rtf") = True Then
                                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\NewFeatures.rtf")
                            End If
                        Catch ex As Exception
                            End
                        End Try
                        ' The End right after this terminates the program, so control never
                        ' returns to the dialog or the form from this case.
                        e.Cancel = False
                        End
                    Catch ex As Exception
                        ' An error from saving, the registry or the title lands here before End is
                        ' reached, so the message is shown and MemoPad stays open.
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
                    End Try
                Case "Don't Save"
                    Try

                        ' Discarding never calls SaveDocument, so unsaved edits are not written;
                        ' the rest mirrors the Save case, including the registry writes before
                        ' End.
                        Me.Text = "MemoPad " & "12.0" & " - Untitled"
                        RibbonControl1.Toolbar.SaveLayoutToRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
                        If RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Above Then
                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above")
                        ElseIf RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Below Then
                            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below")
                        End If
                        RibbonControl1.Toolbar.ShowCustomizeItem = True
                        Try
                            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\NewFeatures.rtf") = True Then
                                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\NewFeatures.rtf")
                            End If
                            ' e.Cancel is set only when the delete succeeds, but both this path
                            ' and the Catch below reach End, so the program ends either way.
                            e.Cancel = False
                        Catch ex As Exception
                            End
                        End Try
                        End
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
                    End Try

                Case "Cancel"
                    Try
                        ' Cancel only rewrites the title; with no file name, Path.GetFileName
                        ' returns an empty string and the title ends in " - ".
                        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
                    End Try
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' Runs once the user confirms a name in SaveFileDialog1 and then shows C1TaskDialog3;
            ' a failure to show it is reported in a message box.
            C1TaskDialog3.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub

    Private Sub RichEditControl_DocumentClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RichEditControl.DocumentClosing
        ' Only the title is refreshed as the document closes; e is left untouched, so closing goes
        ' ahead without a prompt from this handler.
        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
    End Sub

    Private Sub RichEditControl_DocumentLoaded(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditControl.DocumentLoaded
        ' After a load, the title is set first, then the document's plain text is searched for
        ' brace markers; Contains is case sensitive, so "{home}" matches nothing.
        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)

        Try
            Dim Page As RibbonPage = Nothing
            ' The markers are tested in this fixed order and the first hit wins: a document
            ' containing both "{Insert}" and "{Home}" selects the Insert page. With no marker,
            ' Page stays Nothing and the selected page is not changed.
            If RichEditControl.Document.Text.Contains("{Snack}") Then
                RibbonControl1.SelectedPage = RibbonPage1
                Page = RibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{Insert}") Then
                RibbonControl1.SelectedPage = InsertRibbonPage1
                Page = InsertRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{Page Layout}") Then
                RibbonControl1.SelectedPage = PageLayoutRibbonPage1
                Page = PageLayoutRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{Mailings}") Then
                RibbonControl1.SelectedPage = MailingsRibbonPage1
                Page = MailingsRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{View}") Then
                RibbonControl1.SelectedPage = ViewRibbonPage1
                Page = ViewRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{Review}") Then
                RibbonControl1.SelectedPage = ReviewRibbonPage1
                Page = ReviewRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{References}") Then
                RibbonControl1.SelectedPage = ReferencesRibbonPage1
                Page = ReferencesRibbonPage1
            ElseIf RichEditControl.Document.Text.Contains("{Home}") Then
                RibbonControl1.SelectedPage = HomeRibbonPage1
                Page = HomeRibbonPage1
            End If
            ' {DisableAll} hides every page except the one picked above. With no page marker, Page
            ' is Nothing, so DisableAll hides all eight pages and then throws on the Nothing page
            ' inside its own Catch, leaving no page visible.
            If RichEditControl.Document.Text.Contains("{DisableAll}") Then
                Try
                    DisableAll(Page)
                Catch ex As Exception

                End Try
            Else
                ' Without {DisableAll}, all eight pages are shown again, which undoes pages hidden
                ' by an earlier document; this is the same set EnableAll shows.
                HomeRibbonPage1.Visible = True
                ReferencesRibbonPage1.Visible = True
                ReviewRibbonPage1.Visible = True
                ViewRibbonPage1.Visible = True
                MailingsRibbonPage1.Visible = True
                PageLayoutRibbonPage1.Visible = True
                InsertRibbonPage1.Visible = True
                RibbonPage1.Visible = True
            End If


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Hides all eight ribbon pages, then shows only the page passed in; the show has to come last
    ''' or the kept page would be hidden with the rest. Passing Nothing throws on that last step,
    ''' the Catch absorbs it, and every page stays hidden.
    ''' </summary>
    Public Sub DisableAll(ByVal Page_to_not_remove As RibbonPage)
        Try
            HomeRibbonPage1.Visible = False
            ReferencesRibbonPage1.Visible = False
            ReviewRibbonPage1.Visible = False
            ViewRibbonPage1.Visible = False
            MailingsRibbonPage1.Visible = False
            PageLayoutRibbonPage1.Visible = False
            InsertRibbonPage1.Visible = False
            RibbonPage1.Visible = False
            Page_to_not_remove.Visible = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Makes all eight ribbon pages visible, the reverse of DisableAll, without changing which page
    ''' is selected; errors are swallowed.
    ''' </summary>
    Public Sub EnableAll()
        Try
            HomeRibbonPage1.Visible = True
            ReferencesRibbonPage1.Visible = True
            ReviewRibbonPage1.Visible = True
            ViewRibbonPage1.Visible = True
            MailingsRibbonPage1.Visible = True
            PageLayoutRibbonPage1.Visible = True
            InsertRibbonPage1.Visible = True
            RibbonPage1.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RichEditControl_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditControl.LocationChanged
        ' Unlike DocumentClosing and DocumentLoaded, this handler falls back to "Untitled" when
        ' CurrentFileName is empty, so the title does not end in a bare " - ".
        If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
            Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
        Else
            Me.Text = "MemoPad " & "12.0" & " - " & "Untitled"
        End If
    End Sub

    Private Sub RichEditControl_EmptyDocumentCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichEditControl.EmptyDocumentCreated
        Try
            ' A new empty document has no file name yet, so the title is set to Untitled directly
            ' instead of being read from CurrentFileName.
            Me.Text = "MemoPad " & "12.0" & " - " & "Untitled"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub DeleteTableItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteTableItem1.ItemClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Taskbar thumbnail buttons are dispatched by their Name text; a name that matches none of the
    ''' branches does nothing.
    ''' </summary>
    Private Sub C1TaskbarButton1_ThumbButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1Win7Pack.ThumbButtonEventArgs) Handles C1TaskbarButton1.ThumbButtonClick

        If e.Button.Name = "New Document" Then

            Try
                ' New Document prompts only when the document is Modified, and the prompt quotes
                ' the full path, e.g. "C:\Docs\a.rtf", where titles use only the file name. An
                ' unmodified document is replaced at once.
                If RichEditControl.Modified = True Then
                    If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                        C1TaskDialog1.MainInstruction = "Do you want to save changes to " & RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                    Else
                        C1TaskDialog1.MainInstruction = "Do you want to save changes to Untitled?"
                    End If
                    Try
                        ' A failure in Show is caught here and reported as info, so it never
                        ' reaches the fallback below; that fallback runs only when setting the
                        ' instruction or CreateNewDocument throws.
                        C1TaskDialog1.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
                    End Try

                Else
                    RichEditControl.CreateNewDocument()
                End If
            Catch ex As Exception
                ' The fallback repeats the Modified test: a modified document gets an
                ' XtraMessageBox prompt, and an unmodified one is simply replaced.
                If RichEditControl.Modified = True Then
                    Dim answer As Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("The current document, '" & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName) & "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                    ' Yes saves the current document and No discards it; both then create a new one,
                    ' set the title to Untitled.rtf and make the first section A4.
                    If answer = Windows.Forms.DialogResult.Yes Then
                        If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                        ' The title and A4 paper are set even when SaveDocument returns False, so
                        ' after a cancelled save the old document stays loaded under an
                        ' "Untitled.rtf" title.
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.No Then
                        RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                        ' Cancel leaves the document untouched and only rebuilds the title from
                        ' the current file name.
                        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    End If
                Else
                    ' The title is built from the old file name before CreateNewDocument replaces
                    ' the document.
                    Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.CreateNewDocument()
                End If
            End Try
        ElseIf e.Button.Name = "Open Document" Then
            Try
                ' Open Document follows the New Document pattern with C1TaskDialog2, but Show has
                ' no inner Try, so a failure to show it falls through to the fallback prompt. An
                ' unmodified document goes straight to LoadDocument.
                If RichEditControl.Modified = True Then
                    If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                        C1TaskDialog2.MainInstruction = "Do you want to save changes to " & RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                    Else
                        C1TaskDialog2.MainInstruction = "Do you want to save changes to Untitled?"
                    End If
                    C1TaskDialog2.Show()


                Else
                    RichEditControl.LoadDocument()
                End If
            Catch ex As Exception
                ' As in the New branch, this fallback ends in an empty document on Yes or No; it
                ' does not open a file.
                If RichEditControl.Modified = True Then
                    Dim answer As Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("The current document, '" & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName) & "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                    If answer = Windows.Forms.DialogResult.Yes Then
                        If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.No Then
                        RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    End If
                Else
                    Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.CreateNewDocument()
                End If
            End Try
        ElseIf e.Button.Name = "Close Document" Then
            Try
                ' Close Document works exactly like New Document, with the same C1TaskDialog1 and
                ' fallback; closing here means replacing the current document with an empty one.
                If RichEditControl.Modified = True Then
                    If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                        C1TaskDialog1.MainInstruction = "Do you want to save changes to " & RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                    Else
                        C1TaskDialog1.MainInstruction = "Do you want to save changes to Untitled?"
                    End If

                    Try
                        C1TaskDialog1.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
                    End Try

                Else
                    RichEditControl.CreateNewDocument()
                End If
            Catch ex As Exception
                If RichEditControl.Modified = True Then
                    Dim answer As Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("The current document, '" & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName) & "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                    If answer = Windows.Forms.DialogResult.Yes Then
                        If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.No Then
                        RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                        RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                    ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                        Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    End If
                Else
                    Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                    RichEditControl.CreateNewDocument()
                End If
            End Try
        ElseIf e.Button.Name = "Register MemoPad" Then
            ' Activation state comes from My.Settings.Activated; only when it is False is the
            ' ActivateMemoPad form shown modally.
            If My.Settings.Activated = True Then
                MsgBox("MemoPad is already activated, please restart MemoPad or try again to resolve the problem.", MsgBoxStyle.Information, "Info")
            Else
                ActivateMemoPad.ShowDialog()
            End If
        ElseIf e.Button.Name = "Lock this doc!" Then
            ' Both branches do the same thing: save first, then show Lock_this_doc_ modally. The
            ' result of SaveDocument is not checked, so the dialog opens even when the save does
            ' not happen.
            If RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                RichEditControl.SaveDocument()
                Lock_this_doc_.ShowDialog()
            Else
                RichEditControl.SaveDocument()
                Lock_this_doc_.ShowDialog()
            End If
        ElseIf e.Button.Name = "Save Document" Then
            ' Saves to the current file; the Boolean result is ignored and the title is not
            ' changed here.
            RichEditControl.SaveDocument()
        End If
    End Sub
#End Region
#Region "Print"

    ''' <summary>
    ''' This replaces the document, asking first to save unsaved changes, as New does. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            CreateNewDoc()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Options"
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Shows the Options form modally, and any error it raises is dropped without a
            ' message.
            Options.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "SaveAs"
    ''' <summary>
    ''' Errors from Save As are shown in a message.
    ''' </summary>
    Private Sub BarButtonItem28_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        Try

            RichEditControl.SaveDocumentAs()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "MemoPad")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' The ribbon Open command repeats the thumbnail Open Document logic: it prompts through
    ''' C1TaskDialog2 when Modified and otherwise calls LoadDocument. A throw leads to the
    ''' XtraMessageBox fallback, which on Yes or No creates an empty document.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            If RichEditControl.Modified = True Then
                If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                    C1TaskDialog2.MainInstruction = "Do you want to save changes to " & RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                Else
                    C1TaskDialog2.MainInstruction = "Do you want to save changes to Untitled?"
                End If
                C1TaskDialog2.Show()

            Else
                RichEditControl.LoadDocument()
            End If
        Catch ex As Exception
            If RichEditControl.Modified = True Then
                Dim answer As Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("The current document, '" & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName) & "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' A new document is created only when SaveDocument returns True, but the title
                    ' and paper size below change either way.
                    If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                    RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                ElseIf answer = Windows.Forms.DialogResult.No Then
                    RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad " & "12.0" & " - " & "Untitled.rtf"
                    RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    ' Cancel keeps the current document and only restores its title from
                    ' CurrentFileName.
                    Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                End If
            Else
                Me.Text = "MemoPad " & "12.0" & " - " & Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                RichEditControl.CreateNewDocument()
            End If
        End Try
    End Sub
#End Region


End Class
