Imports System.ComponentModel

Public Class Jotter

    ''' <summary>
    ''' Only opens the save dialog with this form as owner; the write happens in
    ''' SaveFileDialog1_FileOk, which runs only when the user confirms a name, so cancelling writes
    ''' nothing.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            SaveFileDialog1.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' False means overwrite, not append, so the file holds exactly the editor's current
            ' text. Errors are shown and e.Cancel stays unset, so the dialog still closes.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, MemoEdit1.Text, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            ' Like the save button, this only shows the dialog; loading happens in
            ' OpenFileDialog1_FileOk.
            OpenFileDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ' If reading throws, the assignment never runs, so the editor keeps its previous text.
            MemoEdit1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

    End Sub
End Class
