''' <summary>
''' Enumerations for capture, save, message and output choices; Corners values are bit flags that
''' combine with Or.
''' </summary>
Public Enum CaptureMode
    None
    FullScreen
    [Object]
    Rectangle
    WebPage
End Enum

Public Enum SaveFile
    Manual
    Automatic
End Enum

Public Enum MessageType
    ToolTip
    Box
End Enum

Public Enum SendTo
    File
    Clipboard
End Enum

<Flags()> _
Public Enum Corners
    None = 0
    TopLeft = 1
    TopRight = 2
    BottomRight = 4
    BottomLeft = 8
End Enum
