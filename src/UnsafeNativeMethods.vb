''' <summary>
''' Holds user32.dll declarations: FindWindow returns a window handle by class name or title, and
''' that handle can be passed to SendMessage with a message such as WM_CLOSE.
''' </summary>
Friend NotInheritable Class UnsafeNativeMethods
    ''' <summary>
    ''' The private constructor prevents instances, so the declarations are used only as shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub
    '------------------------------------------- PInvoke Declarations ---------------------------------------------
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="FindWindow", CharSet:=System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> _
    Friend Shared Function FindWindow(ByVal lpClassName As String, _
        ByVal lpWindowName As String) As System.IntPtr
    End Function

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage", SetLastError:=True)> _
    Friend Shared Function SendMessage(ByVal handle As System.IntPtr, _
         ByVal msg As UInteger, ByVal wParam As System.IntPtr, _
         ByVal lParam As System.IntPtr) As System.IntPtr
    End Function

    ''' <summary>
    ''' Window message that asks a window to close.
    ''' </summary>
    Friend Const WM_CLOSE As Integer = &H10
End Class
