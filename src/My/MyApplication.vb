' Handles application events: startup configures MenuForm from the InstantMenu setting, a repeated
' launch raises the running MenuForm instead, and any unhandled exception is shown, logged as
' critical and ends the application.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' OffScreen is the inverse of InstantMenu, so the menu starts off-screen only when
            ' InstantMenu is false.
            My.Forms.MenuForm.OffScreen = Not My.Settings.InstantMenu
            My.Forms.MenuForm.InstantMenu = My.Settings.InstantMenu
        End Sub

        ''' <summary>
        ''' Raised in the already running instance when the application is started again; no second
        ''' window opens.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            My.Forms.MenuForm.MenuMotionOn(False, True)
            My.Forms.MenuForm.Top = 0
            My.Forms.MenuForm.Activate()
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Try
                ' Visible is checked so that ObjectForm is closed only when it is open.
                If My.Forms.ObjectForm.Visible Then
                    My.Forms.ObjectForm.Close()
                End If
                Dim message As New System.Text.StringBuilder()
                message.Append("Unhandled exception accrued in the application!")
                message.Append(Environment.NewLine)
                message.Append("The application will exit. We are sorry for the inconvenience!")
                message.Append(vbCrLf)
                message.Append(vbCrLf)
                message.Append(e.Exception.Message)
                MessageBox.Show(message.ToString(), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ErrorLog.ExceptionToFile(e.Exception, TraceEventType.Critical)
            Finally
                ' Set in Finally so the application still exits when showing the message or
                ' logging throws.
                e.ExitApplication = True
            End Try
        End Sub

    End Class

End Namespace
