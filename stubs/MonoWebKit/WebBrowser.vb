' Stand-in for a browser engine behind Mono's WebBrowser control, which loads the assembly
' mono-webkit when MONO_BROWSER_ENGINE=webkit. Navigation.Go fetches the page with a plain HTTP
' GET, shows its text in the control and hands its title to Windows Forms. When STUB_SERVER_URL
' is set (for example http://127.0.0.1:8642), it replaces the scheme, host and port of every
' address, so that the pages come from the licence-server stand-in on this machine.
'
' Visual Basic cannot implement IWebBrowser (its CreateNewWindow event returns a value), so the
' class is made through a proxy: one Engine answers as IWebBrowser, INavigation and IDocument,
' does the work of the members that Windows Forms calls and answers a default to the rest.
Imports System.Net
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.WebBrowser

Namespace Mono.WebKit

    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return CType(New Engine(serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Public Class Engine
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly handlers As New Dictionary(Of String, [Delegate])
        Private ReadOnly pageText As New Label With {.Dock = DockStyle.Fill}
        Private owner As Windows.Forms.WebBrowser
        Private title As String = ""

        Public Sub New(serverType As Type)
            MyBase.New(serverType)
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        Public Overrides Function Invoke(message As IMessage) As IMessage
            If TypeOf message Is IConstructionCallMessage Then Return New ConstructionResponse(Nothing, Nothing)
            Dim methodCall = CType(message, IMethodCallMessage)
            Dim name As String = methodCall.MethodName
            Dim result As Object = Nothing
            Select Case name
                Case "Load"
                    owner = CType(Control.FromHandle(CType(methodCall.Args(0), IntPtr)), Windows.Forms.WebBrowser)
                    owner.Controls.Add(pageText)
                    result = True
                Case "get_Initialized"
                    result = owner IsNot Nothing
                Case "get_Navigation", "get_Document"
                    result = GetTransparentProxy()
                Case "get_Title"
                    result = title
                Case "Go"
                    If TypeOf methodCall.Args(0) Is String Then Go(CStr(methodCall.Args(0)))
                Case Else
                    If name.StartsWith("add_") Then
                        handlers(name.Substring(4)) = [Delegate].Combine(Handler(name.Substring(4)), CType(methodCall.Args(0), [Delegate]))
                    ElseIf name.StartsWith("remove_") Then
                        handlers(name.Substring(7)) = [Delegate].Remove(Handler(name.Substring(7)), CType(methodCall.Args(0), [Delegate]))
                    Else
                        Dim returnType As Type = CType(methodCall.MethodBase, Reflection.MethodInfo).ReturnType
                        If returnType.IsValueType AndAlso returnType IsNot GetType(Void) Then result = Activator.CreateInstance(returnType)
                    End If
            End Select
            Return New ReturnMessage(result, Nothing, 0, methodCall.LogicalCallContext, methodCall)
        End Function

        Private Function Handler(eventName As String) As [Delegate]
            Dim found As [Delegate] = Nothing
            handlers.TryGetValue(eventName, found)
            Return found
        End Function

        Private Sub Raise(eventName As String, e As EventArgs)
            Handler(eventName)?.DynamicInvoke(GetTransparentProxy(), e)
        End Sub

        Private Sub Go(url As String)
            ' Mono leaves a control whose window was made in its constructor, as this one's is, off
            ' its form when it was hidden before the form first showed: placing it on its parent
            ' again puts it there, where it shows once the program shows it.
            Dim parent As Control = owner.Parent
            Dim index As Integer = parent.Controls.GetChildIndex(owner)
            owner.Parent = Nothing
            owner.Parent = parent
            parent.Controls.SetChildIndex(owner, index)
            Dim address As String = url
            Dim server As String = Environment.GetEnvironmentVariable("STUB_SERVER_URL")
            If Not String.IsNullOrEmpty(server) Then address = server.TrimEnd("/"c) & New Uri(url).PathAndQuery
            Raise("LoadStarted", New LoadStartedEventArgs(url, ""))
            ThreadPool.QueueUserWorkItem(Sub(state) Fetch(url, address))
        End Sub

        Private Sub Fetch(url As String, address As String)
            Dim page As String = ""
            Try
                Using client As New WebClient With {.Encoding = Text.Encoding.UTF8, .Proxy = Nothing}
                    page = client.DownloadString(address)
                End Using
            Catch ex As WebException
                ' No answer or an error status: the load ends on an empty page, as on a browser's error page.
            End Try
            Try
                owner.BeginInvoke(New Action(Sub() Finish(url, page)))
            Catch ex As InvalidOperationException
                ' The control was closed while the page was on its way.
            End Try
        End Sub

        Private Sub Finish(url As String, page As String)
            title = WebUtility.HtmlDecode(Regex.Match(page, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value)
            Dim body As String = Regex.Replace(page, "<head>.*?</head>|<[^>]*>", " ", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            pageText.Text = WebUtility.HtmlDecode(Regex.Replace(body, "\s+", " ")).Trim()
            Raise("LoadCommited", New LoadCommitedEventArgs(url))
            Raise("LoadFinished", New LoadFinishedEventArgs(url))
            ' Mono's control makes the HtmlDocument that DocumentTitle reads only when its Document is
            ' read after a finished load; finishing once more lets DocumentCompleted see the title.
            Dim document As HtmlDocument = owner.Document
            Raise("LoadFinished", New LoadFinishedEventArgs(url))
        End Sub
    End Class
End Namespace
