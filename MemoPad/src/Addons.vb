' Lists the executables in an Addons folder under the application's startup folder, starts the
' chosen one, and shows a description file for the selected entry. On load, the folder is created
' if it is missing. The list is then filled by GetItems and its text is trimmed by
' ReplaceInListbox, and labels are toggled by item count. Double-clicking rebuilds the full path
' from the shown name to start the program. One link shows an .rtf or .txt file with the same base
' name in the AboutAddon dialog.
Imports System.IO
Public Class Addons
    Private Sub Addons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
' The label lets the Else branch create the folder and jump back, so the listing always runs
' against an existing folder.
addonarea:  If My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\Addons\") = True Then
            Dim dirInfo As New IO.DirectoryInfo(Application.StartupPath + "\Addons\")
            Dim fileInfo As IO.FileInfo() = dirInfo.GetFiles

            ' The list is cleared and rebuilt from disk on every pass, and the labels then show
            ' whether it holds any program, also when the folder is empty.
            For Each sFile As IO.FileInfo In fileInfo
                Call GetItems()
                Call ReplaceInListbox(Application.StartupPath + "\Addons\", "", ListBoxControl1)
                Call ReplaceInListbox(".exe", "", ListBoxControl1)

                ListBoxControl1.FindString(".exe")
            Next
            If ListBoxControl1.ItemCount = 0 Then
                LabelControl2.Visible = True
                LabelControl1.Visible = False
            Else
                LabelControl2.Visible = False
                LabelControl1.Visible = True
            End If
        Else
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Addons\")
            GoTo addonarea
        End If
    End Sub
    ''' <summary>
    ''' The pattern "*.exe*" also matches names such as "a.exe.old". GetFileNameWithoutExtension
    ''' drops only the last extension, so that file is listed as "a.exe".
    ''' </summary>
    Sub GetItems()
        ListBoxControl1.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath + "\Addons\",
                                                                        FileIO.SearchOption.SearchTopLevelOnly, "*.exe*")
            ListBoxControl1.Items.Add(System.IO.Path.GetFileNameWithoutExtension(foundFile))
        Next
    End Sub
    ''' <summary>
    ''' Finds each item from the current index onward with FindString and rewrites its text. It then
    ''' searches again one past that item, so an item whose new text still matches is not revisited
    ''' forever.
    ''' </summary>
    Private Sub ReplaceInListbox(ByVal SearchValue As String, _
                                 ByVal ReplaceWith As String, _
                                 ByVal TheListBox As DevExpress.XtraEditors.ListBoxControl)
        If TheListBox.Items.Count > 0 Then
            Dim i As Integer
            i = TheListBox.FindString(SearchValue, 0)
            Do While i > -1
                ' Replace removes every occurrence of SearchValue within the item text, not just
                ' the first.
                TheListBox.Items(i) = Replace(TheListBox.Items(i).ToString, SearchValue, ReplaceWith)
                i = i + 1
                ' The loop ends once the next start index would pass the last item.
                If TheListBox.Items.Count > i Then
                    i = TheListBox.FindString(SearchValue, i) 'search from i'th position
                Else
                    i = -1
                End If
            Loop
        End If

    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxControl1.SelectedIndexChanged

    End Sub

    Private Sub ListBoxControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxControl1.DoubleClick
        If ListBoxControl1.SelectedItem IsNot Nothing Then
            ' The path is rebuilt from the displayed name and the .exe the list leaves out.
            System.Diagnostics.Process.Start(Application.StartupPath + "\Addons\" + ListBoxControl1.SelectedItem.ToString + ".exe")
            ' The form closes only after the start request has been made.
            Me.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Any exception from opening the page is caught and ignored, so the form stays open.
        Try
            WebAddress.Open("http://www.notepad-vendor.example/memopad/addons")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim ee As System.Exception
        Try
            ' With no item selected, SelectedItem.ToString throws, and the Catch shows that
            ' message in a box. The .rtf file is preferred over the .txt file.
            If My.Computer.FileSystem.FileExists(Application.StartupPath.ToString + "\Addons\" + Me.ListBoxControl1.SelectedItem.ToString + ".rtf") = True Then
                AboutAddon.RichTextBox1.LoadFile(Application.StartupPath.ToString + "\Addons\" + Me.ListBoxControl1.SelectedItem.ToString + ".rtf")
                AboutAddon.ShowDialog()
            Else
                If My.Computer.FileSystem.FileExists(Application.StartupPath.ToString + "\Addons\" + Me.ListBoxControl1.SelectedItem.ToString + ".txt") = True Then
                    ' PlainText is needed because LoadFile otherwise expects RTF content and would
                    ' reject a text file.
                    AboutAddon.RichTextBox1.LoadFile(Application.StartupPath.ToString + "\Addons\" + Me.ListBoxControl1.SelectedItem.ToString + ".txt", RichTextBoxStreamType.PlainText)
                    AboutAddon.ShowDialog()
                Else
                    ' The dialog still opens, showing this text when neither description file
                    ' exists.
                    AboutAddon.RichTextBox1.Text = "No Information is available for the selected addon."
                    AboutAddon.ShowDialog()
                End If
            End If
        Catch ee
            MsgBox(ee.Message, MsgBoxStyle.Information, "Info")
        End Try
    End Sub
End Class
