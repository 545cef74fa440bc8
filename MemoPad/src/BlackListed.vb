''' <summary>
''' Offers a user four ways forward from one window: open an activation web page or the main web
''' page, open a modal activation dialog or login dialog, or quit the application. Both quitting and
''' closing the window end the whole process.
''' </summary>
Public Class BlackListed

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Try
            ' Any exception from opening the page is shown as an information box, so the window
            ' stays open.
            WebAddress.Open("http://www.Talvivex.co.uk/activatememopad")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        ' ShowDialog blocks this window until the activation dialog closes.
        ActivateMemoPad.ShowDialog()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click

        Try
            WebAddress.Open("http://www.Talvivex.co.uk/")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
        End Try

    End Sub

    ''' <summary>
    ''' End stops the process at once, skipping normal form shutdown.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click

        End

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        Please_Login.ShowDialog()

    End Sub

    Private Sub BlackListed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Any close of this window ends the application, not just the form.
    ''' </summary>
    Private Sub BlackListed_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
