''' <summary>
''' Stands in for the browser engine; it draws no page. It loads pages for real, from http(s) and file
''' addresses, without blocking the window, keeps the history and gives Windows Forms the loaded page's
''' document. A call of IWebBrowser or INavigation goes to the member of the same name here, and throws
''' NotSupportedException where there is none.
''' </summary>
Public Class Engine
    Inherits RealProxy
    Implements IRemotingTypeInfo

    Private ReadOnly handlers As New Dictionary(Of String, [Delegate])
    Private ReadOnly history As New List(Of String)
    Private current As Integer = -1
    Private loading As WebClient
    Private page As IDocument
    Private control As System.Windows.Forms.WebBrowser

    Sub New()
        MyBase.New(GetType(WebBrowser))
    End Sub

    Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return fromType Is GetType(IWebBrowser) OrElse fromType Is GetType(INavigation)
    End Function

    Public Overrides Function Invoke(message As IMessage) As IMessage
        If TypeOf message Is IConstructionCallMessage Then Return New Constructed()
        Dim asked = CType(message, IMethodCallMessage)
        Dim name = asked.MethodName
        Dim handler As [Delegate] = Nothing
        If name.StartsWith("add_") Then
            handlers.TryGetValue(name.Substring(4), handler)
            handlers(name.Substring(4)) = [Delegate].Combine(handler, CType(asked.Args(0), [Delegate]))
            Return New ReturnMessage(Nothing, Nothing, 0, asked.LogicalCallContext, asked)
        End If
        Dim member = GetType(Engine).GetMethod(name, CType(asked.MethodSignature, Type()))
        If member Is Nothing Then Return New ReturnMessage(New NotSupportedException(name), asked)
        Return New ReturnMessage(member.Invoke(Me, asked.Args), Nothing, 0, asked.LogicalCallContext, asked)
    End Function

    Private Sub Raise(name As String, e As EventArgs)
        Dim handler As [Delegate] = Nothing
        If handlers.TryGetValue(name, handler) Then handler.DynamicInvoke(GetTransparentProxy(), e)
    End Sub

    Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
        control = CType(System.Windows.Forms.Control.FromHandle(handle), System.Windows.Forms.WebBrowser)
        AddHandler control.DocumentCompleted, AddressOf MakeDocument
        Return True
    End Function

    ' Mono makes the control's HtmlDocument, which DocumentTitle and DocumentType read, only when
    ' Document is read: this reads it before the program's own DocumentCompleted handlers run.
    Private Sub MakeDocument(sender As Object, e As EventArgs)
        Dim made = control.Document
    End Sub

    Public Sub Go(url As String)
        history.RemoveRange(current + 1, history.Count - current - 1)
        history.Add(Absolute(url))
        current = history.Count - 1
        Fetch()
    End Sub

    ' As the Windows control does: an empty address is about:blank, one with no scheme is http.
    Private Shared Function Absolute(url As String) As String
        Dim address As Uri = Nothing
        If url = "" Then Return "about:blank"
        If Uri.TryCreate(url, UriKind.Absolute, address) Then Return address.AbsoluteUri
        Return New Uri("http://" & url).AbsoluteUri
    End Function

    Public Function Back() As Boolean
        If Not CanGoBack Then Return False
        current -= 1
        Fetch()
        Return True
    End Function

    Public Function Forward() As Boolean
        If Not CanGoForward Then Return False
        current += 1
        Fetch()
        Return True
    End Function

    Public Sub Reload(options As ReloadOption)
        If current >= 0 Then Fetch()
    End Sub

    Public Sub [Stop]()
        If loading IsNot Nothing Then loading.CancelAsync()
        loading = Nothing
    End Sub

    ' Loads the current page of the history; a load that is stopped or fails does not finish.
    Private Sub Fetch()
        [Stop]()
        Dim url = history(current)
        Raise("LoadStarted", New LoadStartedEventArgs(url, ""))
        If url = "about:blank" Then
            Finish(url, "")
            Return
        End If
        loading = New WebClient With {.Encoding = Text.Encoding.UTF8}
        AddHandler loading.DownloadStringCompleted,
            Sub(sender, e)
                If sender Is loading AndAlso e.Error Is Nothing Then Finish(url, e.Result)
            End Sub
        loading.DownloadStringAsync(New Uri(url))
    End Sub

    Private Sub Finish(url As String, html As String)
        loading = Nothing
        page = Node.Document(url, html)
        Raise("LoadCommited", New LoadCommitedEventArgs(url))
        Raise("LoadFinished", New LoadFinishedEventArgs(url))
    End Sub

    Public ReadOnly Property CanGoBack As Boolean
        Get
            Return current > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean
        Get
            Return current < history.Count - 1
        End Get
    End Property

    Public ReadOnly Property Document As IDocument
        Get
            Return page
        End Get
    End Property

    Public ReadOnly Property Navigation As INavigation
        Get
            Return CType(GetTransparentProxy(), INavigation)
        End Get
    End Property

    Public Sub Shutdown()
        [Stop]()
    End Sub

    ' Nothing is drawn, so focus, activation and size change nothing.
    Public Sub FocusIn(focus As FocusOption)
    End Sub
    Public Sub FocusOut()
    End Sub
    Public Sub Activate()
    End Sub
    Public Sub Deactivate()
    End Sub
    Public Sub Resize(width As Integer, height As Integer)
    End Sub

    ''' <summary>The answer to the constructor call that Mono sends through the proxy when it makes the engine.</summary>
    Private Class Constructed
        Inherits ReturnMessage
        Implements IConstructionReturnMessage

        Sub New()
            MyBase.New(Nothing, Nothing, 0, Nothing, Nothing)
        End Sub

        Public Shadows ReadOnly Property OutArgs As Object() = {} Implements IMethodReturnMessage.OutArgs

    End Class

End Class
