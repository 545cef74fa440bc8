Public Class Count

    Private Sub Count_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Counts Label2 down by one each second. At zero this window goes away, the whole screen is
    ''' captured and the picture is put into the document at the caret.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label2.Text = CStr(CInt(Label2.Text) - 1)
        If CInt(Label2.Text) > 0 Then Exit Sub
        Timer1.Stop()
        Me.Hide()
        Application.DoEvents()
        Try
            Dim Area As Rectangle = Screen.PrimaryScreen.Bounds
            Dim Shot As New Bitmap(Area.Width, Area.Height)
            Using g As Graphics = Graphics.FromImage(Shot)
                g.CopyFromScreen(Area.Location, Point.Empty, Area.Size)
            End Using
            Form1.RichEditControl.Document.InsertImage(Form1.RichEditControl.Document.CaretPosition, Shot)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
        Me.Close()
    End Sub
End Class
