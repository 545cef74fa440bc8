' Licence and activation, purchase of runs, linked account, and the application menu's
' My Music, ScreenSnap, Update, Feedback and Translate.
Public Class LicenceTests
    Inherits MenuSteps
    Private Const Name As String = "Jane Example", Serial As String = "QX7310428"

    ' The trial dialog's activation (from Manage licence while not activated) asks the licence
    ' server stand-in, which refuses a made-up name and serial.
    <Fact>
    Public Sub TrialDialogActivationIsRefusedByTheLicenceServer()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim State As String = ""
            Answer(Of Manage_License)(Sub(m)
                State = m.TileItem4.Text2
                Ui.Invoke(m, "TileItem4_ItemClick", m.TileItem4, New DevExpress.XtraEditors.TileItemEventArgs)
            End Sub)
            Answer(Of NewTrial)(Sub(t)
                Try
                    Assert.Same(t.WizardPage1, t.WizardControl1.SelectedPage)
                    t.TextEdit2.Text = Name
                    t.TextEdit1.Text = Serial
                    WizardButton(t.WizardControl1, t.WizardControl1.NextText).PerformClick()
                    Assert.Same(t.WizardPage1, t.WizardControl1.SelectedPage)
                Finally
                    t.Close()
                End Try
            End Sub)
            ClickMenu(Forms.BackstageControl.btnManageLicence)
            Forms.NewTrial = Nothing
            Done()
            Assert.Equal("License: Trial", State)
            Assert.Equal({"Your license might be incorrect, please try again or check your name or serial."}, Messages)
            Assert.False(Settings.Activated)
        End Sub)
    End Sub

    ' The Licence screen (Settings) shows the state and opens the activation wizard, whose Next
    ' is enabled only while both name and serial are typed; the server refuses them.
    <Fact>
    Public Sub ActivationWizardNeedsNameAndSerialAndIsRefused()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Enabled As New List(Of Boolean)
            Answer(Of Global.MemoPad.Settings)(Sub(s)
                Try
                    Assert.Equal("MemoPad is not currently activated with any serial!", s.LabelControl1.Text)
                    Assert.False(s.SimpleButton1.Enabled)
                    s.SimpleButton2.PerformClick()
                Finally
                    s.Close()
                End Try
            End Sub)
            Answer(Of ActivateMemoPad)(Sub(a)
                Dim NextButton = WizardButton(a.WizardControl1, a.WizardControl1.NextText)
                Try
                    NextButton.PerformClick()
                    Assert.Same(a.WizardPage1, a.WizardControl1.SelectedPage)
                    ' One step a path of each field's handler: other field empty, Next on, Next off.
                    Dim Typed(,) = {{Name, ""}, {"", Serial}, {Name, Serial}, {"", Serial}, {Name, ""}, {Name, Serial}}
                    For i = 0 To Typed.GetLength(0) - 1
                        a.TextEdit2.Text = Typed(i, 0)
                        a.TextEdit1.Text = Typed(i, 1)
                        Enabled.Add(NextButton.Enabled)
                    Next
                    NextButton.PerformClick()
                    Assert.Same(a.WizardPage1, a.WizardControl1.SelectedPage)
                Finally
                    WizardButton(a.WizardControl1, "Cancel").PerformClick()
                End Try
            End Sub)
            ClickMenu(Forms.BackstageControl.btnLicence)
            Done()
            Assert.Equal({False, False, True, False, False, True}, Enabled)
            Assert.Equal({"Your license might be incorrect, please try again or check your name or serial."}, Messages)
            Assert.False(Settings.Activated)
        End Sub)
    End Sub

    ' Activated, Manage licence's check is refused by the licence server as not genuine, which
    ' removes the activation; then its check and remove answer not activated; the trial dialog's offline
    ' activation wants both fields, then stores the key in the registry.
    <Fact>
    Public Sub ManageLicenceCheckIsRefusedAndOfflineKeyIsStored()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Names = {"/MemoPad/CurrentLicense", "/MemoPad/CurrentLicenseName"}
            Dim Hive = Microsoft.Win32.Registry.CurrentUser
            Dim Before = Names.Select(Function(n) Hive.GetValue(n)).ToArray()
            Dim Stored As Object() = Nothing
            Settings.Activated = True : Settings.FullName = Name : Settings.Serial = Serial
            Try
                Answer(Of Manage_License)(Sub(m)
                    Dim Click As New DevExpress.XtraEditors.TileItemEventArgs
                    Ui.Invoke(m, "TileItem4_ItemClick", m.TileItem4, Click)
                    Ui.Invoke(m, "tiSettings_ItemClick", Nothing, Click)
                    Ui.Invoke(m, "TileItem1_ItemClick", m.TileItem1, Click)
                    Ui.Invoke(m, "TileItem4_ItemClick", m.TileItem4, Click)
                End Sub)
                Answer(Of NewTrial)(Sub(t)
                    Try
                        Ui.Invoke(t, "SimpleButton1_Click")
                        t.TextEdit2.Text = Name
                        t.TextEdit1.Text = Serial
                        Ui.Invoke(t, "SimpleButton1_Click")
                        Stored = Names.Select(Function(n) Hive.GetValue(n)).ToArray()
                    Finally
                        t.Close()
                    End Try
                End Sub)
                ClickMenu(Forms.BackstageControl.btnManageLicence)
                Forms.NewTrial = Nothing
                Done()
            Finally
                Settings.Activated = False
                For i = 0 To Names.Length - 1
                    If Before(i) Is Nothing Then Hive.DeleteValue(Names(i), False) Else Hive.SetValue(Names(i), Before(i))
                Next
            End Try
            Assert.Equal({"MemoPad is already activated, a license check will now be performed.",
                          "You're license is not genuine, please re-activate MemoPad and try again.",
                          "There is no license to check, MemoPad is not activated so no license check can be started.",
                          "There is no license to remove. Action aborted!", "Please type a genuine key and license name.",
                          "When a internet connection is available, MemoPad will try and activate your key on startup."}, Messages)
            Assert.Equal(New Object() {Serial, Name}, Stored)
            Assert.False(Settings.Activated)
            Assert.Equal("", Settings.Serial)
        End Sub)
    End Sub
