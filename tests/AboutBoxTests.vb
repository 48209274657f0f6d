''' <summary>
''' Checks the about box and the error log by their visible results: the labels the box fills once
''' shown, the dialog result and Link value that a link click leaves behind, and the text
''' ExceptionToFile writes to the log file. Link clicks go through ClickLink, which calls
''' LinkLabel's protected OnLinkClicked, so no real mouse input is needed.
''' </summary>
Public Class AboutBoxTests

    <Fact>
    Sub OpensWithTheApplicationsInfo()
        Using box As New AboutBox1
            box.Show()
            Dim info = Global.ScreenShot.My.MyProject.Application.Info
            Assert.Equal(info.Title, box.LabelProductName.Text)
            Assert.Equal("Version " & info.Version.ToString(), box.LabelVersion.Text)
            Assert.Equal(info.Copyright, box.LabelCopyright.Text)
            Assert.Equal("info@contact.example", box.ContactLinkLabel.Text)
        End Using
    End Sub

    <Fact>
    Sub LeftClickOnEachLinkGivesOkAndItsAddress()
        Dim title As String = Global.ScreenShot.My.MyProject.Application.Info.Title
        ' Each key picks one label from the box, so every pass can build a fresh AboutBox1 and
        ' click that label; the contact address carries the application title as its subject.
        Dim links As New Dictionary(Of Func(Of AboutBox1, LinkLabel), String) From {
            {Function(b) b.ContactLinkLabel, "mailto:info@contact.example?subject=" & title},
            {Function(b) b.SSOnlineLinkLabel, "https://screenshot.example/"},
            {Function(b) b.VisitAMLinkLabel, "https://www.armenian-genocide.org/"},
            {Function(b) b.VisitMSLinkLabel, "http://www.microsoft.com/msagent/downloads/user.aspx#character"}}
        For Each link In links
            Using box As New AboutBox1
                ' The box is never shown here; only the DialogResult and Link that the click sets
                ' are checked.
                ClickLink(link.Key(box), MouseButtons.Left)
                Assert.Equal(DialogResult.OK, box.DialogResult)
                Assert.Equal(link.Value, box.Link)
            End Using
        Next
    End Sub

    <Fact>
    Sub RightClickLeavesTheBoxOpenWithoutALink()
        Using box As New AboutBox1
            box.Show()
            ' A right click is expected to neither close the box nor choose a link, so the result
            ' stays None and Link stays Nothing.
            ClickLink(box.ContactLinkLabel, MouseButtons.Right)
            Assert.Equal(DialogResult.None, box.DialogResult)
            Assert.True(box.Visible)
            Assert.Null(box.Link)
        End Using
    End Sub

End Class

Public Class ErrorLogTests

    <Fact>
    Sub ExceptionToFileWritesTheMessageAndSeverity()
        Global.ScreenShot.ErrorLog.ExceptionToFile(New InvalidOperationException("The disk is full."), TraceEventType.Critical)
        ' The file is opened with FileShare.ReadWrite because the application's log writer can
        ' still hold it open; ExceptionToFile flushes first so the text is already on disk.
        Using reader As New StreamReader(New FileStream(Global.ScreenShot.My.MyProject.Application.Log.DefaultFileLogWriter.FullLogFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Dim text As String = reader.ReadToEnd()
            Assert.Contains("Critical", text)
            Assert.Contains("The disk is full.", text)
            Assert.Contains("System.InvalidOperationException", text)
        End Using
    End Sub

End Class
