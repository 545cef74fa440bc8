Imports DevExpress
Imports DevExpress.XtraEditors

Public Class LinkAccount

    ''' <summary>
    ''' Continues only when the modal check reports Premium as True; otherwise nothing is stored and
    ''' this form stays open.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            PremiumLicenseCheck.ShowDialog()
            If PremiumLicenseCheck.Premium = True Then
                ' Each value is saved and reloaded in turn, so if a later save throws, earlier
                ' values are already persisted and the catch only reports it.
                My.Settings.PremiumEmail = PremiumLicenseCheck.TextEdit1.Text
                My.Settings.Save()
                My.Settings.Reload()

                My.Settings.PremiumPassword = PremiumLicenseCheck.TextEdit2.Text
                My.Settings.Save()
                My.Settings.Reload()

                My.Settings.PremiumRegistered = True
                My.Settings.Save()
                My.Settings.Reload()

                MsgBox("Successfully linked you're Talvivex account to MemoPad.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Information")
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub LinkAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Exactly one button is visible, link when unregistered and unlink when registered, so
            ' the form offers only the action matching the stored state.
            If My.Settings.PremiumRegistered = False Then
                SimpleButton2.Visible = False
                SimpleButton1.Visible = True
            Else
                SimpleButton2.Visible = True
                SimpleButton1.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
            ' On failure the form closes after the message, so it is never left open with the
            ' button choice unapplied.
            Me.Close()
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' All three values are cleared before a single save, returning to the unregistered
            ' state that the Load handler checks the next time this form opens.
            My.Settings.PremiumPassword = ""
            My.Settings.PremiumRegistered = False
            My.Settings.PremiumEmail = ""

            My.Settings.Save()
            My.Settings.Reload()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
End Class
