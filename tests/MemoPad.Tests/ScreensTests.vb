Imports System.Reflection
Imports DevExpress.XtraEditors

' The application menu's screens Export, Jotter, Add-ons and Metro background.
Public Class ScreensTests

    ''' <summary>Clicks a tile as the user does (its button on the shown screen).</summary>
    Friend Shared Sub Click(ByVal Tile As TileItem)
        ' Each tile's button is read through reflection from its non-public instance property
        ' "Button". If that property is absent, GetProperty returns Nothing and the GetValue call
        ' throws.
        Dim Button As Button = Tile.GetType().GetProperty("Button", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Tile)
        Button.PerformClick()
    End Sub

    ''' <summary>Answers a file dialog: types the path, picks the file type (1-based, 0 keeps it) and confirms.</summary>
    Friend Shared Function Choose(ByVal File As String, Optional ByVal FileType As Integer = 0) As Action(Of Form)
        ' The answer is queued with BeginInvoke, so it runs from the dialog's own message loop
        ' after the handler that received the form has returned.
        Return Sub(f) f.BeginInvoke(Sub()
                                        Dim Boxes = f.Controls.OfType(Of ComboBox)().ToList()
                                        ' The editable (DropDown) combo box is taken as the file
                                        ' name box. The first one found wins.
                                        Boxes.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = File
                                        ' The exact-type check leaves out ComboBox subclasses.
                                        ' FileType is 1-based, so 4 selects index 3 and 0 leaves
                                        ' the current file type alone.
                                        If FileType > 0 Then Boxes.First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDownList).SelectedIndex = FileType - 1
                                        f.AcceptButton.PerformClick()
                                    End Sub)
    End Function

    <Fact>
    Public Sub ExportWritesTheDocumentInEachFormat()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Editor = Forms.Form1.RichEditControl
                   Editor.Text = "Alpha paragraph" & vbLf & "Omega paragraph"
                   Dim Screen As Export = Forms.Export
                   Screen.Show()
                   Pump()
                   ' Tiles and Kinds are paired by index, not by tile name. For example,
                   ' tiLoanCalc at index 0 must write pdf and TileItem1 at index 7 must write txt.
                   Dim Tiles = {Screen.tiLoanCalc, Screen.tiUserManagement, Screen.tiResearch, Screen.TileItem5, Screen.TileItem2,
                                Screen.tiStats, Screen.tiBanks, Screen.TileItem1, Screen.TileItem4}
                   Dim Kinds = {"pdf", "html", "mht", "rtf", "xls", "xlsx", "csv", "txt", "png"}
                   ' A file another program holds is not written: the export says so.
                   Dim Held As String = Path.Combine(Folder, "held.txt")
                   ' FileShare.None stops any other open of the file while Holder lives, so the
                   ' export tile's write to it must fail.
                   Using Holder As New FileStream(Held, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
                       ' The count is taken first, so only the messages this export adds are
                       ' counted.
                       Dim Count As Integer = Messages.Count
                       WhenShown(Of Form)(Choose(Held))
                       ' TileItem1 is the txt tile, matching the name held.txt.
                       Click(Screen.TileItem1)
                       Pump()
                       ' Asked whether to overwrite it, then told why that failed.
                       Assert.Equal(Count + 2, Messages.Count)
                       Assert.Contains("held.txt", Messages.Last())
                   End Using
                   For i As Integer = 0 To Tiles.Length - 1
                       ' Pictures go to the Pictures folder and every other kind goes to Folder,
                       ' each named export with its own extension.
                       Dim File As String = Path.Combine(If(Kinds(i) = "png", Pictures, Folder), "export." & Kinds(i))
                       ' The image tile offers seven picture types; PNG is the fourth.
                       WhenShown(Of Form)(Choose(File, If(Kinds(i) = "png", 4, 0)))
                       Click(Tiles(i))
                       Pump()
                       Assert.True(IO.File.Exists(File), Kinds(i))
                       Select Case Kinds(i)
                           Case "pdf"
                               ' The bytes are decoded as ASCII. Only the header and trailer
                               ' markers are checked, and both are plain ASCII.
                               Dim Pdf As String = Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(File))
                               Assert.StartsWith("%PDF-", Pdf)
                               Assert.Contains("%%EOF", Pdf)
                           Case "png"
                               Using Picture As Image = Image.FromFile(File)
                                   Assert.Equal(Imaging.ImageFormat.Png.Guid, Picture.RawFormat.Guid)
                                   Assert.True(Picture.Width > 0 AndAlso Picture.Height > 0)
                               End Using
                           Case "xls", "xlsx"
                               Using Stream As New FileStream(File, FileMode.Open, FileAccess.Read)
                                   ' WorkbookFactory tells xls from xlsx by the stream's content,
                                   ' so one branch reads both.
                                   Dim Sheet = NPOI.SS.UserModel.WorkbookFactory.Create(Stream).GetSheetAt(0)
                                   ' Each paragraph is expected in its own row, in the first cell.
                                   Assert.Equal("Alpha paragraph", Sheet.GetRow(0).GetCell(0).StringCellValue)
                                   Assert.Equal("Omega paragraph", Sheet.GetRow(1).GetCell(0).StringCellValue)
                               End Using
                           Case Else
                               Dim Content As String = IO.File.ReadAllText(File)
                               Assert.Contains("Alpha paragraph", Content)
                               Assert.Contains("Omega paragraph", Content)
                               If Kinds(i) = "rtf" Then Assert.StartsWith("{\rtf", Content)
                               If Kinds(i) = "mht" Then Assert.Contains("multipart/related", Content)
                               ' HTML must keep each line as its own paragraph element, not just
                               ' contain the text.
                               If Kinds(i) = "html" Then Assert.Contains("<p>Alpha paragraph</p>", Content)
                       End Select
                   Next
                   Screen.Close()
                   ' Clearing the text and then the Modified flag leaves the editor as an empty,
                   ' unchanged document.
                   Editor.Text = ""
                   Editor.Modified = False
               End Sub)
    End Sub

    <Fact>
    Public Sub JotterSavesNotesToATextFileAndOpensThem()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Notes As Jotter = Forms.Jotter
                   Notes.Show()
                   Pump()
                   ' The same path serves both the save and the open below, so the open reads back
                   ' exactly what was saved.
                   Dim File As String = Path.Combine(Folder, "notes.txt")
                   Dim Written As String = "Buy milk" & vbCrLf & "Call Anna"
                   Notes.MemoEdit1.Text = Written
                   ' A new answer is registered before each button that brings up a file dialog.
                   WhenShown(Of Form)(Choose(File))
                   Notes.SimpleButton1.PerformClick()
                   ' Exact equality means the save keeps the CRLF and adds nothing at the end.
                   Assert.Equal(Written, IO.File.ReadAllText(File))
                   Notes.MemoEdit1.Text = ""
                   WhenShown(Of Form)(Choose(File))
                   Notes.SimpleButton3.PerformClick()
                   Assert.Equal(Written, Notes.MemoEdit1.Text)
                   Notes.SimpleButton2.PerformClick()
                   ' SimpleButton2 must hide the Jotter.
                   Assert.False(Notes.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddonsListsStartsAndDescribesThePrograms()
        ' Beside the running program, as MemoPad finds it: here the test host's folder.
        Dim Folder As String = Path.Combine(Application.StartupPath, "Addons")
        Dim Marker As String = Path.Combine(Ui.Folder, "addon-started")
        ' The folder is deleted at the end only if this test created it.
        Dim Existed As Boolean = Directory.Exists(Folder)
        ' Only these three files are removed afterwards, so anything else already in the folder is
        ' left alone.
        Dim Files = {"Hello.exe", "Hello.txt", "notes.md"}.Select(Function(n) Path.Combine(Folder, n)).ToArray()
        Directory.CreateDirectory(Folder)
        Try
            ' None installed yet: the screen says so.
            Ui.Run(Sub()
                       StartMemoPad()
                       Forms.Addons.Show()
                       Pump()
                       Assert.True(Forms.Addons.LabelControl2.Visible)
                       Forms.Addons.Close()
                   End Sub)
            ' A tiny script stands in for an add-on program: it only leaves a marker file.
            File.WriteAllText(Files(0), "#!/bin/sh" & vbLf & "echo started > '" & Marker & "'" & vbLf)
            ' The script is made executable so it can be started as a program.
            Process.Start("chmod", "+x """ & Files(0) & """").WaitForExit()
            File.WriteAllText(Files(1), "Says hello." & vbLf & "Twice.")
            File.WriteAllText(Files(2), "not a program")
            Ui.Run(Sub()
                       StartMemoPad()
                       Dim Screen As Addons = Forms.Addons
                       Screen.Show()
                       Pump()
                       ' Only Hello is expected in the list: the .txt and .md files are not shown,
                       ' and the .exe appears without its extension.
                       Assert.Equal({"Hello"}, Screen.ListBoxControl1.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToArray())
                       Assert.True(Screen.LabelControl1.Visible)
                       ' No program chosen: the info link answers with a message.
                       Dim Count As Integer = Messages.Count
                       Ui.Invoke(Screen.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Screen.LinkLabel2.Links(0)))
                       Assert.Equal(Count + 1, Messages.Count)
                       ' With Hello selected, the same link now shows its description from
                       ' Hello.txt.
                       Screen.ListBoxControl1.SelectedIndex = 0
                       Dim Info As String = Nothing
                       WhenShown(Of AboutAddon)(Sub(f)
                                                    Info = f.RichTextBox1.Text
                                                    f.Close()
                                                End Sub)
                       Ui.Invoke(Screen.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Screen.LinkLabel2.Links(0)))
                       ' The description has two lines, so trimming and splitting on line feeds
                       ' gives two entries. If the window never appeared, Info stays Nothing and
                       ' the comparison fails.
                       Assert.Equal({"Says hello.", "Twice."}, Info?.Trim().Split(vbLf))
                       Ui.Invoke(Screen.ListBoxControl1, "OnDoubleClick", EventArgs.Empty)
                       ' The add-on runs as a separate process, so its marker is polled for up to
                       ' ten seconds rather than expected at once.
                       Dim Until As Date = Date.Now.AddSeconds(10)
                       Do While Not File.Exists(Marker) AndAlso Date.Now < Until
                           Pump()
                       Loop
                       Assert.True(File.Exists(Marker))
                       ' Starting an add-on must also hide the screen.
                       Assert.False(Screen.Visible)
                   End Sub)
        Finally
            For Each Name As String In Files
                File.Delete(Name)
            Next
            ' Only a folder this test created is removed, and only after its files are gone.
            If Not Existed Then Directory.Delete(Folder)
        End Try
    End Sub

    <Fact>
    Public Sub MetroBackgroundSavesAPresetOrOwnPicture()
        Ui.Run(Sub()
                   StartMemoPad()
                   ' The saved location is kept so it can be written back at the end.
                   Dim Original As String = Settings.MetroLocation
                   Dim Menu As BackstageControl = Forms.BackstageControl
                   Dim Screen As FetchImage = Forms.FetchImage
                   Screen.Show()
                   Pump()
                   ' Clearing the background first lets the NotNull check prove that the tile set
                   ' a new one.
                   Menu.pnlMain.BackgroundImage = Nothing
                   Click(Screen.tiStats)
                   ' Reload reads the stored settings, so the check covers what was saved and not
                   ' just what is in memory.
                   Settings.Reload()
                   Assert.Equal("Bathroom Tiles", Settings.MetroLocation)
                   Assert.NotNull(Menu.pnlMain.BackgroundImage)
                   Assert.StartsWith("Successfully set your metro background", Messages.Last())
                   Assert.False(Screen.Visible)
                   ' One's own picture: its path is kept and the picture becomes the background.
                   Dim Picture As String = Path.Combine(Pictures, "background.png")
                   Using Bitmap As New Bitmap(5, 3)
                       Bitmap.Save(Picture, Imaging.ImageFormat.Png)
                   End Using
                   ' The screen is fetched again because the preset tile has hidden the previous
                   ' one.
                   Screen = Forms.FetchImage
                   Screen.Show()
                   Pump()
                   WhenShown(Of Form)(Choose(Picture))
                   ' TileItem3 opens the file dialog that Choose answers with the picture path.
                   Click(Screen.TileItem3)
                   Settings.Reload()
                   Assert.Equal(Picture, Settings.MetroLocation)
                   ' The 5 by 3 size matches the bitmap saved above, so the background is that
                   ' picture and not a preset.
                   Assert.Equal(New Size(5, 3), Menu.pnlMain.BackgroundImage.Size)
                   ' Mono ignores Close while the file dialog is still up, so the screen is closed here.
                   Screen.Close()
                   Settings.MetroLocation = Original
                   Settings.Save()
               End Sub)
    End Sub
End Class
