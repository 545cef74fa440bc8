' Date and time, font presets, download of the selected address, picture of the selected address.
Public Class InsertTests
    ''' <summary>
    ''' Binding flags for reading non-public instance members by reflection, used below for the
    ''' document's Hyperlinks property, the editor's Box field and each gallery tile's Item field.
    ''' </summary>
    Private Const Hidden As System.Reflection.BindingFlags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance

    <Fact>
    Public Sub DateAndTimeInsertsTheChosenFormatAtTheCaretOrAsksForAChoice()
        Ui.Run(Sub()
                   StartMemoPad()
                   Write("A", "", "B")
                   ' Before is taken here so the expected count of Before + 1 counts exactly the
                   ' one message raised when the first click comes before any entry is selected.
                   Dim Before As Integer = Messages.Count, StayedOpen As Boolean, Chosen As String = Nothing, Times As String() = Nothing
                   ' Later runs this from the dialog's own loop once it is up. It clicks the
                   ' insert button first with no entry selected, which must leave the dialog open.
                   ' It then selects entry 0 and clicks again, and that entry's text is what the
                   ' document must gain.
                   Later(Of Date_and_time)(Sub(d)
                                               ' Only entries holding a colon are kept, so the
                                               ' AM/PM check below looks at the time formats and
                                               ' not at the date ones.
                                               Times = d.ListBoxControl1.Items.Cast(Of String)().Where(Function(i) i.Contains(":")).ToArray()
                                               d.SimpleButton3.PerformClick()
                                               StayedOpen = d.Visible
                                               d.ListBoxControl1.SelectedIndex = 0
                                               Chosen = CStr(d.ListBoxControl1.SelectedItem)
                                               d.SimpleButton3.PerformClick()
                                           End Sub)
                   ' On a 12-hour clock, each time shows the marker of the hour, once.
                   Dim Culture = System.Threading.Thread.CurrentThread.CurrentCulture
                   ' The culture is switched only around the click, and the dialog is handled
                   ' inside that click. Finally restores the thread's culture even if the click
                   ' throws, so later tests keep their own culture.
                   System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                   Try
                       Forms.Form1.BarButtonItem21.PerformClick()
                   Finally
                       System.Threading.Thread.CurrentThread.CurrentCulture = Culture
                   End Try
                   ' The expected marker comes from the current hour. At 14:05 the hour is 14, so
                   ' each entry must be only digits and colons followed by " PM", which allows one
                   ' marker and nothing after it.
                   Assert.All(Times, Sub(t) Assert.Matches("^[\d:]+ " & If(Date.Now.Hour < 12, "AM", "PM") & "$", t))
                   Assert.Equal(Before + 1, Messages.Count)
                   Assert.True(StayedOpen)
                   ' Write("A", "", "B") left an empty selection between A and B, so the chosen
                   ' text must land exactly between them.
                   Assert.Equal("A" & Chosen & "B", Forms.Form1.RichEditControl.Text)
                   Clean()
               End Sub)
    End Sub

    <Fact>
    Public Sub FontPresetsArePreviewedAndAClickFormatsTheSelection()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim F As Form1 = Forms.Form1
                   Dim Items = F.RibbonGalleryBarItem1.Gallery.GetAllItems()
                   ' Each preview must be 66 by 49 pixels, the size the hand-made GetFontImage
                   ' call below is given.
                   Assert.All(Items, Sub(i) Assert.Equal(New Size(66, 49), i.Image.Size))
                   ' The Arial preset is drawn in its colour 192,0,0.
                   Dim Red As Bitmap = Items(4).Image
                   ' Each pixel is visited through one index n, with x = n Mod 66 and y = n \ 66;
                   ' for example, n = 70 is pixel (4, 1). One pixel with R over 150 and G under 60
                   ' is enough to show the text was drawn in red.
                   Assert.True(Enumerable.Range(0, 66 * 49).Select(Function(n) Red.GetPixel(n Mod 66, n \ 66)).Any(Function(c) c.R > 150 AndAlso c.G < 60))
                   ' A preset in capitals with no other style is drawn in the regular font.
                   Red = F.GetFontImage(66, 49, "Arial", 12, "192,0,0", New DevExpress.XtraBars.Ribbon.GalleryItem With {.Hint = "AllCaps", .Tag = "192,0,0"})
                   Assert.True(Enumerable.Range(0, 66 * 49).Select(Function(n) Red.GetPixel(n Mod 66, n \ 66)).Any(Function(c) c.R > 150 AndAlso c.G < 60))
                   Write("hello ", "world")
                   ' The Home page is selected and messages are pumped so the gallery's tiles are
                   ' among the form's controls when ClickTile searches for them.
                   F.RibbonControl1.SelectedPage = F.HomeRibbonPage1
                   Pump()
                   Dim Box As RichTextBox = Editor()
                   ClickTile(F, Items(4))
                   ' Offset 6 and length 5 cover "world" in "hello world", the range Write
                   ' selected before the click. Selecting it again here reads back the formatting
                   ' the click applied.
                   Box.Select(6, 5)
                   Assert.Equal(New Font("Arial", 12).Name, Box.SelectionFont.Name)
                   Assert.Equal(12.0F, Box.SelectionFont.SizeInPoints)
                   Assert.True(Box.SelectionFont.Bold)
                   ' The colours are compared by ToArgb, because Color equality also compares how
                   ' the colour was made, not just its channels.
                   Assert.Equal(Color.FromArgb(192, 0, 0).ToArgb(), Box.SelectionColor.ToArgb())
                   ' The Georgia preset is italic only: the bold of the last preset goes.
                   ClickTile(F, Items(3))
                   Box.Select(6, 5)
                   Assert.Equal(New Font("Georgia", 12).Name, Box.SelectionFont.Name)
                   Assert.True(Box.SelectionFont.Italic)
                   Assert.False(Box.SelectionFont.Bold)
                   Clean()
               End Sub)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheSelectedAddressAndLinksTheSelectionToTheFile()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim F As Form1 = Forms.Form1
                   Dim Target As String = Path.Combine(Folder, "download.txt")
                   ' The dialog's button, clicked once the dialog is up, closes it; the download goes on until
                   ' its end enables the button.
                   Dim Clicked As Exception = Nothing
                   ' Attached to the dialog's Initialized event, this clicks custom button 0 as
                   ' soon as the dialog is set up. An exception is kept in Clicked instead of
                   ' escaping the dialog's callback, and Clicked is then asserted to be Nothing.
                   Dim Click As EventHandler = Sub()
                                                   Try
                                                       F.C1TaskDialog3.ClickButton(F.C1TaskDialog3.CustomButtons(0))
                                                   Catch ex As Exception
                                                       Clicked = ex
                                                   End Try
                                               End Sub
                   AddHandler F.C1TaskDialog3.Initialized, Click
                   ' The header's 21 is the byte length of "Downloaded by MemoPad" in UTF-8,
                   ' matching the count that is written.
                   Dim Server = Serve("Content-Length: 21", Sub(Output) Output.Write(System.Text.Encoding.UTF8.GetBytes("Downloaded by MemoPad"), 0, 21))
                   Try
                       ' The address is built from the port the local server is bound to, so the
                       ' download reads from this server.
                       Write("", "http://127.0.0.1:" & CType(Server.LocalEndpoint, System.Net.IPEndPoint).Port & "/notes.txt")
                       WhenShown(Of Form)(ScreensTests.Choose(Target))
                       F.BarButtonItem24.PerformClick()
                       ' The handler is removed once the click returns, so later showings of the
                       ' dialog, such as in the refused case below, are not clicked by it.
                       RemoveHandler F.C1TaskDialog3.Initialized, Click
                       ' The loop pumps messages until button 0 is enabled, which marks the end of
                       ' the download.
                       Do
                           Pump()
                       Loop Until F.C1TaskDialog3.CustomButtons(0).Enabled
                   Finally
                       ' Stopping in Finally releases the server's port even when the download or
                       ' the wait throws.
                       Server.Stop()
                   End Try
                   Assert.Null(Clicked)
                   Assert.Equal("Downloaded by MemoPad", File.ReadAllText(Target))
                   ' Hyperlinks is a non-public property, so it is read with Hidden. Viewing it as
                   ' IEnumerable(Of Object) lets Single require exactly one link, and NavigateUri
                   ' is then read late-bound.
                   Dim Links As IEnumerable(Of Object) = GetType(DevExpress.XtraRichEdit.API.Native.Document).GetProperty("Hyperlinks", Hidden).GetValue(F.RichEditControl.Document)
                   Assert.Equal(Target, Links.Single().NavigateUri)
                   ' A selection that is no address is refused with a message, and the dialog closes again.
                   Messages.Clear()
                   Write("", "notes")
                   WhenShown(Of Form)(ScreensTests.Choose(Path.Combine(Folder, "download2.txt")))
                   F.BarButtonItem24.PerformClick()
                   Assert.Equal(1, Messages.Count)
                   Clean()
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowImageDisplaysThePictureOfTheSelectedAddress()
        Ui.Run(Sub()
                   StartMemoPad()
                   ' The three pictures are 7 by 5, 3 by 4 and 2 by 6, each a different size, so
                   ' each Wait can tell which picture is on show.
                   Dim Png As New MemoryStream
                   Using Picture As New Bitmap(7, 5)
                       Picture.Save(Png, Imaging.ImageFormat.Png)
                   End Using
                   Dim Shown, DroppedFile, DroppedBitmap As Size, Dropped As String = Path.Combine(Pictures, "dropped.png")
                   Using Picture As New Bitmap(3, 4)
                       Picture.Save(Dropped, Imaging.ImageFormat.Png)
                   End Using
                   ' Content-Length is the stream's full length. WriteTo writes the whole buffer
                   ' whatever the stream's position, so the body matches the header even though
                   ' Save left the position at the end.
                   Dim Server = Serve("Content-Length: " & Png.Length, Sub(Output) Png.WriteTo(Output))
                   Try
                       Write("", "http://127.0.0.1:" & CType(Server.LocalEndpoint, System.Net.IPEndPoint).Port & "/picture.png")
                       Later(Of DrgPic)(Sub(d)
                                            ' The picture box shows its loading image until the picture has come.
                                            Dim Wait = Function(Expected As Size) As Size
                                                           Dim Until As Date = Date.Now.AddSeconds(10), Seen As Size
                                                           Do
                                                               Pump()
                                                               If d.PictureBox1.Image IsNot Nothing Then Seen = d.PictureBox1.Image.Size
                                                           Loop Until Seen = Expected OrElse Date.Now > Until
                                                           Return Seen
                                                       End Function
                                            Shown = Wait(New Size(7, 5))
                                            ' A picture file, then bitmap data, dropped on the box is shown.
                                            Ui.Invoke(d.PictureBox1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {Dropped}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                            DroppedFile = Wait(New Size(3, 4))
                                            Ui.Invoke(d.PictureBox1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.Bitmap, New Bitmap(2, 6)), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                            DroppedBitmap = Wait(New Size(2, 6))
                                            ' Closing the dialog ends its loop, so the
                                            ' PerformClick below returns and the assertions can
                                            ' run.
                                            d.Close()
                                        End Sub)
                       Forms.Form1.BarButtonItem34.PerformClick()
                   Finally
                       Server.Stop()
                   End Try
                   ' The three sizes are compared together so that a failure shows which step
                   ' showed the wrong picture.
                   Assert.Equal({New Size(7, 5), New Size(3, 4), New Size(2, 6)}, {Shown, DroppedFile, DroppedBitmap})
                   Clean()
               End Sub)
    End Sub

    ''' <summary>Serves Body (text or bytes) to every request on a free port of 127.0.0.1 until disposed.</summary>
    ''' <summary>Runs the action once the dialog of type T is up, from its own message loop; its failure goes to Messages.</summary>
    Friend Shared Sub Later(Of T As Form)(ByVal Action As Action(Of T))
        ' BeginInvoke queues the action on the dialog's own message queue, so it runs after
        ' showing completes. On failure, the text goes to Messages, and tests that count messages
        ' see it; the dialog is closed so the caller waiting on it can go on.
        WhenShown(Of T)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                  Try
                                                                      Action(f)
                                                                  Catch ex As Exception
                                                                      Messages.Add(ex.ToString())
                                                                      f.Close()
                                                                  End Try
                                                              End Sub)))
    End Sub

    ''' <summary>A new document reading Before, Selected, After, with Selected selected (or the caret there).</summary>
    Friend Shared Sub Write(ByVal Before As String, ByVal Selected As String, Optional ByVal After As String = "")
        ' Before and After are inserted first, then Selected is inserted at offset Before.Length
        ' and the inserted range becomes the selection. ("hello ", "world") gives "hello world"
        ' with offsets 6 to 11 selected, while an empty Selected leaves only a caret.
        Dim Doc = Forms.Form1.RichEditControl.Document
        Forms.Form1.RichEditControl.CreateNewDocument()
        Doc.InsertText(Doc.CreatePosition(0), Before & After)
        Doc.Selection = Doc.InsertText(Doc.CreatePosition(Before.Length), Selected)
    End Sub

    ''' <summary>The text box inside the editor, to read the formatting the document shows.</summary>
    Friend Shared Function Editor() As RichTextBox
        ' Box is a non-public field of RichEditControl, so it is read with Hidden, and the Object
        ' it holds is converted to RichTextBox on return.
        Return GetType(DevExpress.XtraRichEdit.RichEditControl).GetField("Box", Hidden).GetValue(Forms.Form1.RichEditControl)
    End Function

    Friend Shared Sub Clean()
        ' A new document, followed by clearing Modified, leaves the editor blank and unmodified
        ' for whatever runs next.
        Forms.Form1.RichEditControl.CreateNewDocument()
        Forms.Form1.RichEditControl.Modified = False
    End Sub

    ''' <summary>Clicks the gallery tile that shows the item on the ribbon.</summary>
    Private Shared Sub ClickTile(ByVal F As Form, ByVal Item As DevExpress.XtraBars.Ribbon.GalleryItem)
        ' The search covers every descendant control for one whose type is named GalleryTile and
        ' whose non-public Item field is this same item object, then calls its protected OnClick.
        ' First throws if no such tile is among the controls, for example when the gallery's
        ' ribbon page is not selected.
        Ui.Invoke(Descendants(F).First(Function(c) c.GetType().Name = "GalleryTile" AndAlso c.GetType().GetField("Item", Hidden).GetValue(c) Is Item), "OnClick", EventArgs.Empty)
    End Sub
End Class
