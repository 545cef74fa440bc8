''' <summary>
''' The application menu. Panel2 is what the ribbon's application button drops down: one entry per
''' screen that nothing else opens, over the Metro background (pnlMain), with the music panel
''' (Panel1) that plays the file chosen in MyMusic.
''' </summary>
Public Class BackstageControl

    Private MusicFile As String = ""
    Private Player As System.Media.SoundPlayer
    Private Playing As Boolean

    ''' <summary>
    ''' Closes the menu, then shows the screen as a dialog over Form1.
    ''' </summary>
    Private Sub OpenScreen(ByVal screen As Form)
        Try
            Form1.RibbonControl1.HideApplicationButtonContentControl()
        Catch ex As Exception
        End Try
        Try
            screen.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        OpenScreen(Export)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem1.Click
        OpenScreen(DocumentWizzard)
    End Sub

    Private Sub btnJotter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJotter.Click
        OpenScreen(Jotter)
    End Sub

    Private Sub btnAddons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddons.Click
        OpenScreen(Addons)
    End Sub

    ''' <summary>
    ''' MyMusic is shown modeless because it hides itself from inside its own file dialog; once it hides
    ''' with a new file in its Label3 (and Panel1 opened), that file starts playing.
    ''' </summary>
    Private Sub btnMusic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMusic.Click
        Form1.RibbonControl1.HideApplicationButtonContentControl()
        RemoveHandler MyMusic.VisibleChanged, AddressOf MyMusic_VisibleChanged
        AddHandler MyMusic.VisibleChanged, AddressOf MyMusic_VisibleChanged
        MyMusic.Show(Form1)
    End Sub

    Private Sub MyMusic_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim music As MyMusic = sender
            Dim chosen As String = music.Label3.Text
            If music.Visible OrElse chosen = MusicFile OrElse Not IO.File.Exists(chosen) Then Return
            MusicFile = chosen
            Label1.Text = IO.Path.GetFileNameWithoutExtension(chosen)
            StopMusic()
            Player = New System.Media.SoundPlayer(chosen)
            PlayMusic()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub btnMetro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMetro.Click
        OpenScreen(FetchImage)
    End Sub

    Private Sub btnThemes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnThemes.Click
        OpenScreen(Themes)
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptions.Click
        OpenScreen(Options)
    End Sub

    Private Sub btnManageLicence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnManageLicence.Click
        OpenScreen(Manage_License)
    End Sub

    Private Sub btnLicence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLicence.Click
        OpenScreen(Settings)
    End Sub

    Private Sub btnLinkAccount_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLinkAccount.Click
        OpenScreen(LinkAccount)
    End Sub

    Private Sub btnScreenSnap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScreenSnap.Click
        OpenScreen(Time_out)
    End Sub

    Private Sub btnTranslate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTranslate.Click
        OpenScreen(Translate)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
        DownloadUpdate.DownloadUrl = My.Settings.UpdateDownloadLink
        OpenScreen(DownloadUpdate)
    End Sub

    Private Sub PlayMusic()
        Player.Play()
        Playing = True
        Button1.Image = My.Resources.Pause_32_32_32
        Button1.Text = "Pause"
    End Sub

    Private Sub StopMusic()
        If Player IsNot Nothing Then Player.Stop()
        Playing = False
        Button1.Image = Nothing
        Button1.Text = "Play"
    End Sub

    ''' <summary>
    ''' Pauses the music, or plays it again (from the start: the player has no position to resume).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            If Player Is Nothing Then Return
            If Playing Then
                StopMusic()
            Else
                PlayMusic()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
End Class
