' Runs the application's startup setup from a splash screen's command handler, working on the main
' form Form1 and its controls and keeping no state of its own. Each command it receives does these
' steps in order: wire up printing for the editor, apply a skin and ribbon style from saved
' settings, set a backstage background image, set the editor font, open a document from the
' command line or a blank one, restore the toolbar from the registry, set the save format, and
' swap in updated executables. Most steps have their own Try block, so a failure shows a message
' or is ignored and the later steps still run.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting

Public Class SplashScreen1

    ''' <summary>
    ''' Has a single member, and ProcessCommand never checks which command arrived.
    ''' </summary>
    Public Enum SplashScreenCommand
        SomeCommandId
    End Enum
    ''' <summary>
    ''' Every command that reaches the splash screen runs the whole setup below, whatever cmd and
    ''' arg hold. The base call comes first, so the base class handles the command before any of
    ''' this setup runs.
    ''' </summary>
    Public Overrides Sub ProcessCommand(ByVal cmd As System.Enum, ByVal arg As Object)
        MyBase.ProcessCommand(cmd, arg)

        Try
            ' Registers the component link with the form's printing system and points it at the
            ' editor. Print and preview then render the editor's document in portrait, with the
            ' page setup dialog enabled.
            With Form1.printingSystem11.Links
                .AddRange(New Object() {Form1.printableComponentLink1})
            End With
            Form1.printableComponentLink1.Component = Form1.RichEditControl
            Form1.printableComponentLink1.Landscape = False
            Form1.printableComponentLink1.EnablePageDialog = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

        Try
            ' When Activated is not True, both the skin step and the background step skip the
            ' stored choices and use fixed values.
            If My.MySettings.Default.Activated = True Then
                ' Matches the stored theme name exactly against each branch. A stored name is not
                ' always the skin name: "Fog" gives skin "Foggy" and "Valentines" gives
                ' "Valentine". Every branch sets the Office2010 ribbon style and uses backstage
                ' Panel2 as the application button dropdown.
                If My.MySettings.Default.Theme = "Office2010Blue" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                ElseIf My.MySettings.Default.Theme = "Office2010Black" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                ElseIf My.MySettings.Default.Theme = "Office2010Silver" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                ElseIf My.MySettings.Default.Theme = "Office 2007 Pink" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Pink"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                ElseIf My.MySettings.Default.Theme = "Valentines" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Valentine"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                ElseIf My.MySettings.Default.Theme = "Summer 2008" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Summer 2008"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                ElseIf My.MySettings.Default.Theme = "Pumpkin" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Pumpkin"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                ElseIf My.MySettings.Default.Theme = "Fog" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Foggy"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                ElseIf My.MySettings.Default.Theme = "Office 2010 Blue" Then
                    ' From here on, each branch calls Save and then Reload. Save writes the user
                    ' settings to disk, and Reload reads them back, so the values in memory match
                    ' what was stored. The branches above this one only change the UI and leave
                    ' the settings untouched.
                    My.MySettings.Default.Theme = "Office 2010 Blue"
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()
                ElseIf My.MySettings.Default.Theme = "Blueprint" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blueprint"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()
                ElseIf My.MySettings.Default.Theme = "Whiteprint" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Whiteprint"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()
                ElseIf My.MySettings.Default.Theme = "Seven" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()
                ElseIf My.MySettings.Default.Theme = "Seven Classic" Then
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven Classic"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()

                Else
                    ' Any stored theme that matches none of the branches ends here. The setting is
                    ' rewritten to "Office 2010 Silver" and that skin is applied.
                    My.MySettings.Default.Theme = "Office 2010 Silver"
                    Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                    Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                    My.MySettings.Default.Save()
                    My.MySettings.Default.Reload()

                End If
                
            Else
                My.MySettings.Default.Theme = "Office 2010 Blue"
                Form1.RibbonControl1.RibbonStyle = Ribbon.RibbonControlStyle.Office2010
                Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                Form1.RibbonControl1.ApplicationButtonDropDownControl = BackstageControl.Panel2
                My.MySettings.Default.Save()
                My.MySettings.Default.Reload()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
        End Try

        Try
            If My.MySettings.Default.Activated = True Then
                ' Named presets map to embedded images, and "Purse" maps to the resource named
                ' Perse. Any other value is passed to ImagePic.GetImagesContent, and ImagePic.img
                ' becomes the background.
                If My.MySettings.Default.MetroLocation = "Default" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack

                ElseIf My.MySettings.Default.MetroLocation = "Royal Blue" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Classic

                ElseIf My.MySettings.Default.MetroLocation = "Lime" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Gas

                ElseIf My.MySettings.Default.MetroLocation = "Ziggy" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Crazy_Pyramids

                ElseIf My.MySettings.Default.MetroLocation = "Dreaming" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Cloudy

                ElseIf My.MySettings.Default.MetroLocation = "Bathroom Tiles" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Bathroom_Tiles

                ElseIf My.MySettings.Default.MetroLocation = "Stones" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Stones

                ElseIf My.MySettings.Default.MetroLocation = "Ice" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Ice

                ElseIf My.MySettings.Default.MetroLocation = "Purse" Then
                    BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.Perse

                Else
                    Try
                        ImagePic.GetImagesContent(My.MySettings.Default.MetroLocation)
                        BackstageControl.pnlMain.BackgroundImage = ImagePic.img
                    Catch ex As Exception
                        BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
                    End Try


                End If
            Else

                BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
            End If
        Catch ex As Exception
            BackstageControl.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

        ' These two calls are outside any Try, so an exception here leaves ProcessCommand and
        ' skips every step after it.
        Form1.RibbonControl1.ShowApplicationButtonContentControl()
        Form1.RibbonControl1.HideApplicationButtonContentControl()

        Try
            ' If the font can't be created or assigned, the error is swallowed and the editor
            ' keeps its current font.
            Form1.RichEditControl.Font = New Font("Segoe UI Light", 12)
        Catch ex As Exception

        End Try

        Dim commandLine As String

        ' Command() returns the whole argument string after the program name, not a list of
        ' separate arguments.
        commandLine = Microsoft.VisualBasic.Command()

        Try
            If Not commandLine = "" Then
                ' Every quote mark is removed, so the whole string is treated as one path. For
                ' example, "C:\My Notes\a.rtf" with its quotes becomes C:\My Notes\a.rtf, which
                ' works even though it has a space. Two arguments would be joined into one path,
                ' the load fails, and its error is shown.
                commandLine = Replace(commandLine, ControlChars.Quote, "")
                Form1.RichEditControl.LoadDocument(commandLine)
            Else

                Try
                    Form1.RichEditControl.CreateNewDocument()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Try
                ' Restores the quick access toolbar items from the registry. A failure is shown
                ' but does not stop the toolbar location step below.
                Form1.RibbonControl1.Toolbar.RestoreLayoutFromRegistry("HKEY_CURRENT_USER\Software\MemoPad\AccessBarItems")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' A missing value or key reads as "Above". The second read is reached only when the
            ' stored value is not "Above", and any value other than "Above" or "Below" leaves the
            ' location unchanged.
            If If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Above"), "Above").ToString = "Above" Then
                Form1.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
            ElseIf My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MemoPad\", "ToolbarLocation", "Below").ToString = "Below" Then
                Form1.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
            End If

            Try
                ' Makes RTF the editor's default save format. Any failure here is ignored.
                Form1.RichEditControl.Options.DocumentSaveOptions.CurrentFormat = DocumentFormat.Rtf
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try


        Try
            ' Deletes the previous backup first, because RenameFile throws if a file with the
            ' target name already exists. Without this, renaming MemoPad.exe to MemoPad_Old.exe
            ' would fail on the second update.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\MemoPad_Old.exe") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\MemoPad_Old.exe")
            End If

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\MemoPadUpdate.exe") = True Then
                ' The current executable is renamed aside, then the downloaded update takes the
                ' name MemoPad.exe. If either rename throws, the outer Catch shows the error and
                ' the steps below are skipped.
                My.Computer.FileSystem.RenameFile(Application.StartupPath + "\MemoPad.exe", "MemoPad_Old.exe")
                My.Computer.FileSystem.RenameFile(Application.StartupPath + "\MemoPadUpdate.exe", "MemoPad.exe")
            End If

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\MemoPadUpdate.exe") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\MemoPadUpdate.exe")
            End If

            ' A pending updater replacement gets the name "MemoPad Updater.exe" in both branches.
            ' The old copy is deleted first, because the rename can't overwrite an existing file.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\UpdaterUpdater.exe") = True Then
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "\MemoPad Updater.exe") = True Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\MemoPad Updater.exe")
                    My.Computer.FileSystem.RenameFile(Application.StartupPath + "\UpdaterUpdater.exe", "MemoPad Updater.exe")
                Else
                    My.Computer.FileSystem.RenameFile(Application.StartupPath + "\UpdaterUpdater.exe", "MemoPad Updater.exe")
                End If

            End If

            Try
                ' Runs inside the file-swap Try, so any exception in the swap skips the page
                ' properties call. Its own errors are ignored.
                Form1.SetPageProperties()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Does nothing on load. All setup happens only when a command reaches ProcessCommand.
    ''' </summary>
    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles Me.Load
        

    End Sub

   
End Class
