Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test support: every MemoPad test runs on one UI thread, as the program does. Message boxes are
''' answered (their texts kept in Messages) and modal dialogs handed to the answers a test queued,
''' from a timer that ticks inside the dialog's own message loop. Settings and files go to a
''' temporary folder for the whole run.
''' </summary>
Friend Module Ui
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "MemoPad.Tests", Guid.NewGuid().ToString("N"))
    ''' <summary>Pictures go here, a folder no file dialog shows: Mono's dialog makes thumbnails of the pictures in
    ''' the folder it shows on a thread that deadlocks with the UI thread when the dialog closes meanwhile.</summary>
    Public ReadOnly Pictures As String = Path.Combine(Folder, "pictures")
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button a message box is answered with, by its text; any other box is closed.</summary>
    Public MessageAnswer As String = "OK"
    Private ReadOnly Answers As New List(Of Func(Of Form, Boolean))
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Blocked As String
    Private AnswerFailure As Exception

    ''' <summary>Runs the action on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Run(ByVal Action As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                UiThread = New Thread(AddressOf RunQueue) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        If Blocked IsNot Nothing Then Throw New TimeoutException("The UI thread is still held by an earlier test: " & Blocked)
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         Action()
                         Pump()
                     Catch ex As Exception
                         Failure = ex
                     Finally
                         If Failure Is Nothing Then Failure = AnswerFailure
                         AnswerFailure = Nothing
                         Done.Set()
                     End Try
                 End Sub)
        If Not Done.Wait(TimeSpan.FromMinutes(2)) Then
            ' Which test, and what is still open, say where it stopped (read from this thread: a failure is all that is left).
            Blocked = New StackTrace().GetFrames().Select(Function(s) s.GetMethod()).Last(Function(m) m.DeclaringType IsNot Nothing AndAlso m.DeclaringType.Name.EndsWith("Tests")).Name
            Blocked &= ", open: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & " """ & f.Text & """")) & ". Messages: " & String.Join(" | ", Messages)
            Throw New TimeoutException("The UI thread did not finish in " & Blocked)
        End If
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    Private Sub RunQueue()
        Directory.CreateDirectory(Pictures)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Folder, "config"))
        ' Mono's file dialogs open in the folder kept from the last one (~/.mono/mwf_config, maybe gone): here, this one.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Folder})
        ' What a handler throws inside a dialog's loop fails the test, where Mono would show its own dialog.
        AddHandler Application.ThreadException, Sub(s, e) If AnswerFailure Is Nothing Then AnswerFailure = e.Exception
        Dim Timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Timer.Tick, AddressOf Answer
        Timer.Start()
        For Each Action As Action In Work.GetConsumingEnumerable()
            Action()
        Next
    End Sub

    ''' <summary>Queues an answer for the next modal form of type T, shown while the test runs. An answer that
    ''' fails closes its form and fails the test.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal Handle As Action(Of T))
        Answers.Add(Function(f)
                        If Not TypeOf f Is T Then Return False
                        Try
                            Handle(DirectCast(f, T))
                        Catch ex As Exception
                            If AnswerFailure Is Nothing Then AnswerFailure = ex
                            f.Close()
                        End Try
                        Return True
                    End Function)
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim Field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Field IsNot Nothing Then
                If f.Tag Is Nothing Then
                    f.Tag = "answered"
                    Messages.Add(CStr(Field.GetValue(f)))
                    Dim Choice As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = MessageAnswer)
                    If Choice IsNot Nothing Then Choice.PerformClick() Else f.Close()
                End If
                Return
            End If
            Dim Match As Func(Of Form, Boolean) = Answers.FirstOrDefault(Function(a) a(f))
            If Match IsNot Nothing Then
                Answers.Remove(Match)
                Return
            End If
        Next
    End Sub

    ''' <summary>Lets the windows handle what is waiting in their queue.</summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim Until As Date = Date.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < Until
    End Sub

    ''' <summary>Every control inside the parent, at any depth.</summary>
    Public Function Descendants(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>Calls a handler or other member the form keeps private, as its event would.</summary>
    Public Function Invoke(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Dim Method As MethodInfo = Target.GetType().GetMethod(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static)
        Try
            Return Method.Invoke(Target, If(Args.Length = 0 AndAlso Method.GetParameters().Length = 2, {Target, EventArgs.Empty}, Args))
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>MemoPad's default form instances, as its own code reaches them.</summary>
    Public ReadOnly Property Forms As Global.MemoPad.My.MyProject.MyForms
        Get
            Return Global.MemoPad.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As Global.MemoPad.My.MySettings
        Get
            Return Global.MemoPad.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Starts MemoPad as its start does (splash, then Form1), with the trial answered by Continue trial.</summary>
    Public Sub StartMemoPad()
        If Forms.Form1.Visible Then Return
        Settings.Activated = False
        If Settings.RunsLeft < 1 Then Settings.RunsLeft = 30
        Dim Splash As Splash = Forms.Splash
        Splash.Show()
        Pump()
        WhenShown(Of NewTrial)(Sub(f) Invoke(f, "CommandLink1_Click"))
        Splash.Close()
        Forms.Form1.Show()
        Pump()
    End Sub

    ''' <summary>Answers one request on a free port of 127.0.0.1 with 200, the header given and what Send writes,
    ''' then closes the connection.</summary>
    Public Function Serve(ByVal Header As String, ByVal Send As Action(Of Stream)) As Net.Sockets.TcpListener
        Dim Server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Server.Start()
        Task.Run(Sub()
            Try
                Using Client = Server.AcceptTcpClient(), Output = Client.GetStream()
                    Dim Request As String = "", Buffer(4095) As Byte, Read As Integer
                    Do
                        Read = Output.Read(Buffer, 0, Buffer.Length)
                        Request &= Text.Encoding.ASCII.GetString(Buffer, 0, Read)
                    Loop Until Read = 0 OrElse Request.Contains(vbCrLf & vbCrLf)
                    Dim Head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & Header & vbCrLf & vbCrLf)
                    Output.Write(Head, 0, Head.Length)
                    Send(Output)
                End Using
            Catch ex As Exception
            End Try
        End Sub)
        Return Server
    End Function
End Module
