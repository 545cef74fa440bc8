''' <summary>
''' Lets the user pick the background image of BackstageControl.pnlMain, either from a fixed set of
''' tiles or from an image file on disk. Each tile handler writes a name into
''' My.Settings.MetroLocation, saves and reloads the settings, puts the matching resource image on
''' pnlMain, shows a confirmation and closes the form. Picking a file goes through OpenFileDialog1:
''' TileItem3 opens it and its FileOk handler does the loading and saving. So MetroLocation holds
''' either a tile name or a full file path. The two paint handlers only draw outlines on this form.
''' </summary>
Public Class FetchImage
    Private Sub TileItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem6.ItemClick
        Try
            ' The Default tile stores the literal "Default" but shows GreenBack. The confirmation
            ' message in every handler points the user back to this tile to reset the background.
            My.Settings.MetroLocation = "Default"
            ' Save writes the setting to the user's settings store. Reload then rereads it, so the
            ' in-memory value matches what was stored before the image is applied.
            My.Settings.Save()
            My.Settings.Reload()
            ' Setting the image on BackstageControl.pnlMain directly makes the change visible at
            ' once, without waiting for the setting to be read again.
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            ' Close is reached only if every step before it succeeds. Any exception is caught and
            ' ignored, so a failure leaves this form open with no message.
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem4.ItemClick
        Try
            ' Stored names do not match resource names here: "Royal Blue" shows Classic and "Lime"
            ' shows Gas. Each handler is the only place that pairs a name with its image, so
            ' change both together.
            My.Settings.MetroLocation = "Royal Blue"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Classic
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick
        Try
            My.Settings.MetroLocation = "Lime"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Gas
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiBanks_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiBanks.ItemClick
        Try
            My.Settings.MetroLocation = "Ziggy"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Crazy_Pyramids
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiResearch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiResearch.ItemClick
        Try
            My.Settings.MetroLocation = "Royal Pink"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Classical_Pink
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiZillow_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiZillow.ItemClick
        Try
            My.Settings.MetroLocation = "Dreaming"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Cloudy
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiStats_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiStats.ItemClick
        Try
            My.Settings.MetroLocation = "Bathroom Tiles"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Bathroom_Tiles
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiUserManagement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiUserManagement.ItemClick
        Try
            My.Settings.MetroLocation = "Stones"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Stones
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tiLoanCalc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiLoanCalc.ItemClick
        Try
            My.Settings.MetroLocation = "Ice"
            My.Settings.Save()
            My.Settings.Reload()
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Ice
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem5.ItemClick
        Try
            ' Stores "Purse", the name the start reads back (the resource itself is named Perse).
            My.Settings.MetroLocation = "Purse"
            My.Settings.Save()
            My.Settings.Reload()
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
            ' Unlike the other tiles, this handler applies the background after Close and after
            ' the message. Closing first does not skip this line, and an exception here is still
            ' swallowed by the same Catch.
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Perse
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem3.ItemClick
        Try
            ' The dialog result is not checked. Confirming a file raises FileOk, where all the
            ' work happens, while cancelling leaves everything unchanged.
            OpenFileDialog1.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ' The image is loaded before the path is saved. If loading throws, nothing is saved,
            ' the background stays as it was, the error is shown and the dialog stays open.
            ImagePic.GetImagesContent(OpenFileDialog1.FileName)
            ' This reads ImagePic.img after the GetImagesContent call for the chosen file, so the
            ' two calls must stay in this order.
            BackstageControl.pnlMain.BackgroundImage = ImagePic.img
            ' The full path of the chosen file replaces any tile name in the same setting.
            ' Whatever reads MetroLocation therefore gets either a tile name or a path.
            My.Settings.MetroLocation = OpenFileDialog1.FileName
            My.Settings.Save()
            My.Settings.Reload()
            MsgBox("Successfully set your metro background, to set it to default just select 'Default'.", MsgBoxStyle.Information, "Info")
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' This draws a one-pixel border in the same green as the Default tile's border. The outline is
    ''' drawn one pixel past its width and height, so both are reduced by 1. For example, the
    ''' 287x23 panel draws at (0,0,286,22), which covers pixels 0–286 by 0–22 inside the panel.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Try
            Dim p As New Pen(Color.FromArgb(127, 203, 52))
            e.Graphics.DrawRectangle(p, 0, 0, Panel1.Width - 1, Panel1.Height - 1)
            ' A new pen is created on every paint and disposed here, so repeated repaints do not
            ' pile up undisposed pens.
            p.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LabelControl2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            ' This uses the clip rectangle, the region being repainted, rather than the label's
            ' bounds. Only the height is reduced by 1. A 100x20 clip at (0,0) would be outlined
            ' from x 0 to 100 and y 0 to 19.
            e.Graphics.DrawRectangle(Pens.Transparent, e.ClipRectangle.Left, e.ClipRectangle.Top, e.ClipRectangle.Width, e.ClipRectangle.Height - 1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pnlMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlMain.Click

    End Sub
End Class
