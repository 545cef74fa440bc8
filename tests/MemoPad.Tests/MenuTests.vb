' The application menu and its entries, the error report, Snack help and Clipart.
Public Class MenuTests
    <Fact>
    Public Sub ApplicationButtonOpensTheMenuWhoseEntriesOpenTheirScreens()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Ribbon = Forms.Form1.RibbonControl1
                   ' The application button is searched for among the ribbon's grandchild controls
                   ' by its text "File". First throws if no such button exists.
                   Dim AppButton As Button = Ribbon.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().First(Function(b) b.Text = "File")
                   Dim Menu As Panel = Forms.BackstageControl.Panel2
                   ' Each entry pairs a menu text with the type name of the form it opens,
                   ' separated by a colon. The type names are taken as they stand and need not
                   ' match the menu text, as with "Licence" opening Settings and "ScreenSnap"
                   ' opening Time_out.
                   Dim Screens = {"Export:Export", "Document wizard:DocumentWizzard", "Jotter:Jotter", "Add-ons:Addons", "Metro background:FetchImage",
                                  "Themes:Themes", "Options:Options", "Manage licence:Manage_License", "Licence:Settings", "Link account:LinkAccount",
                                  "ScreenSnap:Time_out", "Translate:Translate", "Update:DownloadUpdate"}
                   For Each Entry As String In Screens
                       ' Opened is reset to Nothing for each entry, so an entry that shows no form
                       ' makes the equality check below fail instead of passing on the previous
                       ' entry's value.
                       Dim Parts = Entry.Split(":"c), Opened As String = Nothing
                       ' The menu is reopened on every pass because each entry is expected to take
                       ' the menu off the editor, as the last assertion in the loop checks.
                       AppButton.PerformClick()
                       Pump()
                       Assert.True(Menu.Visible AndAlso Menu.Parent Is Forms.Form1, "the application menu is not shown")
                       WhenShown(Of Form)(Sub(f)
                                              Opened = f.GetType().Name
                                              ' DownloadUpdate cancels every close until its progress reads 100.
                                              If TypeOf f Is DownloadUpdate Then DirectCast(f, DownloadUpdate).ProgressBarControl1.Text = "100"
                                              f.Close()
                                          End Sub)
                       ' FindEntry uses Single, so a missing menu text or two buttons with the
                       ' same text throw here.
                       FindEntry(Parts(0)).PerformClick()
                       Pump()
                       Assert.Equal(Parts(1), Opened)
                       Assert.False(Menu.Parent Is Forms.Form1, "the menu stays over the editor after " & Parts(0))
                   Next
                   ' My Music opens beside the editor, not as a dialog.
                   AppButton.PerformClick()
                   Pump()
                   FindEntry("My Music").PerformClick()
                   Pump()
                   ' Unlike the dialogs in the loop, My Music is only hidden afterwards, since no
                   ' shown-handler closes it.
                   Assert.True(Forms.MyMusic.Visible)
                   Forms.MyMusic.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub UnhandledEditorErrorShowsProblemErrorWithItsMessage()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Editor = Forms.Form1.RichEditControl
                   ' The handler throws on every text change, so one insertion is enough to raise
                   ' the error that MemoPad must report.
                   Dim Fault As EventHandler = Sub() Throw New InvalidOperationException("The editor broke here.")
                   Dim Shown As String = Nothing
                   ' The handler is registered before the fault is attached, so the report window
                   ' can be read and closed as soon as it appears.
                   WhenShown(Of ProblemError)(Sub(f)
                                                  Shown = f.TextBox1.Text
                                                  f.Close()
                                              End Sub)
                   AddHandler Editor.TextChanged, Fault
                   Try
                       Editor.Document.InsertText(Editor.Document.CaretPosition, "x")
                       Pump()
                   Finally
                       RemoveHandler Editor.TextChanged, Fault
                   End Try
                   Assert.Equal("The editor broke here.", Shown)
                   ' A new document and fresh page properties replace the text inserted above.
                   Editor.CreateNewDocument()
                   Forms.Form1.SetPageProperties()
               End Sub)
    End Sub

    <Fact>
    Public Sub SnackHelpAndClipartOpenFromTheirRibbonButtons()
        ' A picture in the Clipart folder beside the running program (here the test host's, shared with other runs).
        Dim Picture As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Clipart")).FullName, Guid.NewGuid().ToString("N") & ".png")
        Using Dot As New Bitmap(4, 3)
            Dot.Save(Picture, Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Opened As New List(Of String)
                   ' The button order matches the expected list: BarButtonItem80 should open
                   ' SnackHelp and BarButtonItem81 should open Clipart.
                   For Each Item In {Forms.Form1.BarButtonItem80, Forms.Form1.BarButtonItem81}
                       WhenShown(Of Form)(Sub(f)
                                              Opened.Add(f.GetType().Name)
                                              f.Close()
                                          End Sub)
                       Item.PerformClick()
                       Pump()
                   Next
                   Assert.Equal({"SnackHelp", "Clipart"}, Opened)
                   ' Insert puts the chosen picture into the document.
                   InsertTests.Later(Of Clipart)(Sub(c)
                                                     ' The list is searched by bare file name, so the
                                                     ' picture must lie directly in the Clipart folder
                                                     ' created above.
                                                     c.ListBox1.SelectedItem = Path.GetFileName(Picture)
                                                     c.Button1.PerformClick()
                                                     c.Close()
                                                 End Sub)
                   Forms.Form1.BarButtonItem81.PerformClick()
                   ' "\pict" is the RTF control word for an embedded picture, so its presence
                   ' shows that the insert reached the document.
                   Assert.Contains("\pict", Forms.Form1.RichEditControl.RtfText)
                   InsertTests.Clean()
               End Sub)
        File.Delete(Picture)
    End Sub

    ''' <summary>The application menu's entry with this text.</summary>
    Private Function FindEntry(ByVal Text As String) As Button
        Return Forms.BackstageControl.pnlMenu.Controls.OfType(Of Button)().Single(Function(b) b.Text = Text)
    End Function
End Class
