' Stand-in for a browser engine (a renderer), loaded by Mono's WebBrowser when MONO_BROWSER_ENGINE
' is webkit. It reads file: and http: pages, keeps a history, gives the page's title and a scroll
' size from its text, and paints that text black on white. It lays out no HTML and runs no script.
'
' Visual Basic cannot implement IWebBrowser (its CreateNewWindow event returns a value), so Mono
' gets a transparent proxy that passes each call of IWebBrowser, INavigation, IDocument and
' IElement to the Engine member of the same name and parameters; a member that the Engine lacks
' answers its type's default value.
Namespace Mono.WebKit

    ''' <summary>
    ''' The type that Mono creates; creating it yields the proxy of a new Engine.
    ''' </summary>
    <EngineProxy()> _
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)> _
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New Forwarder(New Engine, serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ''' <summary>
    ''' Passes interface calls to the target's member of the same name and parameter types.
    ''' </summary>
    Public Class Forwarder
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly _target As Object

        Public Sub New(ByVal target As Object, ByVal type As Type)
            MyBase.New(type)
            _target = target
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c As IMethodCallMessage = CType(msg, IMethodCallMessage)
            Dim called As MethodInfo = CType(c.MethodBase, MethodInfo)
            Dim own As MethodInfo = _target.GetType().GetMethod(c.MethodName, CType(c.MethodSignature, Type()))
            Dim result As Object = Nothing
            If own IsNot Nothing Then
                result = own.Invoke(_target, c.Args)
            ElseIf called.ReturnType.IsValueType AndAlso called.ReturnType IsNot GetType(Void) Then
                result = Activator.CreateInstance(called.ReturnType)
            End If
            If result IsNot Nothing AndAlso called.ReturnType.IsInterface AndAlso Not called.ReturnType.IsInstanceOfType(result) Then
                result = New Forwarder(result, called.ReturnType).GetTransparentProxy()
            End If
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsInterface
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class

    ''' <summary>
    ''' The engine, its navigation, its document and the document's body in one.
    ''' </summary>
    Public Class Engine
        Private Const LineHeight As Integer = 16
        Private Const CharWidth As Integer = 8
        Private Const Margin As Integer = 8
        Private ReadOnly _font As New Font(FontFamily.GenericMonospace, 10.0!)
        Private ReadOnly _history As New List(Of String)
        Private _index As Integer = -1
        Private _control As Control
        Private _lines As String() = {}

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            _control = Control.FromHandle(handle)
            AddHandler _control.Paint, AddressOf Paint
            Return True
        End Function

        Public ReadOnly Property Navigation As Engine
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Document As Engine
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Body As Engine
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Loads the current history entry after the caller has returned, as a real engine does.
        ''' </summary>
        Private Sub Open()
            _control.BeginInvoke(New MethodInvoker(AddressOf LoadPage))
        End Sub

        Private Sub LoadPage()
            Dim address As String = Url
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(address, ""))
            Dim html As String = ""
            Try
                Dim page As New Uri(address)
                If page.IsFile Then
                    html = IO.File.ReadAllText(page.LocalPath)
                ElseIf page.Scheme <> "about" Then
                    html = New Net.WebClient().DownloadString(page)
                End If
            Catch ex As System.Exception
                ' A page that cannot be read shows the error, as a browser's error page does.
                html = ex.Message
            End Try
            Title = Net.WebUtility.HtmlDecode(Regex.Match(html, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value.Trim())
            Dim text As String = Regex.Replace(html, "<(head|script|style)\b.*?</\1>|<[^>]*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            _lines = Net.WebUtility.HtmlDecode(text).Split(ControlChars.Lf).Select(Function(l) l.Trim()).Where(Function(l) l <> "").ToArray()
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(address))
            _control.Invalidate()
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(address))
        End Sub

        Private Sub Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.White)
            For i As Integer = 0 To _lines.Length - 1
                e.Graphics.DrawString(_lines(i), _font, Brushes.Black, Margin, Margin + i * LineHeight)
            Next
        End Sub

        Public Sub Go(ByVal url As String)
            If Not url.Contains("://") AndAlso Not url.StartsWith("about:") Then
                url = "http://" & url
            End If
            _history.RemoveRange(_index + 1, _history.Count - _index - 1)
            _history.Add(url)
            _index += 1
            Open()
        End Sub

        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags)
            Go(url)
        End Sub

        Public Function Back() As Boolean
            Dim moves As Boolean = CanGoBack
            If moves Then
                _index -= 1
                Open()
            End If
            Return moves
        End Function

        Public Function Forward() As Boolean
            Dim moves As Boolean = CanGoForward
            If moves Then
                _index += 1
                Open()
            End If
            Return moves
        End Function

        Public Sub Home()
            Go("about:blank")
        End Sub

        Public Sub Reload()
            Open()
        End Sub

        Public Sub Reload(ByVal option1 As ReloadOption)
            Open()
        End Sub

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return _index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return _index < _history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer
            Get
                Return _history.Count
            End Get
        End Property

        Public Property Title As String = ""

        Public ReadOnly Property Url As String
            Get
                Return If(_index < 0, Nothing, _history(_index))
            End Get
        End Property

        Public ReadOnly Property ScrollWidth As Integer
            Get
                Return Math.Max(ClientWidth, 2 * Margin + CharWidth * _lines.Select(Function(l) l.Length).DefaultIfEmpty(0).Max())
            End Get
        End Property

        Public ReadOnly Property ScrollHeight As Integer
            Get
                Return 2 * Margin + LineHeight * _lines.Length
            End Get
        End Property

        Public ReadOnly Property ClientWidth As Integer
            Get
                Return _control.Width
            End Get
        End Property

        Public ReadOnly Property ClientHeight As Integer
            Get
                Return _control.Height
            End Get
        End Property
    End Class

End Namespace
