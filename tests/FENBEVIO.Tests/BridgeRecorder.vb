Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports isilhid

''' <summary>
''' Stands between the program and its bridge object (modHID.HID) and records each call that reaches
''' the bridge, as "member(arg, arg, ...)", before passing it on unchanged.
''' </summary>
Public Class BridgeRecorder
    Inherits RealProxy

    Private ReadOnly target As HIDmicroClass
    Public ReadOnly Calls As New List(Of String)

    Private Sub New(ByVal target As HIDmicroClass)
        MyBase.New(GetType(HIDmicro))
        Me.target = target
    End Sub

    ''' <summary>Puts a recorder in front of the program's bridge object until Detach is called.</summary>
    Public Shared Function Attach() As BridgeRecorder
        Dim recorder As New BridgeRecorder(CType(modHID.HID, HIDmicroClass))
        modHID.HID = CType(recorder.GetTransparentProxy(), HIDmicro)
        Return recorder
    End Function

    Public Sub Detach()
        modHID.HID = target
    End Sub

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim callMessage As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Dim args As String = String.Join(", ", callMessage.Args.Select(Function(a) If(TypeOf a Is Integer(), "{" & String.Join(",", CType(a, Integer())) & "}", Convert.ToString(a))))
        SyncLock Calls
            Calls.Add(callMessage.MethodName & "(" & args & ")")
        End SyncLock
        Dim values() As Object = callMessage.Args
        Dim result As Object = callMessage.MethodBase.Invoke(target, values)
        Return New ReturnMessage(result, values, values.Length, callMessage.LogicalCallContext, callMessage)
    End Function

    Public Function Named(ByVal member As String) As List(Of String)
        SyncLock Calls
            Return Calls.Where(Function(c) c.StartsWith(member & "(")).ToList()
        End SyncLock
    End Function

End Class
