' Stand-in for the web engine that Mono's WebBrowser loads when MONO_BROWSER_ENGINE=webkit (no
' engine is on these machines): Mono creates Mono.WebKit.WebBrowser from this assembly and uses it
' as its Mono.WebBrowser.IWebBrowser. Visual Basic can't declare that interface's CreateNewWindow
' event (its delegate returns a value), so the class hands out a proxy in its place, which passes
' IWebBrowser's calls to Engine and keeps the handlers of its events.
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

<EngineProxy()>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

<AttributeUsage(AttributeTargets.Class)>
Friend Class EngineProxyAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
        Return CType(New EngineProxy(serverType).GetTransparentProxy(), MarshalByRefObject)
    End Function
End Class

Friend Class EngineProxy
    Inherits RealProxy
    Implements IRemotingTypeInfo

    Private ReadOnly engine As New Engine

    Public Sub New(ByVal serverType As Type)
        MyBase.New(serverType)
        engine.Sender = GetTransparentProxy()
    End Sub

    Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(ByVal toType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return toType Is GetType(Mono.WebBrowser.IWebBrowser)
    End Function

    ''' <summary>
    ''' Adds and removes event handlers itself and hands every other call to the Engine member of
    ''' the same name; a member Engine lacks is not supported.
    ''' </summary>
    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        If TypeOf msg Is IConstructionCallMessage Then Return New Constructed()
        Dim methodCall As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Dim name As String = methodCall.MethodName
        Try
            If name.StartsWith("add_") Then
                engine.Handlers(name.Substring(4)) = [Delegate].Combine(engine.Handler(name.Substring(4)), CType(methodCall.Args(0), [Delegate]))
                Return New ReturnMessage(Nothing, Nothing, 0, methodCall.LogicalCallContext, methodCall)
            ElseIf name.StartsWith("remove_") Then
                engine.Handlers(name.Substring(7)) = [Delegate].Remove(engine.Handler(name.Substring(7)), CType(methodCall.Args(0), [Delegate]))
                Return New ReturnMessage(Nothing, Nothing, 0, methodCall.LogicalCallContext, methodCall)
            End If
            Dim result As Object = GetType(Engine).InvokeMember(name, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Instance, Nothing, engine, methodCall.Args)
            Return New ReturnMessage(result, Nothing, 0, methodCall.LogicalCallContext, methodCall)
        Catch ex As MissingMethodException
            Return New ReturnMessage(New NotSupportedException(name), methodCall)
        Catch ex As TargetInvocationException
            Return New ReturnMessage(ex.InnerException, methodCall)
        End Try
    End Function
End Class

''' <summary>The answer to the constructor call, which has nothing to construct.</summary>
Friend Class Constructed
    Implements IConstructionReturnMessage

    Public ReadOnly Property Properties As IDictionary Implements IMessage.Properties
    Public ReadOnly Property ArgCount As Integer Implements IMethodMessage.ArgCount
    Public ReadOnly Property Args As Object() Implements IMethodMessage.Args
    Public ReadOnly Property HasVarArgs As Boolean Implements IMethodMessage.HasVarArgs
    Public ReadOnly Property LogicalCallContext As LogicalCallContext Implements IMethodMessage.LogicalCallContext
    Public ReadOnly Property MethodBase As MethodBase Implements IMethodMessage.MethodBase
    Public ReadOnly Property MethodName As String Implements IMethodMessage.MethodName
    Public ReadOnly Property MethodSignature As Object Implements IMethodMessage.MethodSignature
    Public ReadOnly Property TypeName As String Implements IMethodMessage.TypeName
    Public ReadOnly Property Uri As String Implements IMethodMessage.Uri
    Public ReadOnly Property Exception As Exception Implements IMethodReturnMessage.Exception
    Public ReadOnly Property OutArgCount As Integer Implements IMethodReturnMessage.OutArgCount
    Public ReadOnly Property OutArgs As Object() = {} Implements IMethodReturnMessage.OutArgs
    Public ReadOnly Property ReturnValue As Object Implements IMethodReturnMessage.ReturnValue

    Public Function GetArg(ByVal argNum As Integer) As Object Implements IMethodMessage.GetArg
        Throw New NotSupportedException()
    End Function

    Public Function GetArgName(ByVal index As Integer) As String Implements IMethodMessage.GetArgName
        Throw New NotSupportedException()
    End Function

    Public Function GetOutArg(ByVal argNum As Integer) As Object Implements IMethodReturnMessage.GetOutArg
        Throw New NotSupportedException()
    End Function

    Public Function GetOutArgName(ByVal index As Integer) As String Implements IMethodReturnMessage.GetOutArgName
        Throw New NotSupportedException()
    End Function
End Class
