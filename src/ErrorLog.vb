''' <summary>
''' Writes exceptions to the application log (ScreenShot.log in the user's application data folder).
''' </summary>
Friend Module ErrorLog

    ''' <summary>
    ''' Writes the exception's message with the given severity, followed by its type and stack trace.
    ''' </summary>
    Friend Sub ExceptionToFile(ByVal ex As Exception, ByVal severity As TraceEventType)
        My.Application.Log.WriteException(ex, severity, ex.GetType().FullName & Environment.NewLine & ex.StackTrace)
        My.Application.Log.DefaultFileLogWriter.Flush()
    End Sub

End Module
