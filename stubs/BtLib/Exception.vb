' Stand-in for the Btrieve engine and its BtLib .NET wrapper: the wrapper's exception.

''' <summary>
''' Thrown by the record layer. BtrieveStatus is the engine status (for example 9 when Query
''' finds an empty file); ErrorCode is the operation that gave it, or -1 when the wrapper itself
''' refused the call (unknown table, field or index, bad value, missing DDF).
''' </summary>
Public Class Exception
    Inherits System.Exception

    Public ReadOnly Property ErrorCode As Integer
    Public ReadOnly Property BtrieveStatus As Integer

    Public Sub New(ByVal message As String)
        MyBase.New(message)
        ErrorCode = -1
    End Sub

    Friend Sub New(ByVal message As String, ByVal errorCode As Integer, ByVal btrieveStatus As Integer)
        MyBase.New(message)
        Me.ErrorCode = errorCode
        Me.BtrieveStatus = btrieveStatus
    End Sub

End Class
