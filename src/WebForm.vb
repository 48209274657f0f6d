Public Class WebForm
#Region "Fields"

    ''' <summary>
    ''' Off-screen second browser, sized to the whole page, so the capture is not limited to the
    ''' visible area of WebBrowser1.
    ''' </summary>
    Private WithEvents _wb As WebBrowser 'this is the backing store to hold the webpage content to convert
    ''' <summary>
    ''' True only from starting the off-screen navigation until its first DocumentCompleted.
    ''' </summary>
    Private _capture As Boolean 'this bool is used to control the navigation in the backing store

#End Region

#Region "Methods"

    ''' <summary>
    ''' Given a Uri, load the web page into the private Web Browser control.
    ''' Once the Web Page is loaded, it will be captured into a bitmap by this class.
    ''' </summary>
    Private Sub ConvertPageToImage(ByVal pageUri As System.Uri)
        ' A live _wb means a capture is still running, so a second click does nothing until it is
        ' disposed.
        If _wb Is Nothing OrElse _wb.IsDisposed Then
            _wb = New WebBrowser
            _wb.ScriptErrorsSuppressed = True
            ' The scroll rectangle is the full document size, e.g. 1050x4000 gives a 1050x4000
            ' bitmap. WebBrowser1 must have a loaded document; CaptureButton is only enabled after
            ' DocumentCompleted.
            _wb.Size = WebBrowser1.Document.Body.ScrollRectangle.Size
            ' Without scroll bars none are painted into the image and the full size stays usable
            ' for content.
            _wb.ScrollBarsEnabled = False
            ' Set before Navigate so the _wb handlers see it when the first events fire.
            _capture = True
            _wb.Navigate(pageUri.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' Navigate to the Url in the ToolStripTextBox
    ''' </summary>
    Private Sub NavigateToUrl()
        ' Stays disabled until DocumentCompleted enables it again.
        CaptureButton.Enabled = False
        WebBrowser1.Navigate(UrlTextBox.Text, False)
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub WebForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CaptureButton.Enabled = False
        WebBrowser1.GoHome()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        UrlTextBox.Text = WebBrowser1.Url.AbsoluteUri
        CaptureButton.Enabled = True
        Text = WebBrowser1.Document.Title
        ProgressBar1.Visible = False
        StatusLabel.Text = "Done"

        'Make sure the button are enabled/disabled if history goes forward/backward to first or last page
        GoBackButton.Enabled = WebBrowser1.CanGoBack
        GoForwardButton.Enabled = WebBrowser1.CanGoForward
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        CaptureButton.Enabled = False
        StatusLabel.Text = e.Url.AbsoluteUri
        ProgressBar1.Visible = True
    End Sub

    Private Sub _wb_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles _wb.Navigating
        If _capture Then
            StatusLabel.Text = "Converting the page..."
            ProgressBar1.Visible = True
            CaptureButton.Enabled = False
            ' Lets the status text and progress bar repaint before the capture blocks the UI
            ' thread.
            Application.DoEvents()
        End If
    End Sub

    Private Sub _wb_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles _wb.DocumentCompleted
        If _capture Then
            ' Cleared first so later DocumentCompleted events, e.g. for frames of the same page,
            ' do not capture again.
            _capture = False
            Application.DoEvents()

            'the webbrowser control's size is set to the page size, so the whole page is captured
            Dim b As Bitmap = ScreenShot.SCapture.Control(_wb)
            Try
                Application.DoEvents()

                ProgressBar1.Visible = False
                StatusLabel.Text = "Done"

                If My.Settings.PlaySound Then
                    MenuForm.PlaySound()
                End If

                ' Any other value goes to the clipboard.
                If My.Settings.SendTo = SendTo.File Then
                    MenuForm.SaveImage(b, "Webpage Capture")
                Else
                    ' A copy, since Mono's clipboard keeps the image it is given and b is disposed below.
                    My.Computer.Clipboard.SetImage(New Bitmap(b))
                End If
            Finally
                '/*-------------------------------CLEAN-UP--------------------------------*/
                _wb.Dispose()
                ' Disposing _wb, also when saving or copying fails, lets the next ConvertPageToImage
                ' create a new browser; b is disposed only after it was saved or copied.
                b.Dispose()
                CaptureButton.Enabled = True
            End Try

            'make sure the form displays again after the webbrowser copies to the picture
            Activate()
        End If
    End Sub

    Private Sub CaptureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureButton.Click
        ConvertPageToImage(WebBrowser1.Url)
    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        NavigateToUrl()
    End Sub

    Private Sub GoBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoBackButton.Click
        If WebBrowser1.CanGoBack Then
            WebBrowser1.GoBack()
        End If
    End Sub

    Private Sub GoForwardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoForwardButton.Click
        If WebBrowser1.CanGoForward Then
            WebBrowser1.GoForward()
        End If
    End Sub

    Private Sub WebForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the address box at 80% of the form width, e.g. 1067 gives 854.
        UrlTextBox.Width = CInt(Me.Width * 0.8)
    End Sub

    Private Sub UrlTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UrlTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from reaching the text box.
            e.SuppressKeyPress = True
            NavigateToUrl()
        End If
    End Sub

    Private Sub ImageFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageFolderButton.Click
        MenuForm.GoToTheFolder(My.Settings.DirectoryPath)
    End Sub

    Private Sub ReloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        WebBrowser1.Refresh()
    End Sub

#End Region

End Class
