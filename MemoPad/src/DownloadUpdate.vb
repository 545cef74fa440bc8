Imports MySql.Data.MySqlClient
''' <summary>
''' Downloads an update file in the background, refuses to close while the transfer runs, and offers
''' a restart once the download is done.
''' </summary>
Public Class DownloadUpdate
    ''' <summary>
    ''' Must be set to an address before the form loads, because Load aborts on the "N/A" default or
    ''' on an empty string.
    ''' </summary>
    Public DownloadUrl As String = "N/A"
    Public AllowClose As Boolean
    ''' <summary>
    ''' Limits the points update to one run per form load, because progress events fire many times
    ''' during a single download.
    ''' </summary>
    Private PointsGiven As Boolean

    Private Sub DownloadUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The progress bar text also serves as the completion check. At "100", the close
            ' decision is left to the busy test below.
            If Not ProgressBarControl1.Text = "100" Then
                AllowClose = Not WebClient1.IsBusy
                If AllowClose = True Then
                    e.Cancel = False
                Else
                    MsgBox("You cannot cancel updating MemoPad, please wait until it completes...", MsgBoxStyle.Information, "Info")
                End If
            Else
                AllowClose = False
            End If
            ' Only an active transfer cancels the close, so the form can shut once the download
            ' has finished or failed.
            If AllowClose = False And WebClient1.IsBusy Then
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub WebClient1_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WebClient1.DownloadProgressChanged
        Try
            ProgressBarControl1.Text = e.ProgressPercentage.ToString()
            Label1.Text = "Downloading... " & e.ProgressPercentage & "% " & "(" & e.BytesReceived & "/" & e.TotalBytesToReceive & ")"
            ' Concatenation binds before the comparison, so this needs only the username and
            ' password together to be non-empty. An empty username with password "x" still passes.
            If Not PointsGiven And Not My.Settings.KUsername & My.Settings.KPassword = vbNullString Then
                ' Set before the database work so that later progress events skip this block, even
                ' if the query below throws.
                PointsGiven = True
                Label1.Text = "Giving " & My.Settings.KUsername & " 30 Points..."
                SplashScreenManager1.ShowWaitForm()
                Dim MysqlConn As MySqlConnection
                MysqlConn = New MySqlConnection
                MysqlConn.ConnectionString = "server=" & My.Settings.LicenseServer & ";Port=3306; user id=<db-user>; password=<db-password>; database=<db-name>"
                Dim sqlCmd As MySqlCommand
                Dim ExistsQ As MySqlDataReader
                Dim UserExists As String
                MysqlConn.Open()
                Dim sqlDa As New MySqlDataAdapter
                ' Overwrites the user's Points with 30 instead of adding to them. The parameter
                ' keeps the username out of the SQL text.
                UserExists = "Update Users set Points = '30' where Username = @Username"
                sqlCmd = New MySqlCommand
                sqlCmd.Connection = MysqlConn
                sqlCmd.CommandText = UserExists
                sqlCmd.Parameters.AddWithValue("@Username", My.Settings.KUsername)
                sqlDa.SelectCommand = sqlCmd
                ' An UPDATE returns no result set, so both branches below simply close the wait
                ' form.
                ExistsQ = sqlCmd.ExecuteReader
                If ExistsQ.HasRows = True Then
                    SplashScreenManager1.CloseWaitForm()
                Else
                    SplashScreenManager1.CloseWaitForm()
                End If
                ExistsQ.Close()
                MysqlConn.Close()
            End If
        Catch ex As Exception
            ' Covers failures to open the connection or run the query while the wait form may
            ' still be showing.
            SplashScreenManager1.CloseWaitForm()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
        End Try
    End Sub

    Private Sub DownloadUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            PointsGiven = False
            ' Load closes the form on any missing source and starts the download only when every
            ' check passes.
            If DownloadUrl = "" Or DownloadUrl = "N/A" Then
                MsgBox("No update download source could be found, aborting operation!", MsgBoxStyle.Exclamation, "Error!")
                Me.Close()
            Else
                ' The saved link setting must also be non-empty, even though the download itself
                ' uses DownloadUrl.
                If My.Settings.UpdateDownloadLink = vbNullString Then
                    MsgBox("No update download source could be found, aborting operation!", MsgBoxStyle.Exclamation, "Error!")
                    Me.Close()
                Else
                    If My.Settings.UpdateDownloadLink = vbNullString Then
                        MsgBox("No update download source could be found, aborting operation!", MsgBoxStyle.Exclamation, "Error!")
                        Me.Close()
                    Else
                        ' Saves the file as MemoPadUpdate.exe beside the application. Progress and
                        ' completion then arrive through the WebClient1 event handlers.
                        WebClient1.DownloadFileAsync(New Uri(DownloadUrl), Application.StartupPath & "\MemoPadUpdate.exe")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error!")
            Me.Close()
        End Try
        
    End Sub

    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted
        Try
            If e.Error IsNot Nothing Then
                ' What a failed or cancelled download left is no update: the next start must not apply it.
                IO.File.Delete(Application.StartupPath & "\MemoPadUpdate.exe")
                MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "Error!")
                Me.Close()
            ElseIf MsgBox("A restart is required to complete the update, all of your current work will be erased. Would you like to restart MemoPad now?", MsgBoxStyle.YesNo, "Restart now?") = MsgBoxResult.Yes Then
                Application.Restart()
                Me.Close()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
        
    End Sub

End Class
