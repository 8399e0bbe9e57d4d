''' <summary>
''' Stands in for the browser engine that Mono's WebBrowser control loads as mono-webkit; it draws no page.
''' Mono makes this class by name and casts it to IWebBrowser. A Visual Basic class can't declare
''' IWebBrowser's CreateNewWindow event, whose delegate returns a value, so the Engine attribute hands Mono
''' an Engine in its place, which takes the calls of IWebBrowser and its INavigation.
''' </summary>
<Engine>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

''' <summary>Stands in for the browser engine: makes an Engine where Mono makes a WebBrowser.</summary>
Public Class EngineAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
        Return CType(New Engine().GetTransparentProxy(), MarshalByRefObject)
    End Function

End Class
