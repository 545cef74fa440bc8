''' <summary>
''' Form for picking a capture delay in seconds with a trackbar. Label1 shows the wait as the value
''' changes. The confirm button copies the value into Count's Label2 as text, shows Count and closes
''' this form. The other button only closes the form.
''' </summary>
Public Class Time_out

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' The delay goes over as text, so a trackbar at 5 puts "5" into Count.Label2.
            Count.Label2.Text = TrackBar1.Value.ToString
            Count.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
            ' The form closes on failure as well as on success.
            Me.Close()
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            ' At value 3 this reads "Wait 3 Seconds until capture...".
            Label1.Text = "Wait " & TrackBar1.Value & " Seconds until capture..."
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Time_out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
