' Stand-in for a browser engine behind Mono's System.Windows.Forms.WebBrowser, which Debian's Mono
' does not have: with MONO_BROWSER_ENGINE=webkit, Mono.WebBrowser loads this assembly by name and
' creates Mono.WebKit.WebBrowser. It fetches a page (a local file, or http through WebClient, which
' honours http_proxy) and keeps its text as the document; it draws nothing and runs no script.
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports Mono.WebBrowser

Namespace Mono.WebKit

    ' IWebBrowser has an event whose delegate returns a value (CreateNewWindow), which Visual Basic
    ' cannot declare. So the engine is a proxy: creating this class gives an Engine's transparent
    ' proxy, which casts to IWebBrowser, INavigation, IDocument and IElement at once.
    <EngineProxy()> _
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    Public Class EngineProxy
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return New Engine().GetTransparentProxy()
        End Function
    End Class

    Public Class Engine
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private page As String = ""
        Private handlers As New Dictionary(Of String, [Delegate])

        Public Sub New()
            MyBase.New(GetType(WebBrowser))
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        ' An empty address loads nothing (the designers set Url to an empty relative Uri); a page
        ' that cannot be read is empty, as a browser's error page would be.
        Private Sub Go(ByVal url As String)
            If url = "" Then Return
            Raise("LoadStarted", New LoadStartedEventArgs(url, ""))
            Try
                If url.StartsWith("http:") Or url.StartsWith("https:") Then
                    page = New System.Net.WebClient().DownloadString(url)
                Else
                    page = System.IO.File.ReadAllText(url)
                End If
            Catch ex As System.Exception
                page = ""
            End Try
            Raise("LoadCommited", New LoadCommitedEventArgs(url))
            Raise("LoadFinished", New LoadFinishedEventArgs(url))
        End Sub

        Private Sub Raise(ByVal name As String, ByVal e As EventArgs)
            If handlers.ContainsKey(name) Then handlers(name).DynamicInvoke(GetTransparentProxy(), e)
        End Sub

        ' Answers each call made through the proxy; every member not named here does nothing and
        ' returns Nothing, False or 0.
        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                ' Mono builds the reply to a construction only in an internal constructor.
                Return Activator.CreateInstance(GetType(ReturnMessage).Assembly.GetType("System.Runtime.Remoting.Messaging.ConstructionResponse"), _
                    BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Object() {Nothing, Nothing, msg}, Nothing)
            End If
            Dim message As IMethodCallMessage = msg
            Dim name As String = message.MethodName
            Dim result As Object = Nothing
            If name = "Go" AndAlso TypeOf message.GetArg(0) Is String Then
                Go(message.GetArg(0))
            ElseIf name = "get_OuterHTML" Then
                result = page
            ElseIf name = "set_OuterHTML" Then
                page = message.GetArg(0)
            ElseIf name = "get_Document" Or name = "get_DocumentElement" Or name = "get_Navigation" Then
                result = GetTransparentProxy()
            ElseIf name = "Load" Or name = "get_Initialized" Then
                result = True
            ElseIf name.StartsWith("add_") Or name.StartsWith("remove_") Then
                Dim key As String = name.Substring(name.IndexOf("_") + 1)
                Dim old As [Delegate] = Nothing
                handlers.TryGetValue(key, old)
                If name.StartsWith("add_") Then
                    handlers(key) = [Delegate].Combine(old, message.GetArg(0))
                Else
                    handlers(key) = [Delegate].Remove(old, message.GetArg(0))
                End If
            Else
                Dim returns As Type = CType(message.MethodBase, MethodInfo).ReturnType
                If returns.IsValueType And returns IsNot GetType(Void) Then result = Activator.CreateInstance(returns)
            End If
            Return New ReturnMessage(result, Nothing, 0, message.LogicalCallContext, message)
        End Function
    End Class

End Namespace
