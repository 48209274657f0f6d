''' <summary>
''' Captures the content of windows and controls into bitmaps.
''' </summary>
Public NotInheritable Class SCapture
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Draws the control at its own size into a new bitmap; the caller disposes it.
    ''' </summary>
    Public Shared Function Control(ByVal ctrl As System.Windows.Forms.Control) As Bitmap
        Dim b As New Bitmap(ctrl.Width, ctrl.Height)
        ctrl.DrawToBitmap(b, New Rectangle(Point.Empty, ctrl.Size))
        Return b
    End Function
End Class
