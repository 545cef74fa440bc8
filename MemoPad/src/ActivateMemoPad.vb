Imports C1.C1Zip.C1ZipFile
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient.MySqlCommand
Imports MySql.Data.MySqlClient.MySqlDataReader
Imports MySql.Data
Imports MySql.Data.MySqlClient
Public Class ActivateMemoPad
    Dim MySqlConnection3 As MySqlClient.MySqlConnection
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub TextEdit1_EditValueChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs when the form opens. It blanks both entry fields and gates activation on the Internet
    ''' setting and a live connection check, closing the form with a message if either fails. When
    ''' MemoPad is not activated and RunsLeft has gone below zero, it locks the main editor before
    ''' the wizard is shown.
    ''' </summary>
    Private Sub ActivateMemoPad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WizardControl1.HelpVisible = False
        Try
            TextEdit1.Text = ""
            TextEdit2.Text = ""
            ' With the Internet setting off, none of the connection or run checks happen. The form
            ' just explains why and closes.
            If My.Settings.Internet = True Then
                If InternetConnectionCheck.IsInternetConnected() = False Then
                    MsgBox("No Internet connection was found. Please connect to the internet and try again.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR")
                    Me.Close()
                End If

                If My.Settings.Activated = False Then
                    ' The test is strictly below zero. RunsLeft = -1 makes the editor read-only
                    ' and disables the ribbon, while RunsLeft = 0 leaves both untouched here.
                    If My.Settings.RunsLeft < 0 Then
                        Form1.RichEditControl.ReadOnly = True
                        Form1.RibbonControl1.Enabled = False
                        MsgBox("To carry on using MemoPad, please register MemoPad to begin using its functions. Personal product keys are free but limit MemoPads functions, if you desire one of these keys click on help.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")

                    Else
                        If My.Settings.Activated = True Then
                            Form1.Show()
                            MsgBox("MemoPad is already activated, if not try restarting MemoPad and try again.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")
                            Me.Close()
                        End If

                    End If
                End If

            Else

                MsgBox("MemoPad has been disallowed to connect to the internet, to allow the activation to activate using the internet please enable internet connection in MemoPads settings in the general section.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")
                Me.Close()
            End If
            ' This is reached after every branch that does not throw, so the wizard normally
            ' starts on the welcome page.
            WizardControl1.SelectedPage = WelcomeWizardPage1


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user commits the name and serial page. It looks the pair up on the license
    ''' server and, on a match, records activation locally. With no connection, the user is shown a
    ''' message and the wizard is pointed back at the same page.
    ''' </summary>
    Private Sub WizardPage1_PageCommit(sender As Object, e As EventArgs) Handles WizardPage1.PageCommit
        Try
            If InternetConnectionCheck.IsInternetConnected() = True Then
                Try
                    SplashScreenManager1.ShowWaitForm()
                    ' A fresh connection object is built on every commit, so the field only ever
                    ' holds the latest attempt.
                    MySqlConnection3 = New MySqlConnection



                    ' The server host comes from the LicenseServer setting, and the port is fixed
                    ' at 3306.
                    MySqlConnection3.ConnectionString = "server=" & My.Settings.LicenseServer & ";Port=3306; user id=talvivex; password=YOUR_DB_PASSWORD; database=klumbupremium"

                    Try
                        ' Any error from Close is swallowed, so only the Open below decides
                        ' whether the lookup goes ahead.
                        MySqlConnection3.Close()

                    Catch ex As Exception

                    End Try

                    MySqlConnection3.Open()

                    Dim dataAdapater As New MySqlDataAdapter
                    ' The name and serial are passed as parameters rather than joined into the SQL
                    ' text, so their characters cannot change the query.
                    Dim sqlComm As String = "SELECT * FROM MemoPadSerial WHERE NAME=@name AND SERIAL=@serial;"
                    Dim searchName As New MySqlCommand
                    searchName.Connection = MySqlConnection3
                    searchName.CommandText = sqlComm
                    ' The name comes from TextEdit2 and the serial from TextEdit1, in that order,
                    ' matching the NAME and SERIAL columns.
                    searchName.Parameters.AddWithValue("@name", TextEdit2.Text)
                    searchName.Parameters.AddWithValue("@serial", TextEdit1.Text)
                    dataAdapater.SelectCommand = searchName
                    Dim SECMREADER As MySqlDataReader
                    SECMREADER = searchName.ExecuteReader
                    ' A license counts as valid when at least one row matches both values. No
                    ' column of the row is read.
                    If SECMREADER.HasRows = False Then
                        ' The wait form is closed before the message box, so the message is not
                        ' hidden behind it.
                        SplashScreenManager1.CloseWaitForm()
                        ' On a failed match, the wizard is moved to the page at index 1 so the
                        ' user can re-enter the details.
                        WizardControl1.SelectedPageIndex = 1
                        MsgBox("Your license might be incorrect, please try again or check your name or serial.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")

                    Else
                        SplashScreenManager1.CloseWaitForm()
                        ' Activated is saved on its own first. Serial, name and the run count are
                        ' then saved and reloaded in separate steps.
                        My.Settings.Activated = True
                        My.Settings.Save()

                        My.Settings.Serial = TextEdit1.Text
                        My.Settings.FullName = TextEdit2.Text
                        My.Settings.Save()
                        My.Settings.Reload()
                        ' A successful activation resets the run counter to 30.
                        My.Settings.RunsLeft = 30
                        My.Settings.Save()
                        My.Settings.Reload()
                    End If


                Catch ex2 As Exception
                    ' Closing the wait form here stops it staying on screen when Open or the query
                    ' throws.
                    SplashScreenManager1.CloseWaitForm()
                    MsgBox("Could not check your license details, please check your name and serial, or check if an internet connection is available then try again.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")
                End Try
            Else
                MsgBox("No internet connection has been found. Please connect to the internet and try again.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR!")
                WizardControl1.SelectedPage = WizardPage1
            End If
        Catch ex3 As Exception
            MsgBox(ex3.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Restores or locks the main window's controls as this form closes, but only when
    ''' NewTrial.IsForm2 is True. Any exception is ignored so closing still proceeds.
    ''' </summary>
    Private Sub ActivateMemoPad_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If NewTrial.IsForm2 = True Then
                ' When activated, the ribbon, the editor and the four taskbar thumbnail buttons
                ' are all enabled.
                If My.Settings.Activated = True Then
                    Form1.RibbonControl1.Enabled = True
                    Form1.RichEditControl.Enabled = True
                    Form1.C1TaskbarButton1.Thumbnail.Buttons(0).Enabled = True
                    Form1.C1TaskbarButton1.Thumbnail.Buttons(1).Enabled = True
                    Form1.C1TaskbarButton1.Thumbnail.Buttons(2).Enabled = True
                    Form1.C1TaskbarButton1.Thumbnail.Buttons(3).Enabled = True
                    Me.Close()
                Else
                    ' Because zero is caught here first, the ElseIf below only ever runs for
                    ' positive counts. RunsLeft = 0 disables everything, while RunsLeft = 5
                    ' enables everything.
                    If My.Settings.RunsLeft <= 0 Then
                        Form1.RibbonControl1.Enabled = False
                        Form1.RichEditControl.Enabled = False
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(0).Enabled = False
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(1).Enabled = False
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(2).Enabled = False
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(3).Enabled = False

                    ElseIf My.Settings.RunsLeft >= 0 Then
                        Form1.RibbonControl1.Enabled = True
                        Form1.RichEditControl.Enabled = True
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(0).Enabled = True
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(1).Enabled = True
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(2).Enabled = True
                        Form1.C1TaskbarButton1.Thumbnail.Buttons(3).Enabled = True
                        Me.Close()

                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancel behaves differently by state. An activated copy shows Form1 and leaves this form
    ''' open, while an unactivated copy just closes this form.
    ''' </summary>
    Private Sub WizardControl1_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        Try

            If My.Settings.Activated = True Then
                Form1.Show()

            Else
                Me.Close()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finishing always shows the main form and then closes the wizard.
    ''' </summary>
    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Form1.Show()
        Me.Close()
    End Sub

    Private Sub WizardControl1_Click(sender As Object, e As EventArgs) Handles WizardControl1.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        PasteKeyDirect.ShowDialog()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        PasteKeyDirect.ShowDialog()
    End Sub

    ''' <summary>
    ''' The wizard's Help button opens PasteKeyDirect as a modal dialog. The load-time message
    ''' points users to Help for obtaining a key.
    ''' </summary>
    Private Sub WizardControl1_HelpClick(sender As Object, e As DevExpress.XtraWizard.WizardButtonClickEventArgs) Handles WizardControl1.HelpClick
        PasteKeyDirect.ShowDialog()
    End Sub

    ''' <summary>
    ''' Next is enabled only when both fields have text. If the serial field is empty, AllowNext is
    ''' left unchanged. For example, with serial "A" typed and the name cleared, Next becomes
    ''' disabled.
    ''' </summary>
    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        Try
            If TextEdit1.Text.Length > 0 Then
                If TextEdit2.Text.Length > 0 Then

                    WizardPage1.AllowNext = True
                Else
                    WizardPage1.AllowNext = False


                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the name handler with the fields swapped. If the name field is empty, typing a
    ''' serial leaves AllowNext as it was.
    ''' </summary>
    Private Sub TextEdit1_EditValueChanged_2(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        Try
            If TextEdit2.Text.Length > 0 Then
                If TextEdit1.Text.Length > 0 Then

                    WizardPage1.AllowNext = True
                Else
                    WizardPage1.AllowNext = False


                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
