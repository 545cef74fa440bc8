' Sets up the editor window when the form loads and handles the "new document" command. Form1_Load
' works through a fixed sequence: autocorrect replacements, the backstage background, the skin
' chosen from saved settings, any pending update, the print link and a trial dialog for
' unactivated copies. It then opens the file named on the command line or a blank document,
' restores the quick access toolbar and sets RTF as the save format. Almost every step has its own
' Try block, so one failing step does not stop the steps after it. CreateNewDoc prompts about
' unsaved changes before it replaces the document.
Option Explicit On
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraRichEdit
Imports C1.Win.C1Win7Pack
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Holds the application-wide skin; Form1_Load sets its SkinName from the saved Theme setting.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Save-changes prompt shown by CreateNewDoc when the current document has been modified.
    ''' </summary>
    Friend WithEvents C1TaskDialog1 As C1.Win.C1Win7Pack.C1TaskDialog

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' CType throws if the active view is not page-based, and the empty Catch then skips
            ' the autocorrect setup and the Focus call.
            Dim view As PageBasedRichEditView = CType(RichEditControl.ActiveView, PageBasedRichEditView)

            ' The autocorrect service may be absent, so replacements are registered only when
            ' GetService returns an object.
            Dim service As DevExpress.XtraRichEdit.Services.IAutoCorrectService = RichEditControl.GetService(Of DevExpress.XtraRichEdit.Services.IAutoCorrectService)()
            If (Not (service Is Nothing)) Then
                Dim replaceInfo As New AutoCorrectReplaceInfoCollection()
                replaceInfo.Add("(C)", "©")
                replaceInfo.Add(New AutoCorrectReplaceInfo(":)", ResourceImageHelper.CreateBitmapFromResources("smile.png", Me.GetType().Assembly)))
                ' The time and date are read once, here, so typing %time% or %date% inserts the
                ' value from when the form loaded, not the current one.
                replaceInfo.Add("%time%", DateTime.Now().ToShortTimeString())
                replaceInfo.Add("%date%", DateTime.Today().ToShortDateString())
                service.RegisterProvider(replaceInfo)
            End If
            RichEditControl.Focus()
        Catch ex As Exception
        End Try
        'BackImage
        ApplyMetroBackground()
        'END-Img
        Try
            ' Bonus skins must be registered before SkinName is set further down, or names such as
            ' "Valentine" and "Pumpkin" would not match a registered skin.
            DevExpress.UserSkins.BonusSkins.Register()
            Application.EnableVisualStyles()
            Me.Text = "MemoPad 12.0 - Untitled"
            Try

            Catch ex As Exception
            End Try

            ' Runs again at the end of the load, after a document has been loaded or created, so
            ' that document also gets these page settings.
            SetPageProperties()
            ' Clears the modified flag so the setup changes above do not make CreateNewDoc ask to
            ' save a document the user never touched.
            RichEditControl.Modified = False
        Catch ex As Exception
        End Try

        Try
            Try
                ' The saved theme is applied only to activated copies; unactivated copies take the
                ' fallback branch at the end of this If.
                If My.Settings.Activated Then
                    ' Both "Office2010Blue" and "Office 2010 Blue" (the branch below) give the
                    ' same skin and ribbon style, but only the spaced branch saves the settings.
                    If My.Settings.Theme = "Office2010Blue" Then
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    ElseIf My.Settings.Theme = "Office2010Black" Then
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                    ElseIf My.Settings.Theme = "Office2010Silver" Then
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                    ElseIf My.Settings.Theme = "Office 2007 Pink" Then
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Pink"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2007
                    ElseIf My.Settings.Theme = "Valentines" Then
                        RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2007
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Valentine"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    ElseIf My.Settings.Theme = "Summer 2008" Then
                        RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2007
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Summer 2008"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    ElseIf My.Settings.Theme = "Pumpkin" Then
                        RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2007
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Pumpkin"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    ElseIf My.Settings.Theme = "Fog" Then
                        RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2007
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Foggy"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    ElseIf My.Settings.Theme = "Office 2010 Blue" Then
                        ' Assigns the value Theme already holds, so the Save and Reload that
                        ' follow keep the stored setting the same.
                        My.Settings.Theme = "Office 2010 Blue"
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    ElseIf My.Settings.Theme = "Blueprint" Then
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Blueprint"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    ElseIf My.Settings.Theme = "Whiteprint" Then
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Whiteprint"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    ElseIf My.Settings.Theme = "Seven" Then
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    ElseIf My.Settings.Theme = "Seven Classic" Then
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven Classic"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    Else
                        ' Any unrecognised theme is replaced by "Office 2010 Silver" and saved.
                        ' That value has no branch of its own (the branch above checks
                        ' "Office2010Silver" without spaces), so on every later start it lands
                        ' here again and still gets the silver skin.
                        My.Settings.Theme = "Office 2010 Silver"
                        RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                        RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                        My.Settings.Save()
                        My.Settings.Reload()
                    End If
                Else
                    ' Unactivated copies save Theme as "Office 2010 Blue" but show the silver
                    ' skin; once the copy is activated, the next load matches the "Office 2010
                    ' Blue" branch and shows the blue skin.
                    My.Settings.Theme = "Office 2010 Blue"
                    RibbonControl1.RibbonStyle = RibbonControlStyle.Office2010
                    DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                    RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.Settings.Save()
                    My.Settings.Reload()
                End If
            Catch ex As Exception
                ' After this message, loading continues with the update check and the remaining
                ' steps.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
            End Try

            'Update
            ApplyUpdate()

            Try
                ' Connects the print link to the editor so printing and previews render the
                ' rich-edit content in portrait, with the page setup dialog available.
                printingSystem11.Links.AddRange(New Object() {Me.printableComponentLink1})
                printableComponentLink1.Component = RichEditControl
                printableComponentLink1.Landscape = False
                printableComponentLink1.EnablePageDialog = True
                ' Turns off skinning of form title bars while controls keep the skin chosen above.
                DevExpress.Skins.SkinManager.DisableFormSkins()
                DevExpress.UserSkins.BonusSkins.Register()
                Application.EnableVisualStyles()
            Catch ex As Exception
            End Try


            Try
                If My.Settings.Activated = False Then
                    ' Shown modally, so loading (opening the command-line file) waits until the
                    ' trial dialog closes.
                    NewTrial.ShowDialog()
                End If
            Catch ex As Exception
            End Try

            Try
                ' Redraws the backstage view after ApplyMetroBackground changed its background
                ' image at the start of the load.
                BackstageControl.Refresh()
            Catch ex As Exception
            End Try

            Try
                RichEditControl.Font = New Font("Segoe UI Light", 12)
            Catch ex As Exception
            End Try


            'OPEN FILES
            Dim OpenFile As String = Command()

            Try

                If Not OpenFile = "" Then
                    ' Strips every double quote (start 1, count -1, binary compare), so a quoted
                    ' path such as "C:\My Notes\a.rtf" becomes C:\My Notes\a.rtf before loading.
                    OpenFile = Replace(OpenFile, ControlChars.Quote, "", 1, -1, CompareMethod.Binary)
                    RichEditControl.LoadDocument(OpenFile)

                Else
                    Try
                        RichEditControl.CreateNewDocument()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    End Try

                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try

            ' Runs after the document is loaded, whether or not loading failed, since loading
            ' errors are caught above.
            RestoreToolbar()

            Try
                ' Makes RTF the format used when the document is saved.
                RichEditControl.Options.DocumentSaveOptions.CurrentFormat = DocumentFormat.Rtf
            Catch ex As Exception
                MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            SetPageProperties()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>Shows the saved Metro background (MetroLocation) behind the application menu.</summary>
    Private Sub ApplyMetroBackground()
        ' Known names select a built-in image; any other value is handed to ImagePic, and a
        ' failure there falls back to the default green image.
        Try
            If My.Settings.MetroLocation = "Default" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
            ElseIf My.Settings.MetroLocation = "Royal Blue" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Classic
            ElseIf My.Settings.MetroLocation = "Lime" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Gas
            ElseIf My.Settings.MetroLocation = "Ziggy" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Crazy_Pyramids
            ElseIf My.Settings.MetroLocation = "Dreaming" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Cloudy
            ElseIf My.Settings.MetroLocation = "Bathroom Tiles" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Bathroom_Tiles
            ElseIf My.Settings.MetroLocation = "Stones" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Stones
            ElseIf My.Settings.MetroLocation = "Ice" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Ice
            ElseIf My.Settings.MetroLocation = "Purse" Then
                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Perse
            Else
                Try
                    ' GetImagesContent has to run first, because the image is read from
                    ' ImagePic.img afterwards.
                    ImagePic.GetImagesContent(My.Settings.MetroLocation)
                    BackstageControl.pnlMain.BackgroundImage = ImagePic.img
                Catch ex As Exception
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Puts an update downloaded by DownloadUpdate in place of MemoPad.exe.</summary>
    Private Sub ApplyUpdate()
        ' A downloaded MemoPadUpdate.exe is swapped in by renaming, and the replaced executable is
        ' removed on the next start by the first check below.
        Try

            If My.Computer.FileSystem.FileExists((Application.StartupPath & "\MemoPad_Old.exe")) Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\MemoPad_Old.exe")
            End If
            If My.Computer.FileSystem.FileExists((Application.StartupPath & "\MemoPadUpdate.exe")) Then
                ' RenameFile takes a bare file name as its second argument and keeps the file in
                ' the same folder. The current executable is renamed out of the way before the
                ' update takes its name.
                My.Computer.FileSystem.RenameFile(Application.StartupPath & "\MemoPad.exe", "MemoPad_Old.exe")
                My.Computer.FileSystem.RenameFile(Application.StartupPath & "\MemoPadUpdate.exe", "MemoPad.exe")
            End If
            If My.Computer.FileSystem.FileExists((Application.StartupPath & "\MemoPadUpdate.exe")) Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\MemoPadUpdate.exe")
            End If

        Catch ex As Exception
            ' Any failure in the swap is reported and loading continues with the executable that
            ' is already in place.
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>Restores the quick access toolbar's items and location saved at close.</summary>
    Private Sub RestoreToolbar()
        Try
            ' Restores the toolbar items saved under this key; if the layout cannot be restored,
            ' the error is shown and the toolbar location is still applied below.
            RibbonControl1.Toolbar.RestoreLayoutFromRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

        ' A missing ToolbarLocation value or key reads as "Above"; any stored value other than
        ' "Above" or "Below" leaves the location unchanged.
        If If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above"), "Above").ToString = "Above" Then
            RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Above
        ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below").ToString = "Below" Then
            RibbonControl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Below
        End If
    End Sub

    ''' <summary>
    ''' Indexes 0 to 3 are addressed directly; if fewer buttons exist, the first missing index
    ''' throws and the empty Catch leaves the later buttons unchanged.
    ''' </summary>
    Public Sub DisableThumnailButtons()
        Try
            C1TaskbarButton1.Thumbnail.Buttons(0).Enabled = False
            C1TaskbarButton1.Thumbnail.Buttons(1).Enabled = False
            C1TaskbarButton1.Thumbnail.Buttons(2).Enabled = False
            C1TaskbarButton1.Thumbnail.Buttons(3).Enabled = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of DisableThumnailButtons, with the same four fixed indexes and the same early stop
    ''' if a button is missing.
    ''' </summary>
    Public Sub EnableThumnailButtons()
        Try
            C1TaskbarButton1.Thumbnail.Buttons(0).Enabled = True
            C1TaskbarButton1.Thumbnail.Buttons(1).Enabled = True
            C1TaskbarButton1.Thumbnail.Buttons(2).Enabled = True
            C1TaskbarButton1.Thumbnail.Buttons(3).Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With unsaved changes this branch only sets up and shows the save prompt and does not create
    ''' a document; with no changes it creates a blank document at once.
    ''' </summary>
    Public Sub CreateNewDoc()
        Try
            If RichEditControl.Modified Then
                ' With no file name yet, the prompt names the document "Untitled".
                If Not RichEditControl.Options.DocumentSaveOptions.CurrentFileName = "" Then
                    C1TaskDialog1.MainInstruction = "Do you want to save changes to " & RichEditControl.Options.DocumentSaveOptions.CurrentFileName & "?"
                Else
                    C1TaskDialog1.MainInstruction = "Do you want to save changes to Untitled?"
                End If
                Try
                    C1TaskDialog1.Show()
                Catch ex As Exception
                    ' A failure to show the task dialog is caught here, so it does not reach the
                    ' outer Catch.
                    MsgBox(ex.Message, MsgBoxStyle.Information, "Info")
                End Try
            Else
                ' EnableAll runs before the new document is created, and SetPageProperties after
                ' it, so the page settings apply to the new document.
                EnableAll()
                RichEditControl.CreateNewDocument()
                Me.Text = "MemoPad 12.0 - Untitled"
                SetPageProperties()
            End If
        Catch ex As Exception
            ' Reached only when a step in the Try above throws. From here an XtraMessageBox takes
            ' over from the task dialog.
            If RichEditControl.Modified Then
                ' Yes saves and No discards the changes before a new document is created; Cancel
                ' keeps the document and only restores the title.
                Dim answer As Windows.Forms.DialogResult = XtraMessageBox.Show("The current document, '" & System.IO.Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName) & "' has been changed. Would you like to save changes?", "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

                If answer = Windows.Forms.DialogResult.Yes Then
                    ' The new document is created only if SaveDocument returns True, but the title
                    ' and A4 paper size on the next lines are set either way.
                    If RichEditControl.SaveDocument() Then RichEditControl.CreateNewDocument()
                    Me.Text = "MemoPad 12.0 - Untitled.rtf"
                    ' Sets the paper size on the first section of whichever document is current
                    ' after the save attempt.
                    RichEditControl.Document.Sections.Item(0).Page.PaperKind = Drawing.Printing.PaperKind.A4
                Else
                    If answer = Windows.Forms.DialogResult.No Then
                        RichEditControl.CreateNewDocument()
                        Me.Text = "MemoPad 12.0 - Untitled.rtf"
                        RichEditControl.Document.Sections.Item(0).Page.PaperKind = Drawing.Printing.PaperKind.A4
                    Else
                        If answer = Windows.Forms.DialogResult.Cancel Then
                            ' Rebuilds the title from the unchanged current file name.
                            Me.Text = "MemoPad 12.0 - " & System.IO.Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                        End If
                    End If

                End If
            Else
                ' The title is built from the file name taken before the new document is created,
                ' so it names the previous file rather than "Untitled".
                Me.Text = "MemoPad 12.0 - " & System.IO.Path.GetFileName(RichEditControl.Options.DocumentSaveOptions.CurrentFileName)
                RichEditControl.CreateNewDocument()
            End If
        End Try
    End Sub

End Class
