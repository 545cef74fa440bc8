''' <summary>
''' Offers the current date and time in several text formats and inserts the one the user picks into
''' Form1's rich edit document at its caret. Load fills the list from DateTime.Now, so the entries
''' show the time the form opened, not the time of insertion. Double-clicking an entry,
''' SimpleButton1 and SimpleButton3 all run the same steps: insert, then close. SimpleButton2 closes
''' without inserting, and closing empties the list. Each handler shows any exception in a message
''' box instead of letting it escape.
''' </summary>
Public Class Date_and_time

    Private Sub Date_and_time_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'adjust date time strings by trimming characters at the beginning 
            Dim StripYear As New RichTextBox
            StripYear.Text = System.DateTime.Now.Year.ToString
            StripYear.Find("20")
            StripYear.SelectedText = ""

            Dim StripMinutes As New RichTextBox
            StripMinutes.Text = System.DateTime.Now.ToShortTimeString
            StripMinutes.Find("0", RichTextBoxFinds.WholeWord)
            StripMinutes.SelectedText = ""
            Dim TimeString As String = ""

            TimeString = System.DateTime.Now.ToLongTimeString

            'Add date/time strings to the date and time formats in the available formats list
            ListBoxControl1.Items.Add(System.DateTime.Now.ToShortDateString)
            ' Day and month are joined without zero padding, so 5 March 2024 gives "5/3/24" here,
            ' "5/3/2024" next and "2024-3-5" after that.
            ListBoxControl1.Items.Add(System.DateTime.Now.Day & "/" & System.DateTime.Now.Month & "/" & StripYear.Text)
            ListBoxControl1.Items.Add(System.DateTime.Now.Day & "/" & System.DateTime.Now.Month & "/" & System.DateTime.Now.Year)
            ListBoxControl1.Items.Add(System.DateTime.Now.Year & "-" & System.DateTime.Now.Month & "-" & System.DateTime.Now.Day)
            ListBoxControl1.Items.Add(System.DateTime.Now.ToLongDateString)
            ListBoxControl1.Items.Add(System.DateTime.Now.ToLongTimeString)
            ListBoxControl1.Items.Add(System.DateTime.Now.ToShortTimeString)

            ' The hour decides AM or PM. A long time that already shows AM or PM (a "t" in the
            ' culture's pattern) gets no second marker.
            If System.Globalization.DateTimeFormatInfo.CurrentInfo.LongTimePattern.Contains("t") Then
            ElseIf System.DateTime.Now.Hour < 12 Then
                ListBoxControl1.Items.Add(System.DateTime.Now.ToLongTimeString & " AM")
            Else
                ListBoxControl1.Items.Add(System.DateTime.Now.ToLongTimeString & " PM")
            End If
            ' These boxes were never placed on the form, so the form will not dispose them. They
            ' are disposed here once their text has been read.
            StripYear.Dispose()
            StripMinutes.Dispose()

        Catch ex As Exception
            ' If an exception occurs partway through, the entries added before it stay in the
            ' list.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try

    End Sub
    Private Sub ListBoxControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxControl1.DoubleClick
        Try
            ' The editor is reached through Form1's default instance. The selected entry's text
            ' goes in at that editor's current caret.
            Dim CaretLocate As DevExpress.XtraRichEdit.API.Native.DocumentPosition
            CaretLocate = Form1.RichEditControl.Document.CaretPosition

            Form1.RichEditControl.Document.InsertText(CaretLocate, ListBoxControl1.SelectedValue.ToString)
            ' If the insert throws, the Catch runs instead and Close is skipped, so the form stays
            ' open.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
    ''' <summary>
    ''' This button inserts the selected entry exactly as a double-click does.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim CaretLocate As DevExpress.XtraRichEdit.API.Native.DocumentPosition
            CaretLocate = Form1.RichEditControl.Document.CaretPosition
            'this object gets the current position of the cursor inside of the text
            Form1.RichEditControl.Document.InsertText(CaretLocate, ListBoxControl1.SelectedValue.ToString)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub Date_and_time_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'When this form is closed, removes all items from the listbox.
        Try
            ' Load appends without clearing first. Emptying the list here keeps a later Load of
            ' the same instance from adding a second set of entries.
            ListBoxControl1.Items.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' Closes without inserting anything. The FormClosing handler still empties the list.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as SimpleButton1: insert at the caret, then close.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            Dim CaretLocate As DevExpress.XtraRichEdit.API.Native.DocumentPosition
            CaretLocate = Form1.RichEditControl.Document.CaretPosition
            Form1.RichEditControl.Document.InsertText(CaretLocate, ListBoxControl1.SelectedValue.ToString)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxControl1.SelectedIndexChanged

    End Sub

End Class
