''' <summary>
''' Hosts a web feedback form in a WebBrowser control and fits the window to whichever form page is
''' showing. Loading opens the form at its first-page size. Each completed navigation then looks for
''' known phrases in the page text to choose a fixed height and turn scroll bars off. A sign-in page
''' sends the browser back to the form, and the closing thank-you page shows a message and closes
''' the window.
''' </summary>
Public Class Feedback

    ''' <summary>
    ''' The checks are not exclusive and run in order, so if a page holds several phrases the last
    ''' match sets the size. Width stays 759 for every page. Any exception, such as DocumentText not
    ''' being ready, is silently dropped.
    ''' </summary>
    Private Sub WebBrowser1_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
       
        Try

            'Resize Boundaries
            If WebBrowser1.DocumentText.Contains("Please fill in the options and details below to help Brightfield resolve any problems or issues. Also you can submit any ideas or new features that you would like to be release in later editions of MemoPad.") = True Then
                Me.Size = New Size(759, 469)
                WebBrowser1.ScrollBarsEnabled = False
            End If
        
            If WebBrowser1.DocumentText.Contains("It seems you have selected that there is a bug or problem with MemoPad.") = True Then
                Me.Size = New Size(759, 449)
                WebBrowser1.ScrollBarsEnabled = False
            End If

            If WebBrowser1.DocumentText.Contains("Please vote below...") = True Then
                Me.Size = New Size(759, 375)
                WebBrowser1.ScrollBarsEnabled = False
            End If

            If WebBrowser1.DocumentText.Contains("Cool, we like new ideas.") = True Then
                Me.Size = New Size(759, 583)
                WebBrowser1.ScrollBarsEnabled = False
            End If

            If WebBrowser1.DocumentText.Contains("Something else!") = True Then
                Me.Size = New Size(759, 446)
                WebBrowser1.ScrollBarsEnabled = False
            End If

            If WebBrowser1.DocumentText.Contains("Can't access your account? ") = True Then
                ' Navigating from inside Navigated raises this handler again once the form page
                ' loads.
                WebBrowser1.Navigate("https://docs.google.com/spreadsheet/viewform?formkey=FORM_KEY_PLACEHOLDER")
                WebBrowser1.ScrollBarsEnabled = False
            End If

            If WebBrowser1.DocumentText.Contains("Thank you for your feedback and rating, we will read your response as soon as possible. Thank you again!") = True Then
                WebBrowser1.Navigate("https://docs.google.com/spreadsheet/viewform?formkey=FORM_KEY_PLACEHOLDER")
                ' MsgBox blocks, so the window closes only after the user dismisses the message.
                MsgBox("Thank you for your feedback, we will review your response as soon as possible. Thank you!", MsgBoxStyle.Information, "Thank you for your feedback!")
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub WebBrowser1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.Move

    End Sub

    Private Sub WebBrowser1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.LocationChanged
        ' Document or Body can be Nothing before a page has loaded, and the empty Catch absorbs
        ' that error.
        Try
            'Set scroll bar to 100
            WebBrowser1.Document.Body.ScrollTop = 100
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebBrowser1_RegionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.RegionChanged
        Try
            'Set scroll bar to 100
            WebBrowser1.Document.Body.ScrollTop = 100
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Feedback_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Navigate returns before the page arrives, so this size applies first. It is the same
            ' 469 height that Navigated sets for the first form page.
            WebBrowser1.Navigate("https://docs.google.com/spreadsheet/viewform?formkey=FORM_KEY_PLACEHOLDER")
            Me.Size = New Size(759, 469)
            WebBrowser1.ScrollBarsEnabled = False
        Catch ex As Exception

        End Try
    End Sub
End Class
