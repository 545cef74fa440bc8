' Dialog that opens links clicked in its rich text box in Internet Explorer, shows any launch
' error in a message box, and empties that text box whenever the form closes.
Imports DevExpress.XtraEditors

Public Class AboutAddon

    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            ' The clicked link text is handed to iexplore.exe as its argument.
            Process.Start("iexplore.exe", e.LinkText)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Information + vbOKOnly, "Info")
        End Try
    End Sub

    Private Sub AboutAddon_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs for every close, including the button below.
        RichTextBox1.Text = ""
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
