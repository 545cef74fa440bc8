Public Class Clipart

    ''' <summary>
    ''' Lists the pictures of the Clipart folder beside MemoPad (none when there is no folder).
    ''' </summary>
    Private Sub Clipart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Clipart") Then
            For Each Picture As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Clipart", FileIO.SearchOption.SearchTopLevelOnly, "*.png", "*.jpg", "*.gif", "*.bmp")
                ListBox1.Items.Add(IO.Path.GetFileName(Picture))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Puts the chosen picture into the document at the caret.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Try
            Form1.RichEditControl.Document.InsertImage(Form1.RichEditControl.Document.CaretPosition, Image.FromFile(IO.Path.Combine(Application.StartupPath, "Clipart", ListBox1.SelectedItem)))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
End Class
