' Stand-in for a web engine, not a browser: Mono's WebBrowser control loads it as the engine
' "webkit" (MONO_BROWSER_ENGINE=webkit, mono-webkit.dll beside the program). It draws nothing. It
' fetches a page's text for real (file:// from disk, http:// through WebClient), keeps it, and
' answers the document calls that the program makes: title, body, elements by tag name, their
' attributes, and the submit of a form, which sends the form's fields to its action.
'
' Visual Basic cannot declare an event whose delegate returns a value, as
' IWebBrowser.CreateNewWindow's does, so no VB class can implement IWebBrowser. Each object is
' therefore handed to Mono behind a Proxy that answers as the engine's interfaces and passes
' every call on to the member of the same name. A call to a member that is missing does nothing,
' or throws NotSupportedException where a value must be returned.
Namespace Mono.WebKit

    ''' <summary>The type Mono creates; EngineAttribute makes each New return a proxied Engine.</summary>
    <Engine()>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class EngineAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Dim e As New Engine()
            e.Self = Proxy.Wrap(e, serverType, GetType(IWebBrowser), GetType(INavigation))
            Return e.Self
        End Function
    End Class

    Friend Class Proxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As Object
        Private ReadOnly types() As Type

        Private Sub New(ByVal target As Object, ByVal types() As Type)
            MyBase.New(types(0))
            Me.target = target
            Me.types = types
        End Sub

        Friend Shared Function Wrap(ByVal target As Object, ByVal ParamArray types() As Type) As Object
            Return New Proxy(target, types).GetTransparentProxy()
        End Function

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim ctor As IConstructionCallMessage = TryCast(msg, IConstructionCallMessage)
            If ctor IsNot Nothing Then Return EnterpriseServicesHelper.CreateConstructionReturnMessage(ctor, GetTransparentProxy())
            Dim m As IMethodCallMessage = msg
            Dim args() As Object = m.Args
            Dim method As MethodInfo = target.GetType().GetMethod(m.MethodName, CType(m.MethodSignature, Type()))
            If method Is Nothing And CType(m.MethodBase, MethodInfo).ReturnType IsNot GetType(Void) Then
                Return New ReturnMessage(New NotSupportedException(m.MethodName), m)
            End If
            Try
                Dim result As Object = If(method Is Nothing, Nothing, method.Invoke(target, args))
                Return New ReturnMessage(result, args, args.Length, m.LogicalCallContext, m)
            Catch ex As TargetInvocationException
                Return New ReturnMessage(ex.InnerException, m)
            End Try
        End Function

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return Array.Exists(types, Function(t) fromType.IsAssignableFrom(t))
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class

    ''' <summary>The engine: IWebBrowser's and INavigation's members that the control uses.</summary>
    Friend Class Engine
        Friend Self As Object
        Private host As System.Windows.Forms.Control
        Private doc As Object
        Private loads As Integer
        Friend Url As String = "about:blank"
        Friend Html As String = ""

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            host = System.Windows.Forms.Control.FromHandle(handle)
            ' The control's DocumentTitle comes from the document that it makes when its Document is
            ' read after a load. Load runs in the control's constructor, so this handler comes
            ' before the program's and makes that document first.
            Dim owner As System.Windows.Forms.WebBrowser = TryCast(host, System.Windows.Forms.WebBrowser)
            If owner IsNot Nothing Then AddHandler owner.DocumentCompleted, AddressOf MakeDocument
            Return True
        End Function

        Private Sub MakeDocument(ByVal sender As Object, ByVal e As EventArgs)
            Dim made As Object = DirectCast(sender, System.Windows.Forms.WebBrowser).Document
        End Sub

        Public ReadOnly Property Document As Object
            Get
                Return doc
            End Get
        End Property

        Public ReadOnly Property Navigation As Object
            Get
                Return Self
            End Get
        End Property

        Public Sub Go(ByVal url As String)
            Fetch(url, Nothing)
        End Sub

        ''' <summary>Fetches the page (posting the data, if any) on another thread and shows it on
        ''' the UI thread, unless a later navigation has begun. A page that cannot be fetched becomes
        ''' a page that says so.</summary>
        Friend Sub Fetch(ByVal url As String, ByVal post As String)
            loads += 1
            Dim load As Integer = loads
            Dim t As New System.Threading.Thread(Sub() Download(url, post, load))
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Download(ByVal url As String, ByVal post As String, ByVal load As Integer)
            Dim target As String = "about:blank"
            Dim text As String
            Try
                Dim u As Uri = Nothing
                If Not Uri.TryCreate(url, UriKind.Absolute, u) Then u = New Uri("http://" & url)
                target = u.AbsoluteUri
                If u.IsFile Then
                    text = IO.File.ReadAllText(u.LocalPath)
                Else
                    Using wc As New WebClient()
                        wc.Encoding = System.Text.Encoding.UTF8
                        If post Is Nothing Then
                            text = wc.DownloadString(u)
                        Else
                            wc.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                            text = wc.UploadString(u, post)
                        End If
                    End Using
                End If
            Catch ex As System.Exception
                text = "<html><head><title>Page not loaded</title></head><body>Could not load " &
                    WebUtility.HtmlEncode(url) & ": " & WebUtility.HtmlEncode(ex.Message) & "</body></html>"
            End Try
            Try
                host.BeginInvoke(New Action(Sub() If load = loads Then Show(target, text)))
            Catch ex As InvalidOperationException
                ' The control is gone, and the page with it.
            End Try
        End Sub

        Private Sub Show(ByVal url As String, ByVal text As String)
            Me.Url = url
            Html = text
            doc = New Node(Me, Nothing, 0).Wrapped
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(1, 1))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
        End Sub
    End Class
End Namespace
