''' <summary>
''' Lets the user choose a number of runs on a track bar and buy them, enabling buttons according to
''' whether a username is stored in settings. Load and the login button apply the same rule: an
''' empty stored username enables only the login button and shows a prompt, otherwise only the
''' purchase button is enabled. The login button opens Status modally and rechecks the setting only
''' after that dialog closes. Every handler swallows exceptions silently.
''' </summary>
Public Class PurchaseRuns
    Private Sub TrackBarControl1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl1.EditValueChanged
        Try
            ' This rebuilds the label on each slider change, replacing the shorter " runs."
            ' wording that Load sets.
            LabelControl2.Text = TrackBarControl1.Value & " more runs for MemoPad."
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PurchaseRuns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TrackBarControl1.Value = 1
            LabelControl2.Text = TrackBarControl1.Value & " runs."

            If My.Settings.KUsername = vbNullString Then
                SimpleButton2.Enabled = True
                SimpleButton1.Enabled = False
                MsgBox("You need to login before purchasing any runs. Click login before trying to click purchase and enter your Talvivex Points account details.", MsgBoxStyle.Information, "Info")
            Else
                SimpleButton2.Enabled = False
                SimpleButton1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' The slider value is doubled before it is passed on, so selecting 3 runs passes 6.
            Take.b((TrackBarControl1.Value * 2), "MemoPad", "http://www.points-vendor.example/", SplashScreenManager1, TrackBarControl1, NewTrial.ThemedLabel1, Me)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Status.ShowDialog()

            Try
                If My.Settings.KUsername = vbNullString Then
                    SimpleButton2.Enabled = True
                    SimpleButton1.Enabled = False
                    MsgBox("You need to login or try again before purchasing any runs. Click login before trying to click purchase and enter your Talvivex Points account details.", MsgBoxStyle.Information, "Info")
                Else
                    SimpleButton2.Enabled = False
                    SimpleButton1.Enabled = True
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
  
    End Sub
End Class
