''' <summary>
''' Exercises WebForm with the browser engine chosen by MONO_BROWSER_ENGINE, which NewFolder sets,
''' loading file: pages written into a temporary folder. Loads finish after the call that starts
''' them, so each step polls with Until for the caption to equal the page title and the status label
''' to read "Done" before asserting. Settings for the folder, saving and sending are set before the
''' form is built, and the last tests check where a capture ends up: a PNG file, the clipboard, or
''' the folder opened in Explorer.
''' </summary>
Public Class WebFormTests

    ''' <summary>
    ''' Writes a page with the title and lines into the folder and gives its file: address.
    ''' </summary>
    Private Shared Function Page(ByVal folder As String, ByVal title As String, ByVal ParamArray lines As String()) As String
        Dim file As String = Path.Combine(folder, title & ".html")
        ' The title names both the file and the title element, and the lines are joined by a br
        ' tag plus a line feed; the Mono.WebKit engine strips tags and head, then splits on line
        ' feeds, so each given line becomes one painted line.
        IO.File.WriteAllText(file, "<html><head><title>" & title & "</title></head><body>" & vbLf & String.Join("<br>" & vbLf, lines) & vbLf & "</body></html>")
        Return New Uri(file).AbsoluteUri
    End Function

    Private Shared Sub Go(ByVal form As WebForm, ByVal address As String, ByVal title As String)
        form.UrlTextBox.Text = address
        form.GoButton.PerformClick()
        ' Waiting for both the caption and "Done" makes sure the load has finished, not just
        ' started.
        Assert.True(Until(Function() form.Text = title AndAlso form.StatusLabel.Text = "Done"), "the caption shows " & title)
    End Sub

    ''' <summary>
    ''' Shows the form with the page loaded, ready to capture.
    ''' </summary>
    Private Shared Function Browse(ByVal address As String) As WebForm
        Dim form As New WebForm
        form.Show()
        ' A new form first loads its home page, which the test below expects to be about:blank;
        ' that load finishes before the next navigation.
        Assert.True(Until(Function() form.StatusLabel.Text = "Done"), "the home page loads")
        Go(form, address, "Long Page")
        Assert.True(form.CaptureButton.Enabled)
        Return form
    End Function

    <Fact>
    Sub BrowsesByAddressBackForwardAndReload()
        Dim folder As String = NewFolder()
        Dim first As String = Page(folder, "First", "Hello")
        Dim second As String = Page(folder, "Second", "World")
        Using form As New WebForm
            form.Show()
            Assert.True(Until(Function() form.StatusLabel.Text = "Done"), "the home page loads")
            Assert.Equal("about:blank", form.UrlTextBox.Text)
            ' The address box is expected to be 80 percent of the form's width, rounded by CInt.
            Assert.Equal(CInt(form.Width * 0.8), form.UrlTextBox.Width)
            Go(form, first, "First")
            form.UrlTextBox.Text = second
            ' UrlTextBox_KeyDown is private, so reflection calls it with an Enter key event to
            ' test keyboard navigation without focusing the box.
            GetType(WebForm).GetMethod("UrlTextBox_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form.UrlTextBox, New KeyEventArgs(Keys.Enter)})
            Assert.True(Until(Function() form.Text = "Second"), "Enter navigates")
            Assert.True(form.GoBackButton.Enabled)
            Assert.False(form.GoForwardButton.Enabled)
            form.GoBackButton.PerformClick()
            Assert.True(Until(Function() form.Text = "First" AndAlso form.GoForwardButton.Enabled))
            form.GoForwardButton.PerformClick()
            Assert.True(Until(Function() form.Text = "Second"))
            ' The page is rewritten before Reload, so the new title proves the page was read again
            ' rather than shown from before.
            File.WriteAllText(New Uri(second).LocalPath, "<title>Reloaded</title>")
            form.ReloadButton.PerformClick()
            Assert.True(Until(Function() form.Text = "Reloaded"))
        End Using
    End Sub

    <Fact>
    Sub CaptureSavesTheWholePageAsPng()
        Dim folder As String = NewFolder()
        Settings.DirectoryPath = folder
        Settings.SaveFile = SaveFile.Automatic
        Settings.SendTo = SendTo.File
        Settings.PlaySound = True
        ' With the engine's 16-pixel lines and 8-pixel margins, the 100 body lines give a scroll
        ' height of 2 × 8 + 16 × 100 = 1616, taller than the browser control, so the capture must
        ' cover more than the visible part.
        Using form As WebForm = Browse(Page(folder, "Long Page", Enumerable.Repeat("A line of the long page", 100).ToArray()))
            Dim whole As Size = form.WebBrowser1.Document.Body.ScrollRectangle.Size
            Assert.True(whole.Height > form.WebBrowser1.Height)
            form.CaptureButton.PerformClick()
            ' Waiting for the button to be enabled again, as well as for the file, means the whole
            ' capture has finished.
            Assert.True(Until(Function() Directory.GetFiles(folder, "*.png").Length = 1 AndAlso form.CaptureButton.Enabled))
            Using image As New Bitmap(Directory.GetFiles(folder, "*.png")(0))
                Assert.Equal(whole, image.Size)
                ' Text is drawn in black from x and y 8, so row 12 crosses the first line's
                ' characters and some pixel in the first 200 columns should be dark.
                Assert.True(Enumerable.Range(0, 200).Any(Function(x) image.GetPixel(x, 12).GetBrightness() < 0.5), "the page's text is in the capture")
            End Using
        End Using
    End Sub

    <Fact>
    Sub CaptureGoesToTheClipboardWhenSendToIsClipboard()
        Dim folder As String = NewFolder()
        Settings.DirectoryPath = folder
        Settings.SendTo = SendTo.Clipboard
        Clipboard.Clear()
        Using form As WebForm = Browse(Page(folder, "Long Page", "One line"))
            form.CaptureButton.PerformClick()
            Assert.True(Until(Function() Clipboard.ContainsImage() AndAlso form.CaptureButton.Enabled))
            ' DirectoryPath points at the folder, yet with SendTo set to Clipboard no PNG is
            ' expected there.
            Assert.Empty(Directory.GetFiles(folder, "*.png"))
        End Using
    End Sub

    <Fact>
    Sub FolderButtonOpensTheImagesFolderInExplorer()
        Dim log As String = NewFolder()
        ' The space in the name checks that the path reaches Explorer as one target, and the
        ' folder does not exist until the button creates it.
        Dim folder As String = Path.Combine(log, "my images")
        Settings.DirectoryPath = folder
        Using form As New WebForm
            form.ImageFolderButton.PerformClick()
        End Using
        Assert.True(Directory.Exists(folder))
        Assert.Equal({folder}, Opened(log))
    End Sub

End Class
