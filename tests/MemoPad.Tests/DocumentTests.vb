Imports System.Reflection

' New, open, save and close with the save prompt; status counts, zoom, AutoCorrect and tags.
Public Class DocumentTests
    ''' <summary>
    ''' Steps holds the answers still to be given, in order. Answered records the dialogs already
    ''' handled, so a dialog that is still open on the next tick does not take a second answer. Both
    ''' are shared because the tick handler is shared.
    ''' </summary>
    Private Shared ReadOnly Steps As New Queue(Of String)
    Private Shared ReadOnly Answered As New List(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks from the UI thread's message loop. It therefore keeps firing
    ''' while a modal dialog runs its own loop, and that is how answers reach dialogs that block the
    ''' code that opened them.
    ''' </summary>
    Private Shared WithEvents Clicker As Timer

    Private Shared ReadOnly Property F As Form1
        Get
            Return Forms.Form1
        End Get
    End Property

    ''' <summary>Runs the body on the UI thread on an empty, unmodified document, and leaves one behind.</summary>
    Private Shared Sub OnNewDocument(ByVal Body As Action)
        Ui.Run(Sub()
                   StartMemoPad()
                   Try
                       ' The document is reset on the control itself with no answers queued. The
                       ' tests that cover the save question go through the ribbon and taskbar
                       ' buttons instead.
                       F.RichEditControl.CreateNewDocument()
                       Body()
                   Finally
                       ' The queue is cleared and a new document is made even when Body fails. A
                       ' broken test then leaves no queued answer and no modified text for the
                       ' next one.
                       Steps.Clear()
                       F.RichEditControl.CreateNewDocument()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Types the text into the editor as the keyboard does, one character at a time.</summary>
    Private Shared Sub TypeText(ByVal Text As String)
        For Each ch As Char In Text
            ' The protected OnKeyPress of the inner text box is called by name for each character.
            ' Key handling, such as the Modified flag and AutoCorrect, then runs as it does for
            ' real typing; setting the text directly would skip it.
            Ui.Invoke(F.RichEditControl.Controls(0), "OnKeyPress", New KeyPressEventArgs(ch))
        Next
    End Sub

    ''' <summary>Answers the modal dialogs that open next, in turn: a task dialog with the button of that name, a file
    ''' dialog with that file name.</summary>
    Private Shared Sub Answer(ParamArray Choices() As String)
        For Each c As String In Choices
            Steps.Enqueue(c)
        Next
        ' The timer is made once, on first use, and restarted on every call. It stops itself when
        ' the last queued answer is taken.
        If Clicker Is Nothing Then Clicker = New Timer With {.Interval = 50}
        Clicker.Start()
    End Sub

    Private Shared Sub Clicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clicker.Tick
        ' The last visible modal form in OpenForms is taken as the dialog on top.
        Dim d As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
        ' With no answers queued, no modal dialog open, or the dialog already answered, the tick
        ' does nothing and polls again 50 ms later. Message box forms never take an answer, so a
        ' queued answer waits for the next real dialog.
        If Steps.Count = 0 OrElse d Is Nothing OrElse Answered.Contains(d) OrElse d.GetType().Name = "MessageBoxForm" Then Return
        Answered.Add(d)
        Dim Choice As String = Steps.Dequeue()
        If Steps.Count = 0 Then Clicker.Stop()
        ' The choice is posted to the dialog rather than acted on inside the tick, so the click
        ' runs after the tick handler has returned.
        d.BeginInvoke(New Action(Sub() Choose(d, Choice)))
    End Sub

    Private Shared Sub Choose(ByVal d As Form, ByVal Choice As String)
        Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' A form whose private owner field holds a FileDialog is handled as a file dialog. Any
        ' other form is handled as a task dialog, whose button is found by its control name;
        ' Single fails the test unless exactly one control has that name.
        Dim Owner As FileDialog = TryCast(d.GetType().GetField("owner", Hidden)?.GetValue(d), FileDialog)
        If Owner Is Nothing Then
            DirectCast(d.Controls.Find(Choice, True).Single(), Button).PerformClick()
        ElseIf Choice = "Cancel" Then
            GetType(FileDialog).GetMethod("OnClickCancelButton", Hidden).Invoke(Owner, {Nothing, EventArgs.Empty})
        Else
            ' The file name is typed into the dialog's name box, and its Open/Save button handler
            ' is invoked, as a user would do it.
            DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(Owner), ComboBox).Text = Choice
            GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Hidden).Invoke(Owner, {Nothing, EventArgs.Empty})
        End If
    End Sub

    ''' <summary>Checks that every queued answer was taken (and drops any left, so none reaches a later dialog).</summary>
    Private Shared Sub AllAnswered()
        ' The queue is copied before it is cleared, so it is empty even when the assertion below
        ' fails.
        Dim Left As String() = Steps.ToArray()
        Steps.Clear()
        Assert.Empty(Left)
    End Sub

    <Fact>
    Public Sub NewAsksToSaveTheModifiedDocumentAndSaveWritesItFirst()
        OnNewDocument(Sub()
                   Dim Doc As String = Path.Combine(Folder, "new.txt")
                   File.WriteAllText(Doc, "draft")
                   F.RichEditControl.LoadDocument(Doc)
                   ' After a load the caret is at the start, so the typed text comes first: "two "
                   ' plus "draft" gives the "two draft" that Save writes.
                   TypeText("two ")
                   Answer("Save")
                   F.BarButtonItem4.PerformClick()
                   AllAnswered()
                   ' The question names the full path of the loaded file; an untitled document is
                   ' called "Untitled" instead.
                   Assert.Equal("Do you want to save changes to " & Doc & "?", F.C1TaskDialog1.MainInstruction)
                   Assert.Equal("two draft", File.ReadAllText(Doc))
                   Assert.Equal("", F.RichEditControl.Document.Text)
                   Assert.Equal("MemoPad 12.0 - Untitled", F.Text)
                   Assert.False(F.RichEditControl.Modified)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelKeepsTheModifiedDocumentAndDontSaveDropsIt()
        OnNewDocument(Sub()
                   TypeText("unsaved")
                   ' The taskbar's New button asks the same question as the ribbon's.
                   Answer("Cancel")
                   ' The taskbar handler is called directly with the thumbnail button named "New
                   ' Document".
                   Ui.Invoke(F, "C1TaskbarButton1_ThumbButtonClick", F.C1TaskbarButton1, New C1.Win.C1Win7Pack.ThumbButtonEventArgs(F.C1TaskbarButton1.Thumbnail.Buttons.Single(Function(b) b.Name = "New Document")))
                   AllAnswered()
                   Assert.Equal("Do you want to save changes to Untitled?", F.C1TaskDialog1.MainInstruction)
                   Assert.Equal("unsaved", F.RichEditControl.Document.Text)
                   Assert.True(F.RichEditControl.Modified)
                   Answer("Don't Save")
                   F.BarButtonItem4.PerformClick()
                   AllAnswered()
                   Assert.Equal("", F.RichEditControl.Document.Text)
                   Assert.False(F.RichEditControl.Modified)
               End Sub)
    End Sub

    <Fact>
    Public Sub ACancelledSaveOrPromptKeepsTheDocumentAndAFailedSaveSaysSo()
        OnNewDocument(Sub()
                   TypeText("keep")
                   ' Save on an untitled document, its Save As dialog cancelled.
                   Answer("Cancel")
                   ' On an untitled document, Save opens the Save As dialog. Cancelling it leaves
                   ' the text unsaved, so Modified stays True.
                   F.BarButtonItem5.PerformClick()
                   AllAnswered()
                   Assert.True(F.RichEditControl.Modified)
                   ' New, answered Save, and the Save As dialog cancelled.
                   Answer("Save", "Cancel")
                   F.BarButtonItem4.PerformClick()
                   AllAnswered()
                   Assert.Equal("keep", F.RichEditControl.Document.Text)
                   ' Blank Page asks like New.
                   Answer("Cancel")
                   F.BarButtonItem1.PerformClick()
                   AllAnswered()
                   Assert.Equal("keep", F.RichEditControl.Document.Text)
                   ' A save that fails (its folder is gone) is reported.
                   Dim Gone As String = Path.Combine(Folder, "gone")
                   Directory.CreateDirectory(Gone)
                   File.WriteAllText(Path.Combine(Gone, "doc.txt"), "old")
                   F.RichEditControl.LoadDocument(Path.Combine(Gone, "doc.txt"))
                   Directory.Delete(Gone, True)
                   ' The loaded file's folder was deleted just before, so saving to that path
                   ' fails. The count rising by exactly one is the report of that failure.
                   Dim Count As Integer = Messages.Count
                   F.BarButtonItem22.PerformClick()
                   Assert.Equal(Count + 1, Messages.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenAsksAboutTheModifiedDocumentThenLoadsTheChosenFile()
        OnNewDocument(Sub()
                   Dim Doc As String = Path.Combine(Folder, "open.rtf")
                   File.WriteAllText(Doc, "{\rtf1\ansi Hello \b bold\b0  world}")
                   TypeText("scratch")
                   ' "Don't Save" answers the question, and then the path is typed into the Open
                   ' dialog.
                   Answer("Don't Save", Doc)
                   F.BarButtonItem6.PerformClick()
                   AllAnswered()
                   ' The first space after \b0 only ends the control word and the second is text,
                   ' so "\b0  world" reads " world" and the whole document reads "Hello bold
                   ' world".
                   Assert.Equal("Hello bold world", F.RichEditControl.Document.Text)
                   Assert.Equal("MemoPad 12.0 - open.rtf", F.Text)
                   Assert.False(F.RichEditControl.Modified)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheChosenFileAndSaveRewritesIt()
        OnNewDocument(Sub()
                   Dim Doc As String = Path.Combine(Folder, "saved.rtf")
                   TypeText("first")
                   Answer(Doc)
                   F.BarButtonItem28.PerformClick()
                   AllAnswered()
                   ' The first bytes are checked for the RTF header, so a name ending in .rtf is
                   ' expected to be written as RTF and not as plain text.
                   Assert.StartsWith("{\rtf", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Doc)))
                   Assert.False(F.RichEditControl.Modified)
                   TypeText(" second")
                   ' The document now has a path, so Save writes it with no dialog and no answer
                   ' is queued.
                   F.BarButtonItem5.PerformClick()
                   Assert.Contains("first second", File.ReadAllText(Doc))
                   Assert.False(F.RichEditControl.Modified)
               End Sub)
    End Sub

    ''' <summary>Every way the close goes on ends the program (VB's End), so it runs in a second test host started on
    ''' this test alone, where MemoPad starts anew on what an earlier run left: the toolbar below the ribbon, one's own
    ''' Metro background and a downloaded update. As that host ends it writes down what the start applied and what the
    ''' close put in the registry.</summary>
    <Fact>
    Public Sub StartAppliesWhatWasSavedAndClosingWithSaveStoresIt()
        Const Key As String = "HKEY_CURRENT_USER\Software\MemoPad\"
        ' The outer run starts a second test host with this variable set to a document path; in
        ' that host the test takes the branch below.
        Dim Child As String = Environment.GetEnvironmentVariable("MEMOPAD_TESTS_CLOSE")
        Dim Program As String = Path.Combine(Application.StartupPath, "MemoPad.exe"), Old As String = Path.Combine(Application.StartupPath, "MemoPad_Old.exe")
        If Child IsNot Nothing Then
            Dim Started As String = ""
            ' The close ends the process, so the results are written from ProcessExit into the
            ' document path plus ".reg". The fields, joined by "|", are what the start showed, the
            ' toolbar location and the quick access item links.
            AddHandler AppDomain.CurrentDomain.ProcessExit,
                Sub() File.WriteAllText(Child & ".reg", Started & "|" & Microsoft.Win32.Registry.GetValue(Key, "ToolbarLocation", "") & "|" &
                                        Microsoft.Win32.Registry.GetValue(Key & "AccessBarItems", "ItemLinks", ""))
            Ui.Run(Sub()
                       ' The registry is seeded before MemoPad starts: the toolbar below and no
                       ' saved item links. The links read at exit can then come only from the
                       ' close.
                       Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MemoPad")
                           k.SetValue("ToolbarLocation", "Below")
                           k.DeleteSubKeyTree("AccessBarItems", False)
                       End Using
                       Dim Picture As String = Path.Combine(Pictures, "background.png")
                       ' A 5×3 picture is used so that its size, {Width=5, Height=3}, shows that
                       ' this file became the backstage background.
                       Using Bitmap As New Bitmap(5, 3)
                           Bitmap.Save(Picture, Imaging.ImageFormat.Png)
                       End Using
                       Settings.MetroLocation = Picture
                       ' A fake program and update are put beside the test host. The expected
                       ' result is "MemoPad 12.1" in MemoPad.exe and "MemoPad 12.0" in
                       ' MemoPad_Old.exe: the start put the update in place and kept the old
                       ' program.
                       File.WriteAllText(Program, "MemoPad 12.0")
                       File.WriteAllText(Path.Combine(Application.StartupPath, "MemoPadUpdate.exe"), "MemoPad 12.1")
                   End Sub)
            OnNewDocument(Sub()
                       Started = F.RibbonControl1.ToolbarLocation.ToString() & " " & Forms.BackstageControl.pnlMain.BackgroundImage.Size.ToString() &
                           " " & File.ReadAllText(Program) & " " & File.ReadAllText(Old)
                       ' The toolbar moved back above, then below again: the close writes where it is.
                       Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MemoPad", True).DeleteValue("ToolbarLocation")
                       F.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
                       F.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
                       ' The document holds "text", and typing at the start followed by a Save
                       ' answer to the close question should leave "closing text" in the file.
                       F.RichEditControl.LoadDocument(Child)
                       TypeText("closing ")
                       Answer("Save")
                       F.Close()
                   End Sub)
            Return
        End If
        Dim Doc As String = Path.Combine(Directory.CreateDirectory(Folder).FullName, "close.txt")
        File.WriteAllText(Doc, "text")
        ' The filter runs only this test in the child host, and the working directory is the
        ' test's own folder.
        Dim Start As New ProcessStartInfo("dotnet", String.Format("test ""{0}"" --filter FullyQualifiedName={1}.{2}",
            GetType(DocumentTests).Assembly.Location, GetType(DocumentTests).FullName, NameOf(StartAppliesWhatWasSavedAndClosingWithSaveStoresIt))) With
            {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = Folder}
        Start.EnvironmentVariables("MEMOPAD_TESTS_CLOSE") = Doc
        Try
            Using p As Process = Process.Start(Start)
                ' Both redirected streams are read asynchronously so that a full pipe cannot stall
                ' the child while the parent waits.
                p.BeginOutputReadLine()
                p.BeginErrorReadLine()
                p.WaitForExit()
            End Using
            ' Before the first "|" is what the start applied: toolbar below, the 5×3 background,
            ' and the updated and old program texts. The rest is what the close stored in the
            ' registry.
            Assert.Equal("Below {Width=5, Height=3} MemoPad 12.1 MemoPad 12.0|Below|BarButtonItem22;BarButtonItem7", File.ReadAllText(Doc & ".reg"))
            Assert.Equal("closing text", File.ReadAllText(Doc))
        Finally
            ' The fake program files are removed from the startup folder whatever the outcome, so
            ' a later run does not start on them.
            File.Delete(Program)
            File.Delete(Old)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingAModifiedDocumentAsksAndCancelKeepsTheWindow()
        OnNewDocument(Sub()
                   TypeText("keep")
                   ' Not modified, the close would end the program (and the test host) at once.
                   Assert.True(F.RichEditControl.Modified)
                   Answer("Cancel")
                   F.Close()
                   AllAnswered()
                   ' The close asks through a different task dialog from New, but with the same
                   ' question.
                   Assert.Equal("Do you want to save changes to Untitled?", F.C1TaskDialog4.MainInstruction)
                   Assert.True(F.Visible)
                   Assert.Equal("keep", F.RichEditControl.Document.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatusBarCountsPagesWordsAndLinesAndPageDetailsShowsThem()
        OnNewDocument(Sub()
                   TypeText("one two three")
                   Assert.Equal("Words: 3", F.BarButtonItem78.Caption)
                   ' vbCr is typed as Enter, so "four" starts a second line.
                   TypeText(vbCr & "four")
                   Assert.Equal("Lines: 2", F.BarButtonItem79.Caption)
                   Assert.Equal("Page 1 of 1", F.BarButtonItem77.Caption)
                   Dim Shown As String = Nothing
                   ' The callback records the four labels and closes the window, so the click
                   ' below can return.
                   WhenShown(Of PageDetails)(Sub(p)
                                                 Shown = String.Join("|", p.Label6.Text, p.Label3.Text, p.Label4.Text, p.Label5.Text)
                                                 p.Close()
                                             End Sub)
                   F.BarButtonItem78.PerformClick()
                   ' The window shows the status bar's own word caption, not a count of its own.
                   Assert.Equal("Page 1 of 1|Page count:1|" & F.BarButtonItem78.Caption & "|Lines: 2", Shown)
                   Dim Box As RichTextBox = F.RichEditControl.Controls(0)
                   Box.SelectAll()
                   ' The text is cleared through the text box rather than by typing, and the
                   ' counts still follow: 0 words and 1 line.
                   Box.SelectedText = ""
                   Assert.Equal("Words: 0", F.BarButtonItem78.Caption)
                   Assert.Equal("Lines: 1", F.BarButtonItem79.Caption)
                   ' An opened document shows its own counts.
                   Dim Doc As String = Path.Combine(Folder, "counts.rtf")
                   ' \par splits the text into "one two three" and "four", which gives 4 words and
                   ' 2 lines.
                   File.WriteAllText(Doc, "{\rtf1\ansi one two three \par four}")
                   F.RichEditControl.LoadDocument(Doc)
                   Assert.Equal({"Words: 4", "Lines: 2"}, {F.BarButtonItem78.Caption, F.BarButtonItem79.Caption})
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomTrackBarSetsTheZoomAndTheHundredPercentButtonResetsIt()
        OnNewDocument(Sub()
                   Dim Track As TrackBar = Descendants(F).OfType(Of TrackBar)().Single()
                   ' Moving the single track bar to 150 sets a zoom factor of 1.5 and the caption
                   ' "150%". The 100% button sets the bar back to 100.
                   Track.Value = 150
                   Assert.Equal(1.5F, F.RichEditControl.ActiveView.ZoomFactor)
                   Assert.Equal("150%", F.ZoomTrack.Caption)
                   F.BarButtonItem82.PerformClick()
                   Assert.Equal(1.0F, F.RichEditControl.ActiveView.ZoomFactor)
                   Assert.Equal("100%", F.ZoomTrack.Caption)
                   Assert.Equal(100, Track.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoCorrectReplacesPlaceholdersAndTableWordsAsTheyAreTyped()
        OnNewDocument(Sub()
                   Dim Name As String = Settings.FullName
                   Settings.FullName = "Ada Lovelace"
                   Try
                           Dim Before As Date = Date.Now
                       TypeText("%12% %(c)% %MemoPadFullName% %memopadversion% %memopadlicense% %date% %time% (C) i like memopad ")
                       ' The expected text is built for the time before and after typing, because
                       ' the minute may change in between. It shows each replacement in order, and
                       ' %memopadlicense% is left as typed.
                       Dim Expected = Function(t As Date) "twelve © Ada Lovelace 12.0 %memopadlicense% " &
                           t.ToShortDateString() & " " & t.ToShortTimeString() & " © I like MemoPad "
                       Assert.Contains(F.RichEditControl.Document.Text, {Expected(Before), Expected(Date.Now)})
                       ' Placeholders typed across the places where lines wrap are replaced too.
                       F.RichEditControl.CreateNewDocument()
                       ' Sixty copies of "%12% " make 300 characters, enough to wrap across lines,
                       ' and every placeholder is still expected to become "twelve".
                       TypeText(String.Concat(Enumerable.Repeat("%12% ", 60)))
                       Assert.Equal(String.Concat(Enumerable.Repeat("twelve ", 60)), F.RichEditControl.Document.Text)
                   Finally
                       ' The saved full name is put back even if an assertion fails, so later
                       ' tests see the user's setting.
                       Settings.FullName = Name
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TagsInALoadedDocumentSelectTheRibbonPage()
        OnNewDocument(Sub()
                   Dim Doc As String = Path.Combine(Folder, "tags.txt")
                   ' A {Insert} tag in the loaded text selects the Insert page.
                   File.WriteAllText(Doc, "Open on {Insert}")
                   F.RichEditControl.LoadDocument(Doc)
                   Assert.Same(F.InsertRibbonPage1, F.RibbonControl1.SelectedPage)
                   ' {Home} selects the Home page, and {DisableAll} hides the Insert, RibbonPage1
                   ' and View pages while Home stays visible.
                   File.WriteAllText(Doc, "{Home} {DisableAll}")
                   F.RichEditControl.LoadDocument(Doc)
                   Assert.Same(F.HomeRibbonPage1, F.RibbonControl1.SelectedPage)
                   Assert.True(F.HomeRibbonPage1.Visible)
                   Assert.False(F.InsertRibbonPage1.Visible Or F.RibbonPage1.Visible Or F.ViewRibbonPage1.Visible)
                   ' A document without {DisableAll} shows every page again.
                   File.WriteAllText(Doc, "plain")
                   F.RichEditControl.LoadDocument(Doc)
                   Assert.True(F.InsertRibbonPage1.Visible And F.RibbonPage1.Visible And F.ViewRibbonPage1.Visible)
               End Sub)
    End Sub
End Class
