Public Class ProblemError

    ''' <summary>
    ''' Shows the message Form1 kept in ErrorOcc for the last error, each time the dialog opens.
    ''' </summary>
    Private Sub ProblemError_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            TextBox1.Text = Form1.ErrorOcc
        End If
    End Sub
End Class
