' Start and trial gate, and the command line. MemoPad reads its arguments with Command(), which
' comes from the process's own arguments, so these start MemoPad.exe as its start command does, on a
' display of their own with a settings folder of their own, and work it through its windows with xdotool.
Public Class StartTests
    <Fact>
    Public Sub ContinueTrialTakesOneRunAndOpensAnUntitledDocument()
        Using X As New Display()
            ' A theme saved before activation is replaced at start.
            X.Store("Theme", "Blueprint")
            X.Start("")
            X.Click(X.WaitFor("^30 executions remaining$", "^Continue trial$"))
            Dim Editor As String = X.WaitFor("^MemoPad 12.0 - Untitled$")
            Assert.Equal("29", X.Setting("RunsLeft"))
            ' After a ribbon tab click, the editor clicked into still takes the keys typed.
            X.Click(X.WaitFor("^Insert$"))
            X.Click(Editor, 400, 400)
            X.Type("one two")
            X.WaitFor("^Words: 2$")
            Assert.Equal("Office 2010 Blue", X.Setting("Theme"))
            ' The next start counts from there; Cancel ends the program.
            X.Start("")
            X.Click(X.WaitFor("^29 executions remaining$", "^Cancel$"))
            Assert.True(X.Program.WaitForExit(30000), "Cancel left MemoPad running")
            Assert.Equal("29", X.Setting("RunsLeft"))
        End Using
    End Sub

    <Fact>
    Public Sub NoRunsLeftKeepsTheEditorDisabled()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Runs As Integer = Settings.RunsLeft, Label As String = Nothing, CanContinue As Boolean = True
                   Settings.RunsLeft = 0
                   WhenShown(Of NewTrial)(Sub(f)
                                              Label = f.ThemedLabel1.Text
                                              CanContinue = f.CommandLink1.Enabled
                                              f.Close()
                                          End Sub)
                   ' As Form1's Load shows it for a copy that is not activated.
                   Forms.NewTrial.ShowDialog()
                   Dim Editor = Forms.Form1.RichEditControl
                   Dim Disabled As Boolean = Not Editor.Enabled AndAlso Not Forms.Form1.RibbonControl1.Enabled
                   Settings.RunsLeft = Runs
                   Editor.Enabled = True
                   Forms.Form1.RibbonControl1.Enabled = True
                   Assert.Equal("No executions are remaining", Label)
                   Assert.False(CanContinue)
                   Assert.True(Disabled, "the editor is usable with no runs left")
               End Sub)
    End Sub

    <Fact>
    Public Sub CommandLineChoosesWhatOpens()
        Using X As New Display()
            Dim Note As String = Path.Combine(Ui.Folder, "Command line.rtf")
            File.WriteAllText(Note, "{\rtf1 Opened from the command line\par}")
            Dim Cases = {"""" & Note & """", "MemoPad 12.0 - Command line.rtf",
                         Keyword("NewDoc"), "MemoPad 12.0 - Untitled",
                         Keyword("OpenDc"), "File name:",
                         Keyword("MemoPadOptions"), "Optimize Manually",
                         Keyword("BackStage"), "Document wizard"}
            For i As Integer = 0 To Cases.Length - 1 Step 2
                X.Start(Cases(i))
                X.Click(X.WaitFor("^Continue trial$"))
                X.WaitFor("^" & Cases(i + 1).Replace(".", "\.") & "$")
            Next
            ' With no runs left, closing the trial dialog leads to a message, then MemoPad ends.
            X.Store("RunsLeft", "0")
            X.Start(Keyword("MemoPadOptions"))
            X.Close(X.WaitFor("^No executions are remaining$", "^MemoPad 12.0 - Trial$"))
            X.Click(X.WaitFor("^Register MemoPad!$", "^OK$"))
            Assert.True(X.Program.WaitForExit(30000), "MemoPad kept running after the message")
        End Using
    End Sub

    ''' <summary>A keyword argument with its quotes, as Windows passes "NewDoc" (the escapes are for Mono's shell-style split).</summary>
    Private Shared Function Keyword(ByVal Word As String) As String
        Return "\""" & Word & "\"""
    End Function

    ''' <summary>
    ''' A virtual display of its own (Xvfb) with one MemoPad at a time started on it, as the start
    ''' command starts it, with its settings in a folder of its own. It does not reset when its last
    ''' client goes, which would refuse the next MemoPad that connects meanwhile.
    ''' </summary>
    Private Class Display
        Implements IDisposable
        Private ReadOnly Server As Process
        Private ReadOnly Name As String
        Private ReadOnly Config As String = Path.Combine(Ui.Folder, Guid.NewGuid().ToString("N"))
        Public Program As Process

        Public Sub New()
            Server = Process.Start(New ProcessStartInfo("Xvfb", "-displayfd 1 -screen 0 1280x1024x24 -nolisten tcp -noreset") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Name = ":" & Server.StandardOutput.ReadLine().Trim()
            Directory.CreateDirectory(Path.Combine(Config, "MemoPad"))
        End Sub

        ''' <summary>Starts MemoPad.exe with these arguments (the one before is ended).</summary>
        Public Sub Start(ByVal Arguments As String)
            [End]()
            Dim Exe As String = GetType(Form1).Assembly.Location
            Dim Info As New ProcessStartInfo("mono", """" & Exe & """ " & Arguments) With {.UseShellExecute = False, .WorkingDirectory = Path.GetDirectoryName(Exe)}
            Info.EnvironmentVariables("DISPLAY") = Name
            Info.EnvironmentVariables("MONO_IOMAP") = "all"
            Info.EnvironmentVariables("XDG_CONFIG_HOME") = Config
            Program = Process.Start(Info)
        End Sub

        ''' <summary>Waits until a window with each name (a pattern) is shown; gives the last one's id.</summary>
        Public Function WaitFor(ParamArray Names() As String) As String
            Dim Until As Date = Date.Now.AddSeconds(60)
            For Each Pattern As String In Names
                Do
                    Dim Found As String = Xdotool("search --onlyvisible --name """ & Pattern & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
                    If Found IsNot Nothing Then
                        If Pattern Is Names.Last() Then Return Found
                        Exit Do
                    End If
                    If Date.Now > Until OrElse Program.HasExited Then Throw New Exception("No window " & Pattern & " is shown.")
                    Threading.Thread.Sleep(200)
                Loop
            Next
            Return Nothing
        End Function

        Public Sub Click(ByVal Window As String, Optional ByVal X As Integer = 12, Optional ByVal Y As Integer = 8)
            Xdotool("mousemove --window " & Window & " " & X & " " & Y & " click 1")
        End Sub

        Public Sub Type(ByVal Text As String)
            Xdotool("type --delay 50 """ & Text & """")
        End Sub

        ''' <summary>
        ''' Asks a form to close, as a window manager's close button does: WM_DELETE_WINDOW to the X window
        ''' that holds the named one (Mono names the inner window of a form).
        ''' </summary>
        Public Sub Close(ByVal Window As String)
            Dim X As IntPtr = XOpenDisplay(Name)
            Dim Root, Parent, Children As IntPtr, Count As Integer
            XQueryTree(X, New IntPtr(CLng(Window)), Root, Parent, Children, Count)
            XFree(Children)
            Dim Message(23) As Long
            Message(0) = 33 ' ClientMessage
            Message(2) = 1
            Message(3) = X.ToInt64()
            Message(4) = Parent.ToInt64()
            Message(5) = XInternAtom(X, "WM_PROTOCOLS", False).ToInt64()
            Message(6) = 32
            Message(7) = XInternAtom(X, "WM_DELETE_WINDOW", False).ToInt64()
            XSendEvent(X, Parent, False, IntPtr.Zero, Message)
            XCloseDisplay(X)
        End Sub

        ''' <summary>The stored value of a setting, as MemoPad saved it.</summary>
        Public Function Setting(ByVal Key As String) As String
            Return XDocument.Load(Path.Combine(Config, "MemoPad", "user.config")).Descendants("setting").Single(Function(s) s.@name = Key).Value
        End Function

        ''' <summary>Stores a setting for the next start, keeping the others.</summary>
        Public Sub Store(ByVal Key As String, ByVal Value As String)
            Dim File As String = Path.Combine(Config, "MemoPad", "user.config")
            Dim Doc As XDocument = If(IO.File.Exists(File), XDocument.Load(File), New XDocument(<configuration><userSettings><MemoPad.My.MySettings/></userSettings></configuration>))
            Doc.Descendants("setting").Where(Function(s) s.@name = Key).Remove()
            Doc.Descendants("MemoPad.My.MySettings").Single().Add(<setting name=<%= Key %> serializeAs="String"><value><%= Value %></value></setting>)
            Doc.Save(File)
        End Sub

        Private Function Xdotool(ByVal Arguments As String) As String
            Dim Info As New ProcessStartInfo("xdotool", Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Info.EnvironmentVariables("DISPLAY") = Name
            Using Tool As Process = Process.Start(Info)
                Dim Output As String = Tool.StandardOutput.ReadToEnd()
                Tool.WaitForExit()
                Return Output
            End Using
        End Function

        Private Sub [End]()
            If Program Is Nothing OrElse Program.HasExited Then Return
            Program.Kill()
            Program.WaitForExit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            [End]()
            Server.Kill()
            Server.WaitForExit()
        End Sub

        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XOpenDisplay(ByVal Name As String) As IntPtr
        End Function
        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XInternAtom(ByVal Display As IntPtr, ByVal Name As String, ByVal OnlyIfExists As Boolean) As IntPtr
        End Function
        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XSendEvent(ByVal Display As IntPtr, ByVal Window As IntPtr, ByVal Propagate As Boolean, ByVal Mask As IntPtr, ByVal Message() As Long) As Integer
        End Function
        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XQueryTree(ByVal Display As IntPtr, ByVal Window As IntPtr, ByRef Root As IntPtr, ByRef Parent As IntPtr, ByRef Children As IntPtr, ByRef Count As Integer) As Integer
        End Function
        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XFree(ByVal Data As IntPtr) As Integer
        End Function
        <Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XCloseDisplay(ByVal Display As IntPtr) As Integer
        End Function
    End Class
End Class
