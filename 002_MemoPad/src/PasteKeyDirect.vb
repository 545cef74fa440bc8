Public Class PasteKeyDirect

    ''' <summary>
    ''' Puts the pasted name and key into the activation page; Next there checks them as usual.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ActivateMemoPad.TextEdit2.Text = TextBox1.Text.Trim
        ActivateMemoPad.TextEdit1.Text = TextBox2.Text.Trim
        Me.Close()
    End Sub
End Class