End Class

Public Class AccountTests
    Inherits MenuSteps

    ' Buying runs from the trial dialog asks to log in and the sign-in stand-in refuses; a
    ' signed-in purchase is left unpaid by the points stand-in. No runs are added.
    <Fact>
    Public Sub PurchaseRunsAsksToLogInAndAddsNoRuns()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Runs = Settings.RunsLeft
            Dim Buttons As New List(Of Boolean)
            Dim Trial = Forms.NewTrial
            Answer(Of PurchaseRuns)(Sub(p)
                Try
                    Buttons.AddRange({p.SimpleButton2.Enabled, p.SimpleButton1.Enabled})
                    p.SimpleButton2.PerformClick()
                Finally
                    p.Close()
                End Try
            End Sub)
            Answer(Of Status)(AddressOf SignIn)
            Ui.Invoke(Trial, "LinkLabel2_LinkClicked", Trial.LinkLabel2, New LinkLabelLinkClickedEventArgs(Nothing))
            Done()
            Assert.Equal({True, False}, Buttons)
            Assert.Equal(3, Messages.Count)
            Assert.StartsWith("You need to login before purchasing", Messages(0))
            Assert.StartsWith("Could not sign in", Messages(1))
            Assert.StartsWith("You need to login or try again", Messages(2))
            Messages.Clear()
            Settings.KUsername = "tester"
            Try
                Answer(Of PurchaseRuns)(Sub(p)
                    Try
                        p.TrackBarControl1.Value = 5
                        p.SimpleButton1.PerformClick()
                    Finally
                        p.Close()
                    End Try
                End Sub)
                Ui.Invoke(Trial, "LinkLabel2_LinkClicked", Trial.LinkLabel2, New LinkLabelLinkClickedEventArgs(Nothing))
                Done()
            Finally
                Settings.KUsername = ""
            End Try
            Assert.StartsWith("Talvivex Points did not accept the payment of 10 points for 5 runs", Assert.Single(Messages))
            Assert.Equal(Runs, Settings.RunsLeft)
        End Sub)
    End Sub

    ' Link account's sign-in stand-in leaves MemoPad unlinked; Remove clears a linked account.
    <Fact>
    Public Sub LinkAccountStaysUnlinkedAndRemoveClearsTheAccount()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Answer(Of LinkAccount)(Sub(l)
                Try
                    Assert.False(l.SimpleButton2.Visible)
                    l.SimpleButton1.PerformClick()
                Finally
                    l.Close()
                End Try
            End Sub)
            Answer(Of PremiumLicenseCheck)(AddressOf SignIn)
            ClickMenu(Forms.BackstageControl.btnLinkAccount)
            Done()
            Assert.StartsWith("Could not sign in", Assert.Single(Messages))
            Assert.False(Settings.PremiumRegistered)
            Assert.Equal("", Settings.PremiumEmail)
            Settings.PremiumRegistered = True
            Settings.PremiumEmail = "jane@example.com"
            Settings.PremiumPassword = "secret"
            Dim Closed As Boolean
            Answer(Of LinkAccount)(Sub(l)
                Try
                    l.SimpleButton2.PerformClick()
                    Closed = Not l.Visible
                Finally
                    l.Close()
                End Try
            End Sub)
            ClickMenu(Forms.BackstageControl.btnLinkAccount)
            Done()
            Assert.True(Closed)
            Assert.False(Settings.PremiumRegistered)
            Assert.Equal("", Settings.PremiumEmail)
            Assert.Equal("", Settings.PremiumPassword)
        End Sub)
    End Sub

    ''' <summary>Signs in to a Talvivex stand-in with a made-up account, then leaves it.</summary>
    Private Sub SignIn(ByVal Form As TalvivexSignIn)
        Try
            Form.TextEdit1.Text = "jane@example.com"
            Form.TextEdit2.Text = "secret"
            Form.AcceptButton.PerformClick()
        Finally
            Form.Close()
        End Try
    End Sub
End Class

Public Class MenuScreenTests
    Inherits MenuSteps

    ' A file chosen in My Music shows in the application menu's music panel, which pauses and
    ' plays it.
    <Fact>
    Public Sub MyMusicPlaysAndPausesTheChosenFile()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Wav = Path.Combine(Folder, "Tune.wav")
            Using w As New BinaryWriter(File.Create(Wav))
                w.Write("RIFF".ToCharArray()) : w.Write(36 + 800) : w.Write("WAVEfmt ".ToCharArray())
                w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(8000) : w.Write(1S) : w.Write(8S)
                w.Write("data".ToCharArray()) : w.Write(800) : w.Write(Enumerable.Repeat(CByte(128), 800).ToArray())
            End Using
            ClickMenu(Forms.BackstageControl.btnMusic)
            Dim Music = Forms.MyMusic
            Assert.True(Music.Visible)
            Music.OpenFileDialog1.FileName = Wav
            Ui.Invoke(Music, "OpenFileDialog1_FileOk", Music.OpenFileDialog1, New System.ComponentModel.CancelEventArgs)
            Pump()
            Assert.False(Music.Visible)
            Dim Menu = Forms.BackstageControl
            Ui.Invoke(Forms.Form1.RibbonControl1, "OnApplicationButton")
            Try
                Assert.True(Menu.Panel1.Visible)
                Assert.Equal("Tune", Menu.Label1.Text)
                Dim Shown As New List(Of String) From {Menu.Button1.Text}
                For i = 1 To 3
                    Menu.Button1.PerformClick()
                    Shown.Add(Menu.Button1.Text)
                Next
                Assert.Equal({"Pause", "Play", "Pause", "Play"}, Shown)
                ' A file dragged onto the target, or the form, is taken as the chosen one.
                Dim Dropped = Path.Combine(Folder, "Dropped.wav")
                File.Copy(Wav, Dropped, True)
                ClickMenu(Menu.btnMusic)
                Dim Drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {Dropped}), 0, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
                Ui.Invoke(Music, "OnDragEnter", Drop)
                Assert.Equal(DragDropEffects.Copy, Drop.Effect)
                Drop.Effect = DragDropEffects.None
                Ui.Invoke(Music.Panel2, "OnDragEnter", Drop)
                Assert.Equal(DragDropEffects.Copy, Drop.Effect)
                Ui.Invoke(Music.Panel2, "OnDragDrop", Drop)
                Pump()
                Assert.False(Music.Visible)
                Assert.Equal("Dropped", Menu.Label1.Text)
            Finally
                Forms.Form1.RibbonControl1.HideApplicationButtonContentControl()
            End Try
            Assert.Empty(Messages)
        End Sub)
    End Sub

    ' ScreenSnap waits the chosen seconds (Count), then puts a screen capture into the document.
    <Fact>
    Public Sub ScreenSnapPutsACaptureIntoTheDocument()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Editor = Forms.Form1.RichEditControl
            Dim Wait As String = ""
            Answer(Of Time_out)(Sub(t)
                t.TrackBar1.Value = 3
                Wait = t.Label1.Text
                t.SimpleButton1.PerformClick()
            End Sub)
            ClickMenu(Forms.BackstageControl.btnScreenSnap)
            Done()
            Assert.Equal("Wait 3 Seconds until capture...", Wait)
            Dim Counter = Forms.Count
            Assert.True(Counter.Visible)
            Assert.Equal("3", Counter.Label2.Text)
            Assert.DoesNotContain("\pict", Editor.RtfText)
            Pump(4500)
            Dim After = Editor.RtfText
            Editor.Modified = False
            Editor.CreateNewDocument()
            Assert.False(Counter.Visible)
            Assert.Contains("\pict", After)
            Assert.Empty(Messages)
        End Sub)
    End Sub

    ' Update downloads UpdateDownloadLink (a local server) to MemoPadUpdate.exe beside the
    ' program (the next start puts it in place of MemoPad.exe: DocumentTests' start test). While it
    ' downloads, closing is refused with a message; a signed-in user's points are set to 30, once.
    <Fact>
    Public Sub UpdateIsDownloadedBesideMemoPad()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Here = Application.StartupPath
            Dim Program = Path.Combine(Here, "MemoPad.exe"), Update = Path.Combine(Here, "MemoPadUpdate.exe"), Old = Path.Combine(Here, "MemoPad_Old.exe")
            Assert.False(File.Exists(Program) OrElse File.Exists(Update) OrElse File.Exists(Old), "the test host's folder holds a MemoPad file")
            Dim Body = Text.Encoding.ASCII.GetBytes("MemoPad 12.1" & New String("."c, 200000))
            Dim Closed As New Threading.ManualResetEventSlim
            Dim Server = Serve("Content-Length: " & Body.Length, Sub(Output)
                Output.Write(Body, 0, 100000)
                Closed.Wait(10000)
                Output.Write(Body, 100000, Body.Length - 100000)
            End Sub)
            Try
                Users("INSERT INTO Users VALUES ('update.test', 5) ON DUPLICATE KEY UPDATE Points = 5")
                Settings.KUsername = "update.test"
                Settings.KPassword = "secret"
                Settings.UpdateDownloadLink = "http://127.0.0.1:" & CType(Server.LocalEndpoint, Net.IPEndPoint).Port & "/MemoPad.exe"
                MessageAnswer = "No"
                Answer(Of DownloadUpdate)(Sub(d)
                    d.Close()
                    Closed.Set()
                End Sub)
                ClickMenu(Forms.BackstageControl.btnUpdate)
                Done()
                Assert.Equal(Body, File.ReadAllBytes(Update))
                Assert.Equal({"You cannot cancel updating MemoPad, please wait until it completes...",
                              "A restart is required to complete the update, all of your current work will be erased. Would you like to restart MemoPad now?"}, Messages)
                Assert.Equal("30", Users("SELECT Points FROM Users WHERE Username = 'update.test'"))
                Assert.Empty(Application.OpenForms.OfType(Of WaitForm1)())
            Finally
                MessageAnswer = "OK"
                Server.Stop()
                Settings.UpdateDownloadLink = ""
                Settings.KUsername = ""
                Settings.KPassword = ""
                For Each f In {Program, Update, Old}
                    File.Delete(f)
                Next
            End Try
        End Sub)
    End Sub

    ' A download that breaks off says so and leaves no MemoPadUpdate.exe for the next start to put
    ' in place of MemoPad.exe; the points server out of reach (before that) says so and leaves no wait form up.
    <Fact>
    Public Sub UpdateThatBreaksOffSaysSoAndLeavesNothingToApply()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Update = Path.Combine(Application.StartupPath, "MemoPadUpdate.exe")
            ' One chunk of 1000 bytes, then the connection closes once the points failure has been answered.
            Dim Server = Serve("Transfer-Encoding: chunked", Sub(Output)
                Dim Chunk = Text.Encoding.ASCII.GetBytes("3e8" & vbCrLf & New String("."c, 1000) & vbCrLf)
                Output.Write(Chunk, 0, Chunk.Length)
                Threading.SpinWait.SpinUntil(Function() Messages.Count > 0, 10000)
            End Sub)
            Try
                Settings.KUsername = "update.test"
                Settings.KPassword = "secret"
                Settings.LicenseServer = "127.0.0.2"
                Settings.UpdateDownloadLink = "http://127.0.0.1:" & CType(Server.LocalEndpoint, Net.IPEndPoint).Port & "/MemoPad.exe"
                MessageAnswer = "No"
                ClickMenu(Forms.BackstageControl.btnUpdate)
                Assert.Equal(2, Messages.Count)
                Assert.DoesNotContain("A restart is required to complete the update, all of your current work will be erased. Would you like to restart MemoPad now?", Messages)
                Assert.False(File.Exists(Update))
                Assert.Empty(Application.OpenForms.OfType(Of WaitForm1)())
            Finally
                MessageAnswer = "OK"
                Server.Stop()
                Settings.UpdateDownloadLink = ""
                Settings.LicenseServer = "127.0.0.1"
                Settings.KUsername = ""
                Settings.KPassword = ""
                File.Delete(Update)
            End Try
        End Sub)
    End Sub

    ' With no UpdateDownloadLink, Update says so, fetches nothing and closes; so with a link that
    ' is no address.
    <Fact>
    Public Sub UpdateWithoutALinkSaysSo()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Settings.UpdateDownloadLink = ""
            ' ShowDialog returns once the window has closed itself.
            ClickMenu(Forms.BackstageControl.btnUpdate)
            Assert.Equal({"No update download source could be found, aborting operation!"}, Messages)
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "MemoPadUpdate.exe")))
            Try
                Settings.UpdateDownloadLink = "MemoPad.exe"
                ClickMenu(Forms.BackstageControl.btnUpdate)
                Assert.Equal(2, Messages.Count)
                Assert.False(File.Exists(Path.Combine(Application.StartupPath, "MemoPadUpdate.exe")))
            Finally
                Settings.UpdateDownloadLink = ""
            End Try
        End Sub)
    End Sub

    ''' <summary>Runs SQL on the Users table of the licence-server stand-in as its owner (MemoPad's account may
    ''' not insert); gives what it prints.</summary>
    Private Shared Function Users(ByVal Sql As String) As String
        Dim Socket = Path.Combine(If(Environment.GetEnvironmentVariable("LICENCE_SERVER_DIR"), "/tmp/memopad-licence-server"), "mariadb.sock")
        Dim Client = Process.Start(New ProcessStartInfo("mariadb", "--no-defaults --user=" & Environment.UserName & " --socket=" & Socket &
                                                        " -N -D ""<db-name>"" -e """ & Sql & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Printed = Client.StandardOutput.ReadToEnd().Trim()
        Client.WaitForExit()
        Return Printed
    End Function

    ' Feedback (status bar) and Translate (application menu) open their web pages with no
    ' internet and stay usable.
    <Fact>
    Public Sub FeedbackAndTranslateOpenAndStayUsable()
        Ui.Run(Sub()
            StartMemoPad()
            Messages.Clear()
            Dim Opened As New List(Of String)
            Answer(Of Feedback)(Sub(f)
                Pump(500)
                Opened.Add(f.Visible & " " & f.Size.ToString())
                f.Close()
            End Sub)
            Forms.Form1.BarStaticItem2.PerformClick()
            Answer(Of Translate)(Sub(f)
                Pump(500)
                Opened.Add(f.Visible & " " & f.Web.Visible)
                f.Close()
            End Sub)
            ClickMenu(Forms.BackstageControl.btnTranslate)
            Done()
            Assert.Equal({"True {Width=759, Height=469}", "True True"}, Opened)
            Assert.Empty(Messages)
        End Sub)
    End Sub
End Class

''' <summary>Steps the tests above share.</summary>
Public MustInherit Class MenuSteps
    Private Shared Failure As Exception

    ''' <summary>
    ''' Answers the next modal T from its own message loop once nothing it opened (such as a message box
    ''' in its Load) is up, so that what the answer opens is answered in turn; a failure closes T and is kept for Done.
    ''' </summary>
    Protected Shared Sub Answer(Of T As Form)(ByVal Handle As Action(Of T))
        Ui.WhenShown(Of T)(Sub(f)
            Dim Wait As New Timer With {.Interval = 20}
            AddHandler Wait.Tick, Sub()
                If Application.OpenForms.Cast(Of Form)().SkipWhile(Function(o) o IsNot f).Skip(1).Any(Function(o) o.Visible AndAlso o.Modal) Then Return
                Wait.Dispose()
                Try
                    Handle(f)
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                    f.Close()
                End Try
            End Sub
            Wait.Start()
        End Sub)
    End Sub

    ''' <summary>Throws the first failure met in an answer since the last call.</summary>
    Protected Shared Sub Done()
        Dim Met = Failure
        Failure = Nothing
        If Met IsNot Nothing Then Throw New Exception(Met.Message, Met)
    End Sub

    ''' <summary>Clicks an entry of the application menu, opening the menu with the application button first.</summary>
    Protected Shared Sub ClickMenu(ByVal Entry As Button)
        If Not Entry.Visible Then Ui.Invoke(Forms.Form1.RibbonControl1, "OnApplicationButton")
        Entry.PerformClick()
    End Sub

    Protected Shared Function WizardButton(ByVal Wizard As DevExpress.XtraWizard.WizardControl, ByVal Caption As String) As Button
        Return Wizard.Controls.OfType(Of Button)().First(Function(b) b.Text = Caption)
    End Function
End Class
