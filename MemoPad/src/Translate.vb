' Keeps the embedded browser Web on the translation site: after each page loads, any address that
' does not contain the site's address sends the browser back to it.
Imports System.Windows.Forms.WebBrowser
Public Class Translate

    Private Sub Web_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web.DocumentCompleted
        Try
            ' The about: address serves as an error marker page; when it finishes loading, the
            ' browser retries the site.
            If e.Url.ToString = "about:Could not go to the requested page! Error 0Dx8EFGD" Then
                Web.Navigate("http://translate.google.co.uk/")
            Else
                If Not e.Url.ToString.Contains("http://translate.google.co.uk/") Then
                    Web.Navigate("http://translate.google.co.uk/")
                End If
            End If
        Catch ex As Exception
            ' Loading the marker raises DocumentCompleted again, which then leads back to the
            ' site.
            Web.Navigate("about:Could not go to the requested page! Error 0Dx8EFGD")
        End Try
    End Sub

    Private Sub Web_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Web.DockChanged

    End Sub
End Class
