' Web search of the text, locking the document, the document wizard.
Public Class ToolsTests

    <Fact>
    Public Sub SearchButtonsStartTheBrowserOnTheSelectionOrTheWholeText()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim F As Form1 = Forms.Form1
                   Dim Expected As String() = {"http://www.facebook.com/search.php?q=pad", "http://www.google.co.uk/#hl=en&q=pad",
                       "http://www.ebay.co.uk/sch/i.html?_from=R40&_trksid=p5197.m570.l1313&_nkw=pad&_sacat=See-All-Categories",
                       "http://uk.search.yahoo.com/search;_ylt=AsoTh?p=pad", "http://www.bing.com/search?q=pad",
                       "http://translate.google.com/#auto|fr|pad", "http://www.google.co.uk/#hl=en&q=memo%20pad"}
                   ' Started waits until the log holds as many lines as Expected has entries
                   ' (seven here), or ten seconds pass, so every click must start exactly one
                   ' browser call.
                   Dim Opened As List(Of String) = Started(Expected, Sub()
                                                                        InsertTests.Write("memo ", "pad")
                                                                        ' Each of these six buttons is pressed with "pad" as
                                                                        ' the search text, and BarButtonItem14 is pressed
                                                                        ' again below on "memo pad", which is why the
                                                                        ' google.co.uk address appears twice in Expected,
                                                                        ' once with q=pad and once with q=memo%20pad.
                                                                        For Each Item In {F.BarButtonItem13, F.BarButtonItem14, F.BarButtonItem15, F.BarButtonItem18, F.BarButtonItem19, F.BarButtonItem16}
                                                                            Item.PerformClick()
                                                                        Next
                                                                        InsertTests.Write("memo pad", "")
                                                                        F.BarButtonItem14.PerformClick()
                                                                    End Sub)
                   ' Both lists are sorted before comparing, so the test does not depend on the
                   ' order in which the started processes append to the log.
                   Assert.Equal(Expected.OrderBy(Function(a) a), Opened.OrderBy(Function(a) a))
                   InsertTests.Clean()
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs the action and gives the addresses a browser was started with: an xdg-open put first on PATH notes
    ''' each argument it is given on a line of its own.
    ''' </summary>
    Private Function Started(ByVal Addresses As String(), ByVal Action As Action) As List(Of String)
        ' Folder is the run's temporary folder from Ui, so the fake browser and its log never
        ' touch the real PATH folders.
        Dim Bin As String = Path.Combine(Folder, "browser"), Log As String = Path.Combine(Folder, "browser.log")
        Directory.CreateDirectory(Bin)
        ' The script is written with LF line endings for /bin/sh, and printf '%s\n' "$@" appends
        ' every argument as its own line, so one address gives one log line.
        File.WriteAllText(Bin & "/xdg-open", "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" >> '" & Log & "'" & vbLf)
        ' WriteAllText leaves the file without execute permission, so chmod must finish before
        ' Action runs or the program could not start the script.
        Process.Start(New ProcessStartInfo("chmod", "+x " & Bin & "/xdg-open") With {.UseShellExecute = False}).WaitForExit()
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepending Bin makes this xdg-open win over the system one; the Finally restores PATH
        ' even when Action throws, so later tests start the real programs.
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & OldPath)
        Try
            Action()
        Finally
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
        ' The script runs in separate processes that may finish after Action returns, so the UI is
        ' pumped while the log is polled for up to ten seconds.
        Dim Until As Date = Date.Now.AddSeconds(10)
        Do While (Not File.Exists(Log) OrElse File.ReadAllLines(Log).Length < Addresses.Length) AndAlso Date.Now < Until
            Pump()
        Loop
        ' With no log at all nothing was started, and an empty list lets the assertion report that
        ' instead of a missing-file exception.
        Return If(File.Exists(Log), File.ReadAllLines(Log).ToList(), New List(Of String))
    End Function

    <Fact>
    Public Sub LockKeepsTheEditorHiddenUntilTheRightPasswordOrEmail()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim F As Form1 = Forms.Form1
                   ' A refused close saves the document (to its file) and makes BackupDocs beside the program.
                   Dim Backup As String = Path.Combine(Application.StartupPath, "BackupDocs"), HadBackup As Boolean = Directory.Exists(Backup)
                   InsertTests.Write("Private", "")
                   ' The file name sits in the temporary folder, so the save made by a refused
                   ' close writes there.
                   F.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = Path.Combine(Folder, "locked.rtf")
                   ' Twice, as the second lock reuses the locked screen of the first.
                   For Each ByEmail As Boolean In {False, True}
                       ' Before marks the message count so that exactly two new message boxes can
                       ' be checked per pass, the last of them being the wrong-credentials
                       ' warning.
                       Dim Before As Integer = Messages.Count, HiddenWhileLocked, RefusedClose, RefusedWrong As Boolean, Hint As String = ""
                       InsertTests.Later(Of Lock_this_doc_)(Sub(l)
                                                                ' RadioButton2 is checked on the e-mail pass and
                                                                ' RadioButton1 on the password pass; both are set
                                                                ' explicitly because the second pass must not keep
                                                                ' the first pass's choice.
                                                                l.RadioButton2.Checked = ByEmail
                                                                l.RadioButton1.Checked = Not ByEmail
                                                                ' TextBox2 holds the hint, which the locked screen
                                                                ' shows as "Hint: the cat" on the password pass.
                                                                l.TextBox1.Text = "secret" : l.TextBox2.Text = "the cat"
                                                                l.TextBox3.Text = "me@example.org" : l.TextBox4.Text = "secret"
                                                                l.Button1.PerformClick()
                                                            End Sub)
                       InsertTests.Later(Of LockedDoc)(Sub(d)
                                                           ' Form1 must be hidden while the locked screen is
                                                           ' shown, so the document cannot be read behind it.
                                                           HiddenWhileLocked = Not F.Visible
                                                           Hint = d.LabelControl8.Text
                                                           d.Close()
                                                           ' Close is tried first; the screen still being
                                                           ' visible afterwards means the close was refused.
                                                           RefusedClose = d.Visible
                                                           ' The e-mail is right but the passwords are wrong,
                                                           ' so the screen must stay open and show the warning
                                                           ' checked below.
                                                           d.TextEdit1.Text = "me@example.org" : d.TextEdit2.Text = "wrong" : d.TextEdit4.Text = "wrong"
                                                           d.SimpleButton1.PerformClick()
                                                           RefusedWrong = d.Visible
                                                           ' The correct "secret" unlocks the screen, after
                                                           ' which Form1 is expected to be visible again.
                                                           d.TextEdit2.Text = "secret" : d.TextEdit4.Text = "secret"
                                                           d.SimpleButton1.PerformClick()
                                                       End Sub)
                       F.BarButtonItem17.PerformClick()
                       Assert.Equal({True, True, True, True}, {HiddenWhileLocked, RefusedClose, RefusedWrong, F.Visible})
                       Assert.Equal(Before + 2, Messages.Count)
                       Assert.Equal("Incorrect password or Email has been entered. Please try again.", Messages.Last())
                       ' The hint is checked only in password mode.
                       If Not ByEmail Then Assert.Equal("Hint: the cat", Hint)
                   Next
                   ' A BackupDocs folder that existed before the test is left in place; only the
                   ' one this test made is removed.
                   If Not HadBackup Then Directory.Delete(Backup)
                   InsertTests.Clean()
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentWizardAppendsTheTitleAndBodyInTheChosenStylesOnceATitleIsGiven()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim F As Form1 = Forms.Form1
                   InsertTests.Write("Intro", "")
                   F.RichEditControl.Modified = False
                   Dim Before As Integer = Messages.Count, PageAfterNoTitle As Integer, HeadingFont As String = Nothing, BodyFont As String = Nothing
                   InsertTests.Later(Of DocumentWizzard)(Sub(w)
                                                             ' The button is looked up on every call because the
                                                             ' same button reads Next on earlier pages and Finish
                                                             ' on the last, so one function pushes through the
                                                             ' whole wizard.
                                                             Dim NextButton As Func(Of Button) = Function() w.WizardControl1.Controls.OfType(Of Button)().First(Function(b) b.Text = w.WizardControl1.NextText OrElse b.Text = w.WizardControl1.FinishText)
                                                             ' Welcome page, then the title page left without a title.
                                                             NextButton().PerformClick()
                                                             ' Pressing Next with the title box still empty must
                                                             ' leave the wizard on page index 1 and show the
                                                             ' no-title message, both asserted below.
                                                             NextButton().PerformClick()
                                                             PageAfterNoTitle = w.WizardControl1.SelectedPageIndex
                                                             w.TextBox1.Text = "My Title"
                                                             w.SimpleButton1.PerformClick() ' heading Style 1
                                                             NextButton().PerformClick()
                                                             w.SimpleButton6.PerformClick() ' body Style 1
                                                             NextButton().PerformClick()
                                                             ' The font names are read from the preview labels,
                                                             ' so the checks below follow whatever fonts Style 1
                                                             ' uses rather than fixed names.
                                                             HeadingFont = w.LabelControl3.Font.Name : BodyFont = w.LabelControl8.Font.Name
                                                             NextButton().PerformClick()
                                                         End Sub)
                   ' Ui.Invoke calls the ribbon's private handler with (RibbonControl1,
                   ' EventArgs.Empty) because no arguments are passed and the handler takes two,
                   ' opening the application menu as a click would.
                   Ui.Invoke(F.RibbonControl1, "OnApplicationButton")
                   Forms.BackstageControl.MenuItem1.PerformClick()
                   ' Exactly one new message is expected: the no-title warning.
                   Assert.Equal({"No title has been entered. Please enter a title and then try again."}, Messages.Skip(Before))
                   Assert.Equal(1, PageAfterNoTitle)
                   Dim Box As RichTextBox = InsertTests.Editor()
                   Assert.Equal("IntroMy Title" & vbLf & "This is your document text style...", Box.Text)
                   ' "Intro" is 5 characters and "My Title" is 8, so Select(5, 8) covers the
                   ' title; the body starts at 5 + 8 + 1 = 14, after the line feed.
                   Box.Select(5, 8)
                   Assert.Equal(HeadingFont, Box.SelectionFont.Name)
                   Assert.Equal(16.0F, Box.SelectionFont.SizeInPoints)
                   Assert.True(Box.SelectionFont.Bold)
                   ' The heading colour is compared by ARGB value, since Color equality would also
                   ' compare how the colour was named.
                   Assert.Equal(Color.FromArgb(54, 95, 145).ToArgb(), Box.SelectionColor.ToArgb())
                   Box.Select(14, 10)
                   Assert.Equal(BodyFont, Box.SelectionFont.Name)
                   Assert.Equal(12.0F, Box.SelectionFont.SizeInPoints)
                   Assert.False(Box.SelectionFont.Bold)
                   ' Saved as RTF and opened again, the title keeps its own paragraph.
                   F.RichEditControl.Options.DocumentSaveOptions.CurrentFileName = Path.Combine(Folder, "wizard.rtf")
                   F.BarButtonItem5.PerformClick()
                   ' Reloading the saved RTF must give the same text, with the line feed after the
                   ' title still there.
                   F.RichEditControl.LoadDocument(Path.Combine(Folder, "wizard.rtf"))
                   Assert.Equal("IntroMy Title" & vbLf & "This is your document text style...", Box.Text)
                   InsertTests.Clean()
               End Sub)
    End Sub
End Class
