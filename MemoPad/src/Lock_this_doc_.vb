Public Class Lock_this_doc_

    ' Read by LockedDoc: the way the document was locked and what unlocks it.
    Public IsUsingEmail As Boolean = False
    Public password As String = ""
    Public hint As String = ""
    Public email As String = ""
    Public emailpassword As String = ""

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox1.Enabled = Not RadioButton2.Checked
        TextBox2.Enabled = Not RadioButton2.Checked
        TextBox3.Enabled = RadioButton2.Checked
        TextBox4.Enabled = RadioButton2.Checked
    End Sub

    ''' <summary>
    ''' Keeps the chosen password and hint (or e-mail and password), then hides the editor until
    ''' LockedDoc has been given them; LockedDoc refuses to close before that.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RadioButton2.Checked Then
            If TextBox3.Text = "" Or TextBox4.Text = "" Then
                MsgBox("Please enter an e-mail and a password to lock the document with.", MsgBoxStyle.Exclamation, "MemoPad")
                Exit Sub
            End If
            email = TextBox3.Text
            emailpassword = TextBox4.Text
        Else
            If TextBox1.Text = "" Then
                MsgBox("Please enter a password to lock the document with.", MsgBoxStyle.Exclamation, "MemoPad")
                Exit Sub
            End If
            password = TextBox1.Text
            hint = TextBox2.Text
        End If
        IsUsingEmail = RadioButton2.Checked

        Me.Hide()
        Form1.Hide()
        ' The locked screen is shown again on a later lock: its last unlock must not let this one close.
        LockedDoc.allowclose = False
        LockedDoc.ShowDialog()
        Form1.Show()
        Me.Close()
    End Sub
End Class
