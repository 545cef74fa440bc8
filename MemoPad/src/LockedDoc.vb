''' <summary>
''' Keeps the locked document hidden until the user proves they know its credentials. On load it
''' shows either a password group with its hint or an email-and-password group, chosen by
''' Lock_this_doc_.IsUsingEmail. SimpleButton1 compares the entered text with the values held on
''' Lock_this_doc_; a match puts Form1 back in the taskbar, sets allowclose and closes. FormClosing
''' checks allowclose: without it, the document is saved and the close is cancelled.
''' </summary>
Public Class LockedDoc

    ''' <summary>
    ''' Set True only after a matching entry; while False, FormClosing cancels every close,
    ''' including the title-bar button.
    ''' </summary>
    Public allowclose As Boolean = False

    Private Sub LockedDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Lock_this_doc_.IsUsingEmail = True Then
            GroupControl1.Visible = False
            GroupControl2.Visible = True
        Else
            GroupControl2.Visible = False
            GroupControl1.Visible = True
            LabelControl8.Text = "Hint: " & Lock_this_doc_.hint
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Lock_this_doc_.IsUsingEmail = False Then
            If TextEdit4.Text = Lock_this_doc_.password Then
                Form1.ShowInTaskbar = True
                allowclose = True
                Close()
            Else
                allowclose = False
                MsgBox("Incorrect password or Email has been entered. Please try again.", MsgBoxStyle.Exclamation, Title:="MemoPad")
            End If
        End If

        ' A separate If rather than Else, but IsUsingEmail selects only one of the two checks per
        ' click.
        If Lock_this_doc_.IsUsingEmail = True Then
            ' Both email and password must match, and either mismatch shows the same message, so
            ' the user is not told which was wrong.
            If TextEdit1.Text = Lock_this_doc_.email Then
                If TextEdit2.Text = Lock_this_doc_.emailpassword Then
                    Form1.ShowInTaskbar = True
                    allowclose = True
                    Close()
                Else
                    allowclose = False
                    MsgBox("Incorrect password or Email has been entered. Please try again.", MsgBoxStyle.Exclamation, Title:="MemoPad")
                End If
            Else
                allowclose = False
                MsgBox("Incorrect password or Email has been entered. Please try again.", MsgBoxStyle.Exclamation, Title:="MemoPad")
            End If
        End If
    End Sub

    Private Sub LockedDoc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If allowclose = True Then
                e.Cancel = False
            Else
                ' BackupDocs is created if absent, then the document is saved in both branches.
                If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\BackupDocs") = False Then
                    My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\BackupDocs")
                    Form1.RichEditControl.SaveDocument()
                Else
                    Form1.RichEditControl.SaveDocument()
                End If
                e.Cancel = True
                MsgBox("Please enter the password to unlock MemoPad.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Title:="MemoPad")
            End If
        Catch ex As Exception
            ' A failure while creating the folder or saving also cancels the close and shows the
            ' error text.
            e.Cancel = True
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub
End Class
