''' <summary>
''' A wizard that counts down trial runs and activates a license. On load it disables Form1's ribbon
''' and editor when RunsLeft is 0. Otherwise its continue link spends one run and closes, and
''' closing shows Form1. The license page checks a name and serial against a MySQL table on the
''' LicenseServer host. A match stores Activated, the serial and name, 30 runs, and two registry
''' values. SimpleButton1 instead stores the key in the registry only and marks the form Offline so
''' the server check is skipped. A caller sets IsActivate to open straight on the license page,
''' which also makes Cancel close the form rather than end the program.
''' </summary>
Public Class NewTrial
    Public IsForm2 As Boolean = False
    ''' <summary>
    ''' One connection and one command are kept for the life of the form and reused by each commit
    ''' of the license page. The command's parameters are cleared before each use.
    ''' </summary>
    Dim MySqlConnection3 As New MySql.Data.MySqlClient.MySqlConnection()
    ''' <summary>
    ''' Set this before showing the form. When True, Activated forces the license page with Back
    ''' disabled, and Cancel only closes the form instead of calling End.
    ''' </summary>
    Public IsActivate As Boolean = False
    Dim Myadapter3 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim sqlquary3 As String = ""
    Dim command3 As New MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' This is a public way to close the wizard; any exception from Close is swallowed.
    ''' </summary>
    Public Sub WizClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' SimpleButton1 sets this to True; while it is True, committing the license page does nothing.
    ''' Load sets it back to False each time the form loads.
    ''' </summary>
    Dim Offline As Boolean = False
    Private Sub NewTrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Offline = False
            ' In the code here, only CommandLink1 turns Form1's thumbnail buttons back on.
            Form1.DisableThumnailButtons()
            ' Only a count of exactly 0 locks the editor. For example, 5 shows "5 executions
            ' remaining" and enables everything, and so does any other nonzero value.
            If My.Settings.RunsLeft = 0 Then
                Me.CommandLink1.Enabled = False
                Form1.RibbonControl1.Enabled = False
                Form1.RichEditControl.Enabled = False
                Me.ThemedLabel1.Text = "No executions are remaining"
            Else
                Me.CommandLink1.Enabled = True
                Form1.RibbonControl1.Enabled = True
                Form1.RichEditControl.Enabled = True
                Me.ThemedLabel1.Text = My.Settings.RunsLeft & " executions remaining"
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub WizardControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.Click

    End Sub

    ''' <summary>
    ''' Without IsActivate, Cancel ends the whole process through End, so Form1 is never shown
    ''' again.
    ''' </summary>
    Private Sub WizardControl1_CancelClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        Try
            If IsActivate = True Then
                Me.Close()
            Else
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This spends one run; for example, 1 becomes 0, so the next load disables the editor. The
    ''' count is saved and then reloaded before closing, and FormClosing then shows Form1.
    ''' </summary>
    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        Try
            My.Settings.RunsLeft -= 1
            My.Settings.Save()
            My.Settings.Reload()
            Form1.EnableThumnailButtons()
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The license page opens only when GetIsNetworkAvailable reports an interface that is up; it
    ''' cannot tell whether the server can be reached.
    ''' </summary>
    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        Try
            If InternetConnectionCheck.IsInternetConnected() Then
                WizardControl1.SelectedPage = WizardPage1
            Else
                MsgBox("No internet connection has been found. Please connect to the internet and try again!", MsgBoxStyle.Information, "Info")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A count of 0 still shows Form1, though Load disabled its editor. Only a negative count ends
    ''' the process.
    ''' </summary>
    Private Sub NewTrial_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If My.Settings.RunsLeft >= 0 Then
                Form1.Show()
                Me.Close()
            Else
                End
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Errors from opening the browser are ignored.
    ''' </summary>
    Private Sub CommandLink4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink4.Click
        Try
            WebAddress.Open("http://www.talvivex.co.uk/welcome.php")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub WelcomeWizardPage1_PageCommit(ByVal sender As Object, ByVal e As System.EventArgs) Handles WelcomeWizardPage1.PageCommit

    End Sub

    Private Sub WizardControl1_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick

    End Sub

    ''' <summary>
    ''' This runs when the license page is committed. A thrown error, such as a server that cannot
    ''' be reached, lands in the Catch, which returns to WizardPage1 and closes the wait form.
    ''' </summary>
    Private Sub WizardPage1_PageCommit(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardPage1.PageCommit
        Try
            If Offline = True Then
            ElseIf InternetConnectionCheck.IsInternetConnected() Then
                ' The name and serial are sent as parameters, so their text is never spliced into
                ' the SQL.
                sqlquary3 = "SELECT * FROM MemoPadSerial WHERE NAME=@name AND SERIAL=@serial;"
                SplashScreenManager2.ShowWaitForm()
                ' The host comes from the LicenseServer setting, on the MySQL default port 3306.
                MySqlConnection3.ConnectionString = "server=" & My.Settings.LicenseServer & ";Port=3306; user id=talvivex; password=YOUR_DB_PASSWORD; database=klumbupremium"
                ' Open throws on a connection that is already open, so closing first lets a second
                ' commit reopen it; closing an already closed connection does nothing.
                MySqlConnection3.Close()
                MySqlConnection3.Open()
                command3.Connection = MySqlConnection3
                command3.CommandText = sqlquary3.ToString()
                command3.Parameters.Clear()
                command3.Parameters.AddWithValue("@name", TextEdit2.Text)
                command3.Parameters.AddWithValue("@serial", TextEdit1.Text)
                Myadapter3.SelectCommand = command3
                Dim myreader3 As MySql.Data.MySqlClient.MySqlDataReader
                myreader3 = command3.ExecuteReader
                ' No rows means there is no entry with this exact name and serial pair.
                If myreader3.HasRows = False Then
                    SplashScreenManager2.CloseWaitForm()
                    WizardControl1.SelectedPageIndex = 1
                    MsgBox("Your license might be incorrect, please try again or check your name or serial.", MsgBoxStyle.Information, "Info")
                Else
                    If myreader3.HasRows = True Then
                        My.Settings.Activated = True
                        My.Settings.Save()
                        My.Settings.Serial = TextEdit1.Text
                        My.Settings.FullName = TextEdit2.Text
                        My.Settings.Save()
                        My.Settings.Reload()
                        ' A successful activation resets the count to 30 runs, whatever was left
                        ' before.
                        My.Settings.RunsLeft = 30
                        My.Settings.Save()
                        My.Settings.Reload()
                        ' SetValue on the CurrentUser key writes values whose names contain the
                        ' slashes, directly under HKEY_CURRENT_USER, not into a MemoPad subkey.
                        My.Computer.Registry.CurrentUser.SetValue("/MemoPad/CurrentLicense", TextEdit1.Text)
                        My.Computer.Registry.CurrentUser.SetValue("/MemoPad/CurrentLicenseName", TextEdit2.Text)

                    End If
                End If
            Else
                ' This branch is reached when no network interface is up; the user is sent back to
                ' retry.
                WizardControl1.SelectedPageIndex = 1
                SplashScreenManager2.CloseWaitForm()

                MsgBox("No internet connection has been found. Please connect to the internet and try again.", MsgBoxStyle.Exclamation, "ERROR!")
                WizardControl1.SelectedPage = WizardPage1
            End If

        Catch ex As Exception
            WizardControl1.SelectedPage = WizardPage1
            SplashScreenManager2.CloseWaitForm()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is modal, so the wizard waits until it closes.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            HowGetLicense.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WizardPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardPage1.Click

    End Sub

    ''' <summary>
    ''' This runs on every activation, including a return from a dialog opened by this form, so an
    ''' IsActivate form keeps being forced back to the license page.
    ''' </summary>
    Private Sub NewTrial_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If IsActivate = True Then
                WizardControl1.SelectedPage = WizardPage1
                WizardControl1.SelectedPage.AllowBack = False
            Else
                WizardControl1.SelectedPage.AllowBack = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Any error from opening the purchase dialog is swallowed.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            PurchaseRuns.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ActivateGenuine.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both fields must be non-empty. The key and name are then written to the same registry values
    ''' a successful online check writes, without any check. Offline makes the next page commit do
    ''' nothing, and the wizard jumps to page index 2.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            If TextEdit1.Text <> "" Then
                If TextEdit2.Text <> "" Then
                    My.Computer.Registry.CurrentUser.SetValue("/MemoPad/CurrentLicense", TextEdit1.Text)
                    My.Computer.Registry.CurrentUser.SetValue("/MemoPad/CurrentLicenseName", TextEdit2.Text)
                    Offline = True
                    WizardControl1.SelectedPageIndex = 2
                    MsgBox("When a internet connection is available, MemoPad will try and activate your key on startup.", MsgBoxStyle.Information, "Info")

                Else
                    MsgBox("Please type a genuine key and license name.", MsgBoxStyle.Information, "Info")
                End If
            Else
                MsgBox("Please type a genuine key and license name.", MsgBoxStyle.Information, "Info")
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
