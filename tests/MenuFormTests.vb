''' <summary>
''' Drives MenuForm in two ways: as a separate ScreenShot.exe process under mono, whose window
''' position is read from the display with xwininfo, and as a form created in the test, whose Top,
''' saved image and Explorer log are checked directly. Each test calls NewFolder first, so PATH and
''' EXPLORER_LOG are set before anything starts Explorer or the browser engine.
''' </summary>
Public Class MenuFormTests

    ''' <summary>
    ''' The Top of the window named Screen Shot on the display, read with xwininfo.
    ''' </summary>
    Private Shared Function MenuTop() As Integer
        Dim info As New ProcessStartInfo("xwininfo", "-name ""Screen Shot""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(info)
            Dim m = Text.RegularExpressions.Regex.Match(p.StandardOutput.ReadToEnd(), "Absolute upper-left Y:\s+(-?\d+)")
            ' Integer.MaxValue when no window or no Y value is found, so a wait for "< 0" or "= 0"
            ' keeps polling instead of passing.
            Return If(m.Success, CInt(m.Groups(1).Value), Integer.MaxValue)
        End Using
    End Function

    Private Shared Function Launch(ByVal home As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ScreenShot.exe") & """") With {.UseShellExecute = False}
        ' Both launches in one test get the same fresh home folder from NewFolder.
        info.EnvironmentVariables("HOME") = home
        Return Process.Start(info)
    End Function

    <Fact>
    Sub StartsOffScreenAndASecondLaunchBringsTheMenuIntoView()
        Dim home As String = NewFolder()
        Dim first As Process = Launch(home)
        Try
            Assert.True(Until(Function() MenuTop() < 0), "the menu rests above the top edge")
            Using second As Process = Launch(home)
                ' The second launch is expected to exit on its own and make the running first
                ' instance slide its menu down to Top 0 while it keeps running.
                Assert.True(second.WaitForExit(30000), "the second launch exits")
            End Using
            Assert.True(Until(Function() MenuTop() = 0), "the running menu comes into view")
            Assert.False(first.HasExited)
        Finally
            ' Killing in Finally keeps the first instance from outliving a failed assertion.
            first.Kill()
        End Try
    End Sub

    <Fact>
    Sub SlidesIntoViewAndBackUnlessInstant()
        NewFolder()
        Using menu As New MenuForm With {.OffScreen = True}
            menu.Show()
            Dim rest As Integer = menu.Top
            ' RestTop is Sliver minus Height, so rest + Height is the strip left showing; with
            ' Sliver 4 the sum is 4, inside 1 to 10.
            Assert.InRange(rest + menu.Height, 1, 10)
            menu.MenuMotionOn(False, True)
            ' The slide is driven by the timer, so Top has not moved yet; Until pumps messages so
            ' each tick moves it MotionStep pixels until it clamps at 0.
            Assert.Equal(rest, menu.Top)
            Assert.True(Until(Function() menu.Top = 0))
            menu.MenuMotionOn(True, False)
            Assert.True(Until(Function() menu.Top = rest))
            menu.InstantMenu = True
            ' With InstantMenu set, MenuMotionOn puts Top at 0 at once and leaves the timer off,
            ' so no wait is needed.
            menu.MenuMotionOn(False, True)
            Assert.Equal(0, menu.Top)
        End Using
    End Sub

    <Fact>
    Sub SaveImageAutomaticWritesAPngIntoANewImagesFolder()
        Dim folder As String = Path.Combine(NewFolder(), "images")
        Settings.DirectoryPath = folder
        Settings.SaveFile = SaveFile.Automatic
        Using b As New Bitmap(30, 20), menu As New MenuForm
            menu.SaveImage(b, "Test Capture")
        End Using
        ' A single file proves SaveImage created the missing images folder and wrote once; the
        ' pattern matches the name plus the appended timestamp, with a forward slash as the path
        ' separator.
        Dim saved As String = Assert.Single(Directory.GetFiles(folder))
        Assert.Matches("/Test Capture \d{4}-\d\d-\d\d \d\d-\d\d-\d\d\.png$", saved)
        Using image As New Bitmap(saved)
            Assert.Equal(Imaging.ImageFormat.Png, image.RawFormat)
            Assert.Equal(New Size(30, 20), image.Size)
        End Using
    End Sub

    <Fact>
    Sub AboutLinkChosenInTheBoxIsOpenedByTheMenu()
        Dim log As String = NewFolder()
        Using menu As New MenuForm
            menu.Show()
            ' The About click shows the box modally and blocks, so the link click is queued with
            ' BeginInvoke and runs inside the dialog's message loop, when exactly one AboutBox1 is
            ' open.
            menu.BeginInvoke(New MethodInvoker(Sub() ClickLink(Application.OpenForms.OfType(Of AboutBox1)().Single().VisitAMLinkLabel, MouseButtons.Left)))
            menu.AboutButton.PerformClick()
        End Using
        ' The menu hands the chosen link to explorer.exe, found on PATH, which logs it into the
        ' folder NewFolder returned.
        Assert.Equal({"https://www.armenian-genocide.org/"}, Opened(log))
    End Sub

End Class
