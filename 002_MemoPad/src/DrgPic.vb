Public Class DrgPic

    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        Dim files As String = ""
        Dim File As String = ""

        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            files = e.Data.GetData(DataFormats.Bitmap).ToString

            File = files(0)
            PictureBox1.ImageLocation = File
        End If
    End Sub

    Private Sub PictureBox1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragOver
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub DrgPic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.AllowDrop = True
    End Sub
End Class
