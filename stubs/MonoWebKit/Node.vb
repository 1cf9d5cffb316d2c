' Part of the web-engine stand-in (see WebBrowser.vb): the page's document and its elements.
' The page's text is the only state. An element is the n-th tag of its name in that text, so
' SetAttribute rewrites the tag in the text, and a submit reads the fields back from it. The
' control sees a node through Wrapped, as an IDocument and an IElement.

Namespace Mono.WebKit

    Friend Class Node

        Private ReadOnly engine As Engine
        Private ReadOnly tag As String
        Private ReadOnly index As Integer
        Private ReadOnly target As Node

        ''' <summary>tag Nothing is the document; target is the element that a document made by
        ''' Owner runs its script on.</summary>
        Friend Sub New(ByVal engine As Engine, ByVal tag As String, ByVal index As Integer, Optional ByVal target As Node = Nothing)
            Me.engine = engine
            Me.tag = tag
            Me.index = index
            Me.target = target
        End Sub

        Friend ReadOnly Property Wrapped As Object
            Get
                Return Proxy.Wrap(Me, GetType(IDocument), GetType(IElement))
            End Get
        End Property

        Private Shared Function Tags(ByVal html As String, ByVal name As String) As MatchCollection
            Return Regex.Matches(html, "<(" & name & ")(\s[^>]*)?>", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>The value of an attribute in a tag's attribute text, or Nothing.</summary>
        Private Shared Function Attr(ByVal attrs As String, ByVal name As String) As String
            For Each m As Match In Regex.Matches(attrs, "([^\s=/>]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+)))?")
                If String.Equals(m.Groups(1).Value, name, StringComparison.OrdinalIgnoreCase) Then
                    Return WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value & m.Groups(4).Value)
                End If
            Next
            Return Nothing
        End Function

        Private Function OpenTag() As Match
            Dim all As MatchCollection = Tags(engine.Html, tag)
            If index < all.Count Then Return all(index)
            Return Nothing
        End Function

        ''' <summary>Start and end of the element's content; a page without body tag is all body.</summary>
        Private Sub Inner(ByRef start As Integer, ByRef finish As Integer)
            Dim m As Match = OpenTag()
            start = 0
            finish = engine.Html.Length
            If m Is Nothing Then Exit Sub
            start = m.Index + m.Length
            Dim e As Integer = engine.Html.IndexOf("</" & tag, start, StringComparison.OrdinalIgnoreCase)
            If e >= 0 Then finish = e
        End Sub

        Public Function GetElementsByTagName(ByVal name As String) As Object
            Dim list As New ArrayList()
            For i As Integer = 0 To Tags(engine.Html, name).Count - 1
                list.Add(New Node(engine, name, i).Wrapped)
            Next
            Return Proxy.Wrap(list, GetType(IElementCollection))
        End Function

        Public ReadOnly Property Body As Object
            Get
                Return New Node(engine, "body", 0).Wrapped
            End Get
        End Property

        Public ReadOnly Property Forms As Object
            Get
                Return GetElementsByTagName("form")
            End Get
        End Property

        Public ReadOnly Property Title As String
            Get
                Dim m As Match = Regex.Match(engine.Html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Return WebUtility.HtmlDecode(m.Groups(1).Value.Trim())
            End Get
        End Property

        Public ReadOnly Property Url As String
            Get
                Return engine.Url
            End Get
        End Property

        ''' <summary>The only script the control runs is a form's submit().</summary>
        Public Function InvokeScript(ByVal script As String) As String
            If target IsNot Nothing Then target.Submit()
            Return Nothing
        End Function

        ''' <summary>Sends the form's fields to its action, by GET or POST, and loads the answer.</summary>
        Private Sub Submit()
            Dim html As String = InnerHTML
            Dim fields As New List(Of String)
            For Each m As Match In Tags(html, "input|textarea")
                Dim attrs As String = m.Groups(2).Value
                Dim name As String = Attr(attrs, "name")
                Dim type As String = LCase(Attr(attrs, "type"))
                If name = "" Or type = "submit" Or type = "button" Or type = "reset" Or type = "image" Then Continue For
                If (type = "checkbox" Or type = "radio") And Attr(attrs, "checked") Is Nothing Then Continue For
                Dim value As String = Attr(attrs, "value")
                If value Is Nothing And LCase(m.Groups(1).Value) = "textarea" Then
                    Dim e As Integer = html.IndexOf("</textarea", m.Index, StringComparison.OrdinalIgnoreCase)
                    value = WebUtility.HtmlDecode(html.Substring(m.Index + m.Length, If(e < 0, html.Length, e) - m.Index - m.Length))
                End If
                fields.Add(Uri.EscapeDataString(name) & "=" & Uri.EscapeDataString(If(value, "")))
            Next
            Dim query As String = String.Join("&", fields)
            Dim action As New Uri(New Uri(engine.Url), If(GetAttribute("action"), ""))
            If LCase(GetAttribute("method")) = "post" Then
                engine.Fetch(action.AbsoluteUri, query)
            Else
                engine.Fetch(action.GetLeftPart(UriPartial.Path) & "?" & query, Nothing)
            End If
        End Sub

        Public Function GetAttribute(ByVal name As String) As String
            Dim m As Match = OpenTag()
            If m Is Nothing Then Return ""
            Return If(Attr(m.Groups(2).Value, name), "")
        End Function

        Public Sub SetAttribute(ByVal name As String, ByVal value As String)
            Dim m As Match = OpenTag()
            If m Is Nothing Then Exit Sub
            Dim attrs As String = Regex.Replace(m.Groups(2).Value, "\s" & Regex.Escape(name) & "(\s*=\s*(""[^""]*""|'[^']*'|[^\s>]+))?", "", RegexOptions.IgnoreCase).TrimEnd("/"c, " "c)
            Dim text As String = "<" & m.Groups(1).Value & attrs & " " & name & "=""" & WebUtility.HtmlEncode(value) & """>"
            engine.Html = engine.Html.Substring(0, m.Index) & text & engine.Html.Substring(m.Index + m.Length)
        End Sub

        Public Property InnerHTML As String
            Get
                Dim start, finish As Integer
                Inner(start, finish)
                Return engine.Html.Substring(start, finish - start)
            End Get
            Set(ByVal value As String)
                Dim start, finish As Integer
                Inner(start, finish)
                engine.Html = engine.Html.Substring(0, start) & value & engine.Html.Substring(finish)
            End Set
        End Property

        Public ReadOnly Property Owner As Object
            Get
                Return New Node(engine, Nothing, 0, Me).Wrapped
            End Get
        End Property
    End Class

End Namespace
