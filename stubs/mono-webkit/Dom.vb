'Stand-in for the web engine's document model: the downloaded page, its elements found by id,
'and the parts of Mono's DOM interfaces that are served here.
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text.RegularExpressions
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ''' <summary>The page last downloaded, as the engine's IDocument.</summary>
    Friend Class Page
        Public Html As String = ""
        Public ReadOnly Document As IDocument

        Public Sub New()
            Document = ServedMembers.Serve(Of IDocument)(New Dictionary(Of String, Func(Of Object(), Object)) From {
                {"GetElementById", Function(args) GetElementById(CStr(args(0)))}})
        End Sub

        ''' <summary>
        ''' The element whose id is given, with its content serialised as Internet Explorer does,
        ''' tag names in upper case and no self-closing slash ("&lt;br /&gt;" gives "&lt;BR&gt;");
        ''' Nothing when the page has no such element.
        ''' </summary>
        Private Function GetElementById(id As String) As IElement
            Dim start As Match = Regex.Match(Html, "<(\w+)[^>]*\sid\s*=\s*[""']?" & Regex.Escape(id) & "[""'\s/>][^>]*>", RegexOptions.IgnoreCase)
            If Not start.Success Then Return Nothing
            Dim depth As Integer = 1
            Dim tag As Match = Regex.Match(Html.Substring(start.Index + start.Length), "<(/?)" & start.Groups(1).Value & "\b[^>]*>", RegexOptions.IgnoreCase)
            Dim contentEnd As Integer = Html.Length
            While tag.Success
                depth += If(tag.Groups(1).Value = "/", -1, 1)
                If depth = 0 Then
                    contentEnd = start.Index + start.Length + tag.Index
                    Exit While
                End If
                tag = tag.NextMatch()
            End While
            Dim content As String = Html.Substring(start.Index + start.Length, contentEnd - start.Index - start.Length)
            Dim inner As String = Regex.Replace(content, "<(/?)(\w+)([^>]*?)\s*/?>", Function(m) "<" & m.Groups(1).Value & m.Groups(2).Value.ToUpperInvariant() & m.Groups(3).Value & ">")
            Return ServedMembers.Serve(Of IElement)(New Dictionary(Of String, Func(Of Object(), Object)) From {
                {"get_InnerHTML", Function(args) inner}})
        End Function
    End Class

    ''' <summary>
    ''' An object of an engine interface that answers the members named in its table and throws
    ''' NotSupportedException for every other one, but for subscriptions to events it never raises;
    ''' it is equal to itself alone.
    ''' </summary>
    Friend Class ServedMembers
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly Served As Type
        Private ReadOnly Members As Dictionary(Of String, Func(Of Object(), Object))

        Public Sub New(served As Type, members As Dictionary(Of String, Func(Of Object(), Object)), Optional proxyType As Type = Nothing)
            MyBase.New(If(proxyType, served))
            Me.Served = served
            Me.Members = members
            members("GetHashCode") = Function(args) MyBase.GetHashCode()
            members("Equals") = Function(args) args(0) Is GetTransparentProxy()
        End Sub

        Public Shared Function Serve(Of T)(members As Dictionary(Of String, Func(Of Object(), Object))) As T
            Return DirectCast(New ServedMembers(GetType(T), members).GetTransparentProxy(), T)
        End Function

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsAssignableFrom(Served) OrElse fromType.IsAssignableFrom(GetProxiedType())
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(DirectCast(msg, IConstructionCallMessage), DirectCast(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim methodCall As IMethodCallMessage = DirectCast(msg, IMethodCallMessage)
            Dim member As Func(Of Object(), Object) = Nothing
            If Members.TryGetValue(methodCall.MethodName, member) Then
                Return New ReturnMessage(member(methodCall.Args), Nothing, 0, methodCall.LogicalCallContext, methodCall)
            ElseIf methodCall.MethodName.StartsWith("add_") OrElse methodCall.MethodName.StartsWith("remove_") Then
                Return New ReturnMessage(Nothing, Nothing, 0, methodCall.LogicalCallContext, methodCall)
            End If
            Return New ReturnMessage(New NotSupportedException(methodCall.MethodName), methodCall)
        End Function
    End Class
End Namespace
