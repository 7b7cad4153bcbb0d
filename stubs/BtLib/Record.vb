' Stand-in for the Btrieve engine and its BtLib .NET wrapper: a table's record over the engine,
' with a record buffer whose fields (from the DDF) are set as text.

''' <summary>
''' One table of a Ddf bound to a data file. Read and Write run an operation on the record buffer
''' and return the engine status; the key for GetEqual comes from the buffer's key fields.
''' </summary>
Public Class Record
    Implements IDisposable

    Friend ReadOnly Table As TableDef
    Friend ReadOnly PosBlock(128) As Byte
    Private data As Byte()
    Private keyNumber As Short
    Private indexName As String

    Friend Sub New(ByVal table As TableDef)
        Me.Table = table
        DataFileName = table.DataFile
        ReDim data(Math.Max(table.Fields.Select(Function(f) f.Offset + f.Length).DefaultIfEmpty(0).Max(), 1) - 1)
    End Sub

    Public Property DataFileName As String
    Public Property OwnerName As String

    Private opened As Boolean
    Public ReadOnly Property IsOpen As Boolean
        Get
            Return opened
        End Get
    End Property

    ''' <summary>The DDF index whose key orders and finds records (key 0 until set).</summary>
    Public Property Index As String
        Get
            Return indexName
        End Get
        Set(ByVal value As String)
            Dim k As Integer
            If value Is Nothing OrElse Not Table.Indexes.TryGetValue(value, k) Then
                Throw New Exception("Indice non presente nella tabella " & Table.Name & ": " & value, -1, StatusCode.InvalidKeyNumber)
            End If
            keyNumber = CShort(k)
            indexName = value
        End Set
    End Property

    Public Sub Open()
        Dim owner As Byte() = Engine.Latin1.GetBytes(If(OwnerName, ""))
        Dim path As Byte() = Engine.Latin1.GetBytes(If(DataFileName, ""))
        Dim status As Short = Native.BtrCall(Operation.Open, PosBlock, owner, CShort(owner.Length), path, CShort(path.Length), 0)
        If status <> 0 Then Throw New Exception("Errore apertura " & DataFileName, Operation.Open, status)
        ReDim data(Engine.RecordLength(PosBlock) - 1)
        opened = True
    End Sub

    Public Sub Close()
        Dim status As Short = Execute(Operation.Close)
        If status <> 0 Then Throw New Exception("Errore chiusura " & DataFileName, Operation.Close, status)
        opened = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If IsOpen Then Close()
    End Sub

    ''' <summary>Fills the record buffer with zeros.</summary>
    Public Sub ClearData()
        Array.Clear(data, 0, data.Length)
    End Sub

    ''' <summary>Sets a field of the record buffer from text (see the DDF field types).</summary>
    Default Public WriteOnly Property Item(ByVal field As String) As Object
        Set(ByVal value As Object)
            Table.Field(field).SetText(data, value)
        End Set
    End Property

    Public Function Read(ByVal operation As Operation) As Integer
        Return Execute(operation)
    End Function

    Public Function Write(ByVal operation As Operation) As Integer
        Return Execute(operation)
    End Function

    Public Function GetExtended() As Extended
        Return New Extended(Me)
    End Function

    ''' <summary>
    ''' Every record in the order of the index in use, as new T objects whose String properties
    ''' get the fields of the same name (case-insensitive). The list is complete when returned.
    ''' An empty file throws with BtrieveStatus 9.
    ''' </summary>
    Public Function Query(Of T As New)() As IEnumerable(Of T)
        Dim props = GetType(T).GetProperties().Where(Function(p) p.PropertyType Is GetType(String) AndAlso p.CanWrite).ToList()
        Dim fields = props.Select(Function(p) Table.FindField(p.Name)).ToList()
        Dim result As New List(Of T)
        Dim op As Operation = Operation.GetFirst
        Dim status As Short = Execute(op)
        While status = 0
            Dim item As New T
            For i As Integer = 0 To props.Count - 1
                If fields(i) IsNot Nothing Then props(i).SetValue(item, fields(i).GetText(data), Nothing)
            Next
            result.Add(item)
            op = Operation.GetNext
            status = Execute(op)
        End While
        If status <> StatusCode.EndOfFile OrElse result.Count = 0 Then
            Throw New Exception("Errore lettura " & DataFileName, op, status)
        End If
        Return result
    End Function

    Private Function Execute(ByVal op As Operation) As Short
        Dim length As Short = CShort(data.Length)
        Dim key As Byte() = Engine.KeyFromRecord(PosBlock, keyNumber, data)
        Return Native.BtrCall(op, PosBlock, data, length, key, CShort(key.Length), keyNumber)
    End Function

End Class
