Public Class MenuForm
#Region "Fields"

    ''' <summary>
    ''' Pixels of the menu left showing at the top edge while it rests off screen.
    ''' </summary>
    Private Const Sliver As Integer = 4
    ''' <summary>
    ''' Pixels the slide moves the menu on each timer tick.
    ''' </summary>
    Private Const MotionStep As Integer = 3
    ''' <summary>
    ''' True while the menu slides down into view, False while it slides up.
    ''' </summary>
    Private _down As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' True: the menu rests above the top edge and slides into view while the mouse is over it.
    ''' </summary>
    Public Property OffScreen As Boolean

    ''' <summary>
    ''' True: the menu jumps into and out of view instead of sliding.
    ''' </summary>
    Public Property InstantMenu As Boolean

    ''' <summary>
    ''' The Top of the menu while it rests off screen.
    ''' </summary>
    Private ReadOnly Property RestTop() As Integer
        Get
            Return Sliver - Height
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Starts moving the menu up off screen or down into view; both False stops it.
    ''' </summary>
    Public Sub MenuMotionOn(ByVal up As Boolean, ByVal down As Boolean)
        _down = down
        MotionTimer.Enabled = (up OrElse down) AndAlso Not InstantMenu
        If InstantMenu AndAlso up Then
            Top = RestTop
        ElseIf InstantMenu AndAlso down Then
            Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Plays the camera click in the background.
    ''' </summary>
    Public Sub PlaySound()
        My.Computer.Audio.Play(My.Resources.CameraClick, AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' Saves the image as a PNG: into the images folder as "name yyyy-MM-dd HH-mm-ss.png" when
    ''' SaveFile is Automatic, else where the user chooses, starting there.
    ''' </summary>
    Public Sub SaveImage(ByVal image As Bitmap, ByVal name As String)
        IO.Directory.CreateDirectory(My.Settings.DirectoryPath)
        If My.Settings.SaveFile = SaveFile.Automatic Then
            image.Save(IO.Path.Combine(My.Settings.DirectoryPath, name & Now.ToString(" yyyy-MM-dd HH-mm-ss") & ".png"), Imaging.ImageFormat.Png)
        Else
            Using dialog As New SaveFileDialog
                dialog.InitialDirectory = My.Settings.DirectoryPath
                dialog.FileName = name
                dialog.Filter = "PNG Image (*.png)|*.png"
                If dialog.ShowDialog() = DialogResult.OK Then
                    image.Save(dialog.FileName, Imaging.ImageFormat.Png)
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder in Windows Explorer, creating it first when it is missing.
    ''' </summary>
    Public Sub GoToTheFolder(ByVal path As String)
        IO.Directory.CreateDirectory(path)
        Process.Start("explorer.exe", """" & path & """")
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub MenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.DirectoryPath = "" Then
            My.Settings.DirectoryPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), "ScreenShot")
        End If
        Left = (Screen.PrimaryScreen.Bounds.Width - Width) \ 2
        Top = If(OffScreen, RestTop, 0)
    End Sub

    Private Sub MenuForm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, WebPageButton.MouseEnter, AboutButton.MouseEnter, ExitButton.MouseEnter
        If OffScreen Then
            MenuMotionOn(False, True)
        End If
    End Sub

    Private Sub MenuForm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, WebPageButton.MouseLeave, AboutButton.MouseLeave, ExitButton.MouseLeave
        ' Moving from the form onto one of its buttons leaves the form too.
        If OffScreen AndAlso Not Bounds.Contains(Cursor.Position) Then
            MenuMotionOn(True, False)
        End If
    End Sub

    Private Sub MotionTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MotionTimer.Tick
        If _down Then
            Top = Math.Min(Top + MotionStep, 0)
        Else
            Top = Math.Max(Top - MotionStep, RestTop)
        End If
        If Top = 0 OrElse Top = RestTop Then
            MenuMotionOn(False, False)
        End If
    End Sub

    Private Sub WebPageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebPageButton.Click
        WebForm.Show()
        WebForm.Activate()
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        Using box As New AboutBox1
            ' OK means a link was chosen; the box's own OK button returns Cancel.
            If box.ShowDialog(Me) = DialogResult.OK Then
                Process.Start("explorer.exe", """" & box.Link & """")
            End If
        End Using
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub

#End Region

End Class
