' Lets the user export the rich text from Form1's editor to PDF, HTML, MHT, RTF, XLS, XLSX, CSV,
' plain text or an image file. Each tile click passes a format keyword to SaveFile, which sets the
' dialog's filter, records the keyword in SelectedFormat and opens the dialog. When the user
' confirms a file name, the FileOk handler renders the editor's RTF through a DevExpress
' PrintingSystem and picks the export call from SelectedFormat. For images it also reads the
' dialog's FilterIndex. SelectedFormat is the only state the two steps share, so it must be
' assigned before ShowDialog.
Imports DevExpress.XtraPrinting
Public Class Export
    ''' <summary>
    ''' Starts empty and keeps the last keyword passed to SaveFile; if FileOk ran with it empty or
    ''' unrecognised, a document would be built but no file written.
    ''' </summary>
    Public SelectedFormat As String = "" 'HOLDS THE SELECTED FORMAT TO BE SAVED AS
    ''' <summary>
    ''' Filter must be one of PDF, HTML, MHT, RTF, XLS, XLSX, CSV, TEXT or IMAGE. Any other value
    ''' shows no dialog and leaves SelectedFormat unchanged.
    ''' </summary>
    Public Sub SaveFile(ByVal Filter As String, ByVal SaveFileDialog As SaveFileDialog)
        ' Each branch follows the same three steps: filter, then SelectedFormat, then ShowDialog;
        ' only the filter text and keyword differ.
        Try
            If Filter = "PDF" Then
                SaveFileDialog.Filter = "PDF files (*.pdf)|*.pdf"
                ' SelectedFormat is set before ShowDialog because FileOk is raised while the dialog is still
                ' open, and it reads SelectedFormat then.
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "HTML" Then
                SaveFileDialog.Filter = "HTML files (*.html)|*.html"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "MHT" Then
                SaveFileDialog.Filter = "MHT files (*.mht)|*.mht"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "RTF" Then
                SaveFileDialog.Filter = "RTF files (*.rtf)|*.rtf"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "XLS" Then
                SaveFileDialog.Filter = "XLS files (*.xls)|*.xls"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "XLSX" Then
                SaveFileDialog.Filter = "XLSX files (*.xlsx)|*.xlsx"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "CSV" Then
                SaveFileDialog.Filter = "CSV files (*.csv)|*.csv"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "TEXT" Then
                SaveFileDialog.Filter = "Text files (*.txt)|*.txt"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            ElseIf Filter = "IMAGE" Then
                ' The order of these seven pairs is what FileOk relies on, because FilterIndex is
                ' 1-based and mapped by position; choosing "PNG files" gives FilterIndex 4, which
                ' becomes ImageFormat.Png. Reordering or inserting an entry here shifts every
                ' later mapping.
                SaveFileDialog.Filter = "BMP files (*.bmp)|*.bmp|Gif files (*.gif)|*.gif|Jpeg files (*.jpeg)|*.jpeg|PNG files (*.png)|*.png|Tiff files (*.tiff)|*.tiff|EMF files (*.emf)|*.emf|WMF files (*.wmf)|*.wmf"
                SelectedFormat = Filter
                SaveFileDialog.ShowDialog()
            End If
        Catch ex As Exception
            ' Reports the exception message in a message box instead of letting it propagate, so
            ' the calling tile handler's own Catch is normally not reached from here.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Every tile handler in this class passes a fixed keyword to SaveFile using the shared
    ''' SaveFileDialog1, which is the dialog whose FileOk event does the export.
    ''' </summary>
    Private Sub tiUserManagement_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiUserManagement.ItemClick 'SAVE AS HTML
        Try
            SaveFile("HTML", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    Private Sub Export_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs while the dialog is still open, after the user confirms a name; e.Cancel is never set,
    ''' so the dialog closes whether or not the export succeeds.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            Dim ps As New PrintingSystem()
            Dim pl As New Link(ps)
            ' The editor text is read when the user confirms, not when the tile was clicked, so
            ' the export holds whatever Form1's RichEditControl contains at that moment.
            pl.RtfReportHeader = Form1.RichEditControl.RtfText
            ' The pages must be built before any ExportTo call, since the export methods write out
            ' the document the PrintingSystem already holds.
            pl.CreateDocument()
            If SelectedFormat = "PDF" Then
                ps.ExportToPdf(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "HTML" Then
                ps.ExportToHtml(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "MHT" Then
                ps.ExportToMht(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "RTF" Then
                ps.ExportToRtf(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "XLS" Then
                ps.ExportToXls(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "XLSX" Then
                ps.ExportToXlsx(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "CSV" Then
                ps.ExportToCsv(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "TEXT" Then
                ps.ExportToText(SaveFileDialog1.FileName)
            ElseIf SelectedFormat = "IMAGE" Then
                ' Bmp is preset so that a FilterIndex outside 1 to 7 still yields a valid format
                ' rather than Nothing.
                Dim format As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Bmp
                Select Case SaveFileDialog1.FilterIndex
                    Case 1
                        format = System.Drawing.Imaging.ImageFormat.Bmp
                    Case 2
                        format = System.Drawing.Imaging.ImageFormat.Gif
                    Case 3
                        format = System.Drawing.Imaging.ImageFormat.Jpeg
                    Case 4
                        format = System.Drawing.Imaging.ImageFormat.Png
                    Case 5
                        format = System.Drawing.Imaging.ImageFormat.Tiff
                    Case 6
                        format = System.Drawing.Imaging.ImageFormat.Emf
                    Case 7
                        format = System.Drawing.Imaging.ImageFormat.Wmf
                End Select
                ps.ExportToImage(SaveFileDialog1.FileName, format)
            End If
            ' Reached only when the export returns normally; an exception jumps straight to the
            ' Catch.
            ps.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses PDF; FileOk then calls ExportToPdf with the chosen path.
    ''' </summary>
    Private Sub tiLoanCalc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiLoanCalc.ItemClick 'CREATE A PDF
        Try
            SaveFile("PDF", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the older XLS workbook format; XLSX is a separate tile further down.
    ''' </summary>
    Private Sub TileItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem2.ItemClick 'CREATE AN EXCEL DOC
        Try
            SaveFile("XLS", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' The TEXT keyword maps to the "*.txt" filter and to ExportToText.
    ''' </summary>
    Private Sub TileItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick 'CREATE A TEXT FILE
        Try
            SaveFile("TEXT", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses XLSX; the keyword must match FileOk's comparison exactly, or nothing is written.
    ''' </summary>
    Private Sub tiStats_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiStats.ItemClick 'CREATE AN EXCEL XLSX DOC
        Try
            SaveFile("XLSX", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Only the family is fixed here; the concrete image type is settled later by which filter
    ''' entry the user picks.
    ''' </summary>
    Private Sub TileItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem4.ItemClick 'EXPORT AN IMAGE
        Try
            SaveFile("IMAGE", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses CSV through ExportToCsv.
    ''' </summary>
    Private Sub tiBanks_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiBanks.ItemClick 'SAVE AS A CSV FILE
        Try
            SaveFile("CSV", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses MHT, a single-file web archive, through ExportToMht.
    ''' </summary>
    Private Sub tiResearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles tiResearch.ItemClick 'SAVE AS AN MHT FILE
        Try
            SaveFile("MHT", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses RTF, so the editor's RTF is saved again as RTF through the PrintingSystem's
    ''' exporter.
    ''' </summary>
    Private Sub TileItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem5.ItemClick 'SAVE AS AN RTF FILE
        Try
            SaveFile("RTF", SaveFileDialog1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
End Class
