''' <summary>
''' Lets a picture box accept drag-and-drop. Load turns on AllowDrop, and DragOver accepts only
''' dropped files or bitmaps and refuses everything else. DragDrop either shows the first dropped
''' file by path through ImageLocation or assigns the dropped bitmap directly. When several files
''' are dropped, only the first one is displayed.
''' </summary>
Public Class DrgPic

    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        Dim files() As String
        Dim File As String = ""

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            files = e.Data.GetData(DataFormats.FileDrop)

            File = files(0)
            PictureBox1.ImageLocation = File
        ElseIf e.Data.GetDataPresent(DataFormats.Bitmap) Then
            PictureBox1.Image = e.Data.GetData(DataFormats.Bitmap)
        End If
    End Sub

    Private Sub PictureBox1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) OrElse e.Data.GetDataPresent(DataFormats.Bitmap) Then
            e.Effect = e.AllowedEffect
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub DrgPic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.AllowDrop = True
    End Sub
End Class
