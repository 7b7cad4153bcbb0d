Imports System.Data.Objects.DataClasses
Imports System.Reflection

''' <summary>
''' An IDataReader over a list of entities, so that BDF.InsertBulkGeneric can hand the list to
''' SqlBulkCopy. Its fields are the entity's scalar properties (EdmScalarProperty), in the order the
''' class declares them, so that SqlBulkCopy maps them to the table's columns by ordinal.
''' </summary>
Public Class EntityDataReader(Of T)
    Implements IDataReader

    ''' <summary>
    ''' Forward-only cursor over the list. Current is valid only after a Read that returned True,
    ''' and every field getter reads the entity it points at. Nothing resets it, so the reader
    ''' passes over the list once.
    ''' </summary>
    Private ReadOnly righe As IEnumerator(Of T)
    ''' <summary>
    ''' Fixed at construction. Every ordinal i used by the getters indexes this array, so
    ''' FieldCount, GetName, GetFieldType and GetValue always agree on what field i is.
    ''' </summary>
    Private ReadOnly campi As PropertyInfo()
    ''' <summary>
    ''' Only Close sets this, and only IsClosed reads it.
    ''' </summary>
    Private chiuso As Boolean

    ''' <summary>
    ''' The enumerator is taken here, but no element is read until the first call to Read.
    ''' </summary>
    Public Sub New(ByVal lista As IEnumerable(Of T))
        righe = lista.GetEnumerator
        ' GetProperties returns properties in no guaranteed order. Sorting by MetadataToken gives
        ' the same ordinals on every construction. The True argument also accepts the attribute
        ' when it is inherited.
        campi = (From p In GetType(T).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                 Where p.IsDefined(GetType(EdmScalarPropertyAttribute), True)
                 Order By p.MetadataToken
                 Select p).ToArray
    End Sub

    Public Function Read() As Boolean Implements IDataReader.Read
        ' On an empty list the first call already returns False, so no rows are produced.
        Return righe.MoveNext
    End Function

    Public ReadOnly Property FieldCount As Integer Implements IDataRecord.FieldCount
        Get
            Return campi.Length
        End Get
    End Property

    Public Function GetValue(ByVal i As Integer) As Object Implements IDataRecord.GetValue
        ' The property is read through reflection on each call, with no caching. For example, a
        ' Nothing String or an empty Nullable(Of Integer) boxes to Nothing and comes back as
        ' DBNull.Value.
        Dim valore = campi(i).GetValue(righe.Current, Nothing)
        If valore Is Nothing Then Return DBNull.Value
        Return valore
    End Function

    Public Function IsDBNull(ByVal i As Integer) As Boolean Implements IDataRecord.IsDBNull
        ' Re-reads the property instead of calling GetValue. It is True exactly when GetValue
        ' would return DBNull.Value.
        Return campi(i).GetValue(righe.Current, Nothing) Is Nothing
    End Function

    Public Function GetName(ByVal i As Integer) As String Implements IDataRecord.GetName
        Return campi(i).Name
    End Function

    Public Function GetOrdinal(ByVal name As String) As Integer Implements IDataRecord.GetOrdinal
        ' Matching ignores case. When no property matches, the result is -1, and a getter given -1
        ' throws IndexOutOfRangeException.
        Return Array.FindIndex(campi, Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function GetFieldType(ByVal i As Integer) As Type Implements IDataRecord.GetFieldType
        ' Unwraps Nullable, so an Integer? property reports Integer. Non-nullable types come back
        ' unchanged.
        Return If(Nullable.GetUnderlyingType(campi(i).PropertyType), campi(i).PropertyType)
    End Function

    Public Function GetDataTypeName(ByVal i As Integer) As String Implements IDataRecord.GetDataTypeName
        Return GetFieldType(i).Name
    End Function

    Public Function GetValues(ByVal values() As Object) As Integer Implements IDataRecord.GetValues
        ' Copies only as many fields as both sides hold. For example, a 3-slot array on a 5-field
        ' reader receives fields 0 to 2 and returns 3.
        Dim n = Math.Min(values.Length, campi.Length)
        For i = 0 To n - 1
            values(i) = GetValue(i)
        Next
        Return n
    End Function

    Default Public ReadOnly Property Item(ByVal i As Integer) As Object Implements IDataRecord.Item
        Get
            Return GetValue(i)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal name As String) As Object Implements IDataRecord.Item
        Get
            ' An unknown name gives ordinal -1, so this indexer throws instead of returning
            ' Nothing.
            Return GetValue(GetOrdinal(name))
        End Get
    End Property

    Public Function GetBoolean(ByVal i As Integer) As Boolean Implements IDataRecord.GetBoolean
        ' Each typed getter converts the GetValue result with a Visual Basic conversion. This
        ' accepts any convertible value rather than only the exact CLR type.
        Return CBool(GetValue(i))
    End Function

    Public Function GetByte(ByVal i As Integer) As Byte Implements IDataRecord.GetByte
        Return CByte(GetValue(i))
    End Function

    Public Function GetBytes(ByVal i As Integer, ByVal fieldOffset As Long, ByVal buffer() As Byte, ByVal bufferoffset As Integer, ByVal length As Integer) As Long Implements IDataRecord.GetBytes
        ' Binary and character data cannot be streamed in chunks. Values are available only as
        ' whole objects through GetValue.
        Throw New NotSupportedException
    End Function

    Public Function GetChar(ByVal i As Integer) As Char Implements IDataRecord.GetChar
        Return CChar(GetValue(i))
    End Function

    Public Function GetChars(ByVal i As Integer, ByVal fieldoffset As Long, ByVal buffer() As Char, ByVal bufferoffset As Integer, ByVal length As Integer) As Long Implements IDataRecord.GetChars
        Throw New NotSupportedException
    End Function

    Public Function GetGuid(ByVal i As Integer) As Guid Implements IDataRecord.GetGuid
        Return CType(GetValue(i), Guid)
    End Function

    Public Function GetInt16(ByVal i As Integer) As Short Implements IDataRecord.GetInt16
        Return CShort(GetValue(i))
    End Function

    Public Function GetInt32(ByVal i As Integer) As Integer Implements IDataRecord.GetInt32
        Return CInt(GetValue(i))
    End Function

    Public Function GetInt64(ByVal i As Integer) As Long Implements IDataRecord.GetInt64
        Return CLng(GetValue(i))
    End Function

    Public Function GetFloat(ByVal i As Integer) As Single Implements IDataRecord.GetFloat
        Return CSng(GetValue(i))
    End Function

    Public Function GetDouble(ByVal i As Integer) As Double Implements IDataRecord.GetDouble
        Return CDbl(GetValue(i))
    End Function

    Public Function GetString(ByVal i As Integer) As String Implements IDataRecord.GetString
        Return CStr(GetValue(i))
    End Function

    Public Function GetDecimal(ByVal i As Integer) As Decimal Implements IDataRecord.GetDecimal
        Return CDec(GetValue(i))
    End Function

    Public Function GetDateTime(ByVal i As Integer) As Date Implements IDataRecord.GetDateTime
        Return CDate(GetValue(i))
    End Function

    Public Function GetData(ByVal i As Integer) As IDataReader Implements IDataRecord.GetData
        Throw New NotSupportedException
    End Function

    Public Function GetSchemaTable() As DataTable Implements IDataReader.GetSchemaTable
        ' No schema table is built. Field metadata comes only from FieldCount, GetName and
        ' GetFieldType.
        Throw New NotSupportedException
    End Function

    Public Function NextResult() As Boolean Implements IDataReader.NextResult
        ' The reader exposes a single result set.
        Return False
    End Function

    Public ReadOnly Property Depth As Integer Implements IDataReader.Depth
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property IsClosed As Boolean Implements IDataReader.IsClosed
        Get
            Return chiuso
        End Get
    End Property

    Public ReadOnly Property RecordsAffected As Integer Implements IDataReader.RecordsAffected
        Get
            ' -1 follows the IDataReader convention for a reader that changes no rows.
            Return -1
        End Get
    End Property

    Public Sub Close() Implements IDataReader.Close
        ' Only sets the flag that IsClosed reports. Read and the getters are unaffected.
        chiuso = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose has the same effect as Close.
        Close()
    End Sub

End Class
