Public Class PageDetails

    ''' <summary>
    ''' Form1 writes the page labels as the selection moves; the word and line counts are taken
    ''' from its status bar each time the dialog is shown.
    ''' </summary>
    Private Sub PageDetails_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            Label4.Text = Form1.BarButtonItem78.Caption
            Label5.Text = Form1.BarButtonItem79.Caption
        End If
    End Sub
End Class
