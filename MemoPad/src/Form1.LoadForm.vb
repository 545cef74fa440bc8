' Runs the form's startup when it loads. It applies the update and background, registers skins and
' draws the gallery font previews, then sets up autocorrect and zoom tracking on the editor. Next
' it sets the default font and checks activation, acts on the command-line argument to open,
' create or show something, and finally restores the toolbar. Each stage has its own Try block, so
' a failure is swallowed or reported without stopping later stages, and an outer Try discards
' anything else.
#Region "Imports"
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.XtraBars.Ribbon
#End Region

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Form1 Designer Code "
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
#End Region

    Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try
            ApplyUpdate()
            ApplyMetroBackground()

            Try

                SkinManager.DisableFormSkins()

                BonusSkins.Register()
                Application.EnableVisualStyles()

                ' Each item's Description is converted to an integer and its Tag to a string; a
                ' failed conversion ends the loop, so later items keep their old images.
                For Each i As GalleryItem In RibbonGalleryBarItem1.Gallery.GetAllItems
                    i.Image = GetFontImage(66, 49, i.Caption, CType(i.Description, Integer), CType(i.Tag, String), i)
                Next

            Catch ex As Exception
                'Ignore errors
            End Try

            Try


                Dim autoCorrect As DevExpress.XtraRichEdit.Services.IAutoCorrectService = RichEditControl.GetService(Of DevExpress.XtraRichEdit.Services.IAutoCorrectService)()
                If Not autoCorrect Is Nothing Then
                    ' Create an autocorrection replacement table and add pairs of words to be replaced.
                    Dim replaceTable As DevExpress.XtraRichEdit.AutoCorrectReplaceInfoCollection = New DevExpress.XtraRichEdit.AutoCorrectReplaceInfoCollection()

                    replaceTable.Add("(C)", "©")
                    replaceTable.Add("welldone", "well-done")
                    ' Maps the lowercase word "i" to the capital "I" as the user types.
                    replaceTable.Add("i", "I")
                    replaceTable.Add("memopad", "MemoPad")
                    ' This pair replaces ":)" with an image resource instead of text.
                    Dim info As DevExpress.XtraRichEdit.AutoCorrectReplaceInfo = New DevExpress.XtraRichEdit.AutoCorrectReplaceInfo(":)", My.Resources.SMILE)
                    replaceTable.Add(info)
                    autoCorrect.SetReplaceTable(replaceTable)
                    ' Update the zoom trackbar value according to the document's zoom factor.
                    Dim factor As Single = RichEditControl.ActiveView.ZoomFactor
                    UpdateZoomTrackbarCore(factor)
                    UpdateZoomCaption(factor)
                    SubscribeZoomChangedEvent()
                    ' Subscribe to the zoom trackbar's events.
                    SubscribeZoomTrackbarEvents()
                End If

                RichEditControl.Focus()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
            End Try

            ' This runs after the autocorrect block, so the trackbar shows 100 even when the value
            ' read from the zoom factor differs.
            ZoomTrack.EditValue = 100
            SubscribeZoomChangedEvent()

            Try
                RichEditControl.Font = New System.Drawing.Font("Calibri", 11.0!)
            Catch ex As Exception

            End Try


            Try
                ' Only an unactivated copy gets page setup and the modal trial dialog here.
                If My.Settings.Activated = False Then
                    SetPageProperties()
                    NewTrial.ShowDialog()
                End If
            Catch ex As Exception
                MsgBox("Could not verify if the current program was a trial or if it was activated. MemoPads settings will be reset to allow the program to run next time.", MsgBoxStyle.Information, "Info")
                MsgBox(ex.Message)
                ' If the activation check throws, settings are reset, saved and then upgraded so
                ' the next start begins from defaults.
                My.Settings.Reset()
                My.Settings.Save()
                My.Settings.Upgrade()
            End Try

            ' Command() returns the raw argument text, so each keyword below is compared together
            ' with its surrounding quote marks.
            Dim DocPath As String = Command()


            Try
                If DocPath = CStr("""OpenDc""") Then
                    RichEditControl.LoadDocument()
                ElseIf DocPath = CStr("""MemoPadOptions""") Then
                    If My.Settings.Activated = True Then
                        OptimizeManually.ShowDialog()
                    Else
                        ' An unactivated copy may open the options while RunsLeft is at least 1;
                        ' otherwise End stops the whole application at once.
                        If My.Settings.RunsLeft >= 1 Then
                            OptimizeManually.ShowDialog()
                        Else
                            MsgBox("Please register MemoPad to use this feature.", MsgBoxStyle.Exclamation, "Register MemoPad!")
                            End
                        End If
                    End If
                ElseIf DocPath = """BackStage""" Then
                    Try
                        ' The application-button content is still shown if assigning the backstage
                        ' panel fails.
                        RibbonControl1.ApplicationButtonDropDownControl = My.Forms.BackstageControl.Panel2
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
                    End Try

                    RibbonControl1.ShowApplicationButtonContentControl()

                ElseIf DocPath = """NewDoc""" Then
                    Try

                        RichEditControl.CreateNewDocument()
                        SetPageProperties()
                    Catch ex As Exception

                    End Try

                ElseIf DocPath = "" Then

                    Try
                        RichEditControl.CreateNewDocument()
                        SetPageProperties()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    ' Any other argument is taken as a file path; every quote character is removed
                    ' before loading.
                    DocPath = Replace(DocPath, """", "")
                    SetPageProperties()
                    RichEditControl.LoadDocument(DocPath)
                End If
                ' Runs after any branch that finishes without throwing, including the file-loading
                ' one.
                SetPageProperties()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Runs even when argument handling failed, because that Try has already closed.
            RestoreToolbar()

        Catch ex As Exception

        End Try
    End Sub

End Class
