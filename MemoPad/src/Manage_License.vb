''' <summary>
''' Shows the license status of the app and offers tiles to activate, verify or remove the license,
''' all driven by the My.Settings values Activated, FullName, Serial and RunsLeft. On load, the
''' status tile text is set from the Activated flag. The activation tile either runs the online
''' check or opens the NewTrial wizard for activation. CheckLicense looks up the stored name and
''' serial on a MySQL server and clears the stored license when no row matches. Each change to the
''' settings is saved and then reloaded.
''' </summary>
Public Class Manage_License
    ''' <summary>
    ''' Recreated on each CheckLicense call and used only there.
    ''' </summary>
    Private MySqlConnection3 As MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired elsewhere; any error from the Loan dialog is
    ''' ignored.
    ''' </summary>
    Private Sub tiLoanCalc_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            Loan.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Manage_License_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The status text is set only here, so it stays stale after a check or removal until
            ' the form is loaded again.
            If My.Settings.Activated = True Then
                TileItem4.Text2 = "License: Activated"
            Else
                TileItem4.Text2 = "License: Trial"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TileItem4_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem4.ItemClick
        Try
            If My.Settings.Activated = True Then
                MsgBox("MemoPad is already activated, a license check will now be performed.", MsgBoxStyle.Information, "Info")
                CheckLicense()
            Else
                ' The wizard is reset to its first page and flagged for activation before it is
                ' shown, so it does not reopen on a page left from an earlier use.
                NewTrial.WizardControl1.SelectedPage = NewTrial.WizardPage1
                NewTrial.IsActivate = True
                NewTrial.ShowDialog(Form1)
                ' Closing after the modal dialog returns means the next opening reloads the status
                ' from the settings.
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Guards run in order: activated, then online, then the database lookup. The inner Catch
    ''' covers connection and query failures and closes the wait form, and the outer Catch reports
    ''' anything else.
    ''' </summary>
    Public Sub CheckLicense()
        Try
            If My.Settings.Activated = True Then
                If InternetConnectionCheck.IsInternetConnected() = True Then
                    Try
                        SplashScreenManager2.ShowWaitForm()
                        MySqlConnection3 = New MySql.Data.MySqlClient.MySqlConnection
                        MySqlConnection3.ConnectionString = "server=" & My.Settings.LicenseServer & ";Port=3306; user id=<db-user>; password=<db-password>; database=<database>"
                        Try : MySqlConnection3.Close() : Catch ex As Exception : End Try
                        MySqlConnection3.Open()
                        Dim mySQLAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                        Dim commandString As String
                        commandString = "SELECT * FROM MemoPadSerial WHERE NAME=@name AND SERIAL=@serial;"
                        Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand
                        myCommand.Connection = MySqlConnection3
                        myCommand.CommandText = commandString
                        ' A row must match both the stored name and the stored serial.
                        myCommand.Parameters.AddWithValue("@name", My.Settings.FullName)
                        myCommand.Parameters.AddWithValue("@serial", My.Settings.Serial)
                        mySQLAdapter.SelectCommand = myCommand
                        Dim myreader = myCommand.ExecuteReader
                        ' No matching row resets the license, so the next load shows "License:
                        ' Trial".
                        If myreader.HasRows = False Then
                            My.Settings.Activated = False
                            My.Settings.Serial = ""
                            My.Settings.FullName = ""
                            My.Settings.Save()
                            My.Settings.Reload()
                            ' The wait form is closed before the message box so the message is not
                            ' left behind it.
                            SplashScreenManager2.CloseWaitForm()
                            MsgBox("You're license is not genuine, please re-activate MemoPad and try again.", MsgBoxStyle.Exclamation, "Not genuine license!")
                        Else
                            SplashScreenManager2.CloseWaitForm()
                            MsgBox("You're license is genuine, thank you for you're time.", MsgBoxStyle.Information, "Genuine license!")
                        End If
                        Try : MySqlConnection3.Close() : Catch ex As Exception : End Try
                    Catch ex As Exception
                        SplashScreenManager2.CloseWaitForm()
                        MsgBox("Could not check you're license, please check if an internet connection is available then try again.", MsgBoxStyle.Information, "Info")
                    End Try
                Else
                    MsgBox("No internet connection has been found. Please connect to the internet and try again.", MsgBoxStyle.Exclamation, "ERROR!")
                End If
            Else
                MsgBox("There is no license to check, MemoPad is not activated so no license check can be started.", MsgBoxStyle.Information, "Info")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same check directly, without the "already activated" notice.
    ''' </summary>
    Private Sub tiSettings_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiSettings.ItemClick
        CheckLicense()
    End Sub

    Private Sub TileItem1_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick
        Try
            If Not My.Settings.Activated Then
                MsgBox("There is no license to remove. Action aborted!", MsgBoxStyle.Information, "Info")
            Else
                ' Only a Yes answer clears anything; No leaves every setting as it was.
                If MsgBox("Are you sure you want to delete your license details?", MsgBoxStyle.YesNo, "Info") = MsgBoxResult.Yes Then
                    My.Settings.Activated = False
                    My.Settings.FullName = ""
                    My.Settings.Serial = ""
                    ' Besides clearing the license, this resets the trial counter to 30.
                    My.Settings.RunsLeft = 30
                    My.Settings.Save()
                    My.Settings.Reload()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
