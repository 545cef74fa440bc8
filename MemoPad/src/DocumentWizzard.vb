' Collects a title, a heading style and a body text style across the wizard pages, then on Finish
' appends a formatted heading and a sample body line to the end of the main form's rich edit
' document. The button and link handlers only record picks into headingStyle and bodyStyle, and
' customfont for a custom heading. Timer1 repaints the picker buttons so the current choice shows
' bold. The Finish handler reads those fields together with the preview labels' fonts and colours
' and the two font dialogs. Load runs first and offers to start a new document when the open one
' is modified, because every insertion goes to the document's end.
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Four-page wizard (welcome, title, body text style, completion). The heading choice is kept in
''' headingStyle and the body choice in bodyStyle, each as "Style 1", "Style 2", "Style 3" or
''' "Custom". Both stay Nothing until the user picks.
''' </summary>
Public Class DocumentWizzard
    Private headingStyle As String
    Dim bodyStyle As String
    ''' <summary>
    ''' Font taken from FontDialog1 whenever the heading switches to Custom. Only the Custom heading
    ''' branch in FinishClick reads it, and it uses just the bold flag, size and name.
    ''' </summary>
    Dim customfont As System.Drawing.Font
    Dim styless As System.Drawing.Font
    ''' <summary>
    ''' Heading picker: SimpleButton1, SimpleButton4 and SimpleButton5 set Style 1, 2 and 3.
    ''' FinishClick pairs these with LabelControl3, 4 and 5.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            headingStyle = "Style 1"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        Try
            headingStyle = "Style 2"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton5_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton5.Click
        Try
            headingStyle = "Style 3"

            If headingStyle = "Style 3" Then
                ' Only this button bolds itself at once. The other two heading buttons go back to
                ' regular on the next Timer1 tick.
                SimpleButton5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WizardPage1_PageCommit(sender As Object, e As System.EventArgs) Handles WizardPage1.PageCommit
        Try
            ' VB treats a Nothing string as equal to "", so an empty box matches here. A title of
            ' only spaces does not match and passes.
            If TextBox1.Text = Nothing Then
                MsgBox("No title has been entered. Please enter a title and then try again.", MsgBoxStyle.Exclamation, "ERROR!")
                ' The handler gets plain EventArgs, so it cannot cancel the commit. It sets the
                ' selected page index to 1 after the warning instead.
                WizardControl1.SelectedPageIndex = 1
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors both picks onto the buttons on every tick. Example: headingStyle "Style 2" makes
    ''' SimpleButton4 bold and SimpleButton5 and SimpleButton1 regular. "Custom" and Nothing match
    ''' no branch, so the buttons keep their last fonts, and a preset picked before switching to
    ''' Custom stays bold.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If headingStyle = "Style 3" Then
            SimpleButton5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            SimpleButton4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        ElseIf headingStyle = "Style 2" Then
            SimpleButton5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            SimpleButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        ElseIf headingStyle = "Style 1" Then
            SimpleButton5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        End If

        ' The body buttons map in reverse order: SimpleButton6 is Style 1, SimpleButton3 is Style
        ' 2 and SimpleButton2 is Style 3. This matches the click handlers below and LabelControl8,
        ' 7 and 6 in FinishClick.
        If bodyStyle = "Style 3" Then
            SimpleButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            SimpleButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        ElseIf bodyStyle = "Style 2" Then
            SimpleButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            SimpleButton6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        ElseIf bodyStyle = "Style 1" Then
            SimpleButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            SimpleButton6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        End If


    End Sub

    Private Sub SimpleButton6_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton6.Click
        bodyStyle = "Style 1"
    End Sub

    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        bodyStyle = "Style 2"
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        bodyStyle = "Style 3"
    End Sub

    Private Sub WizardControl1_Click(sender As System.Object, e As System.EventArgs) Handles WizardControl1.Click

    End Sub

    ''' <summary>
    ''' Appends the heading first and then the body, each through the same pattern: plain text to
    ''' DocumentModel, then to an RTF string, insertion at the end, and formatting of the inserted
    ''' range. Each DocumentModel is disposed by its Using block.
    ''' </summary>
    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Try
            ' Showing the wait form sits in its own Try, so if showing it fails the insertion
            ' still runs.
            SplashScreenManager1.ShowWaitForm()
        Catch ex As Exception

        End Try
       
        Try
            ' If headingStyle is still Nothing, no branch runs and no heading is inserted. The
            ' body step below runs regardless.
            If headingStyle = "Style 1" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    ' The title is read as plain text and written back out as RTF. This makes
                    ' characters such as braces and backslashes enter the document literally
                    ' instead of being parsed as RTF markup.
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, TextBox1.Text)
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    ' The range returned by InsertRtfText covers only the newly inserted text.
                    ' Formatting it therefore leaves earlier content untouched.
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    ' BeginUpdateCharacters must be paired with EndUpdateCharacters on the same
                    ' properties object. The assignments in between take effect when
                    ' EndUpdateCharacters runs.
                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    ' Preset headings are always bold at 16 pt. Only the font name and colour
                    ' vary, taken from the preview label; for Style 1 that is LabelControl3.
                    cp.Bold = True
                    cp.FontSize = 16
                    cp.FontName = LabelControl3.Font.Name
                    cp.ForeColor = LabelControl3.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                End Using
            ElseIf headingStyle = "Style 2" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, TextBox1.Text)
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    cp.Bold = True
                    cp.FontSize = 16
                    cp.FontName = LabelControl4.Font.Name
                    cp.ForeColor = LabelControl4.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                End Using
            ElseIf headingStyle = "Style 3" Then

                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, TextBox1.Text)
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    cp.Bold = True
                    cp.FontSize = 16
                    cp.FontName = LabelControl5.Font.Name
                    cp.ForeColor = LabelControl5.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                End Using
            ElseIf headingStyle = "Custom" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, TextBox1.Text)
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    ' Colour comes from FontDialog1 because a Font carries no colour. customfont
                    ' is only assigned where headingStyle becomes "Custom", so it is set whenever
                    ' this branch runs.
                    cp.Bold = customfont.Bold
                    ' Italic, underline and strikeout of the chosen font are not copied. Only the
                    ' bold flag, size and name are applied.
                    cp.FontSize = customfont.Size
                    cp.FontName = customfont.Name
                    cp.ForeColor = FontDialog1.Color
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                End Using
            End If


            ' The body is inserted at the end after the heading, so it follows the heading. Its
            ' leading vbNewLine puts the sample text on a new line. On a new document with no
            ' heading picked, this leaves a blank first line.
            If bodyStyle = "Style 1" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, vbNewLine & "This is your document text style...")
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    cp.Bold = False
                    ' Preset bodies are always non-bold at 12 pt, with the font name and colour
                    ' taken from the paired label.
                    cp.FontSize = 12
                    cp.FontName = LabelControl8.Font.Name
                    cp.ForeColor = LabelControl8.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                    ' Besides formatting the inserted range, this replaces the editor control's
                    ' own Font with the label's font name at 12 pt regular.
                    Form1.RichEditControl.Font = New System.Drawing.Font(LabelControl8.Font.Name, 12, FontStyle.Regular)
                End Using
            ElseIf bodyStyle = "Style 2" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, vbNewLine & "This is your document text style...")
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    cp.Bold = False
                    cp.FontSize = 12
                    cp.FontName = LabelControl7.Font.Name
                    cp.ForeColor = LabelControl7.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                    Form1.RichEditControl.Font = New System.Drawing.Font(LabelControl7.Font.Name, 12, FontStyle.Regular)
                End Using
            ElseIf bodyStyle = "Style 3" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, vbNewLine & "This is your document text style...")
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    cp.Bold = False
                    cp.FontSize = 12
                    cp.FontName = LabelControl6.Font.Name
                    cp.ForeColor = LabelControl6.ForeColor
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                    ' Style 3 makes the control's Font italic. The character properties applied to
                    ' the inserted sample text above set no Italic.
                    Form1.RichEditControl.Font = New System.Drawing.Font(LabelControl6.Font.Name, 12, FontStyle.Italic)
                End Using
            ElseIf bodyStyle = "Custom" Then
                Using documentModel As New DevExpress.XtraRichEdit.Model.DocumentModel
                    Dim converter As DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter = New DevExpress.XtraEditors.Controls.Rtf.StringEditValueToDocumentModelConverter(DevExpress.XtraRichEdit.DocumentFormat.PlainText, System.Text.Encoding.Default)
                    Dim rtfConverter As DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter = New DevExpress.XtraEditors.Controls.Rtf.DocumentModelToStringConverter(DevExpress.XtraRichEdit.DocumentFormat.Rtf, System.Text.Encoding.Default)
                    converter.ConvertToDocumentModel(documentModel, vbNewLine & "This is your document text style...")
                    Dim rtfPastedText As String = TryCast(rtfConverter.ConvertToEditValue(documentModel), String)
                    Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = Form1.RichEditControl.Document.InsertRtfText(Form1.RichEditControl.Document.Range.End, rtfPastedText)

                    Dim cp As DevExpress.XtraRichEdit.API.Native.CharacterProperties = Form1.RichEditControl.Document.BeginUpdateCharacters(range)

                    ' FontDialog2 is read directly at Finish, so its latest font and colour are
                    ' used. They may come from OK, from Apply, or be left over after Cancel.
                    cp.Bold = FontDialog2.Font.Bold
                    cp.FontSize = FontDialog2.Font.Size
                    cp.FontName = FontDialog2.Font.Name
                    cp.ForeColor = FontDialog2.Color
                    Form1.RichEditControl.Document.EndUpdateCharacters(cp)
                    Form1.RichEditControl.Font = FontDialog2.Font
                End Using
            End If
            ' Returns the wizard to the welcome page only when both inserts succeed. A throw jumps
            ' past this line.
            WizardControl1.SelectedPage = WelcomeWizardPage1
        Catch ex As Exception
            ' Closes the wait form before the message box. A heading inserted before the throw
            ' stays in the document, because nothing removes it.
            SplashScreenManager1.CloseWaitForm()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

        Try                                          'Error Handling for the Wizard...
            ' Runs on both paths. On the failure path the form was already closed above, and the
            ' empty Catch discards any exception from this second call.
            SplashScreenManager1.CloseWaitForm()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts the wizard on the welcome page and checks the main editor before the user fills
    ''' anything in.
    ''' </summary>
    Private Sub DocumentWizzard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            WizardControl1.SelectedPage = WelcomeWizardPage1
            Try
                ' Only a modified document prompts. Answering No leaves it as it is, so Finish
                ' appends the heading and body after the existing content.
                If Form1.RichEditControl.Modified = True Then
                    Select Case MsgBox("Your document has been modified, in order to use the Document Wizard you will need to create a new document, would you like to create a new document?", MsgBoxStyle.YesNo, "Info")
                        Case MsgBoxResult.Yes
                            ' Yes replaces the document, resets the main form's caption and clears
                            ' the title box. It then calls Form1.SetPageProperties for the new
                            ' document.
                            Form1.RichEditControl.CreateNewDocument()
                            Form1.Text = "MemoPad 12.0 - Untitled"
                            TextBox1.Text = ""
                            Form1.SetPageProperties()
                    End Select
                Else

                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Apply records a custom heading without closing the dialog. customfont keeps the Font the
    ''' dialog holds at that moment, and later Apply clicks overwrite it.
    ''' </summary>
    Private Sub FontDialog1_Apply(sender As System.Object, e As System.EventArgs) Handles FontDialog1.Apply
        Try
            customfont = FontDialog1.Font
            headingStyle = "Custom"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            styless = FontDialog1.Font
            ' bodyStyle is set before the dialog opens and its result is not checked, so Cancel still
            ' selects Custom with FontDialog2's current font and colour.
            bodyStyle = "Custom"
            FontDialog2.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' The dialog result is not checked, so Cancel still marks the heading Custom.
            ' customfont then takes whatever font FontDialog1 held before it opened.
            FontDialog1.ShowDialog()
            customfont = FontDialog1.Font
            headingStyle = "Custom"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the flag needs setting here, because the Custom body branch in FinishClick reads
    ''' FontDialog2's font and colour itself.
    ''' </summary>
    Private Sub FontDialog2_Apply(sender As System.Object, e As System.EventArgs) Handles FontDialog2.Apply
        Try
            styless = FontDialog1.Font
            bodyStyle = "Custom"

        Catch ex As Exception

        End Try

    End Sub
End Class
