''' <summary>
''' Stands in for the browser engine's DOM; it draws no page. A node answers only the members that
''' Windows Forms reads, from the page that was loaded, and throws NotSupportedException for the rest.
''' </summary>
Friend Class Node
    Inherits RealProxy

    Private ReadOnly answers As Dictionary(Of String, Object)

    Private Sub New(type As Type, answers As Dictionary(Of String, Object))
        MyBase.New(type)
        Me.answers = answers
    End Sub

    Private Shared Function Make(Of T)(answers As Dictionary(Of String, Object)) As T
        Return CType(New Node(GetType(T), answers).GetTransparentProxy(), T)
    End Function

    ''' <summary>The document of a page: its address, the text of its title element, its HTML and its doctype.</summary>
    Shared Function Document(url As String, html As String) As IDocument
        Dim title = Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim docType = Regex.Match(html, "<!DOCTYPE\s+([^\s>]+)", RegexOptions.IgnoreCase)
        Return Make(Of IDocument)(New Dictionary(Of String, Object) From {
            {"get_Url", url},
            {"get_Title", WebUtility.HtmlDecode(title.Groups(1).Value).Trim()},
            {"get_DocumentElement", Make(Of IElement)(New Dictionary(Of String, Object) From {{"get_OuterHTML", html}})},
            {"get_DocType", If(docType.Success, Make(Of IDocumentType)(New Dictionary(Of String, Object) From {{"get_Name", docType.Groups(1).Value}}), Nothing)}})
    End Function

    Public Overrides Function Invoke(message As IMessage) As IMessage
        Dim asked = CType(message, IMethodCallMessage)
        If Not answers.ContainsKey(asked.MethodName) Then Return New ReturnMessage(New NotSupportedException(asked.MethodName), asked)
        Return New ReturnMessage(answers(asked.MethodName), Nothing, 0, asked.LogicalCallContext, asked)
    End Function

End Class
