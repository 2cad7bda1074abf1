Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

''' <summary>
''' Stands where COM or ActiveX would hand in a native control: records each call made through
''' the interface it is made for, as "Name(arguments)", and answers with the value set for that
''' member's name.
''' </summary>
Public NotInheritable Class Recorder
    Inherits RealProxy

    Public ReadOnly Calls As New List(Of String)
    Public ReadOnly Arguments As New List(Of Object())
    Public ReadOnly Returns As New Dictionary(Of String, Object)

    Public Sub New(ByVal type As Type)
        MyBase.New(type)
    End Sub

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim c As IMethodCallMessage = DirectCast(msg, IMethodCallMessage)
        Calls.Add(c.MethodName & "(" & String.Join(",", c.Args) & ")")
        Arguments.Add(c.Args)
        Dim result As Object = Nothing
        Dim type As Type = DirectCast(c.MethodBase, MethodInfo).ReturnType
        If Not Returns.TryGetValue(c.MethodName, result) AndAlso type.IsValueType AndAlso type IsNot GetType(Void) Then
            result = Activator.CreateInstance(type)
        End If
        Return New ReturnMessage(result, c.Args, c.ArgCount, c.LogicalCallContext, c)
    End Function
End Class
