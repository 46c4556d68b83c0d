'Stand-in for the web engine that Mono's WebBrowser loads with MONO_BROWSER_ENGINE=webkit
'(a renderer, which this machine lacks): it downloads the page, keeps it as the document and
'finds elements by id in it. It draws nothing.
'IWebBrowser declares an event whose delegate returns a value (CreateNewWindow), which Visual
'Basic cannot declare, so the class is served through a remoting proxy that answers the
'interface's members by name (ServedMembers).
Imports System.Net
Imports System.Runtime.Remoting.Proxies
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    <Engine>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    ''' <summary>Creates WebBrowser as the engine's IWebBrowser.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return DirectCast(New Engine(serverType).Proxy.GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Friend Class Engine
        Public ReadOnly Proxy As ServedMembers
        Private ReadOnly Page As New Page()
        Private LoadFinished As LoadFinishedEventHandler

        Public Sub New(serverType As Type)
            Dim nothingToDo As Func(Of Object(), Object) = Function(args) Nothing
            Dim navigation As INavigation = ServedMembers.Serve(Of INavigation)(New Dictionary(Of String, Func(Of Object(), Object)) From {
                {"Go", Function(args) Go(CStr(args(0)))}, {"Reload", nothingToDo}})
            Proxy = New ServedMembers(GetType(IWebBrowser), New Dictionary(Of String, Func(Of Object(), Object)) From {
                {"Load", Function(args) True},
                {"get_Initialized", Function(args) True},
                {"get_Document", Function(args) Page.Document},
                {"get_Navigation", Function(args) navigation},
                {"add_LoadFinished", Function(args) AddLoadFinished(DirectCast(args(0), LoadFinishedEventHandler))},
                {"Shutdown", nothingToDo}, {"FocusIn", nothingToDo}, {"FocusOut", nothingToDo},
                {"Activate", nothingToDo}, {"Deactivate", nothingToDo}, {"Resize", nothingToDo}}, serverType)
        End Sub

        Private Function AddLoadFinished(handler As LoadFinishedEventHandler) As Object
            LoadFinished = DirectCast([Delegate].Combine(LoadFinished, handler), LoadFinishedEventHandler)
            Return Nothing
        End Function

        ''' <summary>
        ''' Downloads the page, then raises LoadFinished; a failed download leaves an empty document.
        ''' </summary>
        Private Function Go(url As String) As Object
            Dim client As New WebClient()
            AddHandler client.DownloadStringCompleted,
                Sub(sender, e)
                    Page.Html = If(e.Error Is Nothing, e.Result, "")
                    client.Dispose()
                    If LoadFinished IsNot Nothing Then LoadFinished(Proxy.GetTransparentProxy(), New LoadFinishedEventArgs(url))
                End Sub
            client.DownloadStringAsync(New Uri(url))
            Return Nothing
        End Function
    End Class
End Namespace
