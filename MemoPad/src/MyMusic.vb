''' <summary>
''' Lets the user choose an audio file by clicking Panel2 to open OpenFileDialog1, or by dropping
''' files onto the form or onto Panel2. Every accepted path goes through the same steps: the path is
''' written to Label3, BackstageControl's Panel1 is made visible, three of its panels are brought
''' forward, its Button1 gets the pause image, and this form hides itself. Label3 is the only place
''' where the chosen path is kept. DragEnter and DragLeave only set the drop effect and the cursor
''' for the drag.
''' </summary>
Public Class MyMusic
    Public OpenFile As New OpenFileDialog
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Try
            If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then

                Dim MyFiles() As String
                '// Assign value of all the files explorer
                MyFiles = e.Data.GetData(DataFormats.FileDrop)
                ' Only the first path is kept, so any other files dropped with it are ignored.
                Dim file As String
                file = ""
                '//Assign value of the first (and actually the only) file
                file = MyFiles(0)
                Label3.Text = file

                ' Each BringToFront moves that panel above the ones raised before it, so the last
                ' call wins and Panel3 ends up in front of Panel6 and Panel1.
                BackstageControl.Panel1.Visible = True
                BackstageControl.Panel1.BringToFront()
                BackstageControl.Panel6.BringToFront()
                BackstageControl.Panel3.BringToFront()
                BackstageControl.Button1.Image = My.Resources.Pause_32_32_32

                ' The form is hidden rather than closed, so the instance and the path in Label3
                ' stay available.
                Me.Hide()
            End If
        Catch ex As Exception
            ' Any exception in the block ends up here, for example an empty drop list failing at
            ' MyFiles(0). The file's type is not checked anywhere in the code.
            MsgBox("That is not a music file type, it might be unsupported or corrupt!", MsgBoxStyle.Information, "Info")
        End Try
    End Sub

    Private Sub MyMusic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        Try
            ' The dialog's return value is ignored, because the path is handled in FileOk, which
            ' fires only when the user confirms a file.
            OpenFileDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Label3.Text = OpenFileDialog1.FileName

            BackstageControl.Panel1.Visible = True
            BackstageControl.Panel1.BringToFront()
            BackstageControl.Panel6.BringToFront()
            BackstageControl.Panel3.BringToFront()
            BackstageControl.Button1.Image = My.Resources.Pause_32_32_32

            Me.Hide()

        Catch ex As Exception
            ' On failure the visible state is reset: Panel1 is hidden, Label3 shows "N/A" and
            ' BackstageControl.Label1 is cleared.
            BackstageControl.Panel1.Visible = False
            Label3.Text = "N/A"
            BackstageControl.Label1.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Same steps as the other drop handlers, but for files dropped on the form itself.
    ''' </summary>
    Private Sub MyMusic_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Try
            If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then

                Dim MyFiles() As String
                '// Assign value of all the files explorer
                MyFiles = e.Data.GetData(DataFormats.FileDrop)
                Dim file As String
                file = ""
                '//Assign value of the first (and actually the only) file
                file = MyFiles(0)
                Label3.Text = file

                BackstageControl.Panel1.Visible = True
                BackstageControl.Panel1.BringToFront()
                BackstageControl.Panel6.BringToFront()
                BackstageControl.Panel3.BringToFront()
                BackstageControl.Button1.Image = My.Resources.Pause_32_32_32

                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox("That is not a music file type, it might be unsupported or corrupt!", MsgBoxStyle.Information, "Info")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps again, for files dropped on Panel2.
    ''' </summary>
    Private Sub Panel2_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Panel2.DragDrop
        Try
            If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then

                Dim MyFiles() As String
                '// Assign value of all the files explorer
                MyFiles = e.Data.GetData(DataFormats.FileDrop)
                Dim file As String
                file = ""
                '//Assign value of the first (and actually the only) file
                file = MyFiles(0)
                Label3.Text = file

                BackstageControl.Panel1.Visible = True
                BackstageControl.Panel1.BringToFront()
                BackstageControl.Panel6.BringToFront()
                BackstageControl.Panel3.BringToFront()
                BackstageControl.Button1.Image = My.Resources.Pause_32_32_32

                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox("That is not a music file type, it might be unsupported or corrupt!", MsgBoxStyle.Information, "Info")
        End Try
    End Sub

    ''' <summary>
    ''' This handler is empty, so the Effect chosen in DragEnter stays in force for the rest of the
    ''' drag.
    ''' </summary>
    Private Sub Panel2_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Panel2.DragOver

    End Sub

    ''' <summary>
    ''' One handler serves both Panel2 and the form, and it undoes the cursor change made on
    ''' DragEnter.
    ''' </summary>
    Private Sub Panel2_DragLeave(sender As Object, e As System.EventArgs) Handles Panel2.DragLeave, MyBase.DragLeave
        Try
            Me.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel2_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Panel2.DragEnter, MyBase.DragEnter
        Try
            Me.Cursor = Cursors.UpArrow
            ' Effect becomes Copy only for file drops. For other data it stays None, so no drop is
            ' accepted, although the cursor has already changed.
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
        Catch ex As Exception

        End Try
    End Sub
End Class
