''' <summary>
''' The object capture window; the application closes it when an unhandled exception ends the program.
''' </summary>
Public Class ObjectForm
    Inherits Form
End Class
