''' <summary>
''' Reports whether the app holds a stored activation and offers to open the activation dialog or to
''' remove the license. On load, exactly one of the two buttons is enabled, chosen by
''' My.Settings.Activated.
''' </summary>
Public Class Settings

    Private Sub Settings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If My.Settings.Activated = True Then
            LabelControl1.Text = "MemoPad is currently activated with serial: " + My.Settings.Serial
            SimpleButton2.Enabled = False
            SimpleButton1.Enabled = True
        Else
            LabelControl1.Text = "MemoPad is not currently activated with any serial!"
            SimpleButton2.Enabled = True
            SimpleButton1.Enabled = False
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        ActivateMemoPad.ShowDialog()

    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Removing the license clears the serial and resets RunsLeft to 20. Save then writes these
        ' values to the settings store.
        My.Settings.Activated = False
        My.Settings.Serial = ""
        My.Settings.RunsLeft = 20
        My.Settings.Save()
        My.Settings.Reload()
        MsgBox("Successfully remove MemoPads License.", MsgBoxStyle.Information, "Info")
    End Sub

End Class
